' Shows an error icon beside TxtNombre when its validation fails and clears it once validation
' succeeds.
Imports FENLEREN.Data
Imports Pribeza.WinForms

Namespace Maestros.Clientes
Partial Public Class FrmCompañiaRiesgo

    Private Sub TxtNombre_Validated(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Passing Nothing removes the icon and message that ValidationFails set.
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, _
                                          ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' The negative padding of -20 draws the icon 20 pixels inside the text box's edge.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "Debe indicar un nombre para la compaía de riesgo")
    End Sub


End Class
End Namespace
