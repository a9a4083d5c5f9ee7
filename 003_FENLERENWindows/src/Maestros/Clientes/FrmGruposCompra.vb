' Shows and clears ErrorProvider messages on the name and supplier text boxes. A failed validation
' from the Pribeza controls sets a Spanish message and icon, and a later successful validation
' removes it. Both boxes share one clearing handler, while each has its own failure handler.
Imports FENLEREN.Data.Maestros.Clientes
Imports Pribeza.WinForms

Namespace Maestros.Clientes
<Components.BlockableForm("Clientes y Proveedores", "Grupos de Compra")>
Public Class FrmGruposCompra
    Inherits Components.BaseWindow

    Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtProveedor.Validated, TxtNombre.Validated

        ' Passing Nothing clears any message left by an earlier failure on either box.
        Me.ErrorProvider.SetError(DirectCast(sender, Control), Nothing)

    End Sub

    Private Sub ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails

        If e.FailReason = ValidationFailsReason.MandatoryField Then

            ' Padding is minus the icon width minus 2, e.g. -18 for a 16-pixel icon, so the icon
            ' sits over the box's right edge rather than beside it. Only a missing mandatory value
            ' sets anything here.
            Me.ErrorProvider.SetIconPadding(DirectCast(sender, Control), Me.ErrorProvider.Icon.Width * (-1) - 2)
            Me.ErrorProvider.SetError(DirectCast(sender, Control), "Debe introducir contenido en este campo")

        End If

    End Sub


    Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails

        ' Padding is set before the reason check, so it is applied even when the reason matches
        ' neither branch below.
        Me.ErrorProvider.SetIconPadding(DirectCast(sender, Control), Me.ErrorProvider.Icon.Width * (-1) - 2)

        ' RelationFail means the entered supplier code matches no existing supplier.
        If e.FailReason = ValidationFailsReason.RelationFail Then
            Me.ErrorProvider.SetError(DirectCast(sender, Control), "El proveedor no existe, déjelo en blanco o introduzca (o busque) un código de proveedor existente...")
        ElseIf e.FailReason = ValidationFailsReason.MandatoryField Then
            Me.ErrorProvider.SetError(DirectCast(sender, Control), "Debe introducir contenido en este campo")
        End If

    End Sub


End Class
End Namespace
