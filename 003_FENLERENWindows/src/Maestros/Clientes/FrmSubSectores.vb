' Shows or clears the error icon on TxtDescripcion as its validation fails or succeeds.
Imports System.Windows.Forms
Imports Pribeza.WinForms

Namespace Maestros.Clientes
<Components.BlockableForm("Clientes y Proveedores", "Sub-Sectores de Actividad")>
Public Class FrmSubSectores


#Region " Code "

    Private Sub TxtDescripcion_Validated(sender As Object, e As EventArgs) Handles TxtDescripcion.Validated
        ' Setting an empty message clears any icon left by an earlier required-field failure.
        Me.ErrorProvider.SetError(DirectCast(sender, Control), vbNullString)
    End Sub

    Private Sub TxtDescripcion_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtDescripcion.ValidationFails
        ' Only the Required reason shows a message; other failure reasons leave the provider
        ' unchanged.
        If e.FailReason = ValidationFailsReason.Required Then
            ' Negative padding draws the icon over the control's edge instead of beside it.
            Me.ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
            Me.ErrorProvider.SetError(DirectCast(sender, Control), "El campo Nombre es obligatorio")
        End If
    End Sub

#End Region

End Class
End Namespace
