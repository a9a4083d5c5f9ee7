' Exception subclass that only passes its message to the base Exception constructor.
Namespace Movimientos.Contabilidad.Contabilizador
Public Class MissingDataException
  Inherits Exception

  Public Sub New(ByVal Message As String)
    MyBase.New(Message)
  End Sub

End Class
End Namespace
