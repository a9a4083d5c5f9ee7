' Flags the description box when its required check fails, showing a message with the icon shifted
' 20 pixels inward, and clears that flag once the box passes validation.
Namespace Maestros.RRHH
Public Class FrmTiposContratosLaborales

    Private Sub TxtDescripcion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), vbNullString)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Other failure reasons leave any existing error text unchanged.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
            Me.ErrorProvider.SetIconPadding(CType(sender, System.Windows.Forms.Control), -20)
            Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), "El campo Nombre es obligatorio")
        End If
    End Sub

End Class
End Namespace
