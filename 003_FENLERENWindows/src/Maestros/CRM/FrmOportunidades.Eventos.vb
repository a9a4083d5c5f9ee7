' Runs the commercial-opportunity form: at runtime it fills the lookup combos from the current
' schema, points the customer field at either regular or potential customers, and keeps the
' contact combo, phone and notes in step with the chosen customer and branch. Validation handlers
' put messages and icon padding on the ErrorProvider, or ErrorText on task-grid cells. The tasks
' grid rejects a creation date later than the due or completion date. On load, contacts are
' reloaded before the stored contact is selected, and before saving the customer field that does
' not match the selected type is blanked.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Data.Maestros.CRM
Imports FENLEREN.Windows.Components

Namespace Maestros.CRM
Partial Public Class FrmOportunidades
    Inherits BaseWindow

    ''' <summary>
    ''' Tasks grid whose cell validation events are handled at the end of this class.
    ''' </summary>
    Protected Friend WithEvents DGVTareas As BaseControls.DataGridView
    Protected Friend WithEvents DcDocumentos As BaseControls.DocumentControl

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' The lookups query the database, so they are skipped while the form is hosted in the
        ' Windows Forms designer.
        If ComponentModel.LicenseManager.UsageMode <> ComponentModel.LicenseUsageMode.Designtime Then
            ToolStripManager.Merge(SecondaryStrip, MainStrip)
            ' The same table and column pairs are reloaded in the AfterEditValue handlers below,
            ' so a change here must be repeated there.
            CBOAgente.LoadTable(Preferences.CurrentSchema, "Vendedores", "Nombre")
            CboCanal.LoadTable(Preferences.CurrentSchema, "CrmCanalEntrada", "Nombre")
            CboEstado.LoadTable(Preferences.CurrentSchema, "CrmEstado", "Nombre")
            CboUnidadNeg.LoadTable(Preferences.CurrentSchema, "CrmUndNegocio", "Nombre")
            CboMotivo.LoadTable(Preferences.CurrentSchema, "CrmMotivoCierre", "Nombre")
            ClTipoActividad.LoadTable(Preferences.CurrentSchema, "CrmTipoActividad", "Nombre")
        End If
    End Sub

    Protected Overrides Sub OnDBLoadFields(e As EventArgs)
        ' Contacts are loaded first so the stored contact id can match an item in the combo;
        ' setting IdValue on an empty list would leave no selection.
        CargarContactos()
        CBOContacto.IdValue = TOportunidades.ContactoCliente
        MyBase.OnDBLoadFields(e)
    End Sub

    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
        ' Index 0 means a regular customer and any other index means a potential customer. The
        ' unused reference is blanked before the base call, so only one of the two fields keeps a
        ' value.
        If CBOTipoCliente.SelectedIndex = 0 Then
            TOportunidades.ClientePotencial = String.Empty
        Else
            TOportunidades.Cliente = String.Empty
        End If
        MyBase.OnDBSaveFields(e)
    End Sub

    ''' <summary>
    ''' Removes the error icon once the control passes validation.
    ''' </summary>
    Private Sub ClearErrorText(sender As Object, e As EventArgs) Handles TxtCliente.Validated, TxtDelegacion.Validated, TxtFecha.Validated, txtDescripcion.Validated, TxtFechaCierre.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub TxtFechaCierre_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFechaCierre.ValidationFails
        ' A negative padding draws the icon over the right end of the control instead of beside
        ' it.
        ErrorProvider.SetIconPadding(sender, -40)
        ErrorProvider.SetError(sender, "Debe indicar la fecha de cierre")
    End Sub

    Private Sub TxtFecha_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails
        ' Only a missing value produces a message; other failure reasons leave no error text.
        If e.FailReason = ValidationFailsReason.RequiredField Then
            ErrorProvider.SetIconPadding(sender, -20)
            ErrorProvider.SetError(TxtFecha, "La Fecha es un campo obligatorio.")
        End If
    End Sub

    Private Sub TxtDescripcion_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles txtDescripcion.ValidationFails
        ' Clears any warning on the description so only the error icon is shown.
        WarningProvider.SetError(sender, Nothing)
        ' Offset equals the icon width plus 2, negated, so a 16-pixel icon gets padding -18 and
        ' sits inside the box.
        ErrorProvider.SetIconPadding(txtDescripcion, ErrorProvider.Icon.Width * (-1) - 2)
        ErrorProvider.SetError(txtDescripcion, "La descripción es un campo obligatorio.")
    End Sub

    Private Sub TxtDelegacion_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtDelegacion.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ' Padding is set for every failure, but text appears only when the branch code is not
        ' found.
        If e.FailReason = ValidationFailsReason.RelatedFieldNotFound Then
            ErrorProvider.SetError(TxtDelegacion, "El Código de Delegación que ha indicado no existe en la base de datos.")
        End If
    End Sub

    Private Sub TxtCliente_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtCliente.ValidationFails
        ErrorProvider.SetIconPadding(sender, -20)
        ' Any other failure reason is treated as an empty customer code.
        If e.FailReason = ValidationFailsReason.RelatedFieldNotFound Then 'No existe el cliente
            ErrorProvider.SetError(TxtCliente, "El Código de Cliente que ha indicado no existe en la base de datos.")
        Else
            ErrorProvider.SetError(TxtCliente, "Debe indicar un código de cliente.")
        End If
    End Sub

    Private Sub Cbo_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles CBOAgente.Validated, CboCanal.Validated, CboUnidadNeg.Validated, CboEstado.Validated
        ErrorProvider.SetError(sender, Nothing)
    End Sub

    Private Sub Cbo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CBOAgente.Validating, CboCanal.Validating, CboUnidadNeg.Validating, CboEstado.Validating
        ' Index -1 means nothing is selected. Cancelling keeps focus on the combo until a choice
        ' is made. CboMotivo is not in this handler list, so the closing reason may stay empty.
        If sender.SelectedIndex < 0 Then
            ErrorProvider.SetIconPadding(sender, -40)
            e.Cancel = True
            ErrorProvider.SetError(sender, "Debe seleccionar una opción del desplegable")
        End If
    End Sub

    ''' <summary>
    ''' Switching customer type invalidates the current contact, phone and notes.
    ''' </summary>
    Private Sub CboTpoCliente_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBOTipoCliente.SelectedIndexChanged
        TxtTlf.Clear()
        TxtNotas.Clear()
        CBOContacto.Items.Clear()
        ' A selection of -1 only clears the fields and leaves the customer binding unchanged.
        If CBOTipoCliente.SelectedIndex >= 0 Then
            TxtCliente.Clear()
            If CBOTipoCliente.SelectedIndex = 0 Then 'Cliente
                ' Rebinds the customer box to a different lookup table, a different form and a
                ' different database field for each customer type.
                TxtCliente.RelatedTable = TClientes
                TxtCliente.RelatedForm = GetType(Clientes.FrmClientes)
                TxtCliente.DataBaseField = "Cliente"
            Else 'Cliente potencial
                TxtCliente.RelatedTable = TClientesPotenciales
                TxtCliente.RelatedForm = GetType(FrmClientesPot)
                TxtCliente.DataBaseField = "ClientePotencial"
                TxtDelegacion.Text = String.Empty
            End If
            ' Branches apply only to regular customers, so for potential customers the branch box
            ' is read-only and skipped by Tab.
            TxtDelegacion.ReadOnly = CBOTipoCliente.SelectedIndex = 1
            TxtDelegacion.TabStop = CBOTipoCliente.SelectedIndex = 0
        End If
    End Sub

    Private Sub TxtCliente_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCliente.Validating
        ' Runs only when the code differs from LastValue. A branch belongs to the previous
        ' customer, so it is cleared before contacts are reloaded.
        If TxtCliente.LastValue <> TxtCliente.Text Then
            TxtDelegacion.Text = String.Empty
            CargarContactos()
        End If
    End Sub

    Private Sub TxtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
        ' Passes each change of the typed customer code to the branch table object.
        TDelegaciones.Cliente = TxtCliente.Text
    End Sub

    Private Sub TxtDelegacion_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDelegacion.Validating
        If TxtDelegacion.LastValue <> TxtDelegacion.Text Then
            CargarContactos()
        End If
    End Sub

    Private Sub CBOContacto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBOContacto.SelectedIndexChanged
        TxtTlf.Clear()
        TxtNotas.Clear()
        If CBOContacto.SelectedIndex >= 0 Then
            ' If the contact is not found, phone and notes stay cleared from the lines above.
            TContactos.Read(CBOContacto.DataBaseValue)
            If TContactos.Found() Then
                TxtTlf.Text = TContactos.Tlf
                TxtNotas.Text = TContactos.Notas
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the same table as the constructor so the combo shows the table's current rows.
    ''' </summary>
    Private Sub CBOAgente_AfterEditValue(sender As Object, e As EventArgs) Handles CBOAgente.AfterEditValue
        CBOAgente.LoadTable(Preferences.CurrentSchema, "Vendedores", "Nombre")
    End Sub

    Private Sub CboCanal_AfterEditValue(sender As Object, e As EventArgs) Handles CboCanal.AfterEditValue
        CboCanal.LoadTable(Preferences.CurrentSchema, "CrmCanalEntrada", "Nombre")
    End Sub

    Private Sub CboEstado_AfterEditValue(sender As Object, e As EventArgs) Handles CboEstado.AfterEditValue
        CboEstado.LoadTable(Preferences.CurrentSchema, "CrmEstado", "Nombre")
    End Sub

    Private Sub CboUnidadNeg_AfterEditValue(sender As Object, e As EventArgs) Handles CboUnidadNeg.AfterEditValue
        CboUnidadNeg.LoadTable(Preferences.CurrentSchema, "CrmUndNegocio", "Nombre")
    End Sub

    Private Sub CboMotivo_AfterEditValue(sender As Object, e As EventArgs) Handles CboMotivo.AfterEditValue
        CboMotivo.LoadTable(Preferences.CurrentSchema, "CrmMotivoCierre", "Nombre")
    End Sub

    Private Sub CboMotivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboMotivo.SelectedIndexChanged
        ' The closing reason controls the close date. With no reason the date is read-only,
        ' optional and emptied. With a reason it becomes editable and required, and an empty date
        ' defaults to today. An existing date is kept.
        TxtFechaCierre.ReadOnly = CboMotivo.SelectedIndex < 0
        TxtFechaCierre.TabStop = CboMotivo.SelectedIndex >= 0
        TxtFechaCierre.IsRequired = CboMotivo.SelectedIndex >= 0
        If CboMotivo.SelectedIndex < 0 Then
            TxtFechaCierre.DateValue = Nothing
        End If
        If CboMotivo.SelectedIndex >= 0 AndAlso Not TxtFechaCierre.DateValue.HasValue Then
            TxtFechaCierre.DateValue = Today
        End If
    End Sub
    Private Sub TsDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsDuplicar.Click
        ' Copying proceeds only if AskForSave returns True for the current record.
        If AskForSave(SaveReasons.SubDialog) Then
            Dim Codigo As String = String.Empty
            If InputBox.ShowDialog("Copiar Oportunidad comercial", "Indique el Código o Serie que desea para el nuevo Presupuesto.", Codigo, 8) <> DialogResult.Cancel Then
                Codigo = Codigo.ToUpper.Trim
                ' An empty answer becomes "." and is not padded. Any code not ending in "." is
                ' padded with zeros to 8 characters, so "12" becomes "00000012" while "a." becomes
                ' "A." unchanged.
                If Codigo = String.Empty Then Codigo = "."
                If Not Codigo.EndsWith(".") Then Codigo = Codigo.PadLeft(8, "0"c)
                ' The message is shown only when CopyTo returns True.
                If CopyTo(Codigo) Then MessageBox.Show("Proceso de copia completado. El nuevo registro cargado en pantalla.", "Copia completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub DgvTareas_CellValidated(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DGVTareas.CellValidated
        ' Clears any error message left on the cell once it validates.
        DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = String.Empty
    End Sub

    Private Sub DgvTareas_CellValidationFails(ByVal sender As Object, ByVal e As CellValidationFailsEventArgs) Handles DGVTareas.CellValidationFails
        ' Messages are set only for required-field failures in these three columns; other columns
        ' and reasons leave ErrorText untouched.
        Select Case e.ColumnIndex
            Case ClDescripcion.ColumnIndex
                If e.FailReason = ValidationFailsReason.RequiredField Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La Descripcion es un campo obligatorio."
                End If
            Case ClFCreacion.ColumnIndex
                If e.FailReason = ValidationFailsReason.RequiredField Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La Fecha creación es un campo obligatorio."
                End If
            Case ClTipoActividad.ColumnIndex
                If e.FailReason = ValidationFailsReason.RequiredField Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "El tipo de actividad es un campo obligatorio."
                End If
        End Select
    End Sub

    Private Sub DGVTareas_CellValidating(ByVal sender As Object, ByVal e As DGVCellValidatingEventArgs) Handles DGVTareas.CellValidating
        ' The date check runs only when one of the three date columns is edited.
        If e.ColumnIndex.IsOneOf(New Integer() {ClFCreacion.ColumnIndex, ClFVto.ColumnIndex, ClFRealizacion.ColumnIndex}) Then
            ' During validation the cell still holds its old value, so the row's stored dates are
            ' read and then the edited one is replaced with e.NewValue.
            Dim FechaCreacion As Date? = DGVTareas.Rows(e.RowIndex).Cells(ClFCreacion).DataValue
            Dim FechaVto As Date? = DGVTareas.Rows(e.RowIndex).Cells(ClFVto).DataValue
            Dim FechaRealizacion As Date? = DGVTareas.Rows(e.RowIndex).Cells(ClFRealizacion).DataValue
            Select Case e.ColumnIndex
                Case ClFCreacion.ColumnIndex
                    FechaCreacion = e.NewValue
                Case ClFVto.ColumnIndex
                    FechaVto = e.NewValue
                Case ClFRealizacion.ColumnIndex
                    FechaRealizacion = e.NewValue
            End Select 'Toda la misma lógica
            ' Due and completion dates are compared only when the creation date and the other date
            ' both have values. The due-date check runs first, so a row failing both shows only
            ' the due-date message. For example, creation 10 March and due 5 March is rejected.
            ' The error goes on the edited cell, and cancelling keeps the edit open.
            If FechaCreacion.HasValue Then
                If FechaVto.HasValue AndAlso FechaCreacion > FechaVto Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La fecha de vencimiento es inferior a la fecha de creación" & vbCrLf & "Por favor, revise las fechas."
                    e.Cancel = True
                ElseIf FechaRealizacion.HasValue AndAlso FechaCreacion > FechaRealizacion Then
                    DGVTareas.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "La fecha de realización es inferior a la fecha de creación" & vbCrLf & "Por favor, revise las fechas."
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    Private Sub CargarContactos()
        ' Keeps the current contact id so it can be selected again after the list is rebuilt for
        ' the new filter.
        Dim ActualValue As String = CBOContacto.IdValue
        CBOContacto.Items.Clear()
        ' Regular customer with no branch lists that customer's contacts whose Delegacion is null.
        ' With a branch, both customer and branch must match. Potential customers match on the
        ' ClientePotencial field. The filters use the IDs held by TClientes, TDelegaciones and
        ' TClientesPotenciales, not the text in the boxes.
        If CBOTipoCliente.SelectedIndex = 0 AndAlso String.IsNullOrEmpty(TxtDelegacion.Text) Then
            CBOContacto.LoadTable(Preferences.CurrentSchema, "Contactos", "Nombre", New SearchField() {New SearchTextField("Cliente", SearchCondition.EquealTo, "Cliente", TClientes.ID), New SearchTextField("Delegacion", SearchCondition.IsNull, "Delegacion", "NULL")})
        ElseIf CBOTipoCliente.SelectedIndex = 0 Then
            CBOContacto.LoadTable(Preferences.CurrentSchema, "Contactos", "Nombre", New SearchField() {New SearchTextField("Cliente", SearchCondition.EquealTo, "Cliente", TClientes.ID), New SearchTextField("Delegacion", SearchCondition.EquealTo, "Delegacion", TDelegaciones.ID)})
        Else
            CBOContacto.LoadTable(Preferences.CurrentSchema, "Contactos", "Nombre", New SearchField() {New SearchTextField("ID", SearchCondition.EquealTo, "ClientePotencial", TClientesPotenciales.ID)})
        End If
        CBOContacto.IdValue = ActualValue
        ' If the previous contact is not in the new list, no item is selected and its phone and
        ' notes are cleared.
        If CBOContacto.SelectedIndex < 0 Then
            TxtTlf.Clear()
            TxtNotas.Clear()
        End If
    End Sub


End Class
End Namespace
