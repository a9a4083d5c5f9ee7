' Collects a collection date, cash register and salesperson, and returns OK only when every field
' passes validation. The constructor prefills all three fields. Each field's ValidationFails
' handler places an error icon with a reason-specific message. Validated clears that message once
' the field passes. The Cobrar button runs the whole validation pass, and Cancel returns without
' one.
Imports FENLEREN.Data
Imports Pribeza.WinForms
Namespace Movimientos.Ventas.Dialogos
''' <summary>
''' Permite crear un cobro de albarán (Cobros y ListaCobro)
''' </summary>
Public Class DlgCobroAlbaran
    ''' <summary>
    ''' Inicializa el FormulariO
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()

        ' Prefilling means a user who accepts the current register and salesperson needs only to
        ' confirm. The fields still go through the same validation as typed values.
        TxtFecha.DateValue = Today
        TxtCaja.Text = GlobalCompoments.Preferences.CurrentCaja
        TxtVendedor.Text = GlobalCompoments.Preferences.CurrentVendedor

    End Sub


    ''' <summary>
    ''' Cuando se modifica un campo se elimina el posible error existente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FieldValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCaja.Validated, TxtFecha.Validated, TxtVendedor.Validated

        ' Passing Nothing removes the message and its icon, so an error from an earlier failed
        ' attempt disappears once the field validates.
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtFecha_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' Negative padding draws the icon inside the control's right edge rather than beside it.
        ' With a 16-pixel-wide icon the padding is -18.
        ErrorProvider.SetIconPadding(sender, ErrorProvider.Icon.Width * -1 - 2)

        'Debe introducirse informacion para agregar el registro
        ErrorProvider.SetError(TxtFecha, "Debe introducir la fecha de cobro")


    End Sub

    Private Sub TxtCaja_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCaja.ValidationFails

        ErrorProvider.SetIconPadding(sender, ErrorProvider.Icon.Width * -1 - 2)
        ' Only the two handled reasons set a message. Any other fail reason leaves the field
        ' without an error text.
        Select Case e.FailReason
            Case ValidationFailsReason.RequiredField
                'Debe introducirse informacion para agregar el registro
                ErrorProvider.SetError(sender, "El campo Caja es obligatorio.")


            Case ValidationFailsReason.NotRelatedRecord
                ErrorProvider.SetError(sender, "No se ha encontrado el número de caja especificado.")

        End Select
    End Sub

    Private Sub TxtVendedor_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtVendedor.ValidationFails

        ErrorProvider.SetIconPadding(sender, ErrorProvider.Icon.Width * -1 - 2)
        Select Case e.FailReason
            Case ValidationFailsReason.RequiredField
                'Debe introducirse informacion para agregar el registro
                ErrorProvider.SetError(sender, "El campo Vendedor es obligatorio.")


            Case ValidationFailsReason.NotRelatedRecord
                ErrorProvider.SetError(sender, "No se ha encontrado el número de Vendedor especificado.")

        End Select
    End Sub


    Private Sub CmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCobrar.Click
        ' ValidateChildren raises validation on every child control, which fires the handlers
        ' above. If any field fails, the form stays open showing its errors, and no DialogResult
        ' is set.
        If Me.ValidateChildren Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub
End Class
End Namespace
