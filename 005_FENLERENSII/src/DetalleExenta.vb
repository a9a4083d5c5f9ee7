Imports FENLEREN.SII.SumFactEmi

''' <summary>
''' Clase que representa el detalle asociado a una operación exenta de IVA.
''' </summary>
Public Class DetalleExenta
	''' <summary>
	''' Base imponible que será empleada para calcular el importe del IVA objeto de factura.
	''' </summary>
	Public Property BaseImponible As Decimal
	''' <summary>
	''' Causa de exención de la que se trata en la operación. En ausencia de ella, el servicio asignará el código "E1".
	''' </summary>
	Public Property CausaExencion As CausaExencionType
	''' <summary>
	''' Indica si ha establecido la Causa de Exención o no. (CausaExencion)
	''' </summary>
	Public Property CausaExencionSpecified As Boolean
End Class

''' <summary>
''' Clase que representa una lista de DetallesExenta.
''' </summary>
Public Class ListaDetalleExenta
	Inherits List(Of DetalleExenta)

	Private Lista As New List(Of DetalleExenta)

	''' <summary>
	''' Añade una nueva operación exenta de IVA
	''' </summary>
	''' <param name="BaseImponible">Base imponible que será empleada para calcular el importe del IVA objeto de factura.</param>
	''' <param name="CausaExencion">Causa de exención de la que se trata en la operación. En ausencia de ella, el servicio asignará el código "E1".</param>
	''' <param name="CausaExencionSpecified">Indica si ha establecido la Causa de Exención o no. (CausaExencion)</param>
	Public Overloads Function Add(BaseImponible As Decimal, CausaExencion As CausaExencionType, CausaExencionSpecified As Boolean) As DetalleExenta
		Dim MyExenta As New DetalleExenta
		MyExenta.BaseImponible = BaseImponible
		MyExenta.CausaExencion = CausaExencion
		MyExenta.CausaExencionSpecified = CausaExencionSpecified
		MyBase.Add(MyExenta)
		Return MyExenta
	End Function

	Public Function ToArrayExenta() As DetalleExentaType()
		Dim MyExenta(Count - 1) As DetalleExentaType
		For i As Integer = 0 To Count - 1
			MyExenta(i) = New DetalleExentaType
			MyExenta(i).BaseImponible = Tools.Tools.ToString(Me(i).BaseImponible, 2)
			MyExenta(i).CausaExencion = Me(i).CausaExencion
			MyExenta(i).CausaExencionSpecified = Me(i).CausaExencionSpecified
		Next i
		Return MyExenta
	End Function
End Class
