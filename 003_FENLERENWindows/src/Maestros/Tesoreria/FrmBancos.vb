' Shows a required-field error beside the name text box when its validation fails, and clears that
' error once validation succeeds.
Namespace Maestros.Tesoreria
<FENLEREN.Windows.Components.BlockableForm("Maestros de Tesorería", "Daots de Bancos / Swift")> _
Public Class FrmBancos

#Region "Locals"

#End Region
    Private Sub ClearErrorText(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Passing Nothing removes the error icon. The sender is cast to Control, so the handler
        ' only works for control senders.
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), "El campo descripción es obligatorio")
    End Sub
End Class
End Namespace
