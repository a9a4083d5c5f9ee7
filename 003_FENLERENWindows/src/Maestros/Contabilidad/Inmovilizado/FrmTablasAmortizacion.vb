' Shows validation feedback for the name box on the amortization-table form: an empty required
' name raises an error icon, and passing validation clears it.
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Contabilidad
Namespace Maestros.Contabilidad.Inmovilizado
<BlockableForm("Maestros Contables", "Gestión de Tablas de Amortización de inmovilizado")> _
Public Class FrmTablasAmortizacion

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Passing Nothing removes any error shown for the validated control.
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ' Other failure reasons show no message here.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.RequiredFieldIsEmpty Then
            ' Negative padding pulls the icon back over the text box's right edge; a 16-pixel icon
            ' gets padding -18.
            Me.ErrorProvider.SetIconPadding(Me.TxtNombre, ((Me.ErrorProvider.Icon.Width * -1) - 2))
            Me.ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre de tabla de amortización.")
        End If
    End Sub
End Class
End Namespace
