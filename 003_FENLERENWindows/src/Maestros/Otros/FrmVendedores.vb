' Event handlers for a salesperson (vendedor) edit form. Each field's validation failure puts an
' error icon beside it, and a successful validation clears the icon again. A postal code can fill
' in the town and province through TPoblaciones, either while typing, by pressing the search key
' in the postal-code box, or with the search button. A chosen search row is then copied into the
' postal-code, town and province fields. The town list is rebuilt each time the town combo gets
' focus.
Imports System.ComponentModel
Imports Pribeza
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Maestros.Tesoreria

Namespace Maestros.Otros
<Components.BlockableForm("Otros Maestros", "Gestión de Vendedores")> _
Public Class FrmVendedores

    ''' <summary>
    ''' Shared by five text boxes so that a passing value removes the icon left by its failure
    ''' handler; TxtNIF and TxtCP have no error icon to clear.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtNombre.Validated, TxtEmail.Validated, TxtCajaTesoreria.Validated, TxtAlmacenPreventa.Validated, TxtAlmacenAutoventa.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        If e.FailReason = Pribeza.WinForms.ValidationFailsReason.RequiredVoid Then
            ' The padding is minus the icon width minus 2, which draws the icon inside the box's
            ' right edge; a 16-pixel icon gives -18.
            ErrorProvider.SetIconPadding(TxtNombre, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Vendedor.")
        End If
    End Sub

    Private Sub TxtEmail_Validating(sender As Object, e As CancelEventArgs) Handles TxtEmail.Validating
        ' Cancelling keeps focus in the box until ValidateEmail accepts the text.
        e.Cancel = Not FENLEREN.Data.Validations.Validations.ValidateEmail(TxtEmail.Text)
        If e.Cancel Then
            ErrorProvider.SetIconPadding(TxtEmail, (ErrorProvider.Icon.Width * -1) - 2)
            ErrorProvider.SetError(TxtEmail, "El Formato del Correo Electrónico no parece correcto. Revíselo antes de continuar.")
        End If
    End Sub

    Private Sub TxtNIF_Validating(sender As Object, e As CancelEventArgs) Handles TxtNIF.Validating
        ' The typed value is replaced by whatever CalculaNIF returns, and the event is never
        ' cancelled.
        TxtNIF.Text = FENLEREN.Data.Validations.Validations.CalculaNIF(TxtNIF.Text)
    End Sub

    Private Sub TxtCP_TextChanged(sender As Object, e As EventArgs) Handles TxtCP.TextChanged
        ' Skipped while IsLoading is set, so loading a record does not start a lookup.
        If Not IsLoading Then
            TPoblaciones.GetPoblacion(TxtCP.Text, CmbPoblacion.Text, CmbProvincia.Text, Nothing)
        End If
    End Sub

    Private Sub CmbPoblacion_Enter(sender As Object, e As EventArgs) Handles CmbPoblacion.Enter
        ' The combo is reloaded on every entry, so its list follows the current postal code.
        TPoblaciones.LoadPoblaciones(TxtCP.Text, CmbPoblacion)
    End Sub

    Private Sub TxtAlmacenAutoventa_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmacenAutoventa.ValidationFails
        ' Uses a fixed padding of -20, unlike the icon-width padding used for name and e-mail.
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El código de almacén proporcionado no existe en la base de datos")
    End Sub

    Private Sub TxtAlmacenPreventa_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtAlmacenPreventa.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El código de almacén proporcionado no existe en la base de datos")
    End Sub

    Private Sub TxtCajaTesoreria_ValidationFails(sender As Object, e As Pribeza.WinForms.ValidationFailsEventArgs) Handles TxtCajaTesoreria.ValidationFails
        ErrorProvider.SetIconPadding(DirectCast(sender, Control), -20)
        ErrorProvider.SetError(DirectCast(sender, Control), "El código de Caja proporcionado no existe en la base de datos")
    End Sub

    Private Sub DgvRutas_CellValidationFails(sender As Object, e As Pribeza.WinForms.CellValidationFailsEventArgs) Handles DgvRutas.CellValidationFails
        DgvRutas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El código de ruta proporcionado no es válido"
    End Sub

    Private Sub DgvRutas_CellValidated(sender As Object, e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvRutas.CellValidated
        ' Clears the message that DgvRutas_CellValidationFails set on this cell.
        DgvRutas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
    End Sub

    Protected Overrides Sub OnDBClearFields(e As System.EventArgs)
        ' Emptied before the base clears the fields, so towns from the previous postal code are
        ' not offered.
        CmbPoblacion.Items.Clear()
        MyBase.OnDBClearFields(e)
    End Sub

    Protected Overrides Sub OnDBSearch(e As System.ComponentModel.HandledEventArgs)
        ' Handled is set before calling the base, so the postal-code search replaces the form's
        ' own search.
        If TxtCP.Focused Then
            e.Handled = True
            TPoblaciones.Search()
        End If
        MyBase.OnDBSearch(e)
    End Sub

    Private Sub CmdSearchPobla_Click(sender As System.Object, e As System.EventArgs) Handles CmdSearchPobla.Click
        ' Search runs only if pending validation passes; focus moves to TxtCP first.
        If Validate() Then
            TxtCP.Select()
            TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(sender As Object, e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        ' A null Item leaves the fields unchanged; otherwise subitems 1, 2 and 3 supply postal
        ' code, town and province.
        If e.Item IsNot Nothing Then
            TxtCP.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

End Class
End Namespace
