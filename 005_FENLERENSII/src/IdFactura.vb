''' <summary>
''' Identifies an invoice by number and date. The number is normalised on set: Nothing becomes an
''' empty string and anything past 60 characters is cut off.
''' </summary>
Public Class IdFactura
    Private _Numero As String
    Public Sub New(ByVal Numero As String, ByVal Fecha As DateTime)
        Me.Numero = Numero
        Me.Fecha = Fecha
    End Sub

    Public Property Numero As String
        Get
            Return _Numero
        End Get
        Set(value As String)
            If value Is Nothing Then value = String.Empty
            If value.Length > 60 Then value = value.Substring(0, 60)
            _Numero = value
        End Set
    End Property

    Public Property Fecha As DateTime
End Class
