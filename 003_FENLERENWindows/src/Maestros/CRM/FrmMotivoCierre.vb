' Shows an error icon on txtNombre when its validation fails, and clears it once the box
' validates.
Namespace Maestros.CRM
Public Class FrmMotivoCierre

    Private Sub ClearErrorText(sender As Object, e As System.EventArgs) Handles txtNombre.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        ' A negative padding of the icon width plus two pixels puts the icon inside the box; a
        ' 16-pixel icon gives -18.
        ErrorProvider.SetIconPadding(txtNombre, ErrorProvider.Icon.Width * -1 - 2)
        ErrorProvider.SetError(txtNombre, "Debe indicar la descripción del motivo de cierre.")
    End Sub

End Class
End Namespace
