Namespace Maestros.Tesoreria
Public Class FrmDivisas

    Private Sub TxtDescripción_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripción.ValidationFails
        ' A padding of -20 puts the icon over the name box's right edge.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "Debe indicar el nombre de la divisa")
    End Sub

    Private Sub TxtDescripción_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripción.Validated
        ' The error set when validation failed is removed as soon as the name passes.
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub
End Class
End Namespace
