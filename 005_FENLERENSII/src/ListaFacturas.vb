Public Class ListaFacturas
	Inherits List(Of IdFactura)
	''' <summary>
	''' Añade una nueva factura a la lista y devuelve el objeto añadido
	''' </summary>
	''' <param name="Numero">Numero de serie de la factura</param>
	''' <param name="Fecha">Fecha de expedición de la factura</param>
	''' <returns>Devuelve la factura añadida</returns>
	Overloads Function Add(ByVal Numero As String, ByVal Fecha As DateTime) As IdFactura
		Dim Obj As New IdFactura(Numero, Fecha)
		MyBase.Add(Obj)
		Return Obj
	End Function

	''' <summary>
	''' Returns Nothing, not an empty array, when the list is empty. Dates are written as
	''' dd-MM-yyyy, so day 5 of month 3 starts with "05-03-".
	''' </summary>
	Public Function ToArrayEmitidas() As SumFactEmi.IDFacturaARType()
		Dim arr As SumFactEmi.IDFacturaARType()
		If Me.Count = 0 Then
			arr = Nothing
		Else
			ReDim arr(Me.Count - 1)
			For i As Integer = 0 To Me.Count - 1
				arr(i) = New SumFactEmi.IDFacturaARType
				arr(i).FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", Me.Item(i).Fecha)
				arr(i).NumSerieFacturaEmisor = Me.Item(i).Numero
			Next
		End If
		Return arr
	End Function
	''' <summary>
	''' Same conversion into the received-invoice type; keep both methods in step.
	''' </summary>
	Public Function ToArrayRecibidas() As SumFactRecb.IDFacturaARType()
		Dim arr As SumFactRecb.IDFacturaARType()
		If Me.Count = 0 Then
			arr = Nothing
		Else
			ReDim arr(Me.Count - 1)
			For i As Integer = 0 To Me.Count - 1
				arr(i) = New SumFactRecb.IDFacturaARType
				arr(i).FechaExpedicionFacturaEmisor = String.Format("{0:dd-MM-yyyy}", Me.Item(i).Fecha)
				arr(i).NumSerieFacturaEmisor = Me.Item(i).Numero
			Next
		End If
		Return arr
	End Function
End Class
