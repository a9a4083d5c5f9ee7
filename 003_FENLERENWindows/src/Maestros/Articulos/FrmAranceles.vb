' Form code that flags a missing Nombre through ErrorProvider and rebuilds TxtDescripcion from the
' parent description and the name.
Imports FENLEREN.Windows.BaseControls

Namespace Maestros.Articulos
<FENLEREN.Windows.Components.BlockableForm("Articulos", "Códigos Arancelarios")> Public Class FrmAranceles

    Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Clears the message the failure handler set once the name validates.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Only a missing value is reported.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.Required Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(sender, "El campo Nombre es obligatorio")
        End If
    End Sub

    Private Sub TxtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.TextChanged, TxtParent.TextChanged
        ' Fires on name or parent edits, so "84" plus "71" gives "8471".
        TxtDescripcion.Text = TArancelesPadre.Descripcion & TxtNombre.Text
    End Sub
End Class
End Namespace
