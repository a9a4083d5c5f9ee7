' A dialog that edits the header fields of a Modelo349 record. The constructor copies the record's
' values into the controls, and Accept writes the edited values back to the same record, saves it
' and closes with OK. Cancel closes without writing anything. Validation handlers mark fields with
' the ErrorProvider, and Accept proceeds only when every check passes.
Imports FENLEREN.Windows.Tools

Namespace Movimientos.Contabilidad
Public Class DlgDatos349
    Private TMod349 As FENLEREN.Data.Movimientos.Contabilidad.Modelo349

    Public Sub New(ByVal TMod349 As FENLEREN.Data.Movimientos.Contabilidad.Modelo349)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.TMod349 = TMod349

        Me.TxtEjercicio.Value = TMod349.Ejercicio
        ' The Periodo value is used directly as the combo index, so it must fall within the list's
        ' range.
        Me.CmbPeriodo.SelectedIndex = TMod349("Periodo")
        Me.TxtNif.Text = TMod349.NIF
        Me.TxtNombre.Text = TMod349.Nombre
        Me.TxtApellidos.Text = TMod349.Apellidos

        Me.TxtNombreContacto.Text = TMod349.NombreContacto
        Me.TxtApellidosContacto.Text = TMod349.ApellidosContacto
        Me.TxtTelefonoContacto.Text = TMod349.TelefonoContacto.Replace(" ", "")

        ' "X" selects the second entry; any other value selects the first.
        Me.CmbCambioPeriodicidad.SelectedIndex = IIf(TMod349.CambioPeriodo = "X", 1, 0)

    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub CmdAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdAccept.Click
        ' ValidateChildren runs each Validating handler. One cancelled check leaves the record
        ' untouched.
        If (Me.ValidateChildren() = True) Then
            Me.TMod349.NIF = Me.TxtNif.Text.Trim()
            Me.TMod349.Nombre = Me.TxtNombre.Text
            Me.TMod349.Apellidos = Me.TxtApellidos.Text

            Me.TMod349.NombreContacto = Me.TxtNombreContacto.Text
            Me.TMod349.ApellidosContacto = Me.TxtApellidosContacto.Text
            Me.TMod349.TelefonoContacto = Me.TxtTelefonoContacto.Text

            ' This is the reverse of the constructor's mapping: the second entry gives "X",
            ' otherwise an empty string.
            Me.TMod349.CambioPeriodo = IIf(Me.CmbCambioPeriodicidad.SelectedIndex = 1, "X", "")

            ' On failure the record already holds the new values in memory, and the dialog stays
            ' open.
            If (Me.TMod349.Update() = False) Then
                Call Tools.Tools.ShowDbErrorMessage()
                Return
            End If

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub TxtApellidos_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtTelefonoContacto.ValidationFails, TxtNombreContacto.ValidationFails, TxtApellidos.ValidationFails
        Me.ErrorProvider.SetIconPadding(sender, -20)
        Me.ErrorProvider.SetError(sender, "Este campo es obligatorio")
    End Sub

    Private Sub TxtNif_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
        ' The length is measured after trimming, so "  12345678  " counts 8 characters and is
        ' rejected.
        If (Me.TxtNif.Text.Trim().Length <> 9) Then
            Me.ErrorProvider.SetIconPadding(sender, -20)
            e.Cancel = True
            Me.ErrorProvider.SetError(sender, "El nif debe contener 9 caracteres")
        End If
    End Sub

    Private Sub FieldValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTelefonoContacto.Validated, TxtNombreContacto.Validated, TxtApellidos.Validated, TxtNif.Validated
        ' Clears the error once a field passes validation, including the NIF check.
        Me.ErrorProvider.SetError(sender, Nothing)
    End Sub
End Class
End Namespace
