' A dialog for the current user's preferences: background colors, grid row colors and borders,
' navigation mode and how data forms open from lists. The constructor loads the stored values from
' GlobalCompoments.Preferences.CurrentUser into the controls. Each color button's BackColor is
' itself the value being edited: clicking it opens a color picker, and its Undo button resets it
' to the field's DefaultValue. OK re-reads the user record, copies the control values onto it and
' calls Update. On failure the dialog shows the connection's error, re-reads the record and stays
' open; on success it closes with DialogResult.OK.
Imports FENLEREN.Data

Namespace Herramientas
Public Class FrmUserCustomPreferences
    Inherits FENLEREN.Windows.Components.BaseDialog

    ''' <summary>
    ''' InitializeComponent must run before anything else here, because the buttons and combo boxes
    ''' it creates are written to below.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Colores de fondo
        CmdDefaultBackColor.BackColor = _
            Color.FromArgb(CInt(GlobalCompoments.Preferences.CurrentUser("TextBoxBackColor")))
        ' Colors are stored as packed ARGB integers, so CInt turns the field value into the single
        ' Int32 that Color.FromArgb expects.
        CmdReadOnlyBackColor.BackColor = _
            Color.FromArgb(CInt(GlobalCompoments.Preferences.CurrentUser("ReadOnlyBackColor")))
        CmdEditTextBackColor.BackColor = _
            Color.FromArgb(CInt(GlobalCompoments.Preferences.CurrentUser("EditTextBackColor")))

        ' Colores en rejillas de edición
        CmdEditRowBackColor.BackColor = _
            Color.FromArgb(CInt(GlobalCompoments.Preferences.CurrentUser("EditRowBackColor")))
        CmdEvenRowBackColor.BackColor = _
            Color.FromArgb(CInt(GlobalCompoments.Preferences.CurrentUser("EvenRowBackColor")))
        CmdOddRowBackColor.BackColor = _
            Color.FromArgb(CInt(GlobalCompoments.Preferences.CurrentUser("OddRowBackColor")))
        ' The combo index is zero-based while the stored border style starts at 1, so a stored
        ' value of 2 selects index 1. CmdOk_Click adds the 1 back. The two combos below map True
        ' to index 1 and False to index 0.
        CmbRowBorders.SelectedIndex = _
            GlobalCompoments.Preferences.CurrentUser.EditRowBorderStyle - 1

        ' Modo de navegación.
        CmbModoNavegacion.SelectedIndex = _
            If(GlobalCompoments.Preferences.CurrentUser.TabNavigation, _
                1, 0)

        ' Acceso a fichas.
        CmbAccesoFichas.SelectedIndex = _
            If(GlobalCompoments.Preferences.CurrentUser.OpenDataFormOnList, _
                1, 0)
    End Sub

    ''' <summary>
    ''' One handler serves all six color buttons; the sender tells which button was clicked, and
    ''' only that button's color changes.
    ''' </summary>
    Private Sub SelectColor(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles CmdEditTextBackColor.Click, _
                                            CmdReadOnlyBackColor.Click, _
                                            CmdDefaultBackColor.Click, _
                                            CmdEditRowBackColor.Click, _
                                            CmdEvenRowBackColor.Click, _
                                            CmdOddRowBackColor.Click
        Dim Cmd As Button = DirectCast(sender, Button)
        ' The picker starts from the button's current color, and whatever it returns becomes the
        ' new BackColor.
        Cmd.BackColor = Tools.Tools.SelectColor(Cmd.BackColor)
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles CmdCancel.Click
        ' Nothing has been written to CurrentUser at this point, so closing leaves the stored
        ' preferences unchanged.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdOk_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles CmdOk.Click
        ' Reloads the current user's record by its ID first, so the assignments below are applied
        ' to a fresh copy of the stored record.
        GlobalCompoments.Preferences.CurrentUser.Read( _
                GlobalCompoments.Preferences.CurrentUser.ID())
        GlobalCompoments.Preferences.CurrentUser.TextBoxBackColor = _
            CmdDefaultBackColor.BackColor()
        GlobalCompoments.Preferences.CurrentUser.ReadOnlyBackColor = _
            CmdReadOnlyBackColor.BackColor()
        GlobalCompoments.Preferences.CurrentUser.EditTextBackColor = _
            CmdEditTextBackColor.BackColor()
        GlobalCompoments.Preferences.CurrentUser.EditRowBackColor = _
            CmdEditRowBackColor.BackColor()
        GlobalCompoments.Preferences.CurrentUser.EvenRowBackColor = _
            CmdEvenRowBackColor.BackColor()
        GlobalCompoments.Preferences.CurrentUser.OddRowBackColor = _
            CmdOddRowBackColor.BackColor()
        ' Reverses the constructor's offset: index 0 is stored as 1 and index 2 as 3. The value is
        ' cast to the BorderStyles enum.
        GlobalCompoments.Preferences.CurrentUser.EditRowBorderStyle = _
            CType(CByte(CmbRowBorders.SelectedIndex() + 1), Pribeza.WinForms.DGVCellStyle.BorderStyles)
        ' Any index above 0 counts as True, which matches the 1/0 mapping used when the dialog
        ' loads.
        GlobalCompoments.Preferences.CurrentUser.Tabnavigation = _
            CmbModoNavegacion.SelectedIndex() > 0
        GlobalCompoments.Preferences.CurrentUser.OpenDataFormOnList = _
            CmbAccesoFichas.SelectedIndex() > 0
        ' Update reports failure by returning False; the message then reads its details from the
        ' current connection's LastErrorMsg.
        If Not GlobalCompoments.Preferences.CurrentUser.Update() Then
            MessageBox.Show("Error al grabar en la base de datos!" & vbNewLine & _
                            GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error al grabar!", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Re-reading throws away the unsaved assignments above, so CurrentUser again matches
            ' the stored record. The dialog stays open, so the user can retry or cancel.
            GlobalCompoments.Preferences.CurrentUser.Read( _
                    GlobalCompoments.Preferences.CurrentUser.ID())
        Else
            ' The OK result is set only after a successful Update, so a caller that checks
            ' DialogResult sees OK only when the save worked.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The Undo handlers change only the button's color. Nothing is saved until OK, and the field's
    ''' DefaultValue must be an ARGB integer that FromArgb accepts.
    ''' </summary>
    Private Sub UndoDefaultBackColor_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles UndoDefaultBackColor.Click
        CmdDefaultBackColor.BackColor = _
            System.Drawing.Color.FromArgb( _
                GlobalCompoments.Preferences.CurrentUser.FieldCollection( _
                    "TextBoxBackColor").DefaultValue)
    End Sub

    Private Sub UndoReadOnlyBackColor_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles UndoReadOnlyBackColor.Click
        CmdReadOnlyBackColor.BackColor = _
            System.Drawing.Color.FromArgb( _
                GlobalCompoments.Preferences.CurrentUser.FieldCollection( _
                    "ReadOnlyBackColor").DefaultValue)
    End Sub

    Private Sub UndoEditTextBackColor_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles UndoEditTextBackColor.Click
        CmdEditTextBackColor.BackColor = _
            System.Drawing.Color.FromArgb( _
                GlobalCompoments.Preferences.CurrentUser.FieldCollection( _
                    "EditTextBackColor").DefaultValue)
    End Sub

    Private Sub UndoEvenRowBackColor_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles UndoEvenRowBackColor.Click
        CmdEvenRowBackColor.BackColor = _
            System.Drawing.Color.FromArgb( _
                GlobalCompoments.Preferences.CurrentUser.FieldCollection( _
                    "EvenRowBackColor").DefaultValue)
    End Sub

    Private Sub UndoOddRowBackColor_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles UndoOddRowBackColor.Click
        CmdOddRowBackColor.BackColor = _
            System.Drawing.Color.FromArgb( _
                GlobalCompoments.Preferences.CurrentUser.FieldCollection( _
                    "OddRowBackColor").DefaultValue)
    End Sub

    ''' <summary>
    ''' Resets the edit-row color in the same way as the other Undo handlers.
    ''' </summary>
    Private Sub UndoEditRowBackColor_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles UndoEditRowBackColor.Click
        CmdEditRowBackColor.BackColor = _
            System.Drawing.Color.FromArgb( _
                GlobalCompoments.Preferences.CurrentUser.FieldCollection( _
                    "EditRowBackColor").DefaultValue)
    End Sub
End Class
End Namespace
