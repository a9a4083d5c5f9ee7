' Marks TxtDescripción with an error icon and message when its validation fails, and clears that
' error once it validates.
Namespace Maestros.Otros
Public Class FrmCategoriasOperario

    Private Sub TxtDescripción_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtDescripción.ValidationFails
        ' A fixed padding of -20 pulls the icon back over the box's right edge.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "Debe indicar una descripción para la categoría de operario")
    End Sub

    Private Sub TxtDescripción_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescripción.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub
End Class
End Namespace
