' A record-editing form base class that adds permission-driven control settings, ID validation
' feedback, confirmation prompts, keyboard shortcuts and button-gated record commands to the
' Pribeza.WinForms base it extends. On load, the permission entries for the form's full type name
' are applied by reflection to properties of its members. Hiding a control can collapse its
' TableLayoutPanel row and column, and this can cascade up to enclosing tables. Save, Delete,
' Search, the four Move methods and ClearForm act only while their matching command button is
' visible and enabled, so a permission that hides or disables a button also blocks its shortcut
' and any caller.
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Data.GlobalCompoments
Imports System.ComponentModel

Namespace Components
Public Class BaseWindow

  Sub New()
    MyBase.New()

    'This call is required by the designer.
    InitializeComponent()

    ' The check runs only at run time, because the Windows Forms designer also constructs the form
    ' to display it, and there UsageMode is Designtime.
    If LicenseManager.UsageMode = LicenseUsageMode.Runtime Then
      Tools.Tools.VerifyDenied(Me.GetType)
    End If
  End Sub


  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

    MyBase.OnLoad(e)

    ' Both the ID handlers and the whole permission pass are nested in this test, so a form whose
    ' IDTextBox is Nothing gets no permissions applied.
    If Not Me.IDTextBox Is Nothing Then
      AddHandler Me.IDTextBox.ValidationFails, AddressOf IDValidationFails
      AddHandler Me.IDTextBox.Validated, AddressOf IDValidated

      If Not Me.DesignMode Then
        ' Each entry names a property of the form (Campo), public or not, and a property of that
        ' member's type (Propiedad), and gives a value read with CBool. For example, Campo
        ' "CmdDelete", Propiedad "Visible" and a value that CBool reads as False hide the delete
        ' button, after which Delete() and Alt+Delete return without deleting.
        For Each Permiso As FENLEREN.Data.Common.PermissionInfo In Preferences.Permisos.GetPermissionList(Me.GetType.FullName)
          Dim PropFld As System.Reflection.PropertyInfo = Me.GetType.GetProperty(Permiso.Campo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)

          If Not PropFld Is Nothing Then
            Dim Objeto As Object = PropFld.GetValue(Me) ' Objecto que estamos comprobando

            Dim PropCampo As System.Reflection.PropertyInfo = PropFld.PropertyType.GetProperty(Permiso.Propiedad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)

            If Not PropCampo Is Nothing Then

              Try
                ' A failed conversion or assignment, including when Objeto is Nothing, skips the
                ' entry entirely, so neither the TabStop nor the visibility follow-up runs for it.
                PropCampo.SetValue(Objeto, CBool(Permiso.ValorAplicable))
              Catch ex As Exception
                Continue For
              End Try

              Select Case Permiso.Propiedad
                ' TabStop is set to the opposite of ReadOnly, so read-only fields are skipped when
                ' tabbing and a ReadOnly of False makes them tab stops again.
                Case "ReadOnly"
                  ' acordarme de cambiar TabStop al cambiar ReadOnly
                  PropCampo = PropFld.PropertyType.GetProperty("TabStop", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
                  If Not PropCampo Is Nothing Then
                    PropCampo.SetValue(Objeto, Not CBool(Permiso.ValorAplicable))
                  End If

                Case "Visible"
                  ' This also runs when the value is True, but the control's own flag is then set,
                  ' so its row and column count as visible and nothing collapses.
                  CheckVisibility(Objeto)
                  ' Setting Visible on a TabPage does not hide its tab, so a page made invisible
                  ' is removed from its parent TabControl instead. This runs after
                  ' CheckVisibility, while the page is still in the TabControl.
                  If GetType(TabPage).IsAssignableFrom(Objeto.GetType) AndAlso CBool(Permiso.ValorAplicable) = False Then
                    ' Quitar la pestaña del control TabControl.
                    CType(Objeto.Parent, TabControl).TabPages.Remove(CType(Objeto, TabPage))
                  End If

              End Select
            End If
          End If
        Next
      End If
    End If


  End Sub

  Private Sub IDValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs)
    ' The negative padding draws the error icon inside the text box's right edge instead of beside
    ' it.
    Me.ErrorProvider.SetIconPadding(sender, -20)
    ' Fail reasons other than these two leave any existing error text unchanged.
    Select Case e.FailReason
      Case ValidationFailsReason.AutoNumber
        Me.ErrorProvider.SetError(sender, "El campo código no es automático. Debe especificar un identificador de registro.")
      Case ValidationFailsReason.NonNumericChars
        Me.ErrorProvider.SetError(sender, "El campo código debe estar compuesto por números (0-9) o por letras mayúsculas (A-Z)")
    End Select

  End Sub

  Private Sub IDValidated(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Clears the message that IDValidationFails set for the same control.
    Me.ErrorProvider.SetError(sender, Nothing)
  End Sub

  ''' <summary>
  ''' Collapses the TableLayoutPanel row and column that hold CTR when nothing else there would stay
  ''' visible, then hides the panel itself if it has nothing left to show. Anything that is not a
  ''' Control placed directly in a TableLayoutPanel is left untouched.
  ''' </summary>
  ''' <summary>
  ''' The control's own Visible setting. Control.Visible reads False while the form is not shown
  ''' yet (as in OnLoad), so the flag the control keeps for itself is read instead: the state bit
  ''' in .NET's Control, the is_visible field in Mono's.
  ''' </summary>
  Private Shared Function WouldBeVisible(ByVal Ctrl As Control) As Boolean
    Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
    ' Only an overload taking exactly one Integer matches. If none exists, GetMethod returns
    ' Nothing and the field lookup is tried next.
    Dim GetState As Reflection.MethodInfo = GetType(Control).GetMethod("GetState", Flags, Nothing, New Type() {GetType(Integer)}, Nothing)
    If GetState IsNot Nothing Then Return CBool(GetState.Invoke(Ctrl, New Object() {2}))
    Dim IsVisible As Reflection.FieldInfo = GetType(Control).GetField("is_visible", Flags)
    If IsVisible IsNot Nothing Then Return CBool(IsVisible.GetValue(Ctrl))
    ' This last fallback can read False for every control while the form is not shown yet, which
    ' would make CheckVisibility collapse rows and columns that still hold controls.
    Return Ctrl.Visible
  End Function

  Private Sub CheckVisibility(ByVal CTR As Object)
    Dim Tbl As TableLayoutPanel
    Dim Pos As TableLayoutPanelCellPosition
    Dim FilaVisible As Boolean = False
    Dim ColumVisible As Boolean = False
    Dim Ctrl As Control

    ' If CTR is not a Control, AndAlso stops before its Parent is read, and nothing happens.
    If GetType(Control).IsAssignableFrom(CTR.GetType) AndAlso GetType(TableLayoutPanel).IsAssignableFrom(CTR.Parent.GetType) Then
      Tbl = CTR.Parent
      Pos = Tbl.GetPositionFromControl(CTR)

      ' This scans every row of the control's own column, so x is a row index here and the result
      ' goes to ColumVisible. The hidden control itself is included, but its own flag already
      ' reads False.
      For x As Integer = 0 To Tbl.RowCount - 1
        Ctrl = Tbl.GetControlFromPosition(Pos.Column, x)
        If Not Ctrl Is Nothing AndAlso WouldBeVisible(Ctrl) Then
          ColumVisible = True
          Exit For
        End If
      Next

      ' Example: hiding the control at column 1, row 2 of a 3x3 table. If the other cells of row 2
      ' are empty or hidden, row 2 becomes 0 high. Column 1 keeps its size if another row still
      ' shows a control in it.
      For x As Integer = 0 To Tbl.ColumnCount - 1
        Ctrl = Tbl.GetControlFromPosition(x, Pos.Row)
        If Not Ctrl Is Nothing AndAlso WouldBeVisible(Ctrl) Then
          FilaVisible = True
          Exit For
        End If
      Next

      If FilaVisible = False Then
        ' La fila no debe ser visible.
        Tbl.RowStyles(Pos.Row).SizeType = SizeType.Absolute
        Tbl.RowStyles(Pos.Row).Height = 0.0
      End If

      If ColumVisible = False Then
        ' La columna no debe ser visible.
        Tbl.ColumnStyles(Pos.Column).SizeType = SizeType.Absolute
        Tbl.ColumnStyles(Pos.Column).Width = 0.0
      End If

      ' This checks every control in the table, not only the affected row and column. Any visible
      ' one keeps the table shown.
      For Each Item As Control In Tbl.Controls
        If WouldBeVisible(Item) Then
          Return
        End If
      Next

      ' The now empty table is hidden, then passed back in so that its own TableLayoutPanel parent
      ' can collapse the cell holding it. This climbs until a table still has something visible or
      ' the parent is not a TableLayoutPanel.
      Tbl.Visible = False
      CheckVisibility(Tbl)

    End If
  End Sub

  Protected Overrides Sub OnDBError(ByVal e As Pribeza.WinForms.DBErrorEventArgs)
    Tools.Tools.ShowDbErrorMessage(e.Exception)
    MyBase.OnDBError(e)
  End Sub

  Protected Overrides Sub OnDBClearValidating(ByVal e As Pribeza.WinForms.DBClearValidatingEventArgs)
    ' Button3 (Cancel) is the default, so pressing Enter neither saves nor discards. Yes maps to
    ' Continuar, which CmdRefresh_Click treats as save first, and No maps to Salir.
    Select Case MessageBox.Show("Se han producido cambios en la ficha que todavía no se han guardado." & ControlChars.NewLine & _
                                "¿Desea guardar los cambios antes de continuar?", _
                                 "¿Guardar cambios?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)

      Case System.Windows.Forms.DialogResult.Yes : e.Result = Pribeza.WinForms.DBClearValidatingResult.Continuar
      Case System.Windows.Forms.DialogResult.No : e.Result = Pribeza.WinForms.DBClearValidatingResult.Salir
      Case Else : e.Result = Pribeza.WinForms.DBClearValidatingResult.Cancelar

    End Select

    MyBase.OnDBClearValidating(e)
  End Sub

  Protected Overrides Sub OnDBDeleting(ByVal e As CancelEventArgs)
    ' No is the default button. Answering No sets Cancel before the base class runs.
    e.Cancel = (MessageBox.Show("¿Seguro que desea borrar el registro actual?", _
                     "¿Borrar registro?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                     MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No)
    MyBase.OnDBDeleting(e)
  End Sub

  Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
    ' Error and warning icons from the previous record are cleared whenever fields are loaded or
    ' cleared.
    Me.ErrorProvider.Clear()
    Me.WarningProvider.Clear()
    MyBase.OnDBLoadFields(e)
  End Sub

  Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
    Me.ErrorProvider.Clear()
    Me.WarningProvider.Clear()
    MyBase.OnDBClearFields(e)
  End Sub

  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    ' The KeyEventArgs is never raised. It only splits keyData into KeyCode and Modifiers and
    ' carries the Handled flag checked at the end.
    Dim key As New KeyEventArgs(keyData)

    ' Modifiers are compared with =, so only the exact combination matches. For example,
    ' Ctrl+Alt+Insert falls through to the base class.
    If key.Modifiers = Keys.Alt Then
      Select Case key.KeyCode
        Case Keys.Insert : key.Handled = True : key.SuppressKeyPress = True : CmdNew.PerformClick()
        Case Keys.Delete : key.Handled = True : key.SuppressKeyPress = True : CmdDelete.PerformClick()
        Case Keys.Left, Keys.PageUp : key.Handled = True : key.SuppressKeyPress = True : CmdPrevious.PerformClick()
        Case Keys.Right, Keys.PageDown : key.Handled = True : key.SuppressKeyPress = True : CmdNext.PerformClick()
        Case Keys.End : key.Handled = True : key.SuppressKeyPress = True : CmdLast.PerformClick()
        Case Keys.Home : key.Handled = True : key.SuppressKeyPress = True : CmdFirst.PerformClick()
      End Select

    ElseIf key.Modifiers = (Keys.Alt Or Keys.Shift) Then

      Select Case key.KeyCode
        ' With Shift added, the same arrow and page keys jump to the first or last record instead
        ' of stepping.
        Case Keys.Left, Keys.PageUp : key.Handled = True : key.SuppressKeyPress = True : CmdFirst.PerformClick()
        Case Keys.Right, Keys.PageDown : key.Handled = True : key.SuppressKeyPress = True : CmdLast.PerformClick()
      End Select

    ElseIf key.Modifiers = Keys.Control Then

      Select Case key.KeyCode
        Case Keys.F4 : key.Handled = True : key.SuppressKeyPress = True : Me.Close()
      End Select

    ElseIf key.Modifiers = Keys.Shift Then
      Select Case key.KeyCode
        Case Keys.F4 : key.Handled = True : key.SuppressKeyPress = True : CmdRefresh.PerformClick()
      End Select
    ElseIf key.Modifiers = Nothing Then
      Select Case key.KeyCode
        Case Keys.F3
          ' F3 searches only while the ID box is the active control. Otherwise it is left
          ' unhandled and passed to the base class.
          If Not Me.ActiveControl Is Nothing AndAlso Me.ActiveControl.Equals(Me.IDTextBox) Then
            key.Handled = True : key.SuppressKeyPress = True : CmdSearch.PerformClick()
          End If

        Case Keys.F5 : key.Handled = True : key.SuppressKeyPress = True : CmdSave.PerformClick()

        Case Keys.F4 : key.Handled = True : key.SuppressKeyPress = True : CmdNew.PerformClick()

        Case Keys.F12 : key.Handled = True : key.SuppressKeyPress = True : CmdDelete.PerformClick()
      End Select
    End If

    ' Returning True consumes the key, so the focused control never receives it.
    If key.Handled Then
      Return True
    Else
      Return MyBase.ProcessCmdKey(msg, keyData)
    End If


  End Function

  Public Overrides Function Save() As Boolean
    ' Example: if a permission hid CmdSave, then F5, CmdSave_Click and AskForSave all get False
    ' here, and AskForSave's callers treat that as a cancel.
    If Not Me.CmdSave.Visible OrElse Not Me.CmdSave.Enabled Then
      Return False
    End If
    Return MyBase.Save()
  End Function

  Public Overrides Function Delete() As Boolean
    If Not Me.CmdDelete.Visible OrElse Not Me.CmdDelete.Enabled Then
      Return False
    End If
    Return MyBase.Delete()
  End Function

  Public Overrides Sub Search()
    If Not Me.CmdSearch.Visible OrElse Not Me.CmdSearch.Enabled Then Return
    MyBase.Search()
  End Sub

  Public Overrides Sub MoveFirst()
    If Not Me.CmdFirst.Visible OrElse Not Me.CmdFirst.Enabled Then Return
    MyBase.MoveFirst()
  End Sub

  Public Overrides Sub MoveLast()
    If Not Me.CmdLast.Visible OrElse Not Me.CmdLast.Enabled Then Return
    MyBase.MoveLast()
  End Sub

  Public Overrides Sub MoveNext()
    If Not Me.CmdNext.Visible OrElse Not Me.CmdNext.Enabled Then Return
    MyBase.MoveNext()
  End Sub

  Public Overrides Sub MovePrevious()
    If Not Me.CmdPrevious.Visible OrElse Not Me.CmdPrevious.Enabled Then Return
    MyBase.MovePrevious()
  End Sub

  Public Overrides Sub ClearForm()
    If Not Me.CmdNew.Visible OrElse Not Me.CmdNew.Enabled Then Return
    MyBase.ClearForm()
  End Sub

  Protected Overridable Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNew.Click
    ClearForm()
  End Sub

  Protected Overridable Sub CmdRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdRefresh.Click
    ' This calls OnDBClearValidating directly, so an override of that prompt applies here too.
    ' Continuar saves and stops if saving fails, Salir reloads and discards the edits, and
    ' Cancelar keeps everything as it is.
    If Me.Modified Then
      Dim ea As New Pribeza.WinForms.DBClearValidatingEventArgs
      OnDBClearValidating(ea)
      Select Case ea.Result
        Case Pribeza.WinForms.DBClearValidatingResult.Continuar
          If Not Save() Then
            Return
          End If
        Case Pribeza.WinForms.DBClearValidatingResult.Cancelar : Return
      End Select
    End If

    DB.Read(DB.ID)
    LoadDBRow()

  End Sub

  Protected Overridable Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
    ' The success message appears only when Save returns True, so a blocked or failed save shows
    ' nothing.
    If Save() Then
      MessageBox.Show("Los cambios se han guardado con éxito.", _
                     "Cambios guardados", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End If
  End Sub

  Protected Overridable Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearch.Click
    Search()
  End Sub

  Protected Overridable Sub CmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
    Delete()
  End Sub

  Protected Overridable Sub CmdFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdFirst.Click
    MoveFirst()
  End Sub

  Protected Overridable Sub CmdPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdPrevious.Click
  MovePrevious()
  End Sub

  Protected Overridable Sub CmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNext.Click
    MoveNext()
  End Sub

  Protected Overridable Sub CmdLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdLast.Click
    MoveLast()
  End Sub

  ''' <summary>
  ''' Backing field for GabadoRapido. It starts False, which matches the DefaultValue attribute, so
  ''' the designer does not write the default into form code.
  ''' </summary>
  Private _GabadoRapido As Boolean

  <Description("Si se establece en True, la función de grabar limpia la ventana y muestra un nuevo registro automáticamente"), Category("Comportamiento"), DefaultValue(False)> _
  Public Property GabadoRapido() As Boolean
    Get
      Return Me._GabadoRapido
    End Get
    Set(ByVal value As Boolean)
      Me._GabadoRapido = value
    End Set
  End Property

  ''' <summary>
  ''' AskForSave groups these values. The first five share one OK/Cancel prompt, SubDialog has its
  ''' own, and YesNoCancel uses the three-way prompt in Case Else.
  ''' </summary>
  Public Enum SaveReasons As Byte
    Print
    PrintPreview
    ExportPDF
    SendEmail
    Parking
    SubDialog
    YesNoCancel
  End Enum

  ''' <summary>
  ''' Returns True when the caller may go on. An unmodified form returns True without a prompt, and
  ''' Cancel returns False. OK or Yes returns Save()'s result, which is also False when CmdSave is
  ''' hidden or disabled.
  ''' </summary>
  Public Overridable Function AskForSave(ByVal SaveReason As SaveReasons) As Boolean

    Select Case SaveReason
      Case SaveReasons.Print, SaveReasons.PrintPreview, SaveReasons.ExportPDF, SaveReasons.SendEmail, SaveReasons.Parking
        If Not Me.Modified Then
          Return True
        End If
        ' All five reasons in this group show the same message, which mentions printing.
        If MessageBox.Show("Debe guardar los cambios antes de imprimir. ¿Desea guardar los cambios ahora?", "¿Guardar Cambios?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Cancel Then
          Return False
        End If
        Return Save()

      Case SaveReasons.SubDialog
        If Not Me.Modified Then
          Return True
        End If
        If MessageBox.Show("Debe guardar los cambios antes de continuar. ¿Desea guardar los cambios ahora?", "¿Guardar Cambios?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Cancel Then
          Return False
        End If
        Return Save()
      Case Else
        If Not Me.Modified Then
          Return True
        End If
        Select Case MessageBox.Show("Se han realizado cambios que están pendientes de guardar. ¿Desea guardar los cambios?", "¿Guardar Cambios?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
          Case System.Windows.Forms.DialogResult.Yes : Return Save()
          ' No returns True without saving, so the caller proceeds while the changes are still
          ' unsaved.
          Case System.Windows.Forms.DialogResult.No
            Return True
          Case Else
            Return False
        End Select

    End Select


  End Function


End Class

End Namespace
