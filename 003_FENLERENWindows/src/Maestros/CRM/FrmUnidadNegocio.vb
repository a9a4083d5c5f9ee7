' Flags the name box with an error message when its validation fails, and clears that message
' after the box next raises Validated.
Namespace Maestros.CRM
Public Class FrmUnidadNegocio

    Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        ' Padding of minus the icon width minus 2 (for example -18 for a 16-pixel icon) places the
        ' icon inside the box, 2 pixels from its right edge.
        ErrorProvider.SetIconPadding(txtNombre, (ErrorProvider.Icon.Width * -1) - 2)
        ErrorProvider.SetError(Me.txtNombre, "Debe indicar un nombre de unidad de negocio.")
    End Sub

End Class
End Namespace
