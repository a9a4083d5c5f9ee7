' Marks TxtDescripcion with a required-field error when it fails validation as empty, and removes
' the error after it validates.
Namespace Maestros.Articulos
Public Class FrmTiposArticulo

    Private Sub TxtDescripcion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated
        ' Setting Nothing clears the icon left by the empty check.
        ErrorProvider.SetError(sender, Nothing)
    End Sub


    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Only the empty case shows a message; other reasons change nothing.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El campo Nombre es obligatorio")
        End If
    End Sub
End Class
End Namespace
