' Shows an error icon on the name box when its required value is missing, and clears it once the
' box validates.
Imports Pribeza.Data
Imports Pribeza.Language
Imports FENLEREN.Windows.Components

Namespace Maestros.Articulos
Public Class FrmUnidMedidas

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Setting the error to Nothing removes both the message and the icon.
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
            ' A negative padding draws the icon inside the box's right edge; a 16-pixel icon gives
            ' -16 - 2 = -18.
            Me.ErrorProvider.SetIconPadding(Me.TxtNombre, Me.ErrorProvider.Icon.Width * -1 - 2)
            Me.ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre para la Unidad de Medida.")
        End If
    End Sub
End Class
End Namespace
