' Defines event argument types that carry grid row and column indices and a target page number;
' the row-validating and page-change arguments derive from CancelEventArgs, so a handler can set
' Cancel to veto the action.
Namespace WinForms
Public Class DGVRowValidatingEventArgs : Inherits System.ComponentModel.CancelEventArgs
    Private ReadOnly Fila As Integer
    Public Sub New(ByVal RowIndex As Integer)
        Fila = RowIndex
    End Sub
    Public ReadOnly Property RowIndex() As Integer
        Get
            Return Fila
        End Get
    End Property
End Class

Public Class DGVCellEventArgs: Inherits EventArgs
    Private ReadOnly Columna As Integer
    Private ReadOnly Fila As Integer

    Public Sub New(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer)
        Columna = ColumnIndex
        Fila = RowIndex
    End Sub

    Public ReadOnly Property RowIndex() As Integer
        Get
            Return Fila
        End Get
    End Property

    Public ReadOnly Property ColumnIndex() As Integer
        Get
            Return Columna
        End Get
    End Property
End Class

Public Class PageChangeEventArgs : Inherits System.ComponentModel.CancelEventArgs

    Private _NextPage As Integer

    Public Sub New(ByVal NextPage As Integer)
        Me.NextPage = NextPage
    End Sub

    ''' <summary>
    ''' Writable so a handler can send the page change to a different page instead of only
    ''' cancelling it.
    ''' </summary>
    Public Property NextPage() As Integer
        Get
            Return _NextPage
        End Get
        Set(ByVal value As Integer)
            _NextPage = value
        End Set
    End Property

End Class
End Namespace
