' Flags a missing country name on TxtNombre when its required check fails, and clears that error
' once the field validates.
Namespace Maestros.Clientes
<Global.FENLEREN.Windows.Components.BlockableForm("Clientes y Proveedores", "Gestión de Países")> _
Public Class FrmPaises

    Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As EventArgs) Handles TxtNombre.Validated
        Me.ErrorProvider.SetError(DirectCast(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
            ' Negative padding moves the icon back toward the control by its own width plus 2
            ' pixels; for example, a 16-pixel icon gives -18.
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de País.")
        End If
    End Sub

End Class
End Namespace
