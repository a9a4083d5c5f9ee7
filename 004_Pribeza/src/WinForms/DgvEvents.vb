' Event argument types for the DGV grid. DGVCellValidatingEventArgs carries a cell's row, column
' and proposed value in a cancellable form, and DGVColumnEventArgs gives a handler the column an
' event concerns.
Namespace WinForms
    Public Class DGVCellValidatingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Sub New(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer, ByVal Value As Object)
            Columna = ColumnIndex
            Fila = RowIndex
            Me.Valor = Value
        End Sub
        Private Valor As Object
        ''' <summary>
        ''' Writable, so a handler can replace the proposed value as well as cancel it.
        ''' </summary>
        Public Property NewValue As Object
            Get
                Return Valor
            End Get
            Set(ByVal value As Object)
                Valor = value
            End Set
        End Property
        Private ReadOnly Fila As Integer
        Public ReadOnly Property RowIndex As Integer
            Get
                Return Fila
            End Get
        End Property
        Private ReadOnly Columna As Integer
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return Columna
            End Get
        End Property

        ''' <summary>
        ''' Lets a handler mark the validation as dealt with, separately from Cancel.
        ''' </summary>
        Public Property Handled As Boolean = False
    End Class

    Public Class DGVColumnEventArgs
        Inherits EventArgs

        Public Sub New(ByVal Column As DgvColumn)
            Columna = Column
        End Sub

        Private ReadOnly Columna As DgvColumn
        Public ReadOnly Property Column() As DgvColumn
            Get
                Return Columna
            End Get
        End Property

    End Class

End Namespace
