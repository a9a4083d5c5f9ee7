Namespace Maestros.Tesoreria
Public Class FrmPagos

    Private Sub TxtDescripción_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripción.ValidationFails
        ' A padding of -20 places the icon over the description box's right edge.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "Debe indicar una descripción para la forma de pago")
    End Sub

    Private Sub TxtTipoPago_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTipoPago.ValidationFails
        ' The type box fails with this message. The message stays until ClearErrorText runs for
        ' that box.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "El tipo de pago que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripción.Validated, TxtTipoPago.Validated
        ' Either box, once it validates, drops the error left by its own failure handler.
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub
End Class
End Namespace
