' Sets up the sales-quote window at run time and refreshes it whenever a record is loaded from the
' database. The constructor wires the item grid into a BasesGenerator, sizes and hides grid
' columns from the current company's preferences, fills the lookup combos and attaches print
' templates to the toolbar. After each record load, OnDBLoadFields enables the form, computes
' margins and colours prices before the base handling runs. CopiarDireccion compares the
' shipping-address controls with values kept in the Tag of the main address controls, so those
' Tags need to hold comparable values.
Imports FENLEREN.Windows.Cache
Imports FENLEREN.Data
Imports FENLEREN.Data.Movimientos.Ventas
Imports FENLEREN.Data.Movimientos.Almacen
Imports Pribeza.Data
Imports System.ComponentModel

Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

#Region "Handles"
    'NOTE: Usamos handles y No Autohandles
    Protected Friend WithEvents TxtTransportista As BaseControls.TextBox
    Protected Friend WithEvents TxtNombreTransporte As BaseControls.TextBox
    Protected Friend WithEvents TxtTelfTransporte As BaseControls.TextBox
    Protected Friend WithEvents LblTransportista As BaseControls.Label
    Protected Friend WithEvents LblNombreTransporte As BaseControls.Label
    Protected Friend WithEvents LblTelfTransporte As BaseControls.Label
    Protected Friend WithEvents TTransportistas As Data.Maestros.Otros.Transportistas
    Protected Friend WithEvents Row53 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblDomicilioEnvio As BaseControls.Label
    Protected Friend WithEvents TxtDomicilioEnvio As BaseControls.TextBox
    Protected Friend WithEvents Row54 As TableLayoutPanel
    Protected Friend WithEvents CmdSearchPoblacionEnvio As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents LblCodPostalEnvio As BaseControls.Label
    Protected Friend WithEvents TxtCodPostalEnvio As BaseControls.TextBox
    Protected Friend WithEvents CmbPoblacionEnvio As BaseControls.ComboBox
    Protected Friend WithEvents CmbProvinciaEnvio As BaseControls.ComboBox
    Protected Friend WithEvents CmbPaisEnvio As BaseControls.ComboBox
    Protected Friend WithEvents LblPoblacionEnvio As BaseControls.Label
    Protected Friend WithEvents LblProvinciaEnvio As BaseControls.Label
    Protected Friend WithEvents LblPaisEnvio As BaseControls.Label
    Protected Friend WithEvents TsPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TxtAlbaran As BaseControls.TextBox
    Protected Friend WithEvents LblAlbaran As BaseControls.Label
    Protected Friend WithEvents TxtTotalPortes As BaseControls.NumericTextBox
    Protected Friend WithEvents LblTotalPortes As BaseControls.TotalsTitle

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' True only if all five shipping fields match the Tag of their main-address counterpart,
    ''' checked in order with an early False on the first mismatch. Street, postcode, town and
    ''' province compare the displayed Text. Country compares the combo's IdValue instead.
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

    ''' <summary>
    ''' Built in the constructor from the grid and its columns; a plain declaration has no instance
    ''' until then.
    ''' </summary>
    Protected WithEvents Bases As BasesGenerator
    ''' <summary>
    ''' Tied to the sales-quote template type, the same type that is passed to TemplateToToolStrip
    ''' in the constructor.
    ''' </summary>
    Protected WithEvents PrintHelper As New Components.PrintHelper(Data.Maestros.Otros.TipoPlantillas.PresupuestoDeVenta)

#End Region

#Region "Constructors"

    Public Sub New()
        Me.AvoidCallStack = False

        InitializeComponent()
        ' The designer can open the form without running the preference lookups and table loads
        ' below.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then

            ToolStripManager.Merge(Me.SecondaryStrip, MainStrip)

            ' The generator reads the article, units, unit-of-measure, VAT, cost, gross and net
            ' columns from DgvArticulos. These are the grid columns named here.
            Dim RequiredValues As New BasesRequiredValues
            RequiredValues.DGV = DgvArticulos
            RequiredValues.ClArticulo = ClArticulo
            RequiredValues.ClImporte = ClImporte
            RequiredValues.ClNeto = ClNeto
            RequiredValues.ClUdMedida = ClUndMedida
            RequiredValues.ClUnidades = ClUds
            RequiredValues.ClIva = ClIVA
            RequiredValues.ClCoste = ClCoste
            Me.Bases = New BasesGenerator(BasesGenerator.TipoDocumento.Venta, RequiredValues)
            ' The address Tags start as strings, so CopiarDireccion compares Text against a string
            ' rather than against Nothing.
            Me.TxtDomicilio.Tag = String.Empty
            Me.TxtCodPostal.Tag = String.Empty
            Me.CmbPoblacion.Tag = String.Empty
            Me.CmbProvincia.Tag = String.Empty
            Me.CmbPais.Tag = String.Empty
            Me.TArticulos.FixedLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed
            Me.TArticulos.MaxIdLenght = GlobalCompoments.Preferences.CurrentEmpresa.CdArChars

            Me.ClUds.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            ' The footer summary cell must be a DgvNumericCell for this cast to succeed. It uses
            ' the same decimals as the unit cells so totals are rounded alike.
            CType(Me.ClUds.SummaryCell, Pribeza.WinForms.DgvNumericCell).Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            Me.ClPrecio.Decimals = GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

            ' DescuentosVenta gives how many discount columns are shown. For example, with a value
            ' of 2, ClDto1 and ClDto2 are visible and ClDto3 is hidden. With 0, none are shown.
            Me.ClDto3.Visible = GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta >= 3
            Me.ClDto2.Visible = GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta >= 2
            Me.ClDto1.Visible = GlobalCompoments.Preferences.CurrentEmpresa.DescuentosVenta >= 1

            Me.ClUndMedida.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaUdMedida
            Me.ClVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClNombreVariante.Visible = GlobalCompoments.Preferences.CurrentEmpresa.GestionaVariantes
            Me.ClAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea
            Me.ClNombreAlmacen.Visible = GlobalCompoments.Preferences.CurrentEmpresa.AlmacenPorLinea

            Me.ClMrgNeto.Visible = GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos
            Me.ClMrgPmp.Visible = GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos

            ' Banks and countries load from the "Main" schema. Periods, taxes and units of measure
            ' come from the current company schema.
            Me.CmbBanco.LoadTable("Main", "Bancos", "Nombre")
            Me.CmbPeriodo.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Periodos", "Nombre")

            Me.CmbPais.LoadTable("Main", "Paises", "Nombre")
            Me.CmbPaisEnvio.LoadTable("Main", "Paises", "Nombre")

            Me.CmbIvaPortes.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "Impuestos", "Nombre")

            Me.ClUndMedida.LoadTable(GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "Nombre")

            ' Links the sales-quote templates to the print, preview, PDF export and mail buttons.
            Plantillas.CachePlantillas.TemplateToToolStrip(Data.Maestros.Otros.TipoPlantillas.PresupuestoDeVenta, CmdPrint, CmdPrintPreview, CmdExportPDF, CmdSendMail)

            ' Focus starts on the document ID field.
            Me.IDTextBox.Select()
        End If
    End Sub

    Protected Overrides Sub OnDBLoadFields(ByVal e As System.EventArgs)
        ' Margins are computed before prices are coloured. The base call comes last, after the
        ' form is enabled and the margins are filled in.
        Me.EnableForm()
        Me.CalculaMargenes()
        Me.ColoreaPreciosVenta()
        MyBase.OnDBLoadFields(e)
    End Sub

#End Region

End Class
End Namespace
