' A ComboBox that serves as the grid's editor for DGVComboBoxCell. When editing starts it copies
' the cell's list and behaviour settings. After that it writes every change of selection straight
' back to the current cell and marks the form as modified. Key handling decides which keys the
' combo keeps instead of passing them to the grid, and lets Delete or Backspace clear a pick-only
' list when the cell allows it. The grid must assign DataGrid before editing, because both
' preparation and selection changes read it.
Imports System.ComponentModel

Namespace WinForms

<Description("Permite la introducción de fechas mediante teclado, o bién usando un calendario asociado al control"), ToolboxItem(False)>
Public Class DGVComboBoxEditingControl
    Inherits ComboBox
    Implements IDGVEditingControl

    ' Cuadrícula asociada al control
    Private DataGrid As DGV
    ''' <summary>
    ''' Set when the selection or the text really changes; exposed as EditingControlValueChanged.
    ''' </summary>
    Private ValorCambiado As Boolean = False
    ''' <summary>
    ''' Backs CanDelete and is read by OnKeyDown.
    ''' </summary>
    Private PuedeBorrar As Boolean = True
    ''' <summary>
    ''' Last text seen, so that OnTextChanged flags only real changes.
    ''' </summary>
    Private OldText As String = String.Empty

    Public Property CanDelete As Boolean
        Set(value As Boolean)
            Me.PuedeBorrar = value
        End Set
        Get
            Return Me.PuedeBorrar
        End Get
    End Property


    ''' <summary>
    ''' Establece el foco directamente al control
    ''' </summary>
    Public Shadows Sub SetFocus() Implements IDGVEditingControl.SetFocus
        MyBase.Select()
    End Sub

    ''' <summary>
    ''' Aplica las características de la celda a los datos básicos del control que está activo de edición
    ''' </summary>
    ''' <param name="CellStyle">Estilo de la celda que va a aplicarse al control</param>
    Public Sub ApplyCellStyleToEditingControl(CellStyle As Pribeza.WinForms.DGVCellStyle) Implements Pribeza.WinForms.IDGVEditingControl.ApplyCellStyleToEditingControl
        Me.BackColor = CellStyle.BackColor
        ' The font is cloned so the control does not hold the style's own Font object.
        Me.Font = CellStyle.Font.Clone()
        Me.ForeColor = CellStyle.ForeColor
    End Sub

    Private Property DataGridControl As DGV Implements IDGVEditingControl.DataGrid
        Set(value As DGV)
            Me.DataGrid = value
        End Set
        Get
            Return Me.DataGrid
        End Get
    End Property

    ''' <summary>
    ''' Strings set the text; any other object is selected as an item. A pick-only list returns the
    ''' item object itself, such as an ExtendedComboItem, which is what DGVComboBoxCell.DataValue
    ''' converts; editable styles return the typed text.
    ''' </summary>
    Public Property EditingControlFormattedValue As Object Implements IDGVEditingControl.EditingControlFormattedValue
        Set(value As Object)
            If TypeOf value Is String Then
                Me.Text = CType(value, String)
            Else
                Me.SelectedItem = value
            End If
        End Set
        Get
            If Me.DropDownStyle = ComboBoxStyle.DropDownList Then
                Return Me.SelectedItem
            Else
                Return Me.Text
            End If
        End Get
    End Property

    Public Property EditingControlValueChanged As Boolean Implements IDGVEditingControl.EditingControlValueChanged
        Set(value As Boolean)
            Me.ValorCambiado = value
        End Set
        Get
            Return Me.ValorCambiado
        End Get
    End Property

    ''' <summary>
    ''' Keeps the keys the combo needs for its own editing and leaves the rest to the grid. With
    ''' editable text abc, Left is kept when the caret is at 1; Right is not kept when the caret is
    ''' at 3, so it falls to the last line.
    ''' </summary>
    Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDGVEditingControl.EditingControlWantsInputKey
        If Not Me.DroppedDown Then
            If Me.DropDownStyle <> ComboBoxStyle.DropDownList Then
                If keyData = Keys.Left AndAlso (Me.SelectionStart > 0 OrElse Me.SelectionLength > 0) Then Return True

                If keyData = Keys.Right AndAlso Me.SelectionStart < Me.Text.Length Then Return True

                If keyData = Keys.Back OrElse keyData = Keys.Delete Then Return True
            End If
        End If

        If Me.DroppedDown Then
            Select Case keyData
                Case Keys.Enter, Keys.Escape, Keys.Up, Keys.Down : Return True
            End Select
        End If

        ' Any other key goes to whichever side the grid does not claim.
        Return Not dataGridViewWantsInputKey
    End Function

    Public ReadOnly Property EditingPanelCursor As Cursor Implements IDGVEditingControl.EditingPanelCursor
        Get
            Return Me.Cursor
        End Get
    End Property

    ''' <summary>
    ''' Cell must be a DGVComboBoxCell and DataGrid must already be set, or the cast fails. A
    ''' combo cell with its own items can sit in another kind of column (the search windows).
    ''' </summary>
    Public Sub PrepareEditingControlForEdit(Cell As DGVCell) Implements IDGVEditingControl.PrepareEditingControlForEdit
        Dim CellCb As DGVComboBoxCell = CType(Cell, DGVComboBoxCell)
        Dim Column As DGVComboBoxColumn = TryCast(Me.DataGrid.Columns(Cell.ColumnIndex), DGVComboBoxColumn)

        ' Carga las propiedades específicas del tipo de columna
        With DataGrid
            ' Sorted is set before the items are added, so they are inserted in sorted order.
            Me.Sorted = CellCb.Sorted
            Me.DropDownStyle = CellCb.DropDownStyle
            ' Items are appended to whatever the control already holds.
            Me.Items.AddRange(CellCb.Items.ToArray)
            Me.CanDelete = CellCb.CanDelete
            Me.MaxLength = CellCb.MaxLenght

            Me.AutoCompleteMode = CellCb.AutoCompleteMode
            Me.AutoCompleteSource = CellCb.AutoCompleteSource
            Me.AutoCompleteCustomSource = CellCb.AutoCompleteCustomSource
        End With
        SelectAllText()
    End Sub

    Public Sub SelectAllText() Implements IDGVEditingControl.SelectAllText
        Me.SelectAll()
    End Sub

    Public Function Validate() As ValidationFailsReason Implements IDGVEditingControl.Validate
        Return ValidationFailsReason.None
    End Function

    ''' <summary>
    ''' Writes each new selection into the current cell at once, so the cell's value follows the
    ''' combo without waiting for the edit to end.
    ''' </summary>
    Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
        ' Showing the cell's own value when the editor opens is no change.
        If Not Object.Equals(DataGrid.CurrentCell.Value, EditingControlFormattedValue) Then
            DataGrid.CurrentCell.Value = EditingControlFormattedValue
            ' Only a containing DataForm is marked; other forms are left untouched.
            If DataGrid.MarkFormAsModified Then
                Dim Frm As Form = DataGrid.FindForm
                If Tools.FindType(Frm, GetType(DataForm)) Then CType(Frm, DataForm).Modified = True
            End If
            EditingControlValueChanged = True
        End If
        MyBase.OnSelectedIndexChanged(e)
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        If MyBase.Text <> OldText Then EditingControlValueChanged = True
        ' OldText is updated on every change, so the next comparison starts from the current text.
        OldText = MyBase.Text
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        ' Only a pick-only list with CanDelete set handles Delete and Backspace here; in editable
        ' styles these keys edit the text.
        If Me.DropDownStyle = ComboBoxStyle.DropDownList AndAlso PuedeBorrar Then
            If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
                e.Handled = True : e.SuppressKeyPress = True

                ' Clearing the selection passes through OnSelectedIndexChanged, which writes
                ' Nothing into the cell; the base handler is skipped, so the key goes no further.
                Me.SelectedItem = Nothing
                Exit Sub
            End If
        End If
        MyBase.OnKeyDown(e)
    End Sub

End Class

End Namespace
