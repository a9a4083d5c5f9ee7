Namespace IO.Encription
    ''' <summary>
    ''' Representas los errores que ocurren durante el proceso de desencriptación
    ''' </summary>
    Public Class DecryptException
        Inherits Exception
        ''' <summary>
        ''' Inicializa una nueva instancia de la clase <see cref="DecryptException"/>
        ''' con un mensaje de error especificado.
        ''' </summary>
        ''' <param name="message">Un mensaje que indica el error.</param>
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
        ''' <summary>
        ''' Inicializa una nueva instancia de la clase <see cref="DecryptException"/>
        ''' con un mensaje de error especificado y una referencia a la excepción interna
        ''' que es la causa de esta excepción.
        ''' </summary>
        ''' <param name="message">Mensaje que describe el error.</param>
        ''' <param name="innerException">
        ''' La excepción que motivó a la actual o una referencia null (Nothing en Visual Basic) 
        ''' si no se especifica ninguna excepción interna.
        ''' </param>
        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class
End Namespace
