' Shows a required-field error icon on the description and legal-text boxes when their required
' check fails, with the icon pulled inside the box edge, and clears it once validation passes.
Namespace Maestros.Articulos
Public Class FrmImpuestosEspeciales
    Private Sub TxtDescripcion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated, TxtTextoLegal.Validated
        Me.ErrorProvider.SetError(sender, vbNullString)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails, TxtTextoLegal.ValidationFails
        ' Failures for any other reason leave the current error text unchanged.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
            Me.ErrorProvider.SetIconPadding(sender, -20)
            Me.ErrorProvider.SetError(sender, "El campo es obligatorio")
        End If
    End Sub
End Class
End Namespace
