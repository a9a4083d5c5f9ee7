' Wizard page that fills default options and keeps dependent controls in step: the lots checkbox
' gates the expiry checkbox and option 1, the expiry checkbox gates option 2, and the fixed-length
' checkbox gates the character count.
Imports Pribeza.WinForms

Namespace Wizards
Public Class EW_Page2

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Valores por defecto
        RbLoteAutomatico.SelectedIndex = 0
        ' Each entry pairs display text with a two-digit code, "00" to "03".
        CmbIvaPortes.Items.Add(New ExtendedComboItem("Normal", "00"))
        CmbIvaPortes.Items.Add(New ExtendedComboItem("Reducido", "01"))
        CmbIvaPortes.Items.Add(New ExtendedComboItem("Muy Reducido", "02"))
        CmbIvaPortes.Items.Add(New ExtendedComboItem("Exento", "03"))
        CmbIvaPortes.SelectedIndex = 0

    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        If Me.Visible Then
            ' The title is set only when the page becomes visible, not when it is hidden.
            Me.Wizard.TitleString = "Parametrización"
        End If
        MyBase.OnVisibleChanged(e)
    End Sub

    Private Sub ChkLotes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkLotes.CheckedChanged
        ChkFechaCad.Enabled = ChkLotes.Checked
        ' Unchecking here raises ChkFechaCad_CheckedChanged, which also disables option 2.
        If Not ChkFechaCad.Enabled Then ChkFechaCad.Checked = False
        RbLoteAutomatico.Items(1).Enabled = ChkLotes.Checked

        ' Option 1 was just disabled, so the selection falls back to option 0.
        If Not ChkLotes.Checked Then RbLoteAutomatico.SelectedIndex = 0
    End Sub

    Private Sub ChkFechaCad_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkFechaCad.CheckedChanged
        RbLoteAutomatico.Items(2).Enabled = ChkFechaCad.Checked
        If Not ChkFechaCad.Checked AndAlso RbLoteAutomatico.SelectedIndex = 2 Then RbLoteAutomatico.SelectedIndex = 0
    End Sub

    Private Sub ChkLongitudFijaArticulo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkLongitudFijaArticulo.CheckedChanged
        TxtCdarChars.Enabled = ChkLongitudFijaArticulo.Checked
        ' When disabled, the count returns to its maximum rather than keeping a stale value.
        If Not ChkLongitudFijaArticulo.Checked Then TxtCdarChars.Value = TxtCdarChars.Maximum
    End Sub

End Class
End Namespace
