' Event-argument classes that carry grid cell coordinates, and sometimes a row or a reason, to the
' handlers of the grid's events. Each value is fixed in the constructor and exposed read-only.
' Handled is the one value a handler can change: CellValidationFailsEventArgs declares it, and
' CellButtonClickEventArgs and UpdateSummaryEventArgs get it from their base classes.
' CellButtonClickEventArgs and DGVCellKeyEventArgs extend the standard mouse and key arguments, so
' handlers also see the button, position, key code and modifiers.
Namespace WinForms
Public Class CellButtonClickEventArgs
    Inherits HandledMouseEventArgs

    Private ReadOnly _RowIndex As Integer
    Private ReadOnly _ColumnIndex As Integer

    Public Sub New(e As MouseEventArgs, RowIndex As Integer, ColumnIndex As Integer)
        ' Copies button, click count, position and wheel delta from the original mouse event; the
        ' inherited Handled flag starts as False.
        MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
        Me._RowIndex = RowIndex
        Me._ColumnIndex = ColumnIndex
    End Sub
    Public ReadOnly Property RowIndex As Integer
        Get
            Return Me._RowIndex
        End Get
    End Property
    Public ReadOnly Property ColumnIndex As Integer
        Get
            Return Me._ColumnIndex
        End Get
    End Property
End Class


Public Class CellValidationFailsEventArgs
    Inherits EventArgs
    Private ReadOnly Motivo As ValidationFailsReason
    ''' <summary>
    ''' Nothing on an Integer is 0; the constructor always overwrites both indexes.
    ''' </summary>
    Private ReadOnly IndiceFila As Integer = Nothing
    Private ReadOnly IndiceColumna As Integer = Nothing
    ''' <summary>
    ''' The column index comes before the row index here, the reverse of DGVCellKeyEventArgs.
    ''' </summary>
    Public Sub New(Reason As ValidationFailsReason, ColumnIndex As Integer, RowIndex As Integer)
        Me.Motivo = Reason
        Me.IndiceFila = RowIndex
        Me.IndiceColumna = ColumnIndex
    End Sub
    Public ReadOnly Property FailReason As ValidationFailsReason
        Get
            Return Me.Motivo
        End Get
    End Property

    ''' <summary>
    ''' Handlers set this to True to tell the raiser that the failure has been dealt with.
    ''' </summary>
    Public Property Handled As Boolean = False
    Public ReadOnly Property RowIndex As Integer
        Get
            Return IndiceFila
        End Get
    End Property
    Public ReadOnly Property ColumnIndex As Integer
        Get
            Return IndiceColumna
        End Get
    End Property
End Class

Public Class DGVCellKeyEventArgs
    Inherits KeyEventArgs
    Private ReadOnly Fila As Integer
    Private ReadOnly Columna As Integer

    Public Sub New(RowIndex As Integer, ColumnIndex As Integer, KeyData As Keys)
        ' KeyEventArgs derives KeyCode, Modifiers and the Shift/Control/Alt flags from KeyData.
        MyBase.New(KeyData)
        Me.Fila = RowIndex
        Me.Columna = ColumnIndex
    End Sub

    Public ReadOnly Property RowIndex As Integer
        Get
            Return Me.Fila
        End Get
    End Property
    Public ReadOnly Property ColumnIndex As Integer
        Get
            Return Me.Columna
        End Get
    End Property
End Class


Public Class DgvRowRemovedEventArgs
    Inherits EventArgs
    Private ReadOnly Fila As DGVRow
    Public Sub New(Row As DGVRow)
        Me.Fila = Row
    End Sub
    Public ReadOnly Property Row As DGVRow
        Get
            Return Me.Fila
        End Get
    End Property
End Class

Public Class UpdateSummaryEventArgs
    Inherits System.ComponentModel.HandledEventArgs
    Private ReadOnly Columna As Integer
    Public Sub New(ColumnIndex As Integer)
        Me.Columna = ColumnIndex
    End Sub
    Public ReadOnly Property ColumnIndex As Integer
        Get
            Return Me.Columna
        End Get
    End Property
End Class
End Namespace
