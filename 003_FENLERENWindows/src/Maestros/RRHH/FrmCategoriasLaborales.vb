' Shows a required-field error beside the description box when it fails as empty, and clears it
' once validation passes.
Namespace Maestros.RRHH
Public Class FrmCategoriasLaborales

    Private Sub TxtDescripcion_Validated(sender As Object, e As EventArgs) Handles TxtDescripcion.Validated
        ' Validación
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(sender As System.Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Validación
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsRequired Then
            ' Campo requerido
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El campo Nombre es obligatorio")
        End If
    End Sub

End Class
End Namespace
