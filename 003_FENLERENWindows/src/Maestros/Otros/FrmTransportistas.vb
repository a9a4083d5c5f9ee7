' Form for editing carriers: it defaults the tariff-type column to its first item, copies
' postcode, town and province from a town lookup, and shows error icons for an invalid email or an
' empty name, clearing them once the field validates. The NIF is rewritten by CalculaNIF and
' flagged, without blocking, when another carrier has it.
Imports System.ComponentModel
Namespace Maestros.Otros
Public Class FrmTransportistas
    Inherits Components.BaseWindow
    Public Sub New()
        MyBase.New()

        'Llamada necesaria para el diseñador.
        InitializeComponent()

        'Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.ClTipoTarifa.CellTemplate.Value = Me.ClTipoTarifa.Items(0)
    End Sub

    Private Sub CmdSearchPobla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click
        ' The lookup opens only if the focused control passes validation; the postcode box gets
        ' focus first.
        If Me.Validate Then
            TxtCP.Select()
            TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As System.Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item IsNot Nothing Then
            ' Sub-items 1 to 3 of the chosen row hold postcode, town and province; with no item,
            ' the fields stay unchanged.
            Me.TxtCP.Text = e.Item.SubItems(1).Text
            Me.CmbPoblacion.Text = e.Item.SubItems(2).Text
            Me.CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    Private Sub TxtEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtEmail.Validating
        ' Cancelling keeps focus in the email box until the address passes.
        e.Cancel = Not FENLEREN.Data.Validations.Validations.ValidateEmail(TxtEmail.Text)
        ' A padding of -20 draws the icon inside the control's edge.
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.Cancel Then
            Me.ErrorProvider.SetError(TxtEmail, "El Formato del correo electronico no parece correcto. Revíselo antes de continuar.")
        End If
    End Sub
    Private Sub Field_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtEmail.Validated, txtNombre.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub txtNombre_ValidationFails(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        Me.ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        Me.ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio.")
    End Sub

    Private Sub TxtNIF_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNIF.Validating
        ' The duplicate check uses the rewritten NIF and the current record's ID text.
        txtNIF.Text = FENLEREN.Data.Validations.Validations.CalculaNIF(txtNIF.Text)
        'Compruebo si hay otro transportista con el mismo NIF.
        If TTransportistas.NifDuplicado(txtNIF.Text, Me.IDTextBox.Text) Then
            ' A duplicate NIF only warns; validation is not cancelled.
            WarningProvider.SetIconPadding(CType(sender, Control), -20)
            WarningProvider.SetError(CType(sender, Control), "El NIF/DNI que ha proporcionado se encuentra duplicado.")
        Else
            WarningProvider.SetError(CType(sender, Control), Nothing)
        End If
    End Sub
End Class
End Namespace
