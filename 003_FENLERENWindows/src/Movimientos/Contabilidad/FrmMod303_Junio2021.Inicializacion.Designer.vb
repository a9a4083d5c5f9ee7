Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod303))
        Me.TlpDevengado = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLlave2 = New Pribeza.WinForms.Label()
        Me.LblCuotaDevengado = New Pribeza.WinForms.Label()
        Me.LbltipoDevengado = New Pribeza.WinForms.Label()
        Me.LblDevengado = New System.Windows.Forms.Label()
        Me.LblCasilla01 = New System.Windows.Forms.Label()
        Me.TxtCasilla26 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla18 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla06 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla25 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla03 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla16 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla18 = New System.Windows.Forms.Label()
        Me.LblCasilla25 = New System.Windows.Forms.Label()
        Me.TxtCasilla12 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla17 = New System.Windows.Forms.Label()
        Me.LblCasilla06 = New System.Windows.Forms.Label()
        Me.TxtCasilla05 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla16 = New System.Windows.Forms.Label()
        Me.TxtCasilla01 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla12 = New System.Windows.Forms.Label()
        Me.TxtCasilla04 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla11 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla05 = New System.Windows.Forms.Label()
        Me.LblCasilla11 = New System.Windows.Forms.Label()
        Me.LblCasilla03 = New System.Windows.Forms.Label()
        Me.TxtCasilla10 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla02 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla02 = New System.Windows.Forms.Label()
        Me.LblCasilla04 = New System.Windows.Forms.Label()
        Me.LblCasilla10 = New System.Windows.Forms.Label()
        Me.LblRegGeneral = New System.Windows.Forms.Label()
        Me.TxtCasilla09 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla07 = New System.Windows.Forms.Label()
        Me.LblCasilla09 = New System.Windows.Forms.Label()
        Me.TxtCasilla08 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla07 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla08 = New System.Windows.Forms.Label()
        Me.LblCasilla13 = New System.Windows.Forms.Label()
        Me.TxtCasilla13 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla14 = New System.Windows.Forms.Label()
        Me.TxtCasilla14 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla15 = New System.Windows.Forms.Label()
        Me.TxtCasilla15 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla17 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla19 = New System.Windows.Forms.Label()
        Me.TxtCasilla19 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla20 = New System.Windows.Forms.Label()
        Me.TxtCasilla20 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla21 = New System.Windows.Forms.Label()
        Me.TxtCasilla21 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla22 = New System.Windows.Forms.Label()
        Me.TxtCasilla22 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla23 = New System.Windows.Forms.Label()
        Me.TxtCasilla23 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla24 = New System.Windows.Forms.Label()
        Me.TxtCasilla24 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla26 = New System.Windows.Forms.Label()
        Me.LblCasilla27 = New System.Windows.Forms.Label()
        Me.TxtCasilla27 = New Pribeza.WinForms.NumericTextBox()
        Me.LblTitulo10 = New System.Windows.Forms.Label()
        Me.LblBaseDevengado = New Pribeza.WinForms.Label()
        Me.LblTitulo12 = New System.Windows.Forms.Label()
        Me.LblTitulo14 = New System.Windows.Forms.Label()
        Me.LblRecargo = New System.Windows.Forms.Label()
        Me.LblTitulo25 = New System.Windows.Forms.Label()
        Me.LblTitulo27 = New System.Windows.Forms.Label()
        Me.LblLlave1 = New Pribeza.WinForms.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblPeriodo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbPeriodo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TlpDeducible = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTitulo44 = New System.Windows.Forms.Label()
        Me.LblTitulo43 = New System.Windows.Forms.Label()
        Me.LblTitulo32 = New System.Windows.Forms.Label()
        Me.LblTitulo30 = New System.Windows.Forms.Label()
        Me.LblCuotaDeducible = New Pribeza.WinForms.Label()
        Me.LblDeducible = New System.Windows.Forms.Label()
        Me.LblCasilla28 = New System.Windows.Forms.Label()
        Me.TxtCasilla44 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla41 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla31 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla29 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla40 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla41 = New System.Windows.Forms.Label()
        Me.TxtCasilla36 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla31 = New System.Windows.Forms.Label()
        Me.LblCasilla40 = New System.Windows.Forms.Label()
        Me.TxtCasilla28 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla36 = New System.Windows.Forms.Label()
        Me.TxtCasilla30 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla35 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla35 = New System.Windows.Forms.Label()
        Me.LblCasilla29 = New System.Windows.Forms.Label()
        Me.TxtCasilla34 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla30 = New System.Windows.Forms.Label()
        Me.LblCasilla34 = New System.Windows.Forms.Label()
        Me.LblTitulo28 = New System.Windows.Forms.Label()
        Me.TxtCasilla33 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla32 = New System.Windows.Forms.Label()
        Me.LblCasilla33 = New System.Windows.Forms.Label()
        Me.TxtCasilla32 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla37 = New System.Windows.Forms.Label()
        Me.TxtCasilla37 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla38 = New System.Windows.Forms.Label()
        Me.TxtCasilla38 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla39 = New System.Windows.Forms.Label()
        Me.TxtCasilla39 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla42 = New System.Windows.Forms.Label()
        Me.TxtCasilla42 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla43 = New System.Windows.Forms.Label()
        Me.TxtCasilla43 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla44 = New System.Windows.Forms.Label()
        Me.LblCasilla45 = New System.Windows.Forms.Label()
        Me.TxtCasilla45 = New Pribeza.WinForms.NumericTextBox()
        Me.LblTitulo34 = New System.Windows.Forms.Label()
        Me.LblBaseDeducible = New Pribeza.WinForms.Label()
        Me.LblTitulo36 = New System.Windows.Forms.Label()
        Me.LblTitulo38 = New System.Windows.Forms.Label()
        Me.LblTitulo40 = New System.Windows.Forms.Label()
        Me.LblTitulo42 = New System.Windows.Forms.Label()
        Me.LblTitulo45 = New System.Windows.Forms.Label()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpResultado = New System.Windows.Forms.TableLayoutPanel()
        Me.LblResultado = New System.Windows.Forms.Label()
        Me.TxtCasilla71 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla68 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla64 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla76 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla68 = New System.Windows.Forms.Label()
        Me.LblCasilla64 = New System.Windows.Forms.Label()
        Me.TxtCasilla77 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla77 = New System.Windows.Forms.Label()
        Me.LblCasilla76 = New System.Windows.Forms.Label()
        Me.LblTitulo76 = New System.Windows.Forms.Label()
        Me.TxtCasilla66 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla66 = New System.Windows.Forms.Label()
        Me.LblTitulo70 = New System.Windows.Forms.Label()
        Me.LblTitulo69 = New System.Windows.Forms.Label()
        Me.TxtCasilla65 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla65 = New System.Windows.Forms.Label()
        Me.LblCasilla78 = New System.Windows.Forms.Label()
        Me.TxtCasilla78 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla69 = New System.Windows.Forms.Label()
        Me.TxtCasilla69 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla70 = New System.Windows.Forms.Label()
        Me.TxtCasilla70 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla71 = New System.Windows.Forms.Label()
        Me.LblTitulo64 = New System.Windows.Forms.Label()
        Me.LblTitulo65 = New System.Windows.Forms.Label()
        Me.LblTitulo77 = New System.Windows.Forms.Label()
        Me.LblTitulo78 = New System.Windows.Forms.Label()
        Me.LblTitulo68 = New System.Windows.Forms.Label()
        Me.LblTitulo71 = New System.Windows.Forms.Label()
        Me.TxtCasilla110 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla110 = New System.Windows.Forms.Label()
        Me.LblCasilla87 = New System.Windows.Forms.Label()
        Me.LblTitulo110 = New System.Windows.Forms.Label()
        Me.LblTitulo87 = New System.Windows.Forms.Label()
        Me.TxtCasilla87 = New Pribeza.WinForms.NumericTextBox()
        Me.TlpAdicional = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTitulo61 = New System.Windows.Forms.Label()
        Me.LblTitulo60 = New System.Windows.Forms.Label()
        Me.LblCuotaAdicional = New Pribeza.WinForms.Label()
        Me.LblAdicional = New System.Windows.Forms.Label()
        Me.TxtCasilla63 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla46 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla60 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla59 = New Pribeza.WinForms.NumericTextBox()
        Me.TxtCasilla62 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla63 = New System.Windows.Forms.Label()
        Me.LblCasilla60 = New System.Windows.Forms.Label()
        Me.LblCasilla62 = New System.Windows.Forms.Label()
        Me.LblCasilla46 = New System.Windows.Forms.Label()
        Me.LblCasilla59 = New System.Windows.Forms.Label()
        Me.LblTitulo59 = New System.Windows.Forms.Label()
        Me.TxtCasilla61 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla61 = New System.Windows.Forms.Label()
        Me.LblCasilla74 = New System.Windows.Forms.Label()
        Me.TxtCasilla74 = New Pribeza.WinForms.NumericTextBox()
        Me.LblCasilla75 = New System.Windows.Forms.Label()
        Me.TxtCasilla75 = New Pribeza.WinForms.NumericTextBox()
        Me.LblBaseAdicional = New Pribeza.WinForms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.LblTitulo62 = New System.Windows.Forms.Label()
        Me.LblTitulo74 = New System.Windows.Forms.Label()
        Me.LblTitulo46 = New System.Windows.Forms.Label()
        Me.LblModelo303 = New System.Windows.Forms.Label()
        Me.TModelo303 = New FENLEREN.Data.Movimientos.Contabilidad.Modelo303()
        Me.DatePicker1 = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos()
        Me.TSwifts = New FENLEREN.Data.Maestros.Tesoreria.Bancos()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpLiquidacion = New System.Windows.Forms.TabPage()
        Me.TbpFacturas = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblFacturasEmitidas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblFacturasRecibidas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstEmitidas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClEmision = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFraEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaOperacion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRegimenEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClBaseEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIvaEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCuotaEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstRecibidas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFraRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaContable = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRegimenRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClBaseRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClIVARecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCuotaRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNoDeducible = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CmbTipoDeclaracion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipoDeclaracion = New FENLEREN.Windows.BaseControls.Label()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpDevengado.SuspendLayout()
        Me.TlpDeducible.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.TlpResultado.SuspendLayout()
        Me.TlpAdicional.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpLiquidacion.SuspendLayout()
        Me.TbpFacturas.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpDevengado
        '
        Me.TlpDevengado.BackColor = System.Drawing.Color.Transparent
        Me.TlpDevengado.BackgroundImage = CType(resources.GetObject("TlpDevengado.BackgroundImage"), System.Drawing.Image)
        Me.TlpDevengado.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TlpDevengado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpDevengado.ColumnCount = 8
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpDevengado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TlpDevengado.Controls.Add(Me.LblLlave2, 1, 7)
        Me.TlpDevengado.Controls.Add(Me.LblCuotaDevengado, 7, 0)
        Me.TlpDevengado.Controls.Add(Me.LbltipoDevengado, 4, 0)
        Me.TlpDevengado.Controls.Add(Me.LblDevengado, 0, 0)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla01, 2, 1)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla26, 7, 10)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla18, 7, 7)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla06, 7, 2)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla25, 3, 10)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla03, 7, 1)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla16, 3, 7)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla18, 6, 7)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla25, 2, 10)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla12, 3, 5)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla17, 4, 7)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla06, 6, 2)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla05, 5, 2)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla16, 2, 7)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla01, 3, 1)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla12, 2, 5)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla04, 3, 2)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla11, 7, 4)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla05, 4, 2)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla11, 6, 4)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla03, 6, 1)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla10, 3, 4)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla02, 5, 1)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla02, 4, 1)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla04, 2, 2)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla10, 2, 4)
        Me.TlpDevengado.Controls.Add(Me.LblRegGeneral, 0, 2)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla09, 7, 3)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla07, 2, 3)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla09, 6, 3)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla08, 5, 3)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla07, 3, 3)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla08, 4, 3)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla13, 6, 5)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla13, 7, 5)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla14, 2, 6)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla14, 3, 6)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla15, 6, 6)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla15, 7, 6)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla17, 5, 7)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla19, 2, 8)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla19, 3, 8)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla20, 4, 8)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla20, 5, 8)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla21, 6, 8)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla21, 7, 8)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla22, 2, 9)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla22, 3, 9)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla23, 4, 9)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla23, 5, 9)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla24, 6, 9)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla24, 7, 9)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla26, 6, 10)
        Me.TlpDevengado.Controls.Add(Me.LblCasilla27, 6, 12)
        Me.TlpDevengado.Controls.Add(Me.TxtCasilla27, 7, 12)
        Me.TlpDevengado.Controls.Add(Me.LblTitulo10, 0, 4)
        Me.TlpDevengado.Controls.Add(Me.LblBaseDevengado, 3, 0)
        Me.TlpDevengado.Controls.Add(Me.LblTitulo12, 0, 5)
        Me.TlpDevengado.Controls.Add(Me.LblTitulo14, 0, 6)
        Me.TlpDevengado.Controls.Add(Me.LblRecargo, 0, 8)
        Me.TlpDevengado.Controls.Add(Me.LblTitulo25, 0, 10)
        Me.TlpDevengado.Controls.Add(Me.LblTitulo27, 0, 12)
        Me.TlpDevengado.Controls.Add(Me.LblLlave1, 1, 1)
        Me.TlpDevengado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpDevengado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpDevengado.Location = New System.Drawing.Point(3, 3)
        Me.TlpDevengado.Name = "TlpDevengado"
        Me.TlpDevengado.Padding = New System.Windows.Forms.Padding(10)
        Me.TlpDevengado.RowCount = 14
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TlpDevengado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDevengado.Size = New System.Drawing.Size(748, 290)
        Me.TlpDevengado.TabIndex = 0
        '
        'LblLlave2
        '
        Me.LblLlave2.AutoSize = True
        Me.LblLlave2.Font = New System.Drawing.Font("Microsoft Sans Serif", 34.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLlave2.Location = New System.Drawing.Point(359, 160)
        Me.LblLlave2.Margin = New System.Windows.Forms.Padding(0)
        Me.LblLlave2.Name = "LblLlave2"
        Me.LblLlave2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.TlpDevengado.SetRowSpan(Me.LblLlave2, 3)
        Me.LblLlave2.Size = New System.Drawing.Size(35, 59)
        Me.LblLlave2.TabIndex = 40
        Me.LblLlave2.Text = "{"
        Me.LblLlave2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCuotaDevengado
        '
        Me.LblCuotaDevengado.AutoSize = True
        Me.LblCuotaDevengado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuotaDevengado.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LblCuotaDevengado.Location = New System.Drawing.Point(641, 10)
        Me.LblCuotaDevengado.Name = "LblCuotaDevengado"
        Me.LblCuotaDevengado.Size = New System.Drawing.Size(92, 30)
        Me.LblCuotaDevengado.TabIndex = 3
        Me.LblCuotaDevengado.Text = "Cuota"
        Me.LblCuotaDevengado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbltipoDevengado
        '
        Me.LbltipoDevengado.AutoSize = True
        Me.TlpDevengado.SetColumnSpan(Me.LbltipoDevengado, 3)
        Me.LbltipoDevengado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbltipoDevengado.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LbltipoDevengado.Location = New System.Drawing.Point(541, 10)
        Me.LbltipoDevengado.Name = "LbltipoDevengado"
        Me.LbltipoDevengado.Size = New System.Drawing.Size(94, 30)
        Me.LbltipoDevengado.TabIndex = 2
        Me.LbltipoDevengado.Text = "Tipo %"
        Me.LbltipoDevengado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDevengado
        '
        Me.LblDevengado.BackColor = System.Drawing.Color.White
        Me.LblDevengado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDevengado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDevengado.Location = New System.Drawing.Point(10, 10)
        Me.LblDevengado.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDevengado.Name = "LblDevengado"
        Me.LblDevengado.Size = New System.Drawing.Size(165, 27)
        Me.LblDevengado.TabIndex = 0
        Me.LblDevengado.Text = "IVA DEVENGADO"
        Me.LblDevengado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla01
        '
        Me.LblCasilla01.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla01.Location = New System.Drawing.Point(394, 40)
        Me.LblCasilla01.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla01.Name = "LblCasilla01"
        Me.LblCasilla01.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla01.TabIndex = 6
        Me.LblCasilla01.Text = "01"
        Me.LblCasilla01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla26
        '
        Me.TxtCasilla26.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla26.DataBaseField = "Casilla26"
        Me.TxtCasilla26.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla26.Decimals = CType(2, Byte)
        Me.TxtCasilla26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla26.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla26.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla26.Location = New System.Drawing.Point(638, 220)
        Me.TxtCasilla26.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla26.MaxLength = 16
        Me.TxtCasilla26.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla26.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla26.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla26.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla26.Name = "TxtCasilla26"
        Me.TxtCasilla26.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla26.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla26.TabIndex = 63
        Me.TxtCasilla26.Text = "0,00"
        Me.TxtCasilla26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla26.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla18
        '
        Me.TxtCasilla18.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla18.DataBaseField = "Casilla18"
        Me.TxtCasilla18.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla18.Decimals = CType(2, Byte)
        Me.TxtCasilla18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla18.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla18.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla18.Location = New System.Drawing.Point(638, 160)
        Me.TxtCasilla18.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla18.MaxLength = 16
        Me.TxtCasilla18.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla18.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla18.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla18.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla18.Name = "TxtCasilla18"
        Me.TxtCasilla18.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla18.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla18.TabIndex = 46
        Me.TxtCasilla18.Text = "0,00"
        Me.TxtCasilla18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla18.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla06
        '
        Me.TxtCasilla06.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla06.DataBaseField = "Casilla06"
        Me.TxtCasilla06.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla06.Decimals = CType(2, Byte)
        Me.TxtCasilla06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla06.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla06.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla06.Location = New System.Drawing.Point(638, 60)
        Me.TxtCasilla06.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla06.MaxLength = 16
        Me.TxtCasilla06.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla06.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla06.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla06.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla06.Name = "TxtCasilla06"
        Me.TxtCasilla06.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla06.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla06.TabIndex = 17
        Me.TxtCasilla06.Text = "0,00"
        Me.TxtCasilla06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla06.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla25
        '
        Me.TxtCasilla25.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla25.DataBaseField = "Casilla25"
        Me.TxtCasilla25.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla25.Decimals = CType(2, Byte)
        Me.TxtCasilla25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla25.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla25.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla25.Location = New System.Drawing.Point(419, 220)
        Me.TxtCasilla25.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla25.MaxLength = 16
        Me.TxtCasilla25.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla25.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla25.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla25.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla25.Name = "TxtCasilla25"
        Me.TxtCasilla25.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla25.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla25.TabIndex = 61
        Me.TxtCasilla25.Text = "0,00"
        Me.TxtCasilla25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla25.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla03
        '
        Me.TxtCasilla03.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla03.DataBaseField = "Casilla03"
        Me.TxtCasilla03.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla03.Decimals = CType(2, Byte)
        Me.TxtCasilla03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla03.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla03.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla03.Location = New System.Drawing.Point(638, 40)
        Me.TxtCasilla03.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla03.MaxLength = 16
        Me.TxtCasilla03.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla03.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla03.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla03.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla03.Name = "TxtCasilla03"
        Me.TxtCasilla03.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla03.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla03.TabIndex = 11
        Me.TxtCasilla03.Text = "0,00"
        Me.TxtCasilla03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla03.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla16
        '
        Me.TxtCasilla16.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla16.DataBaseField = "Casilla16"
        Me.TxtCasilla16.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla16.Decimals = CType(2, Byte)
        Me.TxtCasilla16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla16.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla16.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla16.Location = New System.Drawing.Point(419, 160)
        Me.TxtCasilla16.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla16.MaxLength = 16
        Me.TxtCasilla16.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla16.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla16.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla16.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla16.Name = "TxtCasilla16"
        Me.TxtCasilla16.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla16.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla16.TabIndex = 42
        Me.TxtCasilla16.Text = "0,00"
        Me.TxtCasilla16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla16.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla18
        '
        Me.LblCasilla18.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla18.Location = New System.Drawing.Point(613, 160)
        Me.LblCasilla18.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla18.Name = "LblCasilla18"
        Me.LblCasilla18.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla18.TabIndex = 45
        Me.LblCasilla18.Text = "18"
        Me.LblCasilla18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla25
        '
        Me.LblCasilla25.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla25.Location = New System.Drawing.Point(394, 220)
        Me.LblCasilla25.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla25.Name = "LblCasilla25"
        Me.LblCasilla25.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla25.TabIndex = 60
        Me.LblCasilla25.Text = "25"
        Me.LblCasilla25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla12
        '
        Me.TxtCasilla12.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla12.DataBaseField = "Casilla12"
        Me.TxtCasilla12.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla12.Decimals = CType(2, Byte)
        Me.TxtCasilla12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla12.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla12.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla12.Location = New System.Drawing.Point(419, 120)
        Me.TxtCasilla12.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla12.MaxLength = 16
        Me.TxtCasilla12.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla12.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla12.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla12.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla12.Name = "TxtCasilla12"
        Me.TxtCasilla12.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla12.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla12.TabIndex = 31
        Me.TxtCasilla12.Text = "0,00"
        Me.TxtCasilla12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla12.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla17
        '
        Me.LblCasilla17.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla17.Location = New System.Drawing.Point(538, 160)
        Me.LblCasilla17.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla17.Name = "LblCasilla17"
        Me.LblCasilla17.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla17.TabIndex = 43
        Me.LblCasilla17.Text = "17"
        Me.LblCasilla17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla06
        '
        Me.LblCasilla06.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla06.Location = New System.Drawing.Point(613, 60)
        Me.LblCasilla06.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla06.Name = "LblCasilla06"
        Me.LblCasilla06.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla06.TabIndex = 16
        Me.LblCasilla06.Text = "06"
        Me.LblCasilla06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla05
        '
        Me.TxtCasilla05.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla05.DataBaseField = "Casilla05"
        Me.TxtCasilla05.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla05.Decimals = CType(2, Byte)
        Me.TxtCasilla05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla05.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla05.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla05.Location = New System.Drawing.Point(563, 60)
        Me.TxtCasilla05.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla05.MaxLength = 5
        Me.TxtCasilla05.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla05.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla05.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla05.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla05.Name = "TxtCasilla05"
        Me.TxtCasilla05.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla05.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla05.TabIndex = 15
        Me.TxtCasilla05.Text = "0,00"
        Me.TxtCasilla05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla05.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla16
        '
        Me.LblCasilla16.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla16.Location = New System.Drawing.Point(394, 160)
        Me.LblCasilla16.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla16.Name = "LblCasilla16"
        Me.LblCasilla16.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla16.TabIndex = 41
        Me.LblCasilla16.Text = "16"
        Me.LblCasilla16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla01
        '
        Me.TxtCasilla01.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla01.DataBaseField = "Casilla01"
        Me.TxtCasilla01.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla01.Decimals = CType(2, Byte)
        Me.TxtCasilla01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla01.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla01.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla01.Location = New System.Drawing.Point(419, 40)
        Me.TxtCasilla01.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla01.MaxLength = 16
        Me.TxtCasilla01.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla01.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla01.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla01.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla01.Name = "TxtCasilla01"
        Me.TxtCasilla01.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla01.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla01.TabIndex = 7
        Me.TxtCasilla01.Text = "0,00"
        Me.TxtCasilla01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla01.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla12
        '
        Me.LblCasilla12.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla12.Location = New System.Drawing.Point(394, 120)
        Me.LblCasilla12.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla12.Name = "LblCasilla12"
        Me.LblCasilla12.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla12.TabIndex = 30
        Me.LblCasilla12.Text = "12"
        Me.LblCasilla12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla04
        '
        Me.TxtCasilla04.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla04.DataBaseField = "Casilla04"
        Me.TxtCasilla04.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla04.Decimals = CType(2, Byte)
        Me.TxtCasilla04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla04.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla04.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla04.Location = New System.Drawing.Point(419, 60)
        Me.TxtCasilla04.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla04.MaxLength = 16
        Me.TxtCasilla04.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla04.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla04.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla04.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla04.Name = "TxtCasilla04"
        Me.TxtCasilla04.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla04.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla04.TabIndex = 13
        Me.TxtCasilla04.Text = "0,00"
        Me.TxtCasilla04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla04.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla11
        '
        Me.TxtCasilla11.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla11.DataBaseField = "Casilla11"
        Me.TxtCasilla11.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla11.Decimals = CType(2, Byte)
        Me.TxtCasilla11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla11.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla11.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla11.Location = New System.Drawing.Point(638, 100)
        Me.TxtCasilla11.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla11.MaxLength = 16
        Me.TxtCasilla11.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla11.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla11.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla11.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla11.Name = "TxtCasilla11"
        Me.TxtCasilla11.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla11.Size = New System.Drawing.Size(98, 20)
        Me.TxtCasilla11.TabIndex = 28
        Me.TxtCasilla11.Text = "0,00"
        Me.TxtCasilla11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla11.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla05
        '
        Me.LblCasilla05.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla05.Location = New System.Drawing.Point(538, 60)
        Me.LblCasilla05.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla05.Name = "LblCasilla05"
        Me.LblCasilla05.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla05.TabIndex = 14
        Me.LblCasilla05.Text = "05"
        Me.LblCasilla05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla11
        '
        Me.LblCasilla11.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla11.Location = New System.Drawing.Point(613, 100)
        Me.LblCasilla11.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla11.Name = "LblCasilla11"
        Me.LblCasilla11.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla11.TabIndex = 27
        Me.LblCasilla11.Text = "11"
        Me.LblCasilla11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla03
        '
        Me.LblCasilla03.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla03.Location = New System.Drawing.Point(613, 40)
        Me.LblCasilla03.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla03.Name = "LblCasilla03"
        Me.LblCasilla03.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla03.TabIndex = 10
        Me.LblCasilla03.Text = "03"
        Me.LblCasilla03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla10
        '
        Me.TxtCasilla10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla10.DataBaseField = "Casilla10"
        Me.TxtCasilla10.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla10.Decimals = CType(2, Byte)
        Me.TxtCasilla10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla10.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla10.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla10.Location = New System.Drawing.Point(419, 100)
        Me.TxtCasilla10.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla10.MaxLength = 16
        Me.TxtCasilla10.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla10.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla10.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla10.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla10.Name = "TxtCasilla10"
        Me.TxtCasilla10.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla10.Size = New System.Drawing.Size(119, 20)
        Me.TxtCasilla10.TabIndex = 26
        Me.TxtCasilla10.Text = "0,00"
        Me.TxtCasilla10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla10.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCasilla02
        '
        Me.TxtCasilla02.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla02.DataBaseField = "Casilla02"
        Me.TxtCasilla02.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla02.Decimals = CType(2, Byte)
        Me.TxtCasilla02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla02.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla02.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla02.Location = New System.Drawing.Point(563, 40)
        Me.TxtCasilla02.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla02.MaxLength = 5
        Me.TxtCasilla02.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtCasilla02.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtCasilla02.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla02.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla02.Name = "TxtCasilla02"
        Me.TxtCasilla02.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla02.Size = New System.Drawing.Size(50, 20)
        Me.TxtCasilla02.TabIndex = 9
        Me.TxtCasilla02.Text = "0,00"
        Me.TxtCasilla02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla02.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla02
        '
        Me.LblCasilla02.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla02.Location = New System.Drawing.Point(538, 40)
        Me.LblCasilla02.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla02.Name = "LblCasilla02"
        Me.LblCasilla02.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla02.TabIndex = 8
        Me.LblCasilla02.Text = "02"
        Me.LblCasilla02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla04
        '
        Me.LblCasilla04.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla04.Location = New System.Drawing.Point(394, 60)
        Me.LblCasilla04.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla04.Name = "LblCasilla04"
        Me.LblCasilla04.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla04.TabIndex = 12
        Me.LblCasilla04.Text = "04"
        Me.LblCasilla04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla10
        '
        Me.LblCasilla10.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla10.Location = New System.Drawing.Point(394, 100)
        Me.LblCasilla10.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla10.Name = "LblCasilla10"
        Me.LblCasilla10.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla10.TabIndex = 25
        Me.LblCasilla10.Text = "10"
        Me.LblCasilla10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
End Namespace
