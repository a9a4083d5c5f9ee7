' Declares the exceptions the data layer raises for user cancellation, empty tables, moving past
' the last or first record, deleting a row that does not exist, concurrent-update conflicts,
' invalid field values and failed row updates. Most carry a fixed Spanish message and take no
' arguments. Only FieldAsignException and RowUpdateException accept a caller message, and those
' two can also wrap an inner exception.
Namespace Data.Exceptions
#Region "Public Classes"

    Public Class CancelledByUser
        Inherits Exception
        Public Sub New()
            MyBase.New("Proceso cancelado por el usuario")
        End Sub
    End Class

    Public Class EmptyTableException
        Inherits Exception
        Public Sub New()
            MyBase.New("La tabla de datos está vacía")
        End Sub
    End Class


    Public Class MoveNextException
        Inherits Exception
        Public Sub New()
            ' Passing Nothing as the inner exception leaves InnerException empty.
            MyBase.New("Ya está situado en el último Registro!", Nothing)
        End Sub
    End Class

    Public Class MovePreviousException
        Inherits Exception
        Public Sub New()
            MyBase.New("Ya está situado en el primer Registro!", Nothing)
        End Sub
    End Class

    Public Class RowUnexistsException
        Inherits Exception
        Public Sub New()
            MyBase.New("Debe seleccionar un registro que exista para poder borrarlo!", Nothing)
        End Sub
    End Class

    Public Class RowVersionException
        Inherits Exception
        Public Sub New()
            MyBase.New("Alguién se ha anticipado actualizando la información." &
                       "Actualice el Registro e intentelo de nuevo.", Nothing)
        End Sub
    End Class

    Public Class FieldAsignException
        Inherits Exception
        Public Sub New()
            MyBase.New("El valor del campo no es Válido.")
        End Sub

        Public Sub New(ByVal message As String)
            ' The caller's text follows the fixed prefix on a new line, so message "too long"
            ' yields the prefix, a CRLF, then "too long".
            MyBase.New("El valor del campo no es Válido." & vbCrLf & message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New("El valor del campo no es Válido." & vbCrLf & message, inner)
        End Sub

    End Class

    Public Class RowUpdateException
        Inherits Exception

        ''' <summary>
        ''' The message is used exactly as given, with no fixed prefix.
        ''' </summary>
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

#End Region

End Namespace
