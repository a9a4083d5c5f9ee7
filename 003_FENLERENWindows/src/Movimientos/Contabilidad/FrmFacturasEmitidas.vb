' Maintains the issued invoices of one fiscal year in the accounting module and posts them to the
' ledger. The constructor passes the same year to the invoice, VAT-summary and detail data objects
' and blocks the main window's date change until OnFormClosed unblocks it. On save, OnDBBeforeSave
' checks the detail grid, then OnDBSaveFields copies the grid totals into TFactEmi. After a save,
' a delete or a database error, the entry list is reloaded. Field validation handlers keep error
' and warning icons on the header fields. The toolbar opens a customer statement or collects a
' filtered set of invoices and posts them in the background.
Imports System.ComponentModel
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Contabilidad
Imports FENLEREN.Windows.Tools

Namespace Movimientos.Contabilidad
Partial Public Class FrmFacturasEmitidas
    Inherits Components.BaseWindow


#Region "Constructor"

#Region "Public Constructor"

    ''' <summary>
    ''' Parameterless form uses the fiscal year currently selected in Preferences.
    ''' </summary>
    Public Sub New()
        Me.New(Preferences.CurrentEjercicio)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because every later step touches designer controls; the
    ''' date lock taken here is released only in OnFormClosed.
    ''' </summary>
    Public Sub New(Ejercicio As Short)
        InitializeComponent()

        ' Fusionar MainStrip con SecondaryStrip
        System.Windows.Forms.ToolStripManager.Merge(SecondaryStrip, MainStrip)

        ' Impedir el cambio de fecha una vez efectuada la llamada al método NextDate()
        FrmInicio.LockDateChange()

        ' Cargar los paises
        CmbPais.LoadTable("Main", "Paises", "Nombre")

        ' Inicializar el selector del comboColumn desglose
        CType(ClDesglose.CellTemplate, DGVComboBoxCell).Value = ClDesglose.Items(0)

        ' Establecer el valor del Ejercicio en función del valor recibido por parámetro
        TxtEjercicio.Value = Ejercicio
        ' All three data objects get the same year as TxtEjercicio, so their reads and writes stay
        ' within the year the form shows.
        TFactEmi.Ejercicio = Ejercicio
        TMod303Lite.Ejercicio = Ejercicio
        TDetallesFactura.Ejercicio = Ejercicio

        ' Cargar la lista de registros
        UpdateListaApuntes()
    End Sub

#End Region

#End Region

#Region "Overriden Methods & Properties"

#Region "Control Events"

#Region "Form Events"

    ''' <summary>
    ''' Releases the lock taken in the constructor; the unlock runs before the base close logic.
    ''' </summary>
    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        ' Permitir cambiar la fecha una vez finalizada la ventana
        FrmInicio.UnlockDateChange()

        MyBase.OnFormClosed(e)
    End Sub

#End Region

#End Region

#Region "Database Access Methods"

#Region "Database DELETE"

    ''' <summary>
    ''' A non-empty TFactEmi.Factura marks a record generated from a sales invoice. Deleting it goes
    ''' through FacturasVenta on that invoice number instead of the base delete. The dialog defaults
    ''' to No, so pressing Enter keeps the record.
    ''' </summary>
    Public Overrides Function Delete() As Boolean
        If TFactEmi.Factura <> String.Empty Then
            If MessageBox.Show("La factura que trata de borrar proviene de una factura realizada desde gestión." &
                    vbNewLine & "Si borra esta factura, también será borrada la factura en gestión, liberando los albaranes para volver a ser facturados." &
                    vbNewLine & "¿Desea continuar de todos modos?", "¿Borrar factura de gestión?",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Return False
            Else
                Using TFactVen As New Data.Movimientos.Almacen.FacturasVenta
                    If Not TFactVen.Delete(TFactEmi.Factura) Then
                        ShowDbErrorMessage(TFactEmi.ICONN.LastErrorMsg)
                        Return False
                    End If

                    ' This path skips MyBase.Delete, so the form is marked unmodified, cleared and
                    ' the list reloaded here directly.
                    Modified = False
                    ClearForm()
                    UpdateListaApuntes()
                    Return True
                End Using
            End If
        Else
            ' Plain accounting invoices use the normal deletion of the base window.
            Return MyBase.Delete()
        End If
    End Function

#End Region

#Region "Database SELECT"

    ''' <summary>
    ''' Controls are enabled before the base loads the record values into them.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As EventArgs)
        EnableForm()
        MyBase.OnDBLoadFields(e)
    End Sub

#End Region

#Region "Database INSERT | UPDATE"

    ''' <summary>
    ''' Header totals come from the summary cells of the grid columns and are written before the
    ''' base save, so the stored totals match the detail lines; for example, lines with bases 100
    ''' and 50 give an ImporteBase of 150 if the summary adds them.
    ''' </summary>
    Protected Overrides Sub OnDBSaveFields(ByRef e As DBSaveEventArgs)
        TFactEmi.ImporteBase = ClBase.SummaryCell.Value
        TFactEmi.ImporteIVA = ClImpIVA.SummaryCell.Value
        TFactEmi.ImporteReq = ClImpReq.SummaryCell.Value
        MyBase.OnDBSaveFields(e)
    End Sub

    Protected Overrides Sub OnDBBeforeSave(ByVal e As DBSaveEventArgs)
        ' A count of 1 is the empty new-row placeholder alone, meaning no real detail line exists.
        ' An open transaction is rolled back and the save is cancelled. The return skips
        ' MyBase.OnDBBeforeSave.
        If DgvDetalle.Rows.Count = 1 Then
            If e.Transaction IsNot Nothing AndAlso e.Transaction.Connection IsNot Nothing Then
                e.Transaction.Rollback()
            End If

            MessageBox.Show("No se pueden grabar facturas sin ninguna linea de detalle en la base de datos", "Faltan datos", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DgvDetalle.BeginEdit()
            e.Cancel = True
            Return
        End If


        ' For a customer country other than ES, every real line must pick goods or services in the
        ' breakdown column. A DataValue of 0 or less fails, which includes the first item used as
        ' the default in the constructor. Only the first failing row gets the error text; the tab
        ' is switched so the user sees it.
        If Not String.IsNullOrEmpty(CmbPais.IdValue) AndAlso CmbPais.IdValue <> "ES" Then
            For Each dgvrDetalle As DGVRow In DgvDetalle.Rows
                If dgvrDetalle.IsNewRow Then Continue For

                If Not (CType(dgvrDetalle.Cells(ClDesglose), DGVComboBoxCell).DataValue > 0) Then
                    dgvrDetalle.Cells(ClDesglose).ErrorText =
                        "Debe seleccionar entre Bienes o Servicios cuando el pais del cliente es distinto de España"

                    e.Cancel = True
                    MainTabControl.SelectedTab = TbpFactura
                    Return
                End If
            Next
        End If

        MyBase.OnDBBeforeSave(e)
    End Sub

    ''' <summary>
    ''' Reloads the list so a new or renumbered invoice appears in it.
    ''' </summary>
    Protected Overrides Sub OnDBSaveCompleted(ByVal e As EventArgs)
        UpdateListaApuntes()
        MyBase.OnDBSaveCompleted(e)
    End Sub

    Protected Overrides Sub OnDBDeleted(ByVal e As EventArgs)
        UpdateListaApuntes()
        MyBase.OnDBDeleted(e)
    End Sub

    ''' <summary>
    ''' The base error handling runs first, then the list is reloaded to reflect what actually
    ''' reached the database.
    ''' </summary>
    Protected Overrides Sub OnDBError(ByVal e As DBErrorEventArgs)
        MyBase.OnDBError(e)
        UpdateListaApuntes()
    End Sub

#End Region

#End Region

#Region "Override Methods"

    ''' <summary>
    ''' KeyEventArgs is built from keyData only to read KeyCode. F3 in the postal code box opens the
    ''' town search, and returning True stops the base from handling the key.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim e As New KeyEventArgs(keyData)

        If e.KeyCode = Keys.F3 AndAlso ActiveControl Is TxtCodPostal Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSearchPobla_Click(CmdSearchPobla, EventArgs.Empty)
        End If

        If e.Handled Then
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

#End Region

#End Region

#Region "Generic Events"

    ''' <summary>
    ''' A field that passes validation loses any earlier error icon, including icons set by the
    ''' ValidationFails handlers below.
    ''' </summary>
    Private Sub Field_Validated(sender As Object, e As EventArgs) Handles TxtFecha.Validated, TxtFechaOperacion.Validated,
        TxtCliente.Validated, TxtFactura.Validated, CmbRegimenIva.Validated, TxtNombre.Validated, TxtDesdeFra.Validated, TxtHastaFra.Validated

        ErrorProvider.SetError(CType(sender, Control), Nothing)
    End Sub


    ''' <summary>
    ''' Date pickers use a -40 icon padding, more than the -20 used for text boxes, so the icon is
    ''' drawn inside the wider control.
    ''' </summary>
    Private Sub Date_ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtFecha.ValidationFails, TxtFechaOperacion.ValidationFails
        ErrorProvider.SetIconPadding(CType(sender, Control), -40)
        ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio. Debe indicar una fecha.")
    End Sub

    ''' <summary>
    ''' The message depends on the fail reason; any other reason leaves the existing error text as
    ''' it is.
    ''' </summary>
    Private Sub ValidationFails(sender As Object, e As ValidationFailsEventArgs) Handles TxtCliente.ValidationFails,
        TxtFactura.ValidationFails, TxtNombre.ValidationFails

        ErrorProvider.SetIconPadding(CType(sender, Control), -20)

        If e.FailReason = ValidationFailsReason.EmptyField Then
            ErrorProvider.SetError(CType(sender, Control), "Este campo es obligatorio.")
        ElseIf e.FailReason = ValidationFailsReason.NotFound Then
            ErrorProvider.SetError(CType(sender, Control), "No se ha encontrado el código de cliente especificado.")
        End If
    End Sub

    Private Sub RangoFraValidtionFails(Sender As Object, e As ValidationFailsEventArgs) Handles TxtDesdeFra.ValidationFails, TxtHastaFra.ValidationFails
        ErrorProvider.SetIconPadding(CType(Sender, Control), -20)
        ErrorProvider.SetError(CType(Sender, Control), "En las Facturas Resumen es obligatorio indicar un valor en este campo")
    End Sub

    ''' <summary>
    ''' A date outside the form's fiscal year cancels validation. For example, a date in the year
    ''' after TxtEjercicio keeps focus in the field. An empty date passes here; the required check
    ''' is reported through ValidationFails.
    ''' </summary>
    Private Sub Date_Validating(sender As Object, e As CancelEventArgs) Handles TxtFecha.Validating, TxtFechaOperacion.Validating
        Dim f As BaseControls.DatePicker = CType(sender, BaseControls.DatePicker)

        If f.DateValue.HasValue Then
            Dim EjercicioFecha As Decimal = f.DateValue.Value.Year
            If EjercicioFecha <> TxtEjercicio.Value Then
                ErrorProvider.SetIconPadding(CType(sender, Control), -40)
                e.Cancel = True
                ErrorProvider.SetError(CType(sender, Control), "La fecha que ha indicado no pertenece al ejercicio actual.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every non-null change of the invoice date overwrites the operation date, including one the
    ''' user typed before.
    ''' </summary>
    Private Sub TxtFecha_DateValueChanged(sender As Object, e As EventArgs) Handles TxtFecha.DateValueChanged
        If TxtFecha.DateValue IsNot Nothing Then
            TxtFechaOperacion.DateValue = TxtFecha.DateValue

            ' A date before the company's accounting lock date only gets a warning icon; it does
            ' not cancel validation or the save.
            If Preferences.CurrentEmpresa.FechaBloqueoContabilidad IsNot Nothing AndAlso
                TxtFecha.DateValue < Preferences.CurrentEmpresa.FechaBloqueoContabilidad Then

                WarningProvider.SetIconPadding(TxtFecha, -40)
                WarningProvider.SetError(TxtFecha, "La fecha proporcionada se encuentra en el rango de bloqueo de la contabilidad")
            Else
                WarningProvider.SetError(TxtFecha, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A customer with a Warning lock can still be used. A Block lock cancels validation and
    ''' returns before the duplicate check. The icon is shifted left by its own width plus 2 pixels
    ''' so it sits inside the box.
    ''' </summary>
    Private Sub TxtCliente_Validating(sender As Object, e As CancelEventArgs) Handles TxtCliente.Validating

        Select Case TClientes.TipoBloqueo
            Case Data.Maestros.Clientes.LockTypes.Warning
                WarningProvider.SetIconPadding(TxtCliente, (ErrorProvider.Icon.Width * -1) - 2)
                WarningProvider.SetError(CType(sender, Control), "Advertencia de cliente:" & vbNewLine & TClientes.TextoBloqueo)
                ErrorProvider.SetError(CType(sender, Control), Nothing)
            Case Data.Maestros.Clientes.LockTypes.Block
                ErrorProvider.SetIconPadding(TxtCliente, (ErrorProvider.Icon.Width * -1) - 2)
                ErrorProvider.SetError(CType(sender, Control), "Bloqueo de cliente:" & vbNewLine & TClientes.TextoBloqueo)
                WarningProvider.SetError(CType(sender, Control), Nothing)
                TxtCliente.SelectAll()
                e.Cancel = True
                Return
            Case Else
                WarningProvider.SetError(CType(sender, Control), Nothing)
        End Select

        ' The duplicate number check runs only when the customer code changed since the last
        ' validation. It uses the NIF of the loaded customer, not the text in TxtNif.
        If TxtCliente.LastValue <> TxtCliente.Text Then
            If TFactEmi.NumeroRepetido(TxtFactura.Text, TClientes.NIF) > 0 Then
                ErrorProvider.SetIconPadding(TxtFactura, -20)
                ErrorProvider.SetIconPadding(TxtNif, -20)
                ErrorProvider.SetError(TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
                ErrorProvider.SetError(TxtNif, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
                e.Cancel = True
            Else
                ErrorProvider.SetError(TxtFactura, "")
                ErrorProvider.SetError(TxtNif, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The combo index is compared with the RegimenesDeIva values, so the item order must match the
    ''' enum. Any regime other than RecargoEquivalencia zeroes the surcharge. Regimes after it also
    ''' zero the VAT amount.
    ''' </summary>
    Private Sub CmbRegimenIva_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbRegimenIva.SelectedIndexChanged
        For Each DGVRow As DGVRow In DgvDetalle.Rows
            If DGVRow.IsNewRow Then Continue For

            If CmbRegimenIva.SelectedIndex <> Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia Then DGVRow.Cells(ClImpReq).Value = 0
            If CmbRegimenIva.SelectedIndex > Data.Maestros.Clientes.RegimenesDeIva.RecargoEquivalencia Then DGVRow.Cells(ClImpIVA).Value = 0
        Next
    End Sub

    Private Sub CmbRegimenIva_Validating(sender As Object, e As CancelEventArgs) Handles CmbRegimenIva.Validating
        ' When no invoice type is selected, an index of -1 is treated as type 0.
        Dim TipoFactura As TiposFacturasEmitidas = CByte(If(CmbTipoFactura.SelectedIndex < 0, 0, CmbTipoFactura.SelectedIndex))
        ' Reverse-charge invoices require the general VAT regime; any other regime cancels
        ' validation.
        If Not CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.General AndAlso TipoFactura = TiposFacturasEmitidas.SujetoPasivo Then

            ErrorProvider.SetIconPadding(CType(sender, Control), -40)
            e.Cancel = True
            ErrorProvider.SetError(CType(sender, Control), "Si el tipo de factura el ""Inversión de sujeto pasivo"", el régimen de IVA debe ser Régimen General")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the fiscal name on every keystroke in any of the three name parts.
    ''' </summary>
    Private Sub UpdateNombreFiscal(sender As Object, e As EventArgs) Handles TxtNombre.TextChanged, TxtApellido1.TextChanged,
        TxtApellido2.TextChanged

        TxtNombreFiscal.Text = Data.Validations.Validations.CreateName(TxtNombre.Text, TxtApellido1.Text, TxtApellido2.Text)
    End Sub

    ''' <summary>
    ''' Normalises the NIF through CalculaNIF; TxtFactura_Validating also handles this same event.
    ''' </summary>
    Private Sub TxtNif_Validating(sender As Object, e As CancelEventArgs) Handles TxtNif.Validating
        TxtNif.Text = Data.Validations.Validations.CalculaNIF(TxtNif.Text)
    End Sub

#End Region

#Region "ListView Apuntes"

    ''' <summary>
    ''' The list is virtual, so the ID is read from GetVirtualItem. Cancelling the save prompt
    ''' leaves the current record loaded. Validar on the ID box loads the chosen record.
    ''' </summary>
    Private Sub LstApuntes_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles LstApuntes.ItemActivate
        If LstApuntes.SelectedIndices.Count = 0 Then Return
        Dim strID As String = LstApuntes.GetVirtualItem(LstApuntes.SelectedIndices(0)).Text

        If Not AskForSave(SaveReasons.YesNoCancel) Then Return
        Modified = False

        IDTextBox.Text = strID
        IDTextBox.Validar()
    End Sub

    ''' <summary>
    ''' Shared by the number and NIF boxes. It does nothing when neither value changed since the
    ''' last validation, so re-leaving an unchanged field does not query again.
    ''' </summary>
    Private Sub TxtFactura_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtFactura.Validating, TxtNif.Validating
        If TxtFactura.LastValue = TxtFactura.Text AndAlso TxtNif.LastValue = TxtNif.Text Then Return

        If TFactEmi.NumeroRepetido(TxtFactura.Text, TxtNif.Text) > 0 Then
            ErrorProvider.SetIconPadding(TxtFactura, -20)
            ErrorProvider.SetIconPadding(TxtNif, -20)
            ErrorProvider.SetError(TxtFactura, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
            ErrorProvider.SetError(TxtNif, "Ya existe al menos otro registro de factura recibida con la misma combinación de Número de Factura y NIF/DNI")
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "TOOLBAR EXTRA CLICKS"

    ''' <summary>
    ''' Summary invoice types show the invoice range and count fields, make them required and set
    ''' the count to at least 1. Other types hide them and clear their values, so an old range is
    ''' not saved with a normal invoice.
    ''' </summary>
    Private Sub CmbTipoFactura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipoFactura.SelectedIndexChanged
        If CmbTipoFactura.SelectedIndex < 0 Then Return

        Dim TipoFactura As TiposFacturasEmitidas = CType(CmbTipoFactura.SelectedIndex, TiposFacturasEmitidas)

        Select Case TipoFactura
            Case TiposFacturasEmitidas.ResumenCliente, TiposFacturasEmitidas.ResumenTickets
                LblDesdeFra.Visible = True
                TxtDesdeFra.Visible = True
                TxtDesdeFra.IsRequired = True

                LblHastaFra.Visible = True
                TxtHastaFra.Visible = True
                TxtHastaFra.IsRequired = True

                LblRecuento.Visible = True
                TxtRecuento.Visible = True
                TxtRecuento.Nullable = False
                TxtRecuento.MinValue = 1
            Case Else
                LblDesdeFra.Visible = False
                TxtDesdeFra.Visible = False
                TxtDesdeFra.IsRequired = False

                LblHastaFra.Visible = False
                TxtHastaFra.Visible = False
                TxtHastaFra.IsRequired = False

                LblRecuento.Visible = False
                TxtRecuento.Visible = False
                TxtRecuento.Nullable = True
                TxtRecuento.MinValue = 0

                TxtRecuento.Value = Nothing
                TxtDesdeFra.Clear()
                TxtHastaFra.Clear()
        End Select

        ' Reverse-charge invoices force the general regime and zero VAT and surcharge on every
        ' real line. Setting SelectedIndex also fires CmbRegimenIva_SelectedIndexChanged.
        If TipoFactura = TiposFacturasEmitidas.SujetoPasivo Then
            CmbRegimenIva.SelectedIndex = Data.Maestros.Clientes.RegimenesDeIva.General
            For Each DGVRow As DGVRow In DgvDetalle.Rows
                If DGVRow.IsNewRow Then Continue For

                DGVRow.Cells(ClImpIVA).DataValue = 0
                DGVRow.Cells(ClImpReq).DataValue = 0
            Next
        End If
    End Sub


    ''' <summary>
    ''' Without a loaded customer there is no account to show, so nothing opens.
    ''' </summary>
    Private Sub TsbExtracto_Click(sender As Object, e As EventArgs) Handles TsbExtracto.Click
        If TClientes.ID = String.Empty Then Return

        Dim frmExt As FrmExtracto = CType(ShowForm(GetType(FrmExtracto)), FrmExtracto)
        If frmExt Is Nothing Then Return

        ' Without a specific customer account, one is built from prefix 430 and the customer ID
        ' padded to PgcChars - 3 digits. For example, PgcChars 9 and ID 57 give 430000057.
        If TClientes.CuentaCliente = String.Empty Then
            frmExt.TxtCuenta.Text = "430" & TClientes.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
        Else
            frmExt.TxtCuenta.Text = TClientes.CuentaCliente
        End If

        ' Validar loads the account in the statement form; focus then moves to the start date.
        frmExt.TxtCuenta.Validar()
        frmExt.TxtDesdeFecha.Focus()
    End Sub

    ''' <summary>
    ''' Builds the posting selection dialog with visible ranges for date, invoice number and issue
    ''' number. The Skip fields have no column and only carry posting options. The hidden filters
    ''' limit the result to unposted (NumeroAsiento null), postable (index 1, SI, as a number)
    ''' invoices of this form's year.
    ''' </summary>
    Private Sub TsContabilizar_Click(sender As Object, e As EventArgs) Handles TsContabilizar.Click
        Dim SelFacturas As New ReportDefinition(Preferences.CurrentConection, TFactEmi.TableName, TFactEmi.Schema)

        SelFacturas.Title = "Selección de facturas a contabilizar"

        SelFacturas.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.GreaterOrEqual, "Fecha")
        SelFacturas.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.LessOrEqual, "Fecha")

        SelFacturas.AddTextFilter("Desde Número de Factura", SearchCondition.GreaterOrEqual, True, 10, "Nfra")
        SelFacturas.AddTextFilter("Hasta Número de Factura", SearchCondition.LessOrEqual, True, 10, "Nfra")

        SelFacturas.AddTextFilter("Desde Número de Emisión", SearchCondition.GreaterOrEqual, True, 6, "ID")
        SelFacturas.AddTextFilter("Hasta Número de Emisión", SearchCondition.LessOrEqual, True, 6, "ID")

        Dim FldTotalizar As SearchComboBoxField = SelFacturas.AddComboBoxFilter("Totalizar IVA por día", SearchCondition.Equal, New String() {"NO", "SI"}, "")
        FldTotalizar.Skip = True
        FldTotalizar.ResultType = DbContentType.Numeric
        FldTotalizar.CanDelete = False
        FldTotalizar.SelectedIndex = 0

        Dim FldAsiento As SearchTextField = SelFacturas.AddTextFilter("Número de asiento inicial", SearchCondition.Equal, True, 6, "")
        FldAsiento.Skip = True

        Dim FldCCoste As SearchTextField = SelFacturas.AddTextFilter("Usar el centro de coste:", SearchCondition.Equal, True, 4, "")
        FldCCoste.Skip = True
        FldCCoste.RelatedTable = New Data.Maestros.Contabilidad.CCoste()

        Dim FldNoContabilizado As SearchTextField = SelFacturas.AddTextFilter("NO Contabilizado", SearchCondition.IsNull, "NumeroAsiento")
        FldNoContabilizado.Result = "NULL"
        FldNoContabilizado.Hidden = True

        Dim FldContabilizable As SearchComboBoxField = SelFacturas.AddComboBoxFilter("Contabilizable", SearchCondition.Equal, New String() {"NO", "SI"}, "Contabilizable")
        FldContabilizable.ResultType = DbContentType.Numeric
        FldContabilizable.SelectedIndex = 1
        FldContabilizable.Hidden = True

        Dim FldEjercicio As SearchNumericField = SelFacturas.AddNumericFilter("Ejercicio", SearchCondition.Equal, "Ejercicio")
        FldEjercicio.Result = TxtEjercicio.Value
        FldEjercicio.Hidden = True

        SelFacturas.AddColumn("ID")
        SelFacturas.AddColumn("Fecha")

        ' CreateDataTable shows the dialog and returns the ID and Fecha of the matches. A Nothing
        ' result ends silently. An empty table gets a notice.
        Using dtFrasEmi As System.Data.DataTable = SelFacturas.CreateDataTable(True, Me)
            If dtFrasEmi Is Nothing Then
                Return
            ElseIf dtFrasEmi.Rows.Count = 0 Then
                MessageBox.Show("No existen facturas pendientes de contabilizar para el rango seleccionado.", "No hay facturas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' Contabilizar runs under a cancellable progress dialog. The argument order (table,
            ' totalise flag, first entry number, cost centre, year) must match how Contabilizar
            ' reads the array.
            Dim PrgDialog As New Pribeza.Threading.ProgressDialog(AddressOf Contabilizar, Me)
            Dim Args As Object() = New Object() {dtFrasEmi, FldTotalizar.SelectedIndex, FldAsiento.Result, FldCCoste.Result, FldEjercicio.Result}

            ' Errors are reported from the shared connection's last error. Only a successful run
            ' reloads the list, so the posted invoices show their new state.
            Select Case CType(PrgDialog.Start("Contabilizando facturas emitidas", True, Args), ResultadoContabilizacion)
                Case ResultadoContabilizacion.Error
                    MessageBox.Show("Se ha producido un error en la contabilización de las factura:" & vbNewLine & Preferences.CurrentConection.LastErrorMsg.Message, "Error de contabilización", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case ResultadoContabilizacion.Salir
                    MessageBox.Show("Proceso cancelado por el usuario", "Contabilización cancelada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Else
                    MessageBox.Show("Contabilización de facturas completada con éxito.", "Contabilización completada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    UpdateListaApuntes()
            End Select
        End Using
    End Sub


#End Region

End Class
End Namespace
