Public Class ListaInmuebles
	Inherits List(Of Inmueble)
	''' <summary>
	''' Añade un nuevo inmueble a la lista y devuelve el objeto añadido
	''' </summary>
	''' <param name="ReferenciaCatastral">Referencia catastral del inmueble de la factura</param>
	''' <param name="Situacion">Situación del inmueble en la factura</param>
	''' <returns>Devuelve el objeto añadido</returns>
	Overloads Function Add(ByVal ReferenciaCatastral As String, ByVal Situacion As Byte) As Inmueble
		Dim Obj As New Inmueble(ReferenciaCatastral, Situacion)
		MyBase.Add(Obj)
		Return Obj
	End Function
	''' <summary>
	''' Returns Nothing for an empty list; otherwise one element per item, taken from its I
	''' member in list order.
	''' </summary>
	Public Function ToArray() As SumFactEmi.DatosInmuebleType()
		Dim arr As SumFactEmi.DatosInmuebleType()
		If Me.Count = 0 Then
			arr = Nothing
		Else
			ReDim arr(Me.Count - 1)
			For i As Integer = 0 To Me.Count - 1
				arr(i) = Me.Item(i).I
			Next
		End If
		Return arr
	End Function

End Class
