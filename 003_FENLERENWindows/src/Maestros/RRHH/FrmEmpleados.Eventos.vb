Imports Pribeza.WinForms

Namespace Maestros.RRHH
Partial Public Class FrmEmpleados

    ' Handlers of the employee form, after FrmOperarios (name, DNI, postal code, e-mail),
    ' FrmClientes (contacts grid), FrmRPagos (IBAN dialog) and FrmMovCaja (combos reloaded after their master is edited).

#Region "Validaciones"

    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtDNI.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ErrorProvider.SetIconPadding(TxtNombre, -20)
        ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Empleado.")
    End Sub

    Private Sub TxtDNI_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtDNI.ValidationFails
        ErrorProvider.SetIconPadding(TxtDNI, -20)
        If e.FailReason = ValidationFailsReason.IsRequired Then
            ErrorProvider.SetError(TxtDNI, "Debe indicar el NIF/DNI del Empleado.")
        Else
            ErrorProvider.SetError(TxtDNI, "El NIF/DNI indicado no es válido.")
        End If
    End Sub

    Private Sub TxtDNI_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDNI.Validating
        ' The DNI is stored in the form CalculaNIF gives it (letter computed and appended).
        If TxtDNI.Text <> String.Empty Then TxtDNI.Text = FENLEREN.Data.Validations.Validations.CalculaNIF(TxtDNI.Text)
    End Sub

    Private Sub Dgv_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVContactos.CellValidated, DgvCarnets.CellValidated, DgvContratos.CellValidated
        DirectCast(sender, FENLEREN.Windows.BaseControls.DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub Dgv_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVContactos.CellValidationFails, DgvCarnets.CellValidationFails, DgvContratos.CellValidationFails
        With DirectCast(sender, FENLEREN.Windows.BaseControls.DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex)
            If e.FailReason = ValidationFailsReason.IsRequired Then
                .ErrorText = "Este campo no puede quedar en blanco. Proporcione un valor o elimine la fila."
            Else
                .ErrorText = "El valor indicado no existe en la base de datos o no es válido."
            End If
        End With
    End Sub


    Private Sub DGVContactos_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DGVContactos.CellValidating
        If e.ColumnIndex = ClContactoMail.ColumnIndex Then
            If Not FENLEREN.Data.Validations.Validations.ValidateEmail(CType(e.NewValue, String)) Then
                DGVContactos.Rows.Item(e.RowIndex).Cells.Item(e.ColumnIndex).ErrorText = "El Formato del Correo electrónico no parece correcto. Revíselo antes de continuar."
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub DGVContactos_RowValidating(ByVal sender As Object, ByVal e As DGVRowValidatingEventArgs) Handles DGVContactos.RowValidating
        ' As in FrmClientes: the e-mail cell is marked, the row is not held.
        Dim intColEMail As Int32 = ClContactoMail.ColumnIndex
        If Not DGVContactos.Rows(e.RowIndex).IsNewRow AndAlso Not FENLEREN.Data.Validations.Validations.ValidateEmail(CType(DGVContactos.Rows(e.RowIndex).Cells.Item(intColEMail).Value, String)) Then
            DGVContactos.Rows(e.RowIndex).Cells(intColEMail).ErrorText = "El Formato del correo electrónico no parece correcto. Revíselo antes de continuar."
        Else
            DGVContactos.Rows(e.RowIndex).Cells(intColEMail).ErrorText = Nothing
        End If
    End Sub

#End Region

#Region "Datos personales"

    Private Sub TxtFechaNacimiento_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaNacimiento.DateValueChanged
        ' Age in whole years at today's date; none without a birth date.
        If TxtFechaNacimiento.DateValue.HasValue Then
            Dim Nacimiento As Date = TxtFechaNacimiento.DateValue.Value
            Dim Edad As Integer = Date.Today.Year - Nacimiento.Year
            If Nacimiento.AddYears(Edad) > Date.Today Then Edad -= 1
            TxtEdad.Value = Edad
        Else
            TxtEdad.Value = Nothing
        End If
    End Sub

    Private Sub CmbNacionalidad_AfterEditValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNacionalidad.AfterEditValue
        ' Reloaded so a country created from the combo can be picked.
        CmbNacionalidad.LoadTable("Main", "Paises", "Nombre")
    End Sub

    Private Sub CmbBancoSwift_AfterEditValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBancoSwift.AfterEditValue
        CmbBancoSwift.LoadTable("Main", "Bancos", "Nombre")
    End Sub

    Private Sub TxtCodPostal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodPostal.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchCodPostal_Click(CmdSearchCodPostal, EventArgs.Empty)
        End If
    End Sub

    Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged
        If Not IsLoading Then
            TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, Nothing)
        End If
    End Sub

    Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
    End Sub

    Private Sub CmdSearchCodPostal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchCodPostal.Click
        If MyBase.Validate() Then
            TxtCodPostal.Select()
            TPoblaciones.Search()
        End If
    End Sub

    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item IsNot Nothing Then
            ' Sub-items 1 to 3 are postal code, town and province.
            TxtCodPostal.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    Private Sub TxtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtEmail.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdEmail_Click(CmdEmail, EventArgs.Empty)
        End If
    End Sub

    Private Sub CmdEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdEmail.Click
        ' An empty or invalid address does nothing.
        Dim Tmp As String = TxtEmail.Text
        If Tmp <> String.Empty AndAlso FENLEREN.Data.Validations.Validations.ValidateEmail(Tmp) Then
            System.Diagnostics.Process.Start("mailto:" & Tmp)
        End If
    End Sub

#End Region

#Region "Nómina"

    Private Sub TxtCuentaIBAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCuentaIBAN.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdCuentaIBAN_Click(CmdCuentaIBAN, EventArgs.Empty)
        End If
    End Sub

    Private Sub CmdCuentaIBAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCuentaIBAN.Click
        Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(TxtCuentaIBAN.Text)
            If Dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then TxtCuentaIBAN.Text = Dlg.IbanResultado
        End Using
    End Sub

    Private Sub TxtImporte_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtImporteNomina.ValueChanged, TxtImporteComplementos.ValueChanged
        ' The net pay shown is the payroll amount plus the complements.
        TxtImporteLiquido.Value = TxtImporteNomina.Value.GetValueOrDefault() + TxtImporteComplementos.Value.GetValueOrDefault()
    End Sub

#End Region

End Class
End Namespace
