' Sets up the sales delivery note form by adapting it to the current company's preferences and
' wiring its data handling. The constructor shows or hides grid columns and sets decimal places
' from those preferences. OnLoad then builds the tax-base generator from the grid columns and
' fills the lookup combos. The clear and load hooks re-enable the form and refresh totals, the
' order-number column and the margins. CopiarDireccion compares each shipping address field with
' the Tag of its matching customer address control.
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Ventas
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.BaseControls.Tree
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas
Partial Public Class FrmAlbaranesVenta
    Inherits BaseWindow

    Protected Friend WithEvents ClNoMoverStock As Pribeza.WinForms.DGVCheckBoxColumn
    Protected Friend WithEvents CmdPrintEtiquetas As ToolStripButton
    Protected Friend WithEvents ClPrecioConIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents ClImporteConIVA As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents TxtTotalPortes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As BaseControls.TotalsTitle

    ''' <summary>
    ''' Stays Nothing until OnLoad creates it at run time, so it can't be used while the form is
    ''' being constructed.
    ''' </summary>
    Protected WithEvents Bases As BasesGenerator
    ''' <summary>
    ''' Uses the same template type that OnLoad passes to CachePlantillas for the print, preview,
    ''' PDF and mail buttons.
    ''' </summary>
    Protected WithEvents PrintHelper As New PrintHelper(TipoPlantillas.AlbaranDeVenta)

    ''' <summary>
    ''' Checks the fields in order and returns False at the first mismatch, so True means all five
    ''' match. Text fields are compared by Text, but the country is compared by IdValue.
    ''' </summary>
    Protected Overridable ReadOnly Property CopiarDireccion As Boolean
        Get
            If TxtDomicilioEnvio.Text.Equals(TxtDomicilio.Tag) = False Then Return False
            If TxtCodPostalEnvio.Text.Equals(TxtCodPostal.Tag) = False Then Return False
            If CmbPoblacionEnvio.Text.Equals(CmbPoblacion.Tag) = False Then Return False
            If CmbProvinciaEnvio.Text.Equals(CmbProvincia.Tag) = False Then Return False
            If CmbPaisEnvio.IdValue.Equals(CmbPais.Tag) = False Then Return False
            Return True
        End Get
    End Property

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        AvoidCallStack = False
        InitializeComponent()

        ' In the designer only InitializeComponent runs, so no company preferences are read and no
        ' toolstrips are merged.
        If System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime Then Exit Sub

        ' Moves the secondary strip's items into the main strip, so they show as one toolbar.
        System.Windows.Forms.ToolStripManager.Merge(SecondaryStrip, MainStrip)

        TArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
        TArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars
        ClUds.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        ' The summary cell is a separate object, so it needs its own cast and setting for the
        ' totals row to show the same decimals as the column.
        CType(ClUds.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
        ClPrecio.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        ClPrecioConIVA.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

        '15/04/2012
        ClDto3.Visible = GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta >= 3
        ' The visible discount columns follow the configured count. For example, DescuentosVenta =
        ' 2 shows Dto1 and Dto2 and leaves Dto3 hidden.
        ClDto2.Visible = GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta >= 2
        ClDto1.Visible = GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta >= 1

        ClUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
        ClVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        ClNombreVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
        ClAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
        ClNombreAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
        ClUbicacion.Visible = GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas
        ClLote.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaLotes
        ClCaducidad.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaCaducidad

        ChkIvaIncluido.Visible = GlobalCompoments.Preferences.CurrentEmpresa.IvaIncluidoAlbaranes

        ClMrgNeto.Visible = GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos
        ClMrgPmp.Visible = GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos

        ' Gives every Tag a String value, so each Equals call in CopiarDireccion compares against
        ' a string and not against Nothing.
        TxtDomicilio.Tag = String.Empty
        TxtCodPostal.Tag = String.Empty
        CmbPoblacion.Tag = String.Empty
        CmbProvincia.Tag = String.Empty
        CmbPais.Tag = String.Empty

    End Sub

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        If DesignMode = False Then
            ' Tells the generator which grid columns hold the article, quantity, price, discounts,
            ' tax and stock data. It is built before MyBase.OnLoad raises the Load event.
            Dim RF As New BasesRequiredValues
            RF.DGV = DgvArticulos
            RF.ClArticulo = ClArticulo
            RF.ClImporte = ClImporte
            RF.ClNeto = ClNeto
            RF.ClUdMedida = ClUndMedida
            RF.ClUnidades = ClUds
            RF.ClIva = ClIVA
            RF.ClCoste = ClCoste
            RF.ClLote = ClLote
            RF.ClUbicacion = ClUbicacion
            RF.ClVariante = ClVariante
            RF.ClAlmacen = ClAlmacen
            RF.ClCaducidad = ClCaducidad
            RF.ClPrecio = ClPrecio
            RF.ClDto1 = ClDto1
            RF.ClDto2 = ClDto2
            RF.ClDto3 = ClDto3
            Bases = New BasesGenerator(BasesGenerator.TipoDocumento.Albaranes, RF)
            ' Banks and countries come from the "Main" schema, while periods, taxes and units come
            ' from the current company schema.
            CmbBanco.LoadTable("Main", "Bancos", "Nombre")
            CmbPeriodo.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Periodos", "Nombre")
            CmbPais.LoadTable("Main", "Paises", "Nombre")
            CmbPaisEnvio.LoadTable("Main", "Paises", "Nombre")
            CmbIvaPortes.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Impuestos", "Nombre")
            ClUndMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")
            CachePlantillas.TemplateToToolStrip(TipoPlantillas.AlbaranDeVenta, CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail)
            IDTextBox.Select()
        End If
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnDBClearFields(e As System.EventArgs)
        EnableForm()
        ' Reapplied on every clear, together with re-enabling the form for a new entry.
        TxtFactura.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        MyBase.OnDBClearFields(e)
    End Sub

    Protected Overrides Sub OnDBLoadFields(e As System.EventArgs)
        ' Adds this note's net total to the customer's used risk, then subtracts the saved net if
        ' the note already belongs to that customer, so it isn't counted twice. For example, 1000
        ' + 200 - 150 = 1050, or 1200 when the customer differs.
        TxtRiesgoAcumulado.Value = TClientes.RiesgoUtilizado + TxtLiquido.Value - IIf(TAlbaranesVenta.Cliente = TClientes.ID, TAlbaranesVenta.Liquido, 0D)
        LoadDocuments()
        EnableForm()
        Dim HayPedidos As Boolean = False
        ' Stops at the first row with an order number. In VB a Nothing cell compares equal to "",
        ' so it counts as having no order.
        Dim ColPedido As Integer = ClNumPedido.ColumnIndex
        For Each r In DgvArticulos.Rows
            If Not r.Cells(ColPedido).Value = "" Then
                HayPedidos = True
                Exit For
            End If
        Next
        ClNumPedido.Visible = HayPedidos
        ' Runs after the fields and grid are loaded and before MyBase.OnDBLoadFields, so margins
        ' and price colours reflect the loaded lines.
        CalculaMargenes()
        ColoreaPreciosVenta()
        MyBase.OnDBLoadFields(e)
    End Sub


End Class
End Namespace
