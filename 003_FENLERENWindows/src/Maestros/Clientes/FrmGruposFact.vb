Namespace Maestros.Clientes
<Components.BlockableForm("Clientes y Proveedores", "Grupos de Facturación")> _
Public Class FrmGruposFact
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' Both text boxes share this handler, so whichever one passes validation has its error
    ''' cleared; a later ValidationFails event sets the error again.
    ''' </summary>
    Private Sub TxtNombre_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles TxtNombre.Validated, TxtCliente.Validated

        Me.ErrorProvider.SetError(CType(sender, Control), Nothing)

    End Sub

    Private Sub ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
       Handles TxtNombre.ValidationFails

        ' Only an empty field shows an error here; any other fail reason leaves the control
        ' without a message.
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyField Then

            ' A negative padding of the icon width plus 2 pixels pulls the icon inside the
            ' control's right edge; for example, a 16-pixel icon gives -18.
            Me.ErrorProvider.SetIconPadding(CType(sender, Control), Me.ErrorProvider.Icon.Width * -1 - 2)
            Me.ErrorProvider.SetError(CType(sender, Control), "Debe introducir contenido en este campo")

        End If

    End Sub
    Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) _
        Handles TxtCliente.ValidationFails

        ' The padding is set before the reason is checked, so it changes even when neither branch
        ' sets a message.
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), Me.ErrorProvider.Icon.Width * -1 - 2)

        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.NotMatchRelation Then
            Me.ErrorProvider.SetError(CType(sender, Control), "El código de cliente no existe, déjelo en blanco o introduzca (o busque) un código de cliente existente...")
        ElseIf e.FailReason = Pribeza.WinForms.ValidationFailsReason.EmptyField Then
            Me.ErrorProvider.SetError(CType(sender, Control), "Debe introducir contenido en este campo")
        End If

    End Sub
End Class
End Namespace
