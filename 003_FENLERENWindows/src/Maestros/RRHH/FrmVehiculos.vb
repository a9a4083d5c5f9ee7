' Shows or clears the error icon on the description box as its validation succeeds or fails; only
' a failure caused by an empty value sets the required-field message.
Namespace Maestros.RRHH
<FENLEREN.Windows.Components.BlockableForm("Recursos Humanos", "Vehículos de empresa")> _
Public Class FrmVehiculos

    Private Sub TxtDescripcion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated
        ' Nothing clears any message left by an earlier failure.
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Any other failure reason leaves the current error state unchanged.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NullValue Then
            ' A padding of -20 draws the icon 20 pixels inside the control's edge.
            Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)
            Me.ErrorProvider.SetError(CType(sender, Control), "El campo Nombre es obligatorio")
        End If
    End Sub

End Class
End Namespace
