' A dialog for editing the declarant and contact details of a Modelo347 record. The constructor
' copies the record's values into the controls; the year is shown but never written back. Accept
' runs validation on every child control, copies the edited values onto the held record and calls
' Update, closing with OK only when Update succeeds. The validation handlers set or clear
' per-field ErrorProvider messages.
Namespace Movimientos.Contabilidad
Public Class DlgDatos347

    Private TMod347 As FENLEREN.Data.Movimientos.Contabilidad.Modelo347

    Public Sub New(ByVal TMod347 As FENLEREN.Data.Movimientos.Contabilidad.Modelo347)
        InitializeComponent()
        Me.TMod347 = TMod347
        TxtEjercicio.Value = TMod347.Ejercicio
        TxtNif.Text = TMod347.NIF
        TxtNombre.Text = TMod347.Nombre
        TxtApellidos.Text = TMod347.Apellidos
        TxtNombreContacto.Text = TMod347.NombreContacto
        TxtApellidosContacto.Text = TMod347.ApellidosContacto
        ' Spaces are stripped here, so saving on Accept stores the number without the spaces it
        ' originally had.
        TxtTelefonoContacto.Text = TMod347.TelefonoContacto.Replace(" ", "")
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        ' ValidateChildren returns False when any Validating handler cancels, such as a NIF that
        ' is not 9 characters, so the dialog stays open.
        If ValidateChildren() Then
            ' Only the NIF is trimmed, matching the trimmed length check.
            TMod347.NIF = TxtNif.Text.Trim()
            TMod347.Nombre = TxtNombre.Text
            TMod347.Apellidos = TxtApellidos.Text
            TMod347.NombreContacto = TxtNombreContacto.Text
            TMod347.ApellidosContacto = TxtApellidosContacto.Text
            TMod347.TelefonoContacto = TxtTelefonoContacto.Text
            ' On failure the error is shown and the dialog stays open, but the record already
            ' holds the edited values.
            If Not TMod347.Update() Then
                Tools.Tools.ShowDbErrorMessage()
                Return
            End If

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub TxtApellidos_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtApellidos.ValidationFails,
                    TxtApellidosContacto.ValidationFails, TxtTelefonoContacto.ValidationFails
        ' The negative padding draws the error icon inside the text box.
        ErrorProvider.SetIconPadding(sender, -20)
        ErrorProvider.SetError(sender, "Este campo es obligatorio")
    End Sub

    Private Sub TxtNif_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
        ' For example, " 12345678Z " trims to 9 characters and passes.
        If TxtNif.Text.Trim().Length() <> 9 Then
            ErrorProvider.SetIconPadding(sender, -20)
            e.Cancel = True
            ErrorProvider.SetError(CType(sender, Control), "El nif debe contener 9 caracteres")
        End If
    End Sub

    Private Sub FieldValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNif.Validated, TxtApellidos.Validated,
        TxtApellidosContacto.Validated, TxtTelefonoContacto.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

End Class
End Namespace
