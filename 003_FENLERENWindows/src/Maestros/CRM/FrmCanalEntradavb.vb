' Shows a required-field error on the name box when its validation fails, and clears it once the
' box validates.
Namespace Maestros.CRM
<Global.FENLEREN.Windows.Components.BlockableForm("CRM", "Canal de entrada")> Public Class FrmCanalEntradavb

    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles txtNombre.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub
    Private Sub TxtNombre_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        ' Negative padding of the icon width plus 2 pixels draws the icon inside the box's edge
        ' instead of beside it.
        ErrorProvider.SetIconPadding(txtNombre, -ErrorProvider.Icon.Width - 2)
        ErrorProvider.SetError(txtNombre, "Debe indicar un canal de entrada.")
    End Sub
End Class
End Namespace
