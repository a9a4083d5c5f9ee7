Namespace WinForms
    ''' <summary>
    ''' Argumentos del evento DBError de <see cref="DataForm"/>: el error producido al copiar,
    ''' grabar o cargar el registro.
    ''' </summary>
    Public Class DBErrorEventArgs
        Inherits EventArgs
        Private ReadOnly _Exception As Exception

        Public Sub New(ByVal Exception As Exception)
            _Exception = Exception
        End Sub

        ''' <summary>
        ''' Error producido. Puede ser Nothing si la conexión no guardó ninguno.
        ''' </summary>
        Public ReadOnly Property Exception As Exception
            Get
                Return _Exception
            End Get
        End Property
    End Class
End Namespace
