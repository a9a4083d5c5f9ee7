' Flags txtNombre with an error icon and message when its validation fails, and clears that error
' after it validates.
Namespace Maestros.CRM
Public Class FrmResultados

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.Validated
        Me.ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        ' A 16-pixel icon gives padding -18, which pulls the icon back over the text box.
        ErrorProvider.SetIconPadding(txtNombre, ErrorProvider.Icon.Width * -1 - 2)
        ErrorProvider.SetError(txtNombre, "Debe indicar un nombre de resultado.")
    End Sub
End Class
End Namespace
