Imports Pribeza.WinForms

Namespace Maestros.Tesoreria
Partial Class FrmNuestrosBancos

    ' Handlers of the own-banks form, written after FrmAlmacenes (postal code and town), FrmCajas
    ' (account fields) and FrmRPagos (IBAN dialog).

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The contacts grid holds the contacts of the bank shown (Contactos.NuestroBanco), as FrmClientes' holds the
        ' customer's: without the link its contacts were saved with no bank and not read back with it.
        TContactos.FieldCollection("NuestroBanco").IsForeignKey = True
        ' The foreign-key flag is set before the base OnLoad runs.
        MyBase.OnLoad(e)
    End Sub

#Region "Validaciones"

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodBanco.Validated, TxtCtaComisiones.Validated, TxtCtaCorreo.Validated, TxtCtaDevEfectos.Validated, TxtCtaDtoEfectos.Validated, TxtCtaInteres.Validated, TxtCtaSuplidos.Validated, TxtCtaTesoreria.Validated
        ' Shared by the bank code and the seven account boxes. Each box's icon is cleared once it
        ' validates.
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub txtCodBanco_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles txtCodBanco.ValidationFails
        ErrorProvider.SetIconPadding(txtCodBanco, -20)
        ' Only IsRequired produces the "missing" message. Any other fail reason is reported as a
        ' code that does not exist.
        If e.FailReason = ValidationFailsReason.IsRequired Then
            ErrorProvider.SetError(txtCodBanco, "Debe indicar el código del banco.")
        Else
            ErrorProvider.SetError(txtCodBanco, "El código de banco que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtCuenta_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) _
        Handles TxtCtaComisiones.ValidationFails, TxtCtaCorreo.ValidationFails, TxtCtaDevEfectos.ValidationFails, TxtCtaDtoEfectos.ValidationFails, TxtCtaInteres.ValidationFails, TxtCtaSuplidos.ValidationFails, TxtCtaTesoreria.ValidationFails
        ' The icon and message go to whichever of the seven account boxes failed.
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        ErrorProvider.SetError(CType(sender, Control), "El Código de cuenta que ha indicado no existe en la base de datos.")
    End Sub

    Private Sub txtIBAN_PreviewEditValue(ByVal sender As Object, ByVal e As System.ComponentModel.HandledEventArgs) Handles txtIBAN.PreviewEditValue
        ' The account is edited in the bank account dialog instead of the box's own editor.
        e.Handled = True
        ' The dialog starts from the current IBAN text. The box changes only when the dialog
        ' returns OK, and Using disposes the dialog either way.
        Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(txtIBAN.Text)
            If Dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then txtIBAN.Text = Dlg.IbanResultado
        End Using
    End Sub

#End Region

#Region "Poblaciones"

    Private Sub cmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPoblacion.Enter
        ' With no postal code the town list is not reloaded on entry, so it keeps whatever it held
        ' before.
        If txtCP.Text <> String.Empty Then
            TPoblaciones.LoadPoblaciones(txtCP.Text, DirectCast(cmbPoblacion, Pribeza.WinForms.ComboBox))
        End If
    End Sub

    Private Sub txtCP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCP.KeyDown
        ' F3 in the postal-code box runs the same search as the button. SuppressKeyPress keeps the
        ' key from reaching the box.
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
        End If
    End Sub

    Private Sub txtCP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCP.TextChanged
        ' The lookup runs only while IsLoading is False. Text set while the form is loading does
        ' not trigger it.
        If Not IsLoading Then
            TPoblaciones.GetPoblacion(txtCP.Text, cmbPoblacion.Text, cmbProvincia.Text, CmbPais.IdValue)
        End If
    End Sub

    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        ' The search starts only if the focused control passes validation. Focus then goes back to
        ' the postal-code box.
        If Validate() Then
            txtCP.Select()
            TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' The event is marked handled. When no item comes back, the postal code, town and province
        ' keep their values.
        e.Handled = True
        If e.Item IsNot Nothing Then
            ' Sub-items 1 to 3 are postal code, town and province.
            txtCP.Text = e.Item.SubItems(1).Text
            ' Setting txtCP.Text above has already raised txtCP_TextChanged, so these two
            ' assignments overwrite whatever that handler left in the town and province.
            cmbPoblacion.Text = e.Item.SubItems(2).Text
            cmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

#End Region

End Class
End Namespace
