' Drives the sales invoice window. At run time the constructor adjusts grid columns, combos and
' print buttons to the current company's preferences. Once a record is loaded, OnDBLoadFields
' refreshes the customer risk, the delete button and the related documents. ValueChanged handlers
' keep the derived boxes in step: total freight, profit, both margins and the pending amount. The
' remaining handlers open related windows by setting their IDTextBox and calling Validar, or fill
' the shipping address through TPoblaciones, whose SearchEnded event writes the postal code, town
' and province back.
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Cache.Plantillas
Imports Pribeza.Data
Imports FENLEREN.Data.Movimientos.Almacen
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Proveedores
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Windows.Movimientos.Tesoreria
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Maestros.Articulos
Imports Pribeza.Injection

Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    ''' <summary>
    ''' WithEvents lets the Handles clauses below, such as CmdShowFactEmi_Click and
    ''' CmdShowAsiento_Click, attach to these controls.
    ''' </summary>
    Protected Friend WithEvents CmdShowFactEmi As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmdShowAsiento As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents ClIDPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TsFacturae As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TxtTotalPortes As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As FENLEREN.Windows.BaseControls.TotalsTitle

    ''' <summary>
    ''' Created by a field initializer, so it exists before the constructor body runs; it is bound
    ''' to the FacturaDeVenta template type.
    ''' </summary>
    Protected WithEvents PrintHelper As New FENLEREN.Windows.Components.PrintHelper(TipoPlantillas.FacturaDeVenta)

    Public Sub New()
        InitializeComponent()
        'Si estamos en run time
        If System.ComponentModel.LicenseManager.UsageMode <> System.ComponentModel.LicenseUsageMode.Designtime Then
            'Set max and fixed lenght and format of article
            ToolStripManager.Merge(Me.SecondaryStrip, Me.MainStrip)

            Me.TArticulos.FixedLenght = Preferences.CurrentEmpresa.CdArFixed
            Me.TArticulos.MaxIdLenght = Preferences.CurrentEmpresa.CdArChars

            Me.ClUds.Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            ' The summary cell is given the same number of decimals, so the units total is shown
            ' with the same precision as the lines.
            CType(Me.ClUds.SummaryCell, DgvNumericCell).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
            Me.ClPrecio.Decimals = Preferences.CurrentEmpresa.DecimalesVenta

            ' The discount columns show up in cascade: DescuentosVenta = 2 shows Dto1 and Dto2 and
            ' hides Dto3, and 0 hides all three.
            Me.ClDto3.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 3
            Me.ClDto2.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 2
            Me.ClDto1.Visible = Preferences.CurrentEmpresa.DescuentosVenta >= 1

            Me.ClUndMedida.Visible = Preferences.CurrentEmpresa.GestionaUdMedida
            Me.ClVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClNombreVariante.Visible = Preferences.CurrentEmpresa.GestionaVariantes

            Me.ClMrgNeto.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos
            Me.ClMrgPmp.Visible = Preferences.CurrentEmpresa.MostrarMargenesMovimientos

            ' Banks and countries come from the "Main" schema, while taxes and units of measure
            ' come from the current company's schema.
            Me.CmbBanco.LoadTable("Main", "Bancos", "Nombre")
            Me.CmbPais.LoadTable("Main", "Paises", "Nombre")
            Me.CmbPaisEnvio.LoadTable("Main", "Paises", "Nombre")

            Me.CmbIvaPortes.LoadTable(Preferences.CurrentSchema, "Impuestos", "Nombre")


            Me.ClUndMedida.LoadTable(Preferences.CurrentSchema, "UnidMedidas", "Nombre")

            ' Attaches the FacturaDeVenta templates to the print, preview, PDF and mail buttons,
            ' which the F7/F8/F9 shortcuts below click.
            CachePlantillas.TemplateToToolStrip(TipoPlantillas.FacturaDeVenta, Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail)

            Me.IDTextBox.Select()
        End If
    End Sub

    ''' <summary>
    ''' The delete button is enabled only while the invoice has no accounting entry number. The base
    ''' handler is called last, after these form-specific values are set.
    ''' </summary>
    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        Me.TxtRiesgoAcumulado.Value = Me.TClientes.RiesgoUtilizado
        Me.CmdDelete.Enabled = Me.TFactVenta.NumeroAsiento = String.Empty

        Me.LoadDocuments()

        Me.ColoreaPreciosVenta()

        MyBase.OnDBLoadFields(e)
    End Sub

    ''' <summary>
    ''' Maps function keys to the print toolbar buttons. The Ctrl+F9 test must come before the plain
    ''' F9 test, because KeyCode leaves out modifiers and Ctrl+F9 would otherwise export a PDF.
    ''' Returning True stops the key from being processed further.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim e As New System.Windows.Forms.KeyEventArgs(keyData)
        If e.KeyCode = Keys.F7 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdPrintPreview.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F8 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdPrint.PerformButtonClick()
        ElseIf e.Control AndAlso e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdSendMail.PerformButtonClick()
        ElseIf e.KeyCode = Keys.F9 Then
            e.Handled = True
            e.SuppressKeyPress = True
            CmdExportPDF.PerformButtonClick()
        End If
        If e.Handled Then Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' With the shipping postal code focused, Handled is set before the base call, so the postal
    ''' code search takes the place of the default search.
    ''' </summary>
    Protected Overrides Sub OnDBSearch(ByVal e As System.ComponentModel.HandledEventArgs)
        If Me.TxtCodPostalEnvio.Focused Then
            e.Handled = True
            Me.TPoblaciones.Search()
        End If
        MyBase.OnDBSearch(e)
    End Sub

    ''' <summary>
    ''' Calculamos los portes dependiendo de que seleccionen
    ''' </summary>
    Private Sub PonePortes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPortes.ValueChanged, CmbTipoPortes.SelectedIndexChanged
        ' The selected index is cast straight to TiposDePortes, so the combo items must follow the
        ' enum order. With freight 12.50, Debidos gives 12.50, PortesACuenta gives -12.50 and any
        ' other type gives 0. With no selection the total is left unchanged.
        If Me.CmbTipoPortes.SelectedIndex >= 0 Then
            Dim portesAlm As FENLEREN.Data.Movimientos.Almacen.TiposDePortes = CByte(Me.CmbTipoPortes.SelectedIndex)
            Select Case portesAlm
                Case FENLEREN.Data.Movimientos.Almacen.TiposDePortes.Debidos
                    Me.TxtTotalPortes.Value = Me.TxtPortes.Value
                Case FENLEREN.Data.Movimientos.Almacen.TiposDePortes.PortesACuenta
                    Me.TxtTotalPortes.Value = -Me.TxtPortes.Value
                Case Else
                    Me.TxtTotalPortes.Value = 0
            End Select

        End If

    End Sub

    Private Sub TxtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
        ' Keeps TDelegaciones pointed at the customer typed in, so its branches belong to that
        ' customer.
        Me.TDelegaciones.Cliente = Me.TxtCliente.Text
    End Sub

    Private Sub UpdateBeneficio(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetoVenta.ValueChanged, TxtCosteTotal.ValueChanged
        ' With net 150 and cost 100: profit 50, margin on cost 50 and margin on price 33.33. A
        ' zero cost or zero net gives 100 instead of dividing by zero.
        Me.TxtBenefTotal.Value = Me.TxtNetoVenta.Value - Me.TxtCosteTotal.Value
        'Aqui calculamos el porcentaje de coste
        Me.TxtMargenCoste.Value = If(Me.TxtCosteTotal.Value = 0, 100, (Me.TxtBenefTotal.Value * 100) / Me.TxtCosteTotal.Value)

        Me.TxtMargenPvp.Value = If(Me.TxtNetoVenta.Value = 0, 100, (Me.TxtBenefTotal.Value * 100) / Me.TxtNetoVenta.Value)

    End Sub

    Private Sub MainTabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        ' Documents are reloaded on every tab change as well as on each record load.
        Me.LoadDocuments()
    End Sub

    Private Sub UpdatePendiente(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLiquido.ValueChanged, TxtPagado.ValueChanged
        ' Pending = net payable minus paid, for example 121 - 50 = 71.
        Me.TxtPendiente.Value = Me.TxtLiquido.Value - Me.TxtPagado.Value
    End Sub


    Private Sub CmdShowFactEmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdShowFactEmi.Click
        If Me.TxtNumFactEmi.Text <> String.Empty Then
            ' The fiscal year from TxtejercicioFactEmi is converted to Int16 and passed to
            ' Injection.Resolve. The number is then set and validated, so the record is loaded
            ' before the window is shown.
            Dim f As FrmFacturasEmitidas = Injection.Resolve(Of FrmFacturasEmitidas)(Convert.ToInt16(Me.TxtejercicioFactEmi.Value.Value))
            f.IDTextBox.Text = Me.TxtNumFactEmi.Text
            f.IDTextBox.Validar()
            FENLEREN.Windows.Tools.Tools.ShowForm(f)
        End If
    End Sub

    Private Sub CmdShowAsiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdShowAsiento.Click
        If Me.TxtNumeroAsiento.Text <> String.Empty Then
            ' Same pattern as CmdShowFactEmi_Click, using the year and number of the accounting
            ' entry.
            Dim f As FrmAsientos = Injection.Resolve(Of FrmAsientos)(Convert.ToInt16(Me.TxtEjercicioAsiento.Value.Value))
            f.IDTextBox.Text = Me.TxtNumeroAsiento.Text
            f.IDTextBox.Validar()
            FENLEREN.Windows.Tools.Tools.ShowForm(f)
        End If
    End Sub

    Private Sub DgvArticulos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvArticulos.Enter
        ' Enter covers focus coming back to the grid on the same row, which RowEnter alone would
        ' not report.
        Me.UpdateCostesLinea(Me.DgvArticulos.Row)
    End Sub

    Private Sub DgvArticulos_RowEnter(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.DGVCellEventArgs) Handles DgvArticulos.RowEnter
        Me.UpdateCostesLinea(e.RowIndex)
    End Sub


    Private Sub DgvArticulos_UpdateSummaryCell(ByVal sender As System.Object, ByVal e As Pribeza.WinForms.UpdateSummaryEventArgs) Handles DgvArticulos.UpdateSummaryCell
        ' Subtracts one from Rows.Count, so a grid holding 4 rows shows "3 Lineas".
        If e.ColumnIndex = Me.ClArticulo.ColumnIndex Then Me.DgvArticulos.Columns(Me.ClArticulo.ColumnIndex).SummaryCell.Value = CStr(Me.DgvArticulos.Rows.Count - 1) & " Lineas"
    End Sub

    Private Sub LstAlbaranes_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstAlbaranes.ItemActivate
        If Me.LstAlbaranes.SelectedIndices.Count = 0 Then Exit Sub
        ' Opens the delivery note window and loads the note whose number is the text of the first
        ' selected item.
        Dim f = CType(ShowForm(GetType(FrmAlbaranesVenta)), FrmAlbaranesVenta)
        f.IDTextBox.Text = Me.LstAlbaranes.SelectedItems(0).Text
        f.IDTextBox.Validar()
    End Sub

    Private Sub LstRecibosCobro_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstRecibosCobro.ItemActivate
        If Me.LstRecibosCobro.SelectedIndices.Count = 0 Then Exit Sub
        Dim f = CType(ShowForm(GetType(FrmRCobros)), FrmRCobros)
        f.IDTextBox.Text = Me.LstRecibosCobro.SelectedItems(0).Text
        f.IDTextBox.Validar()
    End Sub

    Private Sub LstPagos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPagos.SelectedIndexChanged
        If Me.LstPagos.SelectedIndices.Count = 0 Then
            Me.CmdBorrarPago.Enabled = False
            Me.CmdPrintPayReceipt.Enabled = False
        Else
            ' Deleting is allowed only for cash payments that are not advances. The receipt can be
            ' printed for any cash payment.
            Dim item As ItemEntrega = CType(Me.LstPagos.SelectedItems(0), ItemEntrega)
            Me.CmdBorrarPago.Enabled = (item.Tipo = ItemEntrega.TiposDePago.Metalico AndAlso Not item.Anticipo)
            Me.CmdPrintPayReceipt.Enabled = (item.Tipo = ItemEntrega.TiposDePago.Metalico)
        End If
    End Sub

    Private Sub LstPagos_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstPagos.ItemActivate
        If Me.LstPagos.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ItemEntrega = CType(Me.LstPagos.SelectedItems(0), ItemEntrega)
        ' Uses a Shared method of FrmRCobros to show the payment details, so no receipt window
        ' instance is created here.
        FrmRCobros.MuestraItemEntrega(item)
    End Sub

    ''' <summary>
    ''' Contestamos cuando desde las utilidades nos mandan el cdpostal
    ''' </summary>
    Private Sub SearchPoblacion(ByVal sender As System.Object, ByVal e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
        ' The event is always marked handled. SubItems 1 to 3 of the chosen row give the postal
        ' code, the town and the province.
        e.Handled = True
        If Not e.Item Is Nothing Then
            Me.TxtCodPostalEnvio.Text = e.Item.SubItems(1).Text
            Me.CmbPoblacionEnvio.Text = e.Item.SubItems(2).Text
            Me.CmbProvinciaEnvio.Text = e.Item.SubItems(3).Text
        End If
    End Sub

    Private Sub CmdSearchPoblacionEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearchPoblacionEnvio.Click
        ' Validate runs first so pending edits are committed, and the search is started only if
        ' validation succeeds.
        If Me.Validate Then
            Me.TxtCodPostalEnvio.Select()
            Me.TPoblaciones.Search()
        End If
    End Sub

    Private Sub TxtCodPostalEnvio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodPostalEnvio.TextChanged
        ' Skipped while a record is loading and when the text is set from code, so the lookup runs
        ' only while the user is typing in the box.
        If Not Me.IsLoading Then
            If Me.TxtCodPostalEnvio.Focused Then
                Me.TPoblaciones.GetPoblacion(Me.TxtCodPostalEnvio.Text, Me.CmbPoblacionEnvio.Text, Me.CmbProvinciaEnvio.Text, Me.CmbPaisEnvio.IdValue)
            End If
        End If
    End Sub

    Private Sub CmbPoblacionEnvio_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPoblacionEnvio.Enter
        ' Fills the town list from the current postal code each time the combo gets focus.
        Me.TPoblaciones.LoadPoblaciones(Me.TxtCodPostalEnvio.Text, CmbPoblacionEnvio)
    End Sub

    ''' <summary>
    ''' Mostramos el estracto contable del cliente
    ''' </summary>
    Private Sub TsbExtracto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbExtracto.Click
        ' Without a ledger account on the customer, one is built from "430" plus the ID padded
        ' with zeros to PgcChars minus 3 digits. For example, PgcChars 8 and ID "25" give
        ' "43000025".
        If Me.TClientes.ID <> String.Empty Then
            Dim f As FrmExtracto = ShowForm(GetType(FrmExtracto))
            If Not f Is Nothing Then
                f.TxtCuenta.Text = If(String.IsNullOrEmpty(Me.TClientes.CuentaCliente), "430" & Me.TClientes.ID.PadLeft(Preferences.CurrentEmpresa.PgcChars - 3, "0"c), Me.TClientes.CuentaCliente)
                f.TxtCuenta.Validar()
                f.TxtDesdeFecha.Focus()
            End If
        End If

    End Sub
End Class
End Namespace
