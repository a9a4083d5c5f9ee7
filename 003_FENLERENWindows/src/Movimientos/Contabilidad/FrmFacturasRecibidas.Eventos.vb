' Event handlers for the received-invoice data form: they set up its fiscal year, validate its
' fields, run its save pipeline and post its journal entry. Save rejects invoices without lines.
' OnDBBeforeSave then checks the import regime's tax data, and OnDBSaveFields copies the grid
' totals into the header. OnDBAfterSave posts the entry inside the save's transaction, and
' OnDBSaveCompleted shows any deferred warning. The MensajeManual flag carries that warning from
' after-save to save-completed. Blocking problems go to ErrorProvider and cancel validation, while
' non-blocking ones, such as duplicate invoice numbers or dates inside the accounting lock range,
' go to WarningProvider.
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports Pribeza.WinForms
Imports FENLEREN.Data.Validations
Imports FENLEREN.Data.Maestros.Clientes
Imports System.ComponentModel
Imports FENLEREN.Data
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Windows.Movimientos.Compras

Namespace Movimientos.Contabilidad
Partial Public Class FrmFacturasRecibidas
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region " Constructores "

    ''' <summary>
    ''' Opens the form on the fiscal year currently selected in the global preferences.
    ''' </summary>
    Public Sub New()
        Me.New(GlobalCompoments.Preferences.CurrentEjercicio)
    End Sub

    ''' <summary>
    ''' The same year is given to the year field and to the invoice, detail and 303 table objects,
    ''' so that all of them work on one year; the entries list is refreshed only after the year is
    ''' set.
    ''' </summary>
    Public Sub New(ByVal Ejercicio As Short)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Locks date changes in the main window while this form is open; the matching
        ' UnlockDateChange call is in OnFormClosed.
        FrmInicio.LockDateChange()
        ' Fills the country combo from the Paises table, showing its Nombre column.
        CmbPais.LoadTable("Main", "Paises", "Nombre")

        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().
        ToolStripManager.Merge(SecondaryStrip, MainStrip)
        TxtEjercicio.Value = Ejercicio
        TFacturasRecibidas.Ejercicio = Ejercicio
        TDetalleFacturas.Ejercicio = Ejercicio
        TMod303Lite.Ejercicio = Ejercicio
        UpdateListaApuntes()
    End Sub

#End Region

    ''' <summary>
    ''' Releases the date-change lock taken in the constructor before the base class finishes
    ''' closing.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
        FrmInicio.UnlockDateChange()
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>
    ''' Before a search runs, the supplier lookup is switched to the supplier or creditor kind
    ''' stored on the invoice, so the related party is resolved against the right set.
    ''' </summary>
    Private Sub TFacturasRecibidas_SearchBegin(ByVal Sender As Object, ByVal e As Pribeza.Data.SearchEventArgs) Handles TFacturasRecibidas.SearchBegin
        TProveedores.EsAcreedor = TFacturasRecibidas.EsAcreedor
    End Sub

    ''' <summary>
    ''' For the import regime, the NIF and fiscal name should be the company's own. A mismatch asks
    ''' the user, with No as the default button, and answering No cancels the save before the base
    ''' handler runs. The fiscal name is compared only when the NIF already matches.
    ''' </summary>
    Protected Overrides Sub OnDBBeforeSave(ByVal e As Pribeza.Data.DBSaveEventArgs)
        If CType(CmbRegimenIva.SelectedIndex, RegimenesDeIva) = RegimenesDeIva.RegimenComunitarioImportacion Then
            If TxtNif.Text <> GlobalCompoments.Preferences.CurrentEmpresa.NIF Then
                If MessageBox.Show(String.Format("El Nif indicado en el proveedor seleccionado no coincide con el NIF de la empresa.{0}Tenga en cuenta que este tipo de factura debe declararse con el NIF de la empresa que la recibe.{1}¿Desea continuar de todos modos?", vbCrLf, vbCrLf), "Se han encontrado datos erróneos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If
            ElseIf TxtNombreFiscal.Text <> GlobalCompoments.Preferences.CurrentEmpresa.NombreFiscal Then
                If MessageBox.Show(String.Format("El Nombre Fiscal indicado en el proveedor seleccionado no coincide con el de la empresa actual.{0}Tenga en cuenta que este tipo de factura debe declararse con el NIF de la empresa que la recibe.{1}¿Desea continuar de todos modos?", vbCrLf, vbCrLf), "Se han encontrado datos erróneos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        MyBase.OnDBBeforeSave(e)
    End Sub

    ''' <summary>
    ''' Set by OnDBAfterSave when posting reports a manually edited entry, then read and cleared by
    ''' OnDBSaveCompleted, so the warning appears only once the whole save has finished.
    ''' </summary>
    Dim MensajeManual As Boolean = False
    ''' <summary>
    ''' Header totals are taken from the summary cells of the detail grid columns just before the
    ''' base writes the fields, so the stored totals match the lines.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As Pribeza.Data.DBSaveEventArgs)
        TFacturasRecibidas.ImporteBase = ClBase.SummaryCell.Value
        TFacturasRecibidas.ImporteIVA = ClImpIVA.SummaryCell.Value
        TFacturasRecibidas.ImporteReq = ClImpReq.SummaryCell.Value
        TFacturasRecibidas.NoDeducible = ClNoDeducible.SummaryCell.Value
        MyBase.OnDBSaveFields(e)
    End Sub

    ''' <summary>
    ''' Posting runs only for invoices marked as postable, and it uses the save's own SQL
    ''' transaction. On Fallo the transaction is rolled back while its connection still exists, the
    ''' error is shown, and the save is cancelled without running the base handler, so neither the
    ''' invoice nor the entry is kept. AsientoEditado does not cancel; it only defers a warning.
    ''' </summary>
    Protected Overrides Sub OnDBAfterSave(ByRef e As Pribeza.Data.DBSaveEventArgs)
        If TFacturasRecibidas.Contabilizable Then
            Select Case Contabilizador.Contabilizador.ContabilizarFactRecb(TFacturasRecibidas, CType(e.Transaction, SqlClient.SqlTransaction))
                Case ResultadoContabilizacion.Fallo
                    If e.Transaction.Connection IsNot Nothing Then e.Transaction.Rollback()
                    MessageBox.Show("Se ha producido un error en la contabilización de la factura recibida:" & vbCrLf & TFacturasRecibidas.ICONN.LastErrorMsg.Message, "Error de contabilización", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    e.Cancel = True
                    Exit Sub
                Case ResultadoContabilizacion.AsientoEditado
                    MensajeManual = True
            End Select
        End If
        ' Showing the entry number also fires TxtAsiento_TextChanged, which disables
        ' CmbContabilizar whenever the number is not empty.
        TxtAsiento.Text = TFacturasRecibidas.NumeroAsiento
        MyBase.OnDBAfterSave(e)
    End Sub

    Protected Overrides Sub OnDBSaveCompleted(ByVal e As System.EventArgs)
        If MensajeManual Then
            MessageBox.Show("El asiento vinculado con la factura ha sido modificado manualmente por lo que también deberá revisarlo manualmente.", "Advertencia", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Selecting TbpDatos fires MainTabControl_SelectedIndexChanged, which loads the documents.
        ' LoadDocuments is called directly only when that tab is already selected, so the
        ' documents are reloaded once either way.
        If MainTabControl.SelectedTab IsNot TbpDatos Then MainTabControl.SelectedTab = TbpDatos Else LoadDocuments()
        ' Cleared here so that the next save starts without a pending warning.
        MensajeManual = False
        UpdateListaApuntes()
        MyBase.OnDBSaveCompleted(e)
    End Sub

    ''' <summary>
    ''' The entries list is refreshed after a delete, as it is after a save or an error.
    ''' </summary>
    Protected Overrides Sub OnDBDeleted(ByVal e As System.EventArgs)
        UpdateListaApuntes()
        MyBase.OnDBDeleted(e)
    End Sub

    Protected Overrides Sub OnDBError(ByVal e As DBErrorEventArgs)
        MyBase.OnDBError(e)
        UpdateListaApuntes()
    End Sub

    ''' <summary>
    ''' Once the base has loaded the fields, the duplicate check is rerun for the loaded invoice
    ''' number and NIF. A count above zero marks both fields with a warning; otherwise their
    ''' warnings are cleared with empty text.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        MyBase.OnDBLoadFields(e)
        EnableForm()
        LoadDocuments()
        If TFacturasRecibidas.NumeroRepetido(TxtFactura.Text, TxtNif.Text) > 0 Then
            WarningProvider.SetIconPadding(TxtFactura, -20)
            WarningProvider.SetIconPadding(TxtNif, -20)
            WarningProvider.SetError(TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
            WarningProvider.SetError(TxtNif, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
        Else
            WarningProvider.SetError(TxtFactura, "")
            WarningProvider.SetError(TxtNif, "")
        End If
    End Sub

    ''' <summary>
    ''' A row count of 1 means the grid holds only its new-entry row and no real lines. In that case
    ''' the save is refused and editing starts in the grid.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        If DgvDetalle.Rows.Count() = 1 Then
            MessageBox.Show("No se pueden grabar facturas sin ninguna linea de detalle en la base de datos", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DgvDetalle.BeginEdit()
            Return False
        End If
        Return MyBase.Save()
    End Function

    ''' <summary>
    ''' F3 pressed in the postal-code field runs the town search as if its button had been clicked.
    ''' Because the event is marked handled, True is returned and the key never reaches the base;
    ''' every other key goes to the base unchanged.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message,
                                               ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New KeyEventArgs(keyData)

        '  TRUCO SUCIO!!!!!!!
        If e.KeyCode = Keys.F3 AndAlso ActiveControl Is TxtCodPostal Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
        End If
        '  FIN TRUCO SUCIO*****

        If e.Handled Then Return True

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The payment receipts of the invoice shown are edited in DlgModificaPagos, with the supplier's payment
    ''' method for new ones (the company's when the supplier has none).
    ''' </summary>
    Private Sub MnuModificaVctos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuModificaVctos.Click
        ' The Using block disposes the dialog once it closes.
        Using Dlg As New DlgModificaPagos(TFacturasRecibidas, TProveedores.FPago)
            Dlg.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>The payments are posted in the window that posts payment receipts.</summary>
    Private Sub TsContabilizarPagos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsContabilizarPagos.Click
        Tools.Tools.ShowForm(GetType(Tesoreria.FrmContaRecibosPago))
    End Sub

    ''' <summary>
    ''' Opens the account statement for the current supplier, or does nothing when no supplier ID is
    ''' set. Without an explicit supplier account, the account is "400" followed by the ID
    ''' zero-padded to PgcChars minus 3 digits. For example, with PgcChars 8 and ID "25", the result
    ''' is "400" &amp; "00025" = "40000025". Validar then loads the account, and focus moves to the
    ''' start date.
    ''' </summary>
    Private Sub TsbExtracto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click
        If TProveedores.ID = String.Empty Then Exit Sub
        Dim F As FrmExtracto = CType(Tools.Tools.ShowForm(GetType(FrmExtracto)), FrmExtracto)
        If F Is Nothing Then Exit Sub
        If TProveedores.CuentaProveedor = String.Empty Then
            F.TxtCuenta.Text = "400" & TProveedores.ID.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
        Else
            F.TxtCuenta.Text = TProveedores.CuentaProveedor
        End If
        F.TxtCuenta.Validar()
        F.TxtDesdeFecha.Focus()
    End Sub
#Region " Configuración del formulario "

    ''' <summary>
    ''' The property field and its search button are shown only for the Alquileres invoice type.
    ''' </summary>
    Private Sub CmbTipoFactura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipoFactura.SelectedIndexChanged
        Dim Visible As Boolean = False
        If CmbTipoFactura.SelectedIndex = TiposFacturasRecibidas.Alquileres Then Visible = True
        LblInmueble.Visible = Visible
        TxtInmueble.Visible = Visible
        CmdSearchInmueble.Visible = Visible
    End Sub

    ''' <summary>
    ''' Removes a field's error icon as soon as that field validates.
    ''' </summary>
    Private Sub Field_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaFactura.Validated, TxtFechaValor.Validated, TxtFechaContable.Validated, TxtProveedor.Validated, TxtFactura.Validated, TxtNombre.Validated, CmbTipoFactura.Validated, CmbRegimenIva.Validated
        ErrorProvider.SetError(DirectCast(sender, Control), Nothing)
    End Sub

    ''' <summary>
    ''' Date fields use a wider icon offset (-40) than the text fields (-20).
    ''' </summary>
    Private Sub Date_ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtFechaFactura.ValidationFails, TxtFechaValor.ValidationFails, TxtFechaContable.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -40)
        ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio. Debe indicar una fecha.")
    End Sub

    ''' <summary>
    ''' Shared by the supplier, invoice number and name fields; the RelatedDataNotFound message
    ''' always names the supplier or creditor code.
    ''' </summary>
    Private Sub ValidationFails(ByVal sender As Object, ByVal e As ValidationFailsEventArgs) Handles TxtProveedor.ValidationFails, TxtFactura.ValidationFails, TxtNombre.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.RequieredField Then ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio.")
        If e.FailReason = ValidationFailsReason.RelatedDataNotFound Then ErrorProvider.SetError(CType(sender, Control), "No se ha encontrado el código de Proveedor o Acreedor especificado.")
    End Sub

    ''' <summary>
    ''' Same messages as ValidationFails, except that a missing related record is reported as an
    ''' unknown invoice number.
    ''' </summary>
    Private Sub TxtFraImportacion_ValidationFails(ByVal sender As Object, ByVal e As Pribeza.WinForms.ValidationFailsEventArgs)
        ErrorProvider.SetIconPadding(CType(sender, Control), -20)
        If e.FailReason = ValidationFailsReason.RequieredField Then ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio.")
        If e.FailReason = ValidationFailsReason.RelatedDataNotFound Then ErrorProvider.SetError(CType(sender, Control), "No se ha encontrado el número de factura especificado.")
    End Sub

    ''' <summary>
    ''' The value and accounting dates must fall in the form's year. Comparing the date's year with
    ''' TxtEjercicio.Value gives a nullable Boolean, and GetValueOrDefault turns Nothing into False,
    ''' so an empty year field also counts as a mismatch and cancels validation. An empty date
    ''' passes.
    ''' </summary>
    Private Sub Date_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFechaValor.Validating, TxtFechaContable.Validating
        If CType(sender, Pribeza.WinForms.DatePicker).DateValue IsNot Nothing Then
            If Not (CDec(CType(sender, Pribeza.WinForms.DatePicker).DateValue.Value.Year) = TxtEjercicio.Value).GetValueOrDefault() Then
                ErrorProvider.SetIconPadding(CType(sender, Control), -40)
                e.Cancel = True
                ErrorProvider.SetError(CType(sender, Control), "La fecha que ha indicado no pertenece al ejercicio actual.")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the company copies received-invoice dates, the invoice date goes to the value date.
    ''' TxtFechaValor_DateValueChanged then copies that on to the accounting date, so one change
    ''' cascades through all three fields.
    ''' </summary>
    Private Sub TxtFechaFactura_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaFactura.DateValueChanged
        If GlobalCompoments.Preferences.CurrentEmpresa.CopiaFechasFactRecb Then
            If TxtFechaFactura.DateValue IsNot Nothing Then TxtFechaValor.DateValue = TxtFechaFactura.DateValue
        End If
    End Sub

    ''' <summary>
    ''' A value date before the accounting lock date only raises a warning and does not block. The
    ''' warning is cleared once a date on or after the lock date is entered; an empty date leaves
    ''' any existing warning as it is.
    ''' </summary>
    Private Sub TxtFechaValor_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaValor.DateValueChanged
        If TxtFechaValor.DateValue IsNot Nothing Then
            If GlobalCompoments.Preferences.CurrentEmpresa.CopiaFechasFactRecb Then TxtFechaContable.DateValue = TxtFechaValor.DateValue

            If GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad IsNot Nothing Then
                If TxtFechaValor.DateValue < GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad Then
                    WarningProvider.SetIconPadding(TxtFechaValor, -40)
                    WarningProvider.SetError(TxtFechaValor, "La fecha proporcionada se encuentra en el rango de bloqueo de la contabilidad")
                    Exit Sub
                End If
            End If
            WarningProvider.SetError(TxtFechaValor, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same lock-date warning as for the value date, but without copying the date anywhere.
    ''' </summary>
    Private Sub TxtFechaContable_DateValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFechaContable.DateValueChanged
        If TxtFechaContable.DateValue IsNot Nothing Then
            If GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad IsNot Nothing Then
                If TxtFechaContable.DateValue < GlobalCompoments.Preferences.CurrentEmpresa.FechaBloqueoContabilidad Then
                    WarningProvider.SetIconPadding(TxtFechaContable, -40)
                    WarningProvider.SetError(TxtFechaContable, "La fecha proporcionada se encuentra en el rango de bloqueo de la contabilidad")
                    Exit Sub
                End If
            End If
            WarningProvider.SetError(TxtFechaContable, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The supplier's lock type decides the outcome. Warning shows a non-blocking note and clears
    ''' any error. HardLock shows an error, selects the code and cancels validation, so focus stays
    ''' in the field. The icon is pulled left by the icon width plus 2 pixels. The duplicate check
    ''' then runs only when the code changed, using the supplier's NIF instead of the NIF field.
    ''' </summary>
    Private Sub TxtProveedor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtProveedor.Validating
        Select Case TProveedores.TipoBloqueo
            Case LockTypes.Warning
                ' No era buena idea pero no conozco otro medio para que no se alinee el error-provider al de LblProveedor
                WarningProvider.SetIconPadding(TxtProveedor, (ErrorProvider.Icon.Width) * -1 - 2)
                WarningProvider.SetError(CType(sender, Control), String.Format("Advertencia de {0}:{1}{2}", If(CmbTipoTercero.SelectedIndex = 0, "Proveedor", "Acreedor"), vbCrLf, TProveedores.TextoBloqueo))
                ErrorProvider.SetError(CType(sender, Control), Nothing)
            Case LockTypes.HardLock
                ' No era buena idea pero no conozco otro medio para que no se alinee el error-provider al de LblProveedor
                ErrorProvider.SetIconPadding(TxtProveedor, (ErrorProvider.Icon.Width) * -1 - 2)
                ErrorProvider.SetError(CType(sender, Control), String.Format("Bloqueo de {0}:{1}{2}", If(CmbTipoTercero.SelectedIndex = 0, "Proveedor", "Acreedor"), vbCrLf, TProveedores.TextoBloqueo))
                WarningProvider.SetError(CType(sender, Control), Nothing)
                TxtProveedor.SelectAll()
                e.Cancel = True
                Exit Sub
            Case Else
                WarningProvider.SetError(CType(sender, Control), Nothing)
        End Select
        If TxtProveedor.LastValue <> TxtProveedor.Text Then
            If TFacturasRecibidas.NumeroRepetido(TxtFactura.Text, TProveedores.NIF) > 0 Then
                WarningProvider.SetIconPadding(TxtFactura, -20)
                WarningProvider.SetIconPadding(TxtNif, -20)
                WarningProvider.SetError(TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
                WarningProvider.SetError(TxtNif, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
            Else
                WarningProvider.SetError(TxtFactura, "")
                WarningProvider.SetError(TxtNif, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by the invoice number and NIF fields; the duplicate lookup runs only when one of them
    ''' differs from its last validated value.
    ''' </summary>
    Private Sub TxtFactura_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtFactura.Validating, TxtNif.Validating
        If TxtFactura.LastValue <> TxtFactura.Text OrElse TxtNif.LastValue <> TxtNif.Text Then
            If TFacturasRecibidas.NumeroRepetido(TxtFactura.Text, TxtNif.Text) > 0 Then
                WarningProvider.SetIconPadding(TxtFactura, -20)
                WarningProvider.SetIconPadding(TxtNif, -20)
                WarningProvider.SetError(TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
                WarningProvider.SetError(TxtNif, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
            Else
                WarningProvider.SetError(TxtFactura, "")
                WarningProvider.SetError(TxtNif, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the fiscal name whenever any name part changes. Code that writes those fields, such
    ''' as the regime handler, can therefore see the fiscal name it set replaced by the built one.
    ''' </summary>
    Private Sub UpdateNombreFiscal(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtApellido1.TextChanged, TxtNombre.TextChanged, TxtApellido2.TextChanged
        TxtNombreFiscal.Text = Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    ''' <summary>
    ''' Replaces the typed NIF with the result of CalculaNIF.
    ''' </summary>
    Private Sub TxtNif_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNif.Validating
        TxtNif.Text = Validations.CalculaNIF(TxtNif.Text)
    End Sub

    ''' <summary>
    ''' Loads the selected entry's ID into this form's own ID field. That happens only after
    ''' AskForSave accepts the Yes/No/Cancel prompt about pending changes. Modified is cleared so
    ''' that loading the new record does not prompt again.
    ''' </summary>
    Private Sub LstApuntes_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstApuntes.ItemActivate
        ' The count is tested before the selected item is read.
        If LstApuntes.SelectedIndices.Count = 0 Then Exit Sub
        Dim ID As String = LstApuntes.GetVirtualItem(LstApuntes.SelectedIndices(0)).Text
        If LstApuntes.SelectedIndices.Count AndAlso AskForSave(BaseWindow.SaveReasons.YesNoCancel) Then
            Modified = False
            IDTextBox.Text = ID
            IDTextBox.Validar()
        End If
    End Sub

    ''' <summary>
    ''' Opens the payment-receipt form and loads the receipt chosen in the list.
    ''' </summary>
    Private Sub LstRecibosPago_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstRecibosPago.ItemActivate
        If LstRecibosPago.SelectedIndices.Count = 0 Then Exit Sub
        Dim ID As String = LstRecibosPago.GetVirtualItem(LstRecibosPago.SelectedIndices(0)).Text
        Dim F As FrmRPagos = CType(Tools.Tools.ShowForm(GetType(FrmRPagos)), FrmRPagos)
        If F Is Nothing Then Exit Sub
        F.IDTextBox.Text = ID
        F.IDTextBox.Validar()
    End Sub

    ''' <summary>
    ''' An item whose text is "Alb" opens the purchase delivery note form, and any other opens the
    ''' purchase returns form; the ID is read from the ClIDOrigen column.
    ''' </summary>
    Private Sub LstDocumentosOrigen_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstDocumentosOrigen.ItemActivate
        If LstDocumentosOrigen.SelectedIndices.Count = 0 Then Exit Sub
        Dim SelectedIndice As Integer = LstDocumentosOrigen.SelectedIndices(0)
        Dim Item As ListViewItem = LstDocumentosOrigen.GetVirtualItem(SelectedIndice)
        Dim F As DataForm = Nothing
        If Item.Text = "Alb" Then F = DirectCast(Tools.Tools.ShowForm(GetType(FrmAlbaranesCompra)), DataForm) Else F = DirectCast(Tools.Tools.ShowForm(GetType(FrmDevolucionesCompra)), DataForm)
        If F Is Nothing Then Exit Sub
        F.IDTextBox.Text = Item.SubItems(ClIDOrigen.Index).Text
        F.IDTextBox.Validar()
    End Sub

    ''' <summary>
    ''' The typed document number is replaced by what NextDocumento returns for it.
    ''' </summary>
    Private Sub TxtNumDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtNumDocumento.Validating
        TxtNumDocumento.Text = TAsientos.NextDocumento(TxtNumDocumento.Text)
    End Sub

    ''' <summary>
    ''' Index 0 means supplier and any other index means creditor; this sets the lookup kind, the
    ''' label and the form opened from the code field. The supplier code is cleared only for a user
    ''' change, not while a record is loading.
    ''' </summary>
    Private Sub CmbTipoTercero_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipoTercero.SelectedIndexChanged
        If CmbTipoTercero.SelectedIndex < 0 Then Exit Sub
        TProveedores.EsAcreedor = CmbTipoTercero.SelectedIndex <> 0
        LblProveedor.Text = If(CmbTipoTercero.SelectedIndex = 0, "Proveedor", "Acreedor")
        If CmbTipoTercero.SelectedIndex = 0 Then
            TxtProveedor.RelatedForm = GetType(FrmProveedores)
        Else
            TxtProveedor.RelatedForm = GetType(FrmAcreedores)
        End If
        If Not IsLoading Then TxtProveedor.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The posting combo stays editable only while the invoice has no entry number.
    ''' </summary>
    Private Sub TxtAsiento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAsiento.TextChanged
        CmbContabilizar.Enabled = TxtAsiento.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Every tab change reloads the linked documents.
    ''' </summary>
    Private Sub MainTabControl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        LoadDocuments()
    End Sub

    ''' <summary>
    ''' Both buttons open the entry through the entry field's own editing action.
    ''' </summary>
    Private Sub CmdShowAsiento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdShowAsiento2.Click, CmdShowAsiento.Click
        TxtAsiento.EditValue()
    End Sub

    ''' <summary>
    ''' Marking the event handled replaces the default edit. The entries form is opened for this
    ''' form's year, and its DBSaveCompleted is subscribed, so saving the entry there reloads this
    ''' invoice.
    ''' </summary>
    Private Sub TxtAsiento_DA_PreviewEditValue(ByVal sender As Object, ByVal e As System.ComponentModel.HandledEventArgs) Handles TxtAsiento_DA.PreviewEditValue
        e.Handled = True
        If TxtAsiento_DA.Text = String.Empty Then Exit Sub
        Dim F As FrmAsientos = DirectCast(Tools.Tools.ShowForm(GetType(FrmAsientos), CShort(TxtEjercicio.Value)), FrmAsientos)
        If F Is Nothing Then Exit Sub
        F.IDTextBox.Text = TxtAsiento_DA.Text
        F.IDTextBox.Validar()
        AddHandler F.DBSaveCompleted, AddressOf OnSaveAsiento
    End Sub

    ''' <summary>
    ''' Ignores saves that arrive after this form is disposed, and reloads only when the saved entry
    ''' is the one linked to this invoice.
    ''' </summary>
    Private Sub OnSaveAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsDisposed Then Exit Sub
        Dim F As FrmAsientos = DirectCast(sender, FrmAsientos)
        If TxtAsiento_DA.Text = F.TAsientos.ID Then
            LoadDBRow()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Under the import regime, a user change zeroes the suplidos and resets invoice types beyond
    ''' BienesInversion to Normal. It also replaces the party data with the company's; suplidos are
    ''' disabled and aranceles shown. Under any other regime, aranceles are hidden, and a user
    ''' change zeroes them and restores the supplier's data. While loading, only visibility and
    ''' enabling change.
    ''' </summary>
    Private Sub CmbRegimenIva_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRegimenIva.SelectedIndexChanged
        If CmbRegimenIva.SelectedIndex < 0 Then Exit Sub
        Dim CRegimen As RegimenesDeIva = CType(CmbRegimenIva.SelectedIndex, RegimenesDeIva)
        Select Case CRegimen
            Case RegimenesDeIva.RegimenComunitarioImportacion
                If Not IsLoading Then
                    TxtSuplidos.Value = 0
                    ' No se puede mantener un tipo de fra de acreedor si es un asiento de importación
                    If CmbTipoFactura.SelectedIndex > TiposFacturasRecibidas.BienesInversion Then CmbTipoFactura.SelectedIndex = TiposFacturasRecibidas.Normal
                    TxtNif.Text = GlobalCompoments.Preferences.CurrentEmpresa.NIF
                    TxtNombreFiscal.Text = GlobalCompoments.Preferences.CurrentEmpresa.NombreFiscal
                    TxtNombreComercial.Text = GlobalCompoments.Preferences.CurrentEmpresa.NombreComercial
                    TxtNombre.Text = GlobalCompoments.Preferences.CurrentEmpresa.NombreFiscal
                    TxtApellido1.Text = String.Empty
                    TxtApellido2.Text = String.Empty
                End If
                TxtSuplidos.Enabled = False
                LblAranceles.Show()
                TxtAranceles.Show()
            Case Else
                LblAranceles.Hide()
                TxtAranceles.Hide()
                TxtSuplidos.Enabled = True
                If Not IsLoading Then
                    TxtAranceles.Value = 0
                    TxtNif.Text = TProveedores.NIF
                    TxtNombreFiscal.Text = TProveedores.NombreFiscal
                    TxtNombreComercial.Text = TProveedores.NombreComercial
                    TxtNombre.Text = TProveedores.Nombre
                    TxtApellido1.Text = TProveedores.Apellido1
                    TxtApellido2.Text = TProveedores.Apellido2
                End If
        End Select
        ' This runs even while a record is loading. Each real line has its surcharge zeroed unless
        ' the regime is EspanaPeninsular. Its VAT is zeroed for the two export regimes and reverse
        ' charge.
        For Each Fila As DGVRow In DgvDetalle.Rows
            If Not Fila.IsNewRow Then
                If CRegimen <> RegimenesDeIva.EspanaPeninsular Then Fila.Cells(ClImpReq).Value = 0
                If CInt(CRegimen).IsOneOf(RegimenesDeIva.ExportacionConFactura, RegimenesDeIva.ExportacionSinFactura, RegimenesDeIva.Inversion_Sujeto_Pasivo) Then Fila.Cells(ClImpIVA).Value = 0
            End If
        Next
    End Sub

    ''' <summary>
    ''' Under the import regime, only invoice types up to Normal are accepted; any higher type
    ''' cancels validation with an error.
    ''' </summary>
    Private Sub CmbTipoFactura_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbTipoFactura.Validating
        If CmbRegimenIva.SelectedIndex < 0 OrElse CmbTipoFactura.SelectedIndex < 0 Then Exit Sub
        Dim CRegimen As Byte = CmbRegimenIva.SelectedIndex
        Dim CTipoFactura As TiposFacturasRecibidas = CType(CmbTipoFactura.SelectedIndex, TiposFacturasRecibidas)
        If CRegimen = RegimenesDeIva.RegimenComunitarioImportacion AndAlso CTipoFactura > TiposFacturasRecibidas.Normal Then
            ErrorProvider.SetIconPadding(CType(sender, Control), -40)
            e.Cancel = True
            ErrorProvider.SetError(CType(sender, Control), "No es posible combinar el tipo de Factura seleccionado con una auto-factura del DUA")
        End If
    End Sub

    ''' <summary>
    ''' Changing either the suplidos or the aranceles recalculates the invoice total.
    ''' </summary>
    Private Sub TxtSuplidos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSuplidos.ValueChanged, TxtAranceles.ValueChanged
        CalculaTotal()
    End Sub


End Class
End Namespace
