' Carries the source and destination identifiers of a copy operation, together with the
' transaction it runs in, to handlers raised after the copy. Because it is a CancelEventArgs, a
' handler can also set Cancel.
Imports System.Data.Common

Namespace Data
Public Class AfterCopyEventArgs
    Inherits System.ComponentModel.CancelEventArgs
    Private _Transaction As DbTransaction
    Private _SourceID As String
    Private _DestinationID As String
    Sub New(SourceID As String, DestinationID As String, TRS As DbTransaction)
        _SourceID = SourceID
        _DestinationID = DestinationID
        _Transaction = TRS
    End Sub
    Public ReadOnly Property Transaction As DbTransaction
        Get
            Return _Transaction
        End Get
    End Property
    Public ReadOnly Property SourceID As String
        Get
            Return _SourceID
        End Get
    End Property
    Public ReadOnly Property DestinationID As String
        Get
            Return _DestinationID
        End Get
    End Property
End Class
End Namespace
