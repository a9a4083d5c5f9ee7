' Shows an inline error on the name textbox when its required-field check fails, and clears that
' error once the box passes validation.
Namespace Maestros.Contabilidad.Inmovilizado
Public Class frmNaturalezaInmovilizado

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNombre.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.RequiredField Then
            ' Negative padding pulls the icon back inside the textbox edge: a 16-pixel-wide icon
            ' gets padding -18.
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Naturaleza.")
        End If
    End Sub

End Class
End Namespace
