' Data-entry form for declaring properties. The constructor fills the number-type and street-type
' combo boxes from the Inmuebles columns of the current schema. The town search fills the postal
' code, town and province from the chosen result. The name and cadastral reference fields show an
' error icon when left empty, and the icon is cleared once they validate.
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.SII

Imports Pribeza.Data
Imports Pribeza.WinForms


Namespace Maestros.Contabilidad
<Global.FENLEREN.Windows.Components.BlockableForm("Maestros Contables", "Declaración de inmuebles")> _
Public Class FrmInmuebles

    Public Sub New()

        MyBase.New()
        InitializeComponent()

        CmbTipoNumero.LoadColumn(Preferences.CurrentSchema, "Inmuebles", "TipoNum")
        CmbTipoVia.LoadColumn(Preferences.CurrentSchema, "Inmuebles", "TipoVia")

    End Sub


    Private Sub CmdSearchPobla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click

        ' The search runs only if the control losing focus validates, and focus moves to the
        ' postal code box first.
        If Validate() Then
            txtCP.Select()
            TPoblaciones.Search()
        End If

    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As SearchEndedEventArgs) Handles TPoblaciones.SearchEnded

        ' The event is marked handled, so a search with no selection leaves the fields as they
        ' are.
        e.Handled = True
        If Not e.Item Is Nothing Then
            ' Subitem 0 is skipped; subitems 1 to 3 give the postal code, town and province.
            txtCP.Text = e.Item.SubItems(1).Text
            cboPoblacion.Text = e.Item.SubItems(2).Text
            cboProvincia.Text = e.Item.SubItems(3).Text
        End If

    End Sub

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As EventArgs) Handles txtNombre.Validated, txtReferencia.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles txtNombre.ValidationFails
        If e.FailReason = ValidationFailsReason.ValueRequired Then
            ' Negative padding moves the icon back over the box. For a 16-pixel icon this is -34
            ' here, against -18 for the reference field.
            ErrorProvider.SetIconPadding(txtNombre, ErrorProvider.Icon.Width * -2 - 2)
            ErrorProvider.SetError(txtNombre, "El nombre del inmueble es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtReferencia_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles txtReferencia.ValidationFails
        If e.FailReason = ValidationFailsReason.ValueRequired Then
            ErrorProvider.SetIconPadding(txtReferencia, ErrorProvider.Icon.Width * -1 - 2)
            ErrorProvider.SetError(txtReferencia, "La referencia catrastal es un campo obligatorio.")
        End If
    End Sub

End Class
End Namespace
