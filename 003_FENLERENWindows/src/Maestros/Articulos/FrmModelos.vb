' Flags TxtDescripcion with a required-field error when its validation fails for being empty, and
' clears that error once validation succeeds.
Namespace Maestros.Articulos
Public Class FrmModelos

    Private Sub TxtDescripcion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripcion.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub


    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Other failure reasons set no message, so any error already shown stays.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.IsEmpty Then
            ' Negative padding draws the icon over the box's edge.
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El campo Nombre es obligatorio")
        End If
    End Sub
End Class
End Namespace
