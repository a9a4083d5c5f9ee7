' Contract that an editor placed in a DGV cell fulfils. It takes the cell's style and formatted
' value, reports which keys it handles itself and whether its value changed, and answers Validate
' with a ValidationFailsReason.
Namespace WinForms
    Public Interface IDGVEditingControl
        Function Validate() As ValidationFailsReason
        Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal DGVWantsInputKey As Boolean) As Boolean
        Sub ApplyCellStyleToEditingControl(ByVal CellStyle As DGVCellStyle)
        Property EditingControlValueChanged As Boolean
        ReadOnly Property EditingPanelCursor As Cursor
        Property EditingControlFormattedValue As Object
        Sub PrepareEditingControlForEdit(ByVal Cell As DGVCell)
        Sub SelectAllText()
        Sub SetFocus()
        ''' <summary>
        ''' Cuadrícula que abre el editor; la asigna antes de PrepareEditingControlForEdit.
        ''' </summary>
        Property DataGrid As DGV
    End Interface
End Namespace
