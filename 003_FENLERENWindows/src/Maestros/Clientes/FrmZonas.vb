' Shows an error icon with a message when the zone name box fails validation, and clears the icon
' once validation passes.
#Region " Imports "

Option Explicit On
Option Strict On

#End Region

Namespace Maestros.Clientes
Public Class FrmZonas

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated
        ' Clears the error on whichever control raised the event, so sender must be a Control;
        ' only TxtNombre is wired to this handler.
        Me.ErrorProvider.SetError(CType(sender, System.Windows.Forms.Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        Me.ErrorProvider.SetIconPadding(Me.TxtNombre, (Me.ErrorProvider.Icon.Width * -1 - 2))
        Me.ErrorProvider.SetError(Me.TxtNombre, "Debe indicar un Nombre de Zona.")
    End Sub
End Class
End Namespace
