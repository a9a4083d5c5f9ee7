' Editor placed over a check box cell. It flips the grid's current cell value on a left click, a
' left double click or the Space key, records that a change happened, and can flag the owning
' DataForm as modified. It stores no value of its own: reads go straight to DataGrid.CurrentCell,
' so DataGrid must be set before any event or property access. Mouse enter and leave drive the
' hover look painted by DgvCheckBoxCell.
Namespace WinForms
''' <summary>
''' Control de edición para una columna de tipo DGVCheckBoxColumn
''' </summary>
<System.ComponentModel.ToolboxItem(False)>
Public Class DGVCheckBoxEditingControl
  Inherits Control
  Implements IDGVEditingControl

#Region "Constructores"
  Public Sub New()
    MyBase.New()

    ' A transparent back colour needs this style; with it, what is painted beneath the control
    ' stays visible.
    Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    Me.BackColor = Color.Transparent
  End Sub
#End Region


  Public Sub SetFocus() Implements IDGVEditingControl.SetFocus
    Me.Select()
  End Sub

  Public Sub ApplyCellStyleToEditingControl(CellStyle As DGVCellStyle) Implements IDGVEditingControl.ApplyCellStyleToEditingControl
  End Sub

  Public Property DataGrid As DGV Implements IDGVEditingControl.DataGrid

  ''' <summary>
  ''' The getter reads the current cell directly and the setter discards its input, because toggling
  ''' writes to the cell itself.
  ''' </summary>
  Public Property EditingControlFormattedValue As Object Implements IDGVEditingControl.EditingControlFormattedValue
    Get
      Return Me.DataGrid.CurrentCell.Value
    End Get
    Set(value As Object)
    End Set
  End Property

  Private ValorCambiado As Boolean
  Public Property EditingControlValueChanged As Boolean Implements IDGVEditingControl.EditingControlValueChanged
    Get
      Return Me.ValorCambiado
    End Get
    Set(value As Boolean)
      Me.ValorCambiado = value
    End Set
  End Property

  Public Function EditingControlWantsInputKey(keyData As Keys, DGVWantsInputKey As Boolean) As Boolean Implements IDGVEditingControl.EditingControlWantsInputKey
    ' The control claims a key only when the grid does not, so the grid keeps the keys it handles.
    Return Not DGVWantsInputKey
  End Function

  Public ReadOnly Property EditingPanelCursor As Cursor Implements IDGVEditingControl.EditingPanelCursor
    Get
      Return Me.Cursor
    End Get
  End Property

  ''' <summary>
  ''' Each edit session starts unchanged; the toggle handlers set the flag again.
  ''' </summary>
  Public Sub PrepareEditingControlForEdit(Cell As DGVCell) Implements IDGVEditingControl.PrepareEditingControlForEdit
    Me.ValorCambiado = False
  End Sub

  Public Sub SelectAllText() Implements IDGVEditingControl.SelectAllText
  End Sub

  Public Function Validate() As ValidationFailsReason Implements IDGVEditingControl.Validate
  End Function

  Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
    Dim eventArgs As PreviewKeyDownEventArgs = New PreviewKeyDownEventArgs(keyData)
    ' Arrow keys are reported as input keys, so they reach OnKeyDown instead of being used to move
    ' focus.
    If eventArgs.KeyCode = Keys.Up OrElse eventArgs.KeyCode = Keys.Down Then
      Return True
    ElseIf eventArgs.KeyCode = Keys.Left OrElse eventArgs.KeyCode = Keys.Right Then
      Return True
    Else
      Return MyBase.IsInputKey(keyData)
    End If
  End Function

#Region "Eventos del Control"
  Protected Overrides Sub OnMouseLeave(e As EventArgs)
    Me.DataGrid.Contenido.HoverCell = Nothing
    MyBase.OnMouseLeave(e)
  End Sub

  Protected Overrides Sub OnMouseEnter(e As EventArgs)
    Me.DataGrid.Contenido.HoverCell = Me.DataGrid.CurrentCell
    MyBase.OnMouseEnter(e)
  End Sub

  Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
    If e.Button = Windows.Forms.MouseButtons.Left Then
      ' Not on the Object value flips a Boolean. The second click of a double click arrives here,
      ' while the first arrives in OnMouseClick, so each of the two clicks flips the value once.
      Me.DataGrid.CurrentCell.Value = Not Me.DataGrid.CurrentCell.Value
      ' The form is marked modified only when the grid asks for it and FindType matches the grid's
      ' form against DataForm.
      If Me.DataGrid.MarkFormAsModified Then
        Dim Parent As Form = Me.DataGrid.FindForm
        If FindType(Parent, GetType(DataForm)) Then DirectCast(Parent, DataForm).Modified = True
      End If
      ValorCambiado = True
    End If
    MyBase.OnMouseDoubleClick(e)
  End Sub

  Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
    If e.Button = Windows.Forms.MouseButtons.Left Then
      Me.DataGrid.CurrentCell.Value = Not Me.DataGrid.CurrentCell.Value
      If Me.DataGrid.MarkFormAsModified Then
        Dim Parent As Form = Me.DataGrid.FindForm
        If FindType(Parent, GetType(DataForm)) Then DirectCast(Parent, DataForm).Modified = True
      End If
      ValorCambiado = True
    End If
    MyBase.OnMouseClick(e)
  End Sub

  Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
    ' Space toggles the same way a click does, so the cell can be changed without the mouse.
    If e.KeyCode = Keys.Space Then
      Me.DataGrid.CurrentCell.Value = Not Me.DataGrid.CurrentCell.Value
      If Me.DataGrid.MarkFormAsModified Then
        Dim Parent As Form = Me.DataGrid.FindForm
        If FindType(Parent, GetType(DataForm)) Then DirectCast(Parent, DataForm).Modified = True
      End If
      ValorCambiado = True
    End If
    MyBase.OnKeyDown(e)
  End Sub
#End Region

End Class
End Namespace
