' Cancelable event arguments that can carry the database transaction the event belongs to; the
' parameterless constructor leaves Transaction as Nothing.
Imports System.Data.Common

Namespace Data
Public Class DbCancelEventArgs
    Inherits System.ComponentModel.CancelEventArgs
    Private ReadOnly TRS As DbTransaction = Nothing
    Public Sub New(Transaction As DbTransaction)
        TRS = Transaction
    End Sub
    Public Sub New()
        TRS = Nothing
    End Sub
    Public ReadOnly Property Transaction As DbTransaction
        Get
            Return TRS
        End Get
    End Property
End Class
End Namespace
