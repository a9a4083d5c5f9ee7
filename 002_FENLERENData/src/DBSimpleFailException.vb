''' <summary>
''' Exception that carries only a message, passed unchanged to the base Exception constructor.
''' </summary>
Public Class DBSimpleFailException : Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub
End Class
