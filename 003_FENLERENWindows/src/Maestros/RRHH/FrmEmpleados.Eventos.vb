Imports Pribeza.WinForms

Namespace Maestros.RRHH
Partial Public Class FrmEmpleados

    ' Handlers of the employee form, after FrmOperarios (name, DNI, postal code, e-mail),
    ' FrmClientes (contacts grid), FrmRPagos (IBAN dialog) and FrmMovCaja (combos reloaded after their master is edited).

#Region " Ausencias"

    ' The absences list, after FrmClientes' branch list (LstObras: toolbar, keys, enabled buttons): each absence is a
    ' row of TAusencias (Empleados_Ausencias) of the employee shown, edited in DlgAusencias, grouped by year
    ' (Ejercicio) in DCAusencias with its days added up in DCTotales.

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The contacts grid holds the contacts of the employee shown (Contactos.Empleado), as FrmClientes' holds the
        ' customer's: without the link its contacts were saved with no employee and not read back with it.
        TContactos.FieldCollection("Empleado").IsForeignKey = True
        ' The lists over other tables' records are filled from them (contract types, countries, banks).
        ClTipoContrato.LoadTable("Main", "TiposContratosLaborales", "Nombre")
        CmbNacionalidad.LoadTable("Main", "Paises", "Nombre")
        CmbBancoSwift.LoadTable("Main", "Bancos", "Nombre")
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Each time a record's fields are loaded, the absences list is rebuilt from the key held in
    ''' IDTextBox.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        LoadAusencias()
        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' Clearing the record also rebuilds the list, using whatever key IDTextBox holds at that
    ''' moment.
    ''' </summary>
    Protected Overrides Sub OnDBClearFields(ByVal e As System.EventArgs)
        LoadAusencias()
        MyBase.OnDBClearFields(e)
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch: the selection, items, groups and both dictionaries are
    ''' reset, and then the employee's rows are read in start-date order. Each distinct Ejercicio
    ''' value gets one group, created the first time it appears, and its ComputoDias values are
    ''' summed in DCTotales. For example, two rows of the same Ejercicio with 3 and 2 days give the
    ''' header "&lt;Ejercicio&gt;: 5 días". BeginUpdate and EndUpdate hold back redrawing while this
    ''' runs.
    ''' </summary>
    Private Sub LoadAusencias()
        LstAusencias.BeginUpdate()
        ' Clearing the selection first makes the selection-changed handler disable the edit and
        ' delete buttons before the items go.
        LstAusencias.SelectedIndices.Clear()
        LstAusencias.Items.Clear()
        LstAusencias.Groups.Clear()
        ' Groups are keyed by the Ejercicio text, and the totals by the group object, so both
        ' dictionaries must be replaced together.
        DCAusencias = New Dictionary(Of String, ListViewGroup)
        DCTotales = New Dictionary(Of ListViewGroup, Integer)
        ' The employee key goes in as a parameter. Only the schema name from Preferences is joined
        ' into the SQL text.
        Using R As System.Data.Common.DbDataReader = Pribeza.Data.IConn.DefaultConnection.ExecuteRead("SELECT ID, Tipo, Ejercicio, DesdeFecha, HastaFecha, ComputoDias, Notas FROM " &
                FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema & ".Empleados_Ausencias WHERE Empleado=@Empleado ORDER BY DesdeFecha", {New SqlClient.SqlParameter("@Empleado", IDTextBox.Text)})
            ' If the reader is Nothing, the loop ends at once and leaves an empty list with no
            ' groups.
            While R IsNot Nothing AndAlso R.Read()
                Dim Grupo As ListViewGroup = Nothing
                If Not DCAusencias.TryGetValue(R("Ejercicio").ToString, Grupo) Then
                    Grupo = LstAusencias.Groups.Add(R("Ejercicio").ToString, R("Ejercicio").ToString)
                    DCAusencias.Add(R("Ejercicio").ToString, Grupo)
                    DCTotales.Add(Grupo, 0)
                End If
                ' The item's Name holds the row ID, which EditaAusencia and the delete handler use
                ' to read or delete it. The Tag holds the Tipo byte cast to TiposAusencias.
                Dim Item As New ListViewItem(CDate(R("DesdeFecha")).ToShortDateString, Grupo) With {.Name = R("ID").ToString, .Tag = CType(CByte(R("Tipo")), FENLEREN.Data.Maestros.RRHH.TiposAusencias)}
                Item.SubItems.Add(CDate(R("HastaFecha")).ToShortDateString)
                Item.SubItems.Add(R("ComputoDias").ToString)
                Item.SubItems.Add(R("Notas").ToString)
                LstAusencias.Items.Add(Item)
                ' The running total for the row's group grows by this row's days.
                DCTotales(Grupo) += CInt(R("ComputoDias"))
            End While
        End Using
        ' Each year's header tells the days of absence counted in it.
        For Each Par In DCAusencias
            ' The headers are written only after every row has been added, once each total is
            ' complete.
            Par.Value.Header = String.Format("{0}: {1} días", Par.Key, DCTotales(Par.Value))
        Next
        LstAusencias.EndUpdate()
    End Sub

    ''' <summary>
    ''' The absence dialog for a new absence (Item Nothing) or the selected one; accepted, the row is kept in
    ''' Empleados_Ausencias and the list read again.
    ''' </summary>
    Private Sub EditaAusencia(Item As ListViewItem)
        Using Dlg As New DlgAusencias
            ' The employee key is set on the table before the selected absence is read.
            TAusencias.Empleado = IDTextBox.Text
            If Item IsNot Nothing Then
                ' If the row can no longer be read, the method returns inside the Using block, so
                ' no dialog is shown and the list is not reloaded.
                If Not TAusencias.Read(Item.Name) OrElse Not TAusencias.Found Then Return
                ' The combo's index and the Tipo value are used interchangeably here and at the
                ' assignment after the dialog closes.
                Dlg.CmbTipo.SelectedIndex = TAusencias.Tipo
                Dlg.TxtDesdeFecha.DateValue = TAusencias.DesdeFecha
                Dlg.TxtHastaFecha.DateValue = TAusencias.HastaFecha
                Dlg.TxtDias.Value = TAusencias.ComputoDias
                Dlg.TxtNotas.Text = TAusencias.Notas
            End If
            ' A cancelled dialog leaves before anything is written, and it also skips the reload
            ' at the end.
            If Dlg.ShowDialog(Me) <> DialogResult.OK Then Return
            ' A new absence reads the key "." instead of an item name. An edited one is read again
            ' by its name before its fields are overwritten.
            TAusencias.Read(If(Item Is Nothing, ".", Item.Name))
            ' Empleado is assigned again after the Read, so the saved row carries this employee
            ' whatever the Read loaded.
            TAusencias.Empleado = IDTextBox.Text
            TAusencias.Tipo = CType(Dlg.CmbTipo.SelectedIndex, FENLEREN.Data.Maestros.RRHH.TiposAusencias)
            ' The Ejercicio stored here is the text LoadAusencias groups by.
            TAusencias.Ejercicio = CStr(Dlg.TxtEjercicio.Value)
            TAusencias.DesdeFecha = Dlg.TxtDesdeFecha.DateValue.Value
            TAusencias.HastaFecha = Dlg.TxtHastaFecha.DateValue.Value
            ' The day count is narrowed to Short for ComputoDias.
            TAusencias.ComputoDias = CShort(Dlg.TxtDias.Value)
            TAusencias.Notas = Dlg.TxtNotas.Text
            ' A failed update shows the connection's last error, and execution still falls through
            ' to the reload.
            If Not TAusencias.Update() Then Tools.Tools.ShowDbErrorMessage(TAusencias.ICONN.LastErrorMsg)
        End Using
        ' The list is reloaded only when the dialog was accepted and the row was readable.
        LoadAusencias()
    End Sub

    Private Sub TsAddAusencia_Click(sender As Object, e As EventArgs) Handles TsAddAusencia.Click
        ' An absence belongs to a saved employee.
        If Not AskForSave(SaveReasons.SubDialog) OrElse Not DB.Found Then Return
        ' Nothing is passed so that the dialog opens empty and the save reads the "." key.
        EditaAusencia(Nothing)
    End Sub

    Private Sub TsEditAusencia_Click(sender As Object, e As EventArgs) Handles TsEditAusencia.Click
        ' Only the first selected absence is edited.
        If LstAusencias.SelectedItems.Count = 0 Then Return
        EditaAusencia(LstAusencias.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Calls the list's ItemRemoving handler directly with a fresh CancelEventArgs, so the toolbar
    ''' and the list share one confirmation and delete path. The list is reloaded only when nothing
    ''' was cancelled.
    ''' </summary>
    Private Sub TsRemoveAusencia_Click(sender As Object, e As EventArgs) Handles TsRemoveAusencia.Click
        If LstAusencias.SelectedItems.Count = 0 Then Return
        Dim Cancela As New System.ComponentModel.CancelEventArgs
        LstAusencias_ItemRemoving(LstAusencias, Cancela)
        If Not Cancela.Cancel Then LoadAusencias()
    End Sub

    ''' <summary>
    ''' Deletes every selected absence one by one. At the first failed Delete, it shows the error,
    ''' sets Cancel and stops, and any rows already deleted stay deleted.
    ''' </summary>
    Private Sub LstAusencias_ItemRemoving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles LstAusencias.ItemRemoving
        ' No is the default button, so pressing Enter does not delete.
        If MessageBox.Show("Se va a eliminar la ausencia seleccionada" & vbNewLine & "¿Desea Continuar?", "¿Borrar ausencia?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            e.Cancel = True
            Return
        End If
        ' The employee key is set on the table before deleting by item name.
        TAusencias.Empleado = IDTextBox.Text
        For Each Item As ListViewItem In LstAusencias.SelectedItems
            If Not TAusencias.Delete(Item.Name) Then
                Tools.Tools.ShowDbErrorMessage(TAusencias.ICONN.LastErrorMsg)
                e.Cancel = True
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Activating an item goes through the edit button, so the same handler and its selection check
    ''' run.
    ''' </summary>
    Private Sub LstAusencias_ItemActivate(sender As Object, e As EventArgs) Handles LstAusencias.ItemActivate
        TsEditAusencia.PerformClick()
    End Sub

    Private Sub LstAusencias_KeyDown(sender As Object, e As KeyEventArgs) Handles LstAusencias.KeyDown
        ' Delete and Backspace delete, Insert adds; the key press is kept from the list.
        If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
            e.Handled = True
            e.SuppressKeyPress = True
            TsRemoveAusencia.PerformClick()
        ElseIf e.KeyCode = Keys.Insert Then
            e.Handled = True
            e.SuppressKeyPress = True
            TsAddAusencia.PerformClick()
        End If
    End Sub

    Private Sub MainTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MainTabControl.SelectedIndexChanged
        ' The absences are read again when their tab is brought forward, so they show those recorded elsewhere (as
        ' FrmFacturasVenta reloads its documents on a tab change).
        If MainTabControl.SelectedTab Is TbpAusencias Then LoadAusencias()
    End Sub

    Private Sub LstAusencias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstAusencias.SelectedIndexChanged
        ' Edit and delete need a selected absence.
        TsEditAusencia.Enabled = LstAusencias.SelectedItems.Count > 0
        TsRemoveAusencia.Enabled = LstAusencias.SelectedItems.Count > 0
    End Sub

#End Region

#Region "Validaciones"

    ''' <summary>
    ''' Shared by both text boxes: once a field validates, its error icon is removed.
    ''' </summary>
    Private Sub ClearErrorText(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNombre.Validated, TxtDNI.Validated
        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub

    ''' <summary>
    ''' Every failure reason gives the same message for the name.
    ''' </summary>
    Private Sub TxtNombre_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtNombre.ValidationFails
        ErrorProvider.SetIconPadding(TxtNombre, -20)
        ErrorProvider.SetError(TxtNombre, "Debe indicar un Nombre de Empleado.")
    End Sub

    ''' <summary>
    ''' A missing value and an invalid NIF/DNI get different messages. Any reason other than
    ''' IsRequired counts as invalid.
    ''' </summary>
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

    ''' <summary>
    ''' One handler serves all three grids. The sender is cast to the grid type to clear the error
    ''' on the cell that passed.
    ''' </summary>
    Private Sub Dgv_CellValidated(ByVal sender As Object, ByVal e As DGVCellEventArgs) Handles DGVContactos.CellValidated, DgvCarnets.CellValidated, DgvContratos.CellValidated
        DirectCast(sender, FENLEREN.Windows.BaseControls.DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    ''' <summary>
    ''' A required-but-empty cell asks for a value or row deletion. Every other failure reason gets
    ''' the generic message.
    ''' </summary>
    Private Sub Dgv_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVContactos.CellValidationFails, DgvCarnets.CellValidationFails, DgvContratos.CellValidationFails
        With DirectCast(sender, FENLEREN.Windows.BaseControls.DataGridView).Rows(e.RowIndex).Cells(e.ColumnIndex)
            If e.FailReason = ValidationFailsReason.IsRequired Then
                .ErrorText = "Este campo no puede quedar en blanco. Proporcione un valor o elimine la fila."
            Else
                .ErrorText = "El valor indicado no existe en la base de datos o no es válido."
            End If
        End With
    End Sub


    ''' <summary>
    ''' Only the e-mail column is checked. A failed check cancels the edit and keeps the user in the
    ''' cell with the error shown.
    ''' </summary>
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
        ' The placeholder new row is skipped. On every other row, the e-mail error is recomputed
        ' each time the row is left, which also clears an outdated one.
        If Not DGVContactos.Rows(e.RowIndex).IsNewRow AndAlso Not FENLEREN.Data.Validations.Validations.ValidateEmail(CType(DGVContactos.Rows(e.RowIndex).Cells.Item(intColEMail).Value, String)) Then
            DGVContactos.Rows(e.RowIndex).Cells(intColEMail).ErrorText = "El Formato del correo electrónico no parece correcto. Revíselo antes de continuar."
        Else
            DGVContactos.Rows(e.RowIndex).Cells(intColEMail).ErrorText = Nothing
        End If
    End Sub

#End Region

#Region "Datos personales"

    ''' <summary>
    ''' Edad starts as the difference in years and loses one if this year's birthday is still ahead.
    ''' For example, a difference of 30 with the 30th birthday falling after today gives 29.
    ''' </summary>
    Private Sub TxtFechaNacimiento_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaNacimiento.DateValueChanged
        ' Age in whole years at today's date; none without a birth date.
        If TxtFechaNacimiento.DateValue.HasValue Then
            Dim Nacimiento As Date = TxtFechaNacimiento.DateValue.Value
            Dim Edad As Integer = Date.Today.Year - Nacimiento.Year
            If Nacimiento.AddYears(Edad) > Date.Today Then Edad -= 1
            TxtEdad.Value = Edad
        Else
            ' With no birth date, the age field is emptied instead of keeping an old value.
            TxtEdad.Value = Nothing
        End If
    End Sub

    Private Sub CmbNacionalidad_AfterEditValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNacionalidad.AfterEditValue
        ' Reloaded so a country created from the combo can be picked.
        CmbNacionalidad.LoadTable("Main", "Paises", "Nombre")
    End Sub

    ''' <summary>
    ''' Reloaded after editing, for the same reason as the country combo: a bank created from it
    ''' becomes selectable.
    ''' </summary>
    Private Sub CmbBancoSwift_AfterEditValue(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBancoSwift.AfterEditValue
        CmbBancoSwift.LoadTable("Main", "Bancos", "Nombre")
    End Sub

    ''' <summary>
    ''' F3 runs the postal-code search, and the key press is not passed on to the text box.
    ''' </summary>
    Private Sub TxtCodPostal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCodPostal.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchCodPostal_Click(CmdSearchCodPostal, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Typing a postal code fills town and province from it. While a record is loading, its stored
    ''' town and province are not overwritten.
    ''' </summary>
    Private Sub TxtCodPostal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCodPostal.TextChanged
        If Not IsLoading Then
            TPoblaciones.GetPoblacion(TxtCodPostal.Text, CmbPoblacion.Text, CmbProvincia.Text, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Entering the town combo lists the towns for the postal code currently typed.
    ''' </summary>
    Private Sub CmbPoblacion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPoblacion.Enter
        TPoblaciones.LoadPoblaciones(TxtCodPostal.Text, CmbPoblacion)
    End Sub

    ''' <summary>
    ''' The focused control must validate first. Only then does focus move to the postal code and
    ''' the search open.
    ''' </summary>
    Private Sub CmdSearchCodPostal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchCodPostal.Click
        If MyBase.Validate() Then
            TxtCodPostal.Select()
            TPoblaciones.Search()
        End If
    End Sub

    ''' <summary>
    ''' Handled tells TPoblaciones that the result was applied here. With no item chosen, the fields
    ''' are left untouched.
    ''' </summary>
    Private Sub SearchPoblacion(ByVal sender As Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        e.Handled = True
        If e.Item IsNot Nothing Then
            ' Sub-items 1 to 3 are postal code, town and province.
            TxtCodPostal.Text = e.Item.SubItems(1).Text
            CmbPoblacion.Text = e.Item.SubItems(2).Text
            CmbProvincia.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    ''' <summary>
    ''' F3 behaves like the e-mail button.
    ''' </summary>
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
            ' Hands a mailto address to the shell, which opens the default mail program.
            System.Diagnostics.Process.Start("mailto:" & Tmp)
        End If
    End Sub

#End Region

#Region "Nómina"

    ''' <summary>
    ''' F3 opens the IBAN dialog, as the button does.
    ''' </summary>
    Private Sub TxtCuentaIBAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCuentaIBAN.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdCuentaIBAN_Click(CmdCuentaIBAN, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts from the current text. The field is replaced with the dialog's IBAN only
    ''' when OK is pressed.
    ''' </summary>
    Private Sub CmdCuentaIBAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCuentaIBAN.Click
        Using Dlg As New FENLEREN.Windows.CommonDialogs.DlgCuentaBanco(TxtCuentaIBAN.Text)
            If Dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then TxtCuentaIBAN.Text = Dlg.IbanResultado
        End Using
    End Sub

    ''' <summary>
    ''' Both amount fields feed this handler. An empty one counts as 0, so a payroll of 1200 with no
    ''' complements shows 1200.
    ''' </summary>
    Private Sub TxtImporte_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtImporteNomina.ValueChanged, TxtImporteComplementos.ValueChanged
        ' The net pay shown is the payroll amount plus the complements.
        TxtImporteLiquido.Value = TxtImporteNomina.Value.GetValueOrDefault() + TxtImporteComplementos.Value.GetValueOrDefault()
    End Sub

#End Region

End Class
End Namespace
