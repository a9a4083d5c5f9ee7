' Shows an error on the billing-period description box when a required value is missing, and
' clears it once the box validates.
Imports FENLEREN.Windows.BaseControls
Namespace Maestros.Clientes
Public Class FrmPeriodos

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Only the empty-required-field reason sets a message; other failure reasons leave any
        ' existing error as it is.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.RequiredFieldEmpty Then
            ' Negative padding of the icon width plus two pixels, e.g. -18 for a 16-pixel icon,
            ' draws the icon inside the box's right edge instead of beside it.
            ErrorProvider.SetIconPadding(TxtDescripcion, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(TxtDescripcion, "Debe indicar una Descripción para el Período de Facturación. ")
        End If
    End Sub

End Class
End Namespace
