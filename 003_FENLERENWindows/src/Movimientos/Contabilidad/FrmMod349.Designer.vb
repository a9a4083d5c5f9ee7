Namespace Movimientos.Contabilidad
Partial Class FrmMod349
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod349))
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVComboBoxCell3 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation4 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation5 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation6 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation7 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation9 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell8 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVComboBoxCell4 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell9 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell12 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell5 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVComboBoxCell6 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVColumnFieldRelation10 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell14 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell16 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell18 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVComboBoxCell7 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.ClDescPais = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNumero = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClApellidos = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCdPais = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.Tpaises = New FENLEREN.Data.Maestros.Clientes.Paises()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblPeriodo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbPeriodo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LstFacturasOperacion = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNFac = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNFecFac = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNFecValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNFecCont = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNTipoTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNCodigoTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNRegimenIva = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNTipoFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNBase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNRec = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNIva = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRectificaciones = New Pribeza.WinForms.Label()
        Me.LblLeyenda2 = New Pribeza.WinForms.Label()
        Me.LblLeyenda1 = New Pribeza.WinForms.Label()
        Me.DgvOperadores = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClClave = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClTipoRec = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClEsAcreedor = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClTercero = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.ClProveedor = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.ClEjercicioRec = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPeriodoRec = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClImporteRec = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClNombreEF = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClApellidosEF = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNumeroEF = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCdPaisEF = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TDetalleOperadores349 = New FENLEREN.Data.Movimientos.Contabilidad.DetalleOperadores349()
        Me.ClRecClave = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClRecEsAcreedor = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClRecCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClRecProveedor = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClRecNumero = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClRecNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClRecCdPais = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClRecNombrePais = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClRecEjercicioRec = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRecPeriodoRec = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClRecBaseImponibleAnt = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRecBaseImponibleRec = New Pribeza.WinForms.DGVNumericColumn()
        Me.LblModelo349 = New System.Windows.Forms.Label()
        Me.DatePicker1 = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos()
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
        Me.ClLsCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRegimenEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClBaseEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClReqEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCuotaEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTotalEmitida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstRecibidas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFraRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaContable = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClLsProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRegimenRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClBaseRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClReqRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCuotaRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTotalRecibida = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CmbTipoDeclaracion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipoDeclaracion = New FENLEREN.Windows.BaseControls.Label()
        Me.TModelo349 = New FENLEREN.Data.Movimientos.Contabilidad.Modelo349()
        Me.LblEntregas = New Pribeza.WinForms.Label()
        Me.TxtTTTAdquisiciones = New Pribeza.WinForms.Label()
        Me.LblTotal = New Pribeza.WinForms.Label()
        Me.TxtTTTA = New Pribeza.WinForms.NumericTextBox()
        Me.TxtTotal = New Pribeza.WinForms.NumericTextBox()
        Me.TxtTTTE = New Pribeza.WinForms.NumericTextBox()
        Me.TxtIdAnt = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblIdAnt = New FENLEREN.Windows.BaseControls.Label()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.DgvOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpLiquidacion.SuspendLayout()
        Me.TbpFacturas.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClDescPais
        '
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).ColumnTitle = "País"
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).DataBaseField = Nothing
        Me.ClDescPais.DataTable = Nothing
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClDescPais.MaxLenght = 100
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).Name = "ClDescPais"
        Me.ClDescPais.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).ReadOnly = True
        Me.ClDescPais.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell1
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).ToolTipText = "Descripción del Pais"
        DirectCast(Me.ClDescPais, Pribeza.WinForms.DgvColumn).Width = 74
        '
        'ClNumero
        '
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).ColumnTitle = "Número"
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).DataBaseField = "Numero"
        Me.ClNumero.DataTable = Nothing
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClNumero.MaxLenght = 15
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).Name = "ClNumero"
        Me.ClNumero.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNumero.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell2
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).ToolTipText = "Número de Identificación del Intracomunitario"
        DirectCast(Me.ClNumero, Pribeza.WinForms.DgvColumn).Width = 102
        '
        'ClNombre
        '
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).ColumnTitle = "Nombre"
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).DataBaseField = "Nombre"
        Me.ClNombre.DataTable = Nothing
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClNombre.MaxLenght = 60
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).Name = "ClNombre"
        Me.ClNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombre.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell3
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).ToolTipText = "Nombre o Nombre Fiscal del Intracomunitario"
        DirectCast(Me.ClNombre, Pribeza.WinForms.DgvColumn).Width = 305
        '
        'ClApellidos
        '
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).ColumnTitle = "Apellidos"
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).DataBaseField = "Apellidos"
        Me.ClApellidos.DataTable = Nothing
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).FillWeight = CType(0, Byte)
        Me.ClApellidos.MaxLenght = 60
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).Name = "ClApellidos"
        Me.ClApellidos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClApellidos.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell4
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).ToolTipText = "Apellidos del Intracomunitario"
        DirectCast(Me.ClApellidos, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'ClCdPais
        '
        Me.ClCdPais.AutoFill = True
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).ColumnTitle = "Cod País"
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).DataBaseField = "CodigoPais"
        Me.ClCdPais.DataTable = Me.Tpaises
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).IsRequired = True
        Me.ClCdPais.MaxLenght = 2
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).Name = "ClCdPais"
        Me.ClCdPais.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClDescPais
        Me.ClCdPais.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClCdPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell5
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de País del Intracomunitario"
        DirectCast(Me.ClCdPais, Pribeza.WinForms.DgvColumn).Width = 54
        '
        'Tpaises
        '
        Me.Tpaises.MaxIdLenght = CType(2, Byte)
        Me.Tpaises.QuickMaxRegisters = CType(30, Short)
        Me.Tpaises.TableName = "Paises"
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(62, 60)
        Me.TxtCodigo.MaxLength = 4
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(50, 20)
        Me.TxtCodigo.TabIndex = 3
        '
        'LblPeriodo
        '
        Me.LblPeriodo.AutoSize = True
        Me.LblPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeriodo.Location = New System.Drawing.Point(115, 44)
        Me.LblPeriodo.Name = "LblPeriodo"
        Me.LblPeriodo.Size = New System.Drawing.Size(43, 13)
        Me.LblPeriodo.TabIndex = 4
        Me.LblPeriodo.Text = "Periodo"
        Me.LblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(New Integer() {2020, 0, 0, 0})
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(12, 60)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(44, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "2.020"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = New Decimal(New Integer() {2020, 0, 0, 0})
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(9, 44)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(47, 13)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPeriodo
        '
        Me.CmbPeriodo.BackColor = System.Drawing.Color.Empty
        Me.CmbPeriodo.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        Me.CmbPeriodo.DataBaseField = "Periodo"
        Me.CmbPeriodo.DataBaseValue = -1
        Me.CmbPeriodo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPeriodo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPeriodo.Items.AddRange(New Object() {"Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbPeriodo.Location = New System.Drawing.Point(118, 60)
        Me.CmbPeriodo.Name = "CmbPeriodo"
        Me.CmbPeriodo.RelatedForm = Nothing
        Me.CmbPeriodo.Size = New System.Drawing.Size(242, 21)
        Me.CmbPeriodo.TabIndex = 5
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(64, 44)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(18, 13)
        Me.LblCodigo.TabIndex = 2
        Me.LblCodigo.Text = "ID"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.LstFacturasOperacion, 0, 2)
        Me.MainLayout.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.MainLayout.Controls.Add(Me.DgvOperadores, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1196, 505)
        Me.MainLayout.TabIndex = 9
        '
        'LstFacturasOperacion
        '
        Me.LstFacturasOperacion.AllowRemove = False
        Me.LstFacturasOperacion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFN, Me.ClNFac, Me.ClNFecFac, Me.ClNFecValor, Me.ClNFecCont, Me.ClNTipoTercero, Me.ClNCodigoTercero, Me.ClNNombre, Me.ClNRegimenIva, Me.ClNTipoFactura, Me.ClNBase, Me.ClNRec, Me.ClNIva, Me.ClNTotal})
        Me.LstFacturasOperacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasOperacion.FullRowSelect = True
        Me.LstFacturasOperacion.HideSelection = False
        Me.LstFacturasOperacion.Location = New System.Drawing.Point(3, 365)
        Me.LstFacturasOperacion.MultiSelect = False
        Me.LstFacturasOperacion.Name = "LstFacturasOperacion"
        Me.LstFacturasOperacion.Size = New System.Drawing.Size(1190, 137)
        Me.LstFacturasOperacion.TabIndex = 3
        Me.LstFacturasOperacion.UseCompatibleStateImageBehavior = False
        Me.LstFacturasOperacion.View = System.Windows.Forms.View.Details
        Me.LstFacturasOperacion.VirtualMode = True
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClFN, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClFN, "String")
        Me.ClFN.Text = "Nº "
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFac, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFac, "String")
        Me.ClNFac.Text = "Nº Factura"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFecFac, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFecFac, "DateTime")
        Me.ClNFecFac.Text = "Fecha Factura"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFecValor, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFecValor, "DateTime")
        Me.ClNFecValor.Text = "Fecha Valor"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNFecCont, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNFecCont, "DateTime")
        Me.ClNFecCont.Text = "Fecha Contable"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNTipoTercero, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNTipoTercero, "String")
        Me.ClNTipoTercero.Text = "Tipo Tercero"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNCodigoTercero, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNCodigoTercero, "String")
        Me.ClNCodigoTercero.Text = "Codigo"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNNombre, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNNombre, "String")
        Me.ClNNombre.Text = "Nombre Fiscal"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNRegimenIva, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNRegimenIva, "String")
        Me.ClNRegimenIva.Text = "Régimen IVA"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNTipoFactura, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNTipoFactura, "String")
        Me.ClNTipoFactura.Text = "Tipo Factura"
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNBase, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNBase, "Decimal")
        Me.ClNBase.Text = "Base Imponible"
        Me.ClNBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNRec, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNRec, "Decimal")
        Me.ClNRec.Text = "Recargo"
        Me.ClNRec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNIva, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNIva, "Decimal")
        Me.ClNIva.Text = "Iva"
        Me.ClNIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasOperacion.SetHeaderToolTip(Me.ClNTotal, "")
        Me.LstFacturasOperacion.SetSortDataType(Me.ClNTotal, "Decimal")
        Me.ClNTotal.Text = "Total"
        Me.ClNTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblRectificaciones, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLeyenda2, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLeyenda1, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1190, 24)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'LblRectificaciones
        '
        Me.LblRectificaciones.BackColor = System.Drawing.Color.DarkGray
        Me.LblRectificaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRectificaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRectificaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRectificaciones.Location = New System.Drawing.Point(518, 0)
        Me.LblRectificaciones.Name = "LblRectificaciones"
        Me.LblRectificaciones.Size = New System.Drawing.Size(219, 24)
        Me.LblRectificaciones.TabIndex = 19
        Me.LblRectificaciones.Text = "Rectificaciones"
        Me.LblRectificaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLeyenda2
        '
        Me.LblLeyenda2.BackColor = System.Drawing.Color.Thistle
        Me.LblLeyenda2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeyenda2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLeyenda2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeyenda2.Location = New System.Drawing.Point(968, 0)
        Me.LblLeyenda2.Name = "LblLeyenda2"
        Me.LblLeyenda2.Size = New System.Drawing.Size(219, 24)
        Me.LblLeyenda2.TabIndex = 18
        Me.LblLeyenda2.Text = "Adquisiciones Intracomunitarias"
        Me.LblLeyenda2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLeyenda1
        '
        Me.LblLeyenda1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.LblLeyenda1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLeyenda1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLeyenda1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeyenda1.Location = New System.Drawing.Point(743, 0)
        Me.LblLeyenda1.Name = "LblLeyenda1"
        Me.LblLeyenda1.Size = New System.Drawing.Size(219, 24)
        Me.LblLeyenda1.TabIndex = 17
        Me.LblLeyenda1.Text = "Entregas Intracomunitarias"
        Me.LblLeyenda1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DgvOperadores
        '
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Empty
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperadores.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperadores.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvOperadores.Columns.Add(Me.ClClave)
        Me.DgvOperadores.Columns.Add(Me.ClTipoRec)
        Me.DgvOperadores.Columns.Add(Me.ClEsAcreedor)
        Me.DgvOperadores.Columns.Add(Me.ClTercero)
        Me.DgvOperadores.Columns.Add(Me.ClCliente)
        Me.DgvOperadores.Columns.Add(Me.ClProveedor)
        Me.DgvOperadores.Columns.Add(Me.ClNumero)
        Me.DgvOperadores.Columns.Add(Me.ClApellidos)
        Me.DgvOperadores.Columns.Add(Me.ClNombre)
        Me.DgvOperadores.Columns.Add(Me.ClCdPais)
        Me.DgvOperadores.Columns.Add(Me.ClDescPais)
        Me.DgvOperadores.Columns.Add(Me.ClEjercicioRec)
        Me.DgvOperadores.Columns.Add(Me.ClPeriodoRec)
        Me.DgvOperadores.Columns.Add(Me.ClImporteRec)
        Me.DgvOperadores.Columns.Add(Me.ClImporte)
        Me.DgvOperadores.Columns.Add(Me.ClNombreEF)
        Me.DgvOperadores.Columns.Add(Me.ClApellidosEF)
        Me.DgvOperadores.Columns.Add(Me.ClNumeroEF)
        Me.DgvOperadores.Columns.Add(Me.ClCdPaisEF)
        Me.DgvOperadores.DataTable = Me.TDetalleOperadores349
        Me.DgvOperadores.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperadores.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Empty
        Me.DgvOperadores.DefaultCellStyle.Font = Nothing
        Me.DgvOperadores.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperadores.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOperadores.EditorValue = Nothing
        Me.DgvOperadores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvOperadores.Location = New System.Drawing.Point(3, 33)
        Me.DgvOperadores.MarkFormAsModified = True
        Me.DgvOperadores.Name = "DgvOperadores"
        Me.DgvOperadores.ReadOnly = False
        Me.DgvOperadores.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvOperadores.RowsDefaultCellStyle.Font = Nothing
        Me.DgvOperadores.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvOperadores.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvOperadores.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperadores.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.NoScroll
        Me.DgvOperadores.RowsEditingCellStyle.Font = Nothing
        Me.DgvOperadores.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperadores.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperadores.Size = New System.Drawing.Size(1190, 326)
        Me.DgvOperadores.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvOperadores.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvOperadores.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvOperadores.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvOperadores.TabIndex = 1
        '
        'ClClave
        '
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        Me.ClClave.CanDelete = False
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).ColumnTitle = "Clave"
        Me.ClClave.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).DataBaseField = "Clave"
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClClave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).FillWeight = CType(120, Byte)
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).IsRequired = True
        Me.ClClave.Items.Add("E")
        Me.ClClave.Items.Add("M")
        Me.ClClave.Items.Add("H")
        Me.ClClave.Items.Add("A")
        Me.ClClave.Items.Add("T")
        Me.ClClave.Items.Add("S")
        Me.ClClave.Items.Add("I")
        Me.ClClave.Items.Add("R")
        Me.ClClave.Items.Add("D")
        Me.ClClave.Items.Add("C")
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).Name = "ClClave"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell1
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).ToolTipText = resources.GetString("ClClave.ToolTipText")
        DirectCast(Me.ClClave, Pribeza.WinForms.DgvColumn).Width = 39
        '
        'ClTipoRec
        '
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Tipo"
        Me.ClTipoRec.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).DataBaseField = "TipoRec"
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoRec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).IsRequired = True
        Me.ClTipoRec.Items.Add("Normal")
        Me.ClTipoRec.Items.Add("Rectificativa")
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).Name = "ClTipoRec"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell2
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).ToolTipText = "Indica si es una linea Normal o Rectificativa de un periodo anterior."
        DirectCast(Me.ClTipoRec, Pribeza.WinForms.DgvColumn).Width = 76
        '
        'ClEsAcreedor
        '
        Me.ClEsAcreedor.AutoCompleteCustomSource.AddRange(New String() {" ", "  ", "    "})
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).ColumnTitle = "Tipo Tercero"
        Me.ClEsAcreedor.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).DataBaseField = "TipoTercero"
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEsAcreedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClEsAcreedor.Items.Add("Proveedor")
        Me.ClEsAcreedor.Items.Add("Acreedor")
        Me.ClEsAcreedor.Items.Add("Cliente")
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).Name = "ClEsAcreedor"
        DGVComboBoxCell3.DataValue = ""
        DGVComboBoxCell3.ShowButton = False
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell3
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).ToolTipText = Nothing
        DirectCast(Me.ClEsAcreedor, Pribeza.WinForms.DgvColumn).Width = 78
        '
        'ClTercero
        '
        Me.ClTercero.AutoFill = True
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).ColumnTitle = "Tercero"
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).DataBaseField = "Tercero"
        Me.ClTercero.DataTable = Nothing
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClTercero.MaxLenght = 6
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).Name = "ClTercero"
        Me.ClTercero.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClTercero.RelatedForm = Nothing
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell6
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).ToolTipText = Nothing
        DirectCast(Me.ClTercero, Pribeza.WinForms.DgvColumn).Width = 79
        '
        'ClCliente
        '
        Me.ClCliente.AutoFill = True
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).ColumnTitle = "Código Cli"
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).DataBaseField = "Cliente"
        Me.ClCliente.DataTable = Me.TClientes
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClCliente.MaxLenght = 6
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).Name = "ClCliente"
        Me.ClCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "NIF"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClNumero
        DGVColumnFieldRelation3.FieldName = "NombreFiscal"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClNombre
        DGVColumnFieldRelation4.FieldName = "Apellido1"
        DGVColumnFieldRelation4.RelatedColumn = Me.ClApellidos
        DGVColumnFieldRelation5.FieldName = "Pais"
        DGVColumnFieldRelation5.RelatedColumn = Me.ClCdPais
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation4)
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation5)
        Me.ClCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell7.DataTable = Nothing
        DGVTextBoxCell7.DataValue = ""
        DGVTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell7.ShowButton = False
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell7
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de Cliente"
        DirectCast(Me.ClCliente, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'ClProveedor
        '
        Me.ClProveedor.AutoFill = True
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).ColumnTitle = "Código Prv"
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).DataBaseField = "Proveedor"
        Me.ClProveedor.DataTable = Me.TProveedores
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClProveedor.MaxLenght = 6
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).Name = "ClProveedor"
        Me.ClProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation6.FieldName = "NIF"
        DGVColumnFieldRelation6.RelatedColumn = Me.ClNumero
        DGVColumnFieldRelation7.FieldName = "Apellido1"
        DGVColumnFieldRelation7.RelatedColumn = Me.ClApellidos
        DGVColumnFieldRelation8.FieldName = "NombreFiscal"
        DGVColumnFieldRelation8.RelatedColumn = Me.ClNombre
        DGVColumnFieldRelation9.FieldName = "Pais"
        DGVColumnFieldRelation9.RelatedColumn = Me.ClCdPais
        Me.ClProveedor.RelatedFields.Add(DGVColumnFieldRelation6)
        Me.ClProveedor.RelatedFields.Add(DGVColumnFieldRelation7)
        Me.ClProveedor.RelatedFields.Add(DGVColumnFieldRelation8)
        Me.ClProveedor.RelatedFields.Add(DGVColumnFieldRelation9)
        Me.ClProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell8.DataTable = Nothing
        DGVTextBoxCell8.DataValue = ""
        DGVTextBoxCell8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell8.ShowButton = False
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell8
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).ToolTipText = Nothing
        DirectCast(Me.ClProveedor, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'ClEjercicioRec
        '
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Ej Rect"
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).DataBaseField = "EjercicioRec"
        Me.ClEjercicioRec.Decimals = CType(0, Byte)
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClEjercicioRec.MaxRangeValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.ClEjercicioRec.MaxValue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.ClEjercicioRec.MinRangeValue = New Decimal(New Integer() {2015, 0, 0, 0})
        Me.ClEjercicioRec.MinValue = New Decimal(New Integer() {2015, 0, 0, 0})
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).Name = "ClEjercicioRec"
        Me.ClEjercicioRec.Nullable = True
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).ReadOnly = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCell = DgvNumericCell1
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).ToolTipText = "Ejercicio Rectificacion"
        DirectCast(Me.ClEjercicioRec, Pribeza.WinForms.DgvColumn).Width = 60
        '
        'ClPeriodoRec
        '
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Per Rect"
        Me.ClPeriodoRec.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).DataBaseField = "PeriodoRec"
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPeriodoRec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClPeriodoRec.Items.Add("Primer Trimestre")
        Me.ClPeriodoRec.Items.Add("Segundo Trimestre")
        Me.ClPeriodoRec.Items.Add("Tercer Trimestre")
        Me.ClPeriodoRec.Items.Add("Cuarto Trimestre")
        Me.ClPeriodoRec.Items.Add("Enero")
        Me.ClPeriodoRec.Items.Add("Febrero")
        Me.ClPeriodoRec.Items.Add("Marzo")
        Me.ClPeriodoRec.Items.Add("Abril")
        Me.ClPeriodoRec.Items.Add("Mayo")
        Me.ClPeriodoRec.Items.Add("Junio")
        Me.ClPeriodoRec.Items.Add("Julio")
        Me.ClPeriodoRec.Items.Add("Agosto")
        Me.ClPeriodoRec.Items.Add("Septiembre")
        Me.ClPeriodoRec.Items.Add("Octubre")
        Me.ClPeriodoRec.Items.Add("Noviembre")
        Me.ClPeriodoRec.Items.Add("Diciembre")
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).Name = "ClPeriodoRec"
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).ReadOnly = True
        DGVComboBoxCell4.DataValue = ""
        DGVComboBoxCell4.ShowButton = False
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell4
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).ToolTipText = "periodo de la Rectificación"
        DirectCast(Me.ClPeriodoRec, Pribeza.WinForms.DgvColumn).Width = 121
        '
        'ClImporteRec
        '
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Imp Rect"
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).DataBaseField = "BaseImponibleAnt"
        Me.ClImporteRec.Decimals = CType(2, Byte)
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClImporteRec.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporteRec.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClImporteRec.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClImporteRec.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).Name = "ClImporteRec"
        Me.ClImporteRec.Nullable = True
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).ReadOnly = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).SummaryCell = DgvNumericCell2
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporteRec, Pribeza.WinForms.DgvColumn).ToolTipText = "Importe Rectificacion del periodo Anterior"
        '
        'ClImporte
        '
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).ColumnTitle = "Importe"
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).DataBaseField = "BaseImponible"
        Me.ClImporte.Decimals = CType(2, Byte)
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClImporte.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).Name = "ClImporte"
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).SummaryCell = DgvNumericCell3
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClImporte, Pribeza.WinForms.DgvColumn).ToolTipText = "Base Imponible de la Operación"
        '
        'ClNombreEF
        '
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).ColumnTitle = "Nombre EF"
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).DataBaseField = "NombreEF"
        Me.ClNombreEF.DataTable = Nothing
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClNombreEF.MaxLenght = 60
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).Name = "ClNombreEF"
        Me.ClNombreEF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreEF.RelatedForm = Nothing
        DGVTextBoxCell9.DataTable = Nothing
        DGVTextBoxCell9.DataValue = ""
        DGVTextBoxCell9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell9.ShowButton = False
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell9
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).ToolTipText = "Nombre o dirección fiscal de la Empresa Final del Intracomunitario"
        DirectCast(Me.ClNombreEF, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'ClApellidosEF
        '
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).ColumnTitle = "Apellidos EF"
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).DataBaseField = "ApellidosEF"
        Me.ClApellidosEF.DataTable = Nothing
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClApellidosEF.MaxLenght = 60
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).Name = "ClApellidosEF"
        Me.ClApellidosEF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClApellidosEF.RelatedForm = Nothing
        DGVTextBoxCell10.DataTable = Nothing
        DGVTextBoxCell10.DataValue = ""
        DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell10.ShowButton = False
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell10
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).ToolTipText = "Apellidos del empresario final del intracomunitario"
        DirectCast(Me.ClApellidosEF, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'ClNumeroEF
        '
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).ColumnTitle = "Numero EF"
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).DataBaseField = "NumeroEF"
        Me.ClNumeroEF.DataTable = Nothing
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClNumeroEF.MaxLenght = 15
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).Name = "ClNumeroEF"
        Me.ClNumeroEF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNumeroEF.RelatedForm = Nothing
        DGVTextBoxCell11.DataTable = Nothing
        DGVTextBoxCell11.DataValue = ""
        DGVTextBoxCell11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell11.ShowButton = False
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell11
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).ToolTipText = "Número de la empresa final del intracomunitario"
        DirectCast(Me.ClNumeroEF, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'ClCdPaisEF
        '
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).ColumnTitle = "Cod Pais EF"
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).DataBaseField = "CodigoPaisEF"
        Me.ClCdPaisEF.DataTable = Nothing
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClCdPaisEF.MaxLenght = 2
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).Name = "ClCdPaisEF"
        Me.ClCdPaisEF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCdPaisEF.RelatedForm = Nothing
        DGVTextBoxCell12.DataTable = Nothing
        DGVTextBoxCell12.DataValue = ""
        DGVTextBoxCell12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell12.ShowButton = False
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell12
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de país del empresario final del intracomunitario"
        DirectCast(Me.ClCdPaisEF, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'TDetalleOperadores349
        '
        Me.TDetalleOperadores349.FixedLenght = False
        Me.TDetalleOperadores349.MaxIdLenght = CType(10, Byte)
        Me.TDetalleOperadores349.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleOperadores349.TableName = "DetalleOperadores349"
        '
        'ClRecClave
        '
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).ColumnTitle = "Clave"
        Me.ClRecClave.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).DataBaseField = "Clave"
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecClave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).IsRequired = True
        Me.ClRecClave.Items.Add("E")
        Me.ClRecClave.Items.Add("M")
        Me.ClRecClave.Items.Add("H")
        Me.ClRecClave.Items.Add("A")
        Me.ClRecClave.Items.Add("T")
        Me.ClRecClave.Items.Add("S")
        Me.ClRecClave.Items.Add("I")
        Me.ClRecClave.Items.Add("R")
        Me.ClRecClave.Items.Add("D")
        Me.ClRecClave.Items.Add("C")
        Me.ClRecClave.MaxLenght = 1
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).Name = "ClRecClave"
        DGVComboBoxCell5.DataValue = ""
        DGVComboBoxCell5.ShowButton = False
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell5
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecClave, Pribeza.WinForms.DgvColumn).ToolTipText = resources.GetString("ClRecClave.ToolTipText")
        '
        'ClRecEsAcreedor
        '
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).ColumnTitle = "Tipo"
        Me.ClRecEsAcreedor.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).DataBaseField = "EsAcreedor"
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecEsAcreedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecEsAcreedor.Items.Add("Proveedor")
        Me.ClRecEsAcreedor.Items.Add("Acreedor")
        Me.ClRecEsAcreedor.Items.Add("Cliente")
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).Name = "ClRecEsAcreedor"
        DGVComboBoxCell6.DataValue = ""
        DGVComboBoxCell6.ShowButton = False
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell6
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEsAcreedor, Pribeza.WinForms.DgvColumn).ToolTipText = Nothing
        '
        'ClRecCliente
        '
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).ColumnTitle = "Código Cliente"
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).DataBaseField = "Cliente"
        Me.ClRecCliente.DataTable = Me.TClientes
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecCliente.MaxLenght = 6
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).Name = "ClRecCliente"
        Me.ClRecCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation10.FieldName = Nothing
        DGVColumnFieldRelation10.RelatedColumn = Nothing
        Me.ClRecCliente.RelatedFields.Add(DGVColumnFieldRelation10)
        Me.ClRecCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell13.DataTable = Nothing
        DGVTextBoxCell13.DataValue = ""
        DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell13.ShowButton = False
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell13
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCliente, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de Cliente"
        '
        'ClRecProveedor
        '
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).ColumnTitle = "Código Prv"
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).DataBaseField = "Proveedor"
        Me.ClRecProveedor.DataTable = Me.TProveedores
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecProveedor.MaxLenght = 6
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).Name = "ClRecProveedor"
        Me.ClRecProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClRecProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell14.DataTable = Nothing
        DGVTextBoxCell14.DataValue = ""
        DGVTextBoxCell14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell14.ShowButton = False
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell14
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de Proveedor"
        DirectCast(Me.ClRecProveedor, Pribeza.WinForms.DgvColumn).Visible = False
        '
        'ClRecNumero
        '
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).ColumnTitle = "Número"
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).DataBaseField = "Numero"
        Me.ClRecNumero.DataTable = Nothing
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecNumero.MaxLenght = 15
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).Name = "ClRecNumero"
        Me.ClRecNumero.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClRecNumero.RelatedForm = Nothing
        DGVTextBoxCell15.DataTable = Nothing
        DGVTextBoxCell15.DataValue = ""
        DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell15.ShowButton = False
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell15
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNumero, Pribeza.WinForms.DgvColumn).ToolTipText = "Número de Documento del Intracomunitario"
        '
        'ClRecNombre
        '
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).ColumnTitle = "Nombre"
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).DataBaseField = "Nombre"
        Me.ClRecNombre.DataTable = Nothing
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).Name = "ClRecNombre"
        Me.ClRecNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClRecNombre.RelatedForm = Nothing
        DGVTextBoxCell16.DataTable = Nothing
        DGVTextBoxCell16.DataValue = ""
        DGVTextBoxCell16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell16.ShowButton = False
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell16
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).ToolTipText = "Nombre o Razón Social del Intracomunitario"
        DirectCast(Me.ClRecNombre, Pribeza.WinForms.DgvColumn).Width = 208
        '
        'ClRecCdPais
        '
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).ColumnTitle = "Cod País"
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).DataBaseField = "CodigoPais"
        Me.ClRecCdPais.DataTable = Me.Tpaises
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).Name = "ClRecCdPais"
        Me.ClRecCdPais.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClRecCdPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).ShowButton = True
        DGVTextBoxCell17.DataTable = Nothing
        DGVTextBoxCell17.DataValue = ""
        DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell17.ShowButton = False
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell17
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de Pais del Intracomunitario"
        DirectCast(Me.ClRecCdPais, Pribeza.WinForms.DgvColumn).Width = 70
        '
        'ClRecNombrePais
        '
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).ColumnTitle = "País"
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).DataBaseField = Nothing
        Me.ClRecNombrePais.DataTable = Nothing
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).Name = "ClRecNombrePais"
        Me.ClRecNombrePais.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).ReadOnly = True
        Me.ClRecNombrePais.RelatedForm = Nothing
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).SummaryCell = DGVTextBoxCell18
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).ToolTipText = Nothing
        DirectCast(Me.ClRecNombrePais, Pribeza.WinForms.DgvColumn).Width = 150
        '
        'ClRecEjercicioRec
        '
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Ejercicio Rect"
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).DataBaseField = "EjercicioRec"
        Me.ClRecEjercicioRec.Decimals = CType(0, Byte)
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecEjercicioRec.MaxRangeValue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.ClRecEjercicioRec.MaxValue = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.ClRecEjercicioRec.MinRangeValue = New Decimal(New Integer() {2013, 0, 0, 0})
        Me.ClRecEjercicioRec.MinValue = New Decimal(New Integer() {2013, 0, 0, 0})
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).Name = "ClRecEjercicioRec"
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.ShowButton = False
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCell = DgvNumericCell4
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).ToolTipText = "Ejercicio que se rectifica."
        DirectCast(Me.ClRecEjercicioRec, Pribeza.WinForms.DgvColumn).Width = 60
        '
        'ClRecPeriodoRec
        '
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Periodo Rect"
        Me.ClRecPeriodoRec.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).DataBaseField = "PeriodoRec"
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecPeriodoRec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).Name = "ClRecPeriodoRec"
        DGVComboBoxCell7.DataValue = ""
        DGVComboBoxCell7.ShowButton = False
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCell = DGVComboBoxCell7
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecPeriodoRec, Pribeza.WinForms.DgvColumn).ToolTipText = "Periodo que rectifica"
        '
        'ClRecBaseImponibleAnt
        '
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).ColumnTitle = "Base Ant."
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).DataBaseField = "BaseImponibleAnt"
        Me.ClRecBaseImponibleAnt.Decimals = CType(2, Byte)
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecBaseImponibleAnt.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleAnt.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleAnt.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClRecBaseImponibleAnt.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).Name = "ClRecBaseImponibleAnt"
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).SummaryCell = DgvNumericCell5
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleAnt, Pribeza.WinForms.DgvColumn).ToolTipText = "Base Imponible de la declaración Anterior"
        '
        'ClRecBaseImponibleRec
        '
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).ColumnTitle = "Base Nueva"
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).DataBaseField = "BaseImponibleRec"
        Me.ClRecBaseImponibleRec.Decimals = CType(2, Byte)
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
        Me.ClRecBaseImponibleRec.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleRec.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleRec.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClRecBaseImponibleRec.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).Name = "ClRecBaseImponibleRec"
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).SummaryCell = DgvNumericCell6
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DirectCast(Me.ClRecBaseImponibleRec, Pribeza.WinForms.DgvColumn).ToolTipText = "Base Imponible Nueva Rectificada"
        '
        'LblModelo349
        '
        Me.LblModelo349.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblModelo349.BackColor = System.Drawing.Color.White
        Me.LblModelo349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblModelo349.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelo349.Location = New System.Drawing.Point(1047, 44)
        Me.LblModelo349.Margin = New System.Windows.Forms.Padding(0)
        Me.LblModelo349.Name = "LblModelo349"
        Me.LblModelo349.Size = New System.Drawing.Size(165, 27)
        Me.LblModelo349.TabIndex = 9
        Me.LblModelo349.Text = "MODELO 349"
        Me.LblModelo349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DatePicker1
        '
        Me.DatePicker1.BackColor = System.Drawing.SystemColors.Window
        Me.DatePicker1.DataBaseField = "Fecha"
        Me.DatePicker1.DateValue = Nothing
        Me.DatePicker1.DropDownHeight = 1
        Me.DatePicker1.FocusedBackColor = System.Drawing.Color.Azure
        Me.DatePicker1.IntegralHeight = False
        Me.DatePicker1.Location = New System.Drawing.Point(366, 60)
        Me.DatePicker1.Name = "DatePicker1"
        Me.DatePicker1.ReadOnly = True
        Me.DatePicker1.Size = New System.Drawing.Size(154, 21)
        Me.DatePicker1.TabIndex = 7
        Me.DatePicker1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(363, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Fecha de Alta"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.QuickMaxRegisters = CType(30, Short)
        Me.TBancos.TableName = "Bancos"
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.TbpLiquidacion)
        Me.MainTabControl.Controls.Add(Me.TbpFacturas)
        Me.MainTabControl.Location = New System.Drawing.Point(12, 87)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1210, 537)
        Me.MainTabControl.TabIndex = 10
        Me.MainTabControl.TabStop = False
        '
        'TbpLiquidacion
        '
        Me.TbpLiquidacion.AutoScroll = True
        Me.TbpLiquidacion.AutoScrollMinSize = New System.Drawing.Size(200, 100)
        Me.TbpLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpLiquidacion.Controls.Add(Me.MainLayout)
        Me.TbpLiquidacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpLiquidacion.Name = "TbpLiquidacion"
        Me.TbpLiquidacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpLiquidacion.Size = New System.Drawing.Size(1202, 511)
        Me.TbpLiquidacion.TabIndex = 0
        Me.TbpLiquidacion.Text = "Calculo Modelo 349"
        '
        'TbpFacturas
        '
        Me.TbpFacturas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFacturas.Controls.Add(Me.TableLayoutPanel1)
        Me.TbpFacturas.Location = New System.Drawing.Point(4, 22)
        Me.TbpFacturas.Name = "TbpFacturas"
        Me.TbpFacturas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFacturas.Size = New System.Drawing.Size(1202, 511)
        Me.TbpFacturas.TabIndex = 1
        Me.TbpFacturas.Text = "Lista de facturas incluidas en el Modelo"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblFacturasEmitidas, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFacturasRecibidas, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LstEmitidas, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LstRecibidas, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1196, 505)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblFacturasEmitidas
        '
        Me.LblFacturasEmitidas.AutoSize = True
        Me.LblFacturasEmitidas.BackColor = System.Drawing.Color.LightGreen
        Me.LblFacturasEmitidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFacturasEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturasEmitidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblFacturasEmitidas.ForeColor = System.Drawing.Color.Navy
        Me.LblFacturasEmitidas.Location = New System.Drawing.Point(3, 0)
        Me.LblFacturasEmitidas.Name = "LblFacturasEmitidas"
        Me.LblFacturasEmitidas.Size = New System.Drawing.Size(1190, 20)
        Me.LblFacturasEmitidas.TabIndex = 0
        Me.LblFacturasEmitidas.Text = "Facturas emitidas incluidas en el Modelo"
        Me.LblFacturasEmitidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFacturasRecibidas
        '
        Me.LblFacturasRecibidas.AutoSize = True
        Me.LblFacturasRecibidas.BackColor = System.Drawing.Color.LightGreen
        Me.LblFacturasRecibidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFacturasRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturasRecibidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblFacturasRecibidas.ForeColor = System.Drawing.Color.Navy
        Me.LblFacturasRecibidas.Location = New System.Drawing.Point(3, 252)
        Me.LblFacturasRecibidas.Name = "LblFacturasRecibidas"
        Me.LblFacturasRecibidas.Size = New System.Drawing.Size(1190, 20)
        Me.LblFacturasRecibidas.TabIndex = 1
        Me.LblFacturasRecibidas.Text = "Facturas recibidas incluidas en el Modelo"
        Me.LblFacturasRecibidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstEmitidas
        '
        Me.LstEmitidas.AllowRemove = False
        Me.LstEmitidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClEmision, Me.ClFraEmitida, Me.ClFechaEmitida, Me.ClFechaOperacion, Me.ClLsCliente, Me.ClNombreCliente, Me.ClRegimenEmitida, Me.ClTipoEmitida, Me.ClBaseEmitida, Me.ClReqEmitida, Me.ClCuotaEmitida, Me.ClTotalEmitida})
        Me.LstEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstEmitidas.FullRowSelect = True
        Me.LstEmitidas.HideSelection = False
        Me.LstEmitidas.Location = New System.Drawing.Point(3, 23)
        Me.LstEmitidas.MultiSelect = False
        Me.LstEmitidas.Name = "LstEmitidas"
        Me.LstEmitidas.Size = New System.Drawing.Size(1190, 226)
        Me.LstEmitidas.TabIndex = 2
        Me.LstEmitidas.UseCompatibleStateImageBehavior = False
        Me.LstEmitidas.View = System.Windows.Forms.View.Details
        Me.LstEmitidas.VirtualMode = True
        Me.LstEmitidas.SetHeaderToolTip(Me.ClEmision, "")
        Me.LstEmitidas.SetSortDataType(Me.ClEmision, "String")
        Me.ClEmision.Text = "Nº Emisión"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFraEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFraEmitida, "String")
        Me.ClFraEmitida.Text = "Nº Factura"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFechaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFechaEmitida, "DateTime")
        Me.ClFechaEmitida.Text = "Fecha Factura"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFechaOperacion, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFechaOperacion, "DateTime")
        Me.ClFechaOperacion.Text = "Fecha Operacion"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClLsCliente, "")
        Me.LstEmitidas.SetSortDataType(Me.ClLsCliente, "String")
        Me.ClLsCliente.Text = "Nº Cliente"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClNombreCliente, "")
        Me.LstEmitidas.SetSortDataType(Me.ClNombreCliente, "String")
        Me.ClNombreCliente.Text = "Nombre Fiscal"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClRegimenEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClRegimenEmitida, "String")
        Me.ClRegimenEmitida.Text = "Régimen IVA"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClTipoEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClTipoEmitida, "String")
        Me.ClTipoEmitida.Text = "Tipo Factura"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClBaseEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClBaseEmitida, "Decimal")
        Me.ClBaseEmitida.Text = "Base Imponible"
        Me.ClBaseEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstEmitidas.SetHeaderToolTip(Me.ClReqEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClReqEmitida, "Decimal")
        Me.ClReqEmitida.Text = "Recargo"
        Me.ClReqEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstEmitidas.SetHeaderToolTip(Me.ClCuotaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClCuotaEmitida, "Decimal")
        Me.ClCuotaEmitida.Text = "Iva"
        Me.ClCuotaEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstEmitidas.SetHeaderToolTip(Me.ClTotalEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClTotalEmitida, "Decimal")
        Me.ClTotalEmitida.Text = "Total"
        Me.ClTotalEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LstRecibidas
        '
        Me.LstRecibidas.AllowRemove = False
        Me.LstRecibidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRecibida, Me.ClFraRecibida, Me.ClFechaRecibida, Me.ClFechaValor, Me.ClFechaContable, Me.ClTipoTercero, Me.ClLsProveedor, Me.ClNombreProveedor, Me.ClRegimenRecibida, Me.ClTipoRecibida, Me.ClBaseRecibida, Me.ClReqRecibida, Me.ClCuotaRecibida, Me.ClTotalRecibida})
        Me.LstRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstRecibidas.FullRowSelect = True
        Me.LstRecibidas.HideSelection = False
        Me.LstRecibidas.Location = New System.Drawing.Point(3, 275)
        Me.LstRecibidas.MultiSelect = False
        Me.LstRecibidas.Name = "LstRecibidas"
        Me.LstRecibidas.Size = New System.Drawing.Size(1190, 227)
        Me.LstRecibidas.TabIndex = 2
        Me.LstRecibidas.UseCompatibleStateImageBehavior = False
        Me.LstRecibidas.View = System.Windows.Forms.View.Details
        Me.LstRecibidas.VirtualMode = True
        Me.LstRecibidas.SetHeaderToolTip(Me.ClRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClRecibida, "String")
        Me.ClRecibida.Text = "Nº Recepción"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFraRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFraRecibida, "String")
        Me.ClFraRecibida.Text = "Nº Factura"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaRecibida, "DateTime")
        Me.ClFechaRecibida.Text = "Fecha Factura"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaValor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaValor, "DateTime")
        Me.ClFechaValor.Text = "Fecha Valor"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaContable, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaContable, "DateTime")
        Me.ClFechaContable.Text = "Fecha Contable"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTipoTercero, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTipoTercero, "String")
        Me.ClTipoTercero.Text = "Tipo Tercero"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClLsProveedor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClLsProveedor, "String")
        Me.ClLsProveedor.Text = "Codigo"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClNombreProveedor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClNombreProveedor, "String")
        Me.ClNombreProveedor.Text = "Nombre Fiscal"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClRegimenRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClRegimenRecibida, "String")
        Me.ClRegimenRecibida.Text = "Régimen IVA"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTipoRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTipoRecibida, "String")
        Me.ClTipoRecibida.Text = "Tipo Factura"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClBaseRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClBaseRecibida, "Decimal")
        Me.ClBaseRecibida.Text = "Base Imponible"
        Me.ClBaseRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstRecibidas.SetHeaderToolTip(Me.ClReqRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClReqRecibida, "Decimal")
        Me.ClReqRecibida.Text = "Recargo"
        Me.ClReqRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstRecibidas.SetHeaderToolTip(Me.ClCuotaRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClCuotaRecibida, "Decimal")
        Me.ClCuotaRecibida.Text = "Iva"
        Me.ClCuotaRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTotalRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTotalRecibida, "Decimal")
        Me.ClTotalRecibida.Text = "Total"
        Me.ClTotalRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbTipoDeclaracion
        '
        Me.CmbTipoDeclaracion.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoDeclaracion.ContentType = Pribeza.WinForms.DbContentType.NumericContent
        Me.CmbTipoDeclaracion.DataBaseField = "TipoDeclaracion"
        Me.CmbTipoDeclaracion.DataBaseValue = -1
        Me.CmbTipoDeclaracion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoDeclaracion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoDeclaracion.EnableClear = True
        Me.CmbTipoDeclaracion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoDeclaracion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoDeclaracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoDeclaracion.Items.AddRange(New Object() {"N - Normal", "C - Complementaria", "S - Sustitutiva"})
        Me.CmbTipoDeclaracion.Location = New System.Drawing.Point(526, 60)
        Me.CmbTipoDeclaracion.Name = "CmbTipoDeclaracion"
        Me.CmbTipoDeclaracion.RelatedForm = Nothing
        Me.CmbTipoDeclaracion.Size = New System.Drawing.Size(273, 21)
        Me.CmbTipoDeclaracion.TabIndex = 9
        '
        'LblTipoDeclaracion
        '
        Me.LblTipoDeclaracion.AutoSize = True
        Me.LblTipoDeclaracion.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoDeclaracion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoDeclaracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoDeclaracion.Location = New System.Drawing.Point(523, 44)
        Me.LblTipoDeclaracion.Name = "LblTipoDeclaracion"
        Me.LblTipoDeclaracion.Size = New System.Drawing.Size(101, 13)
        Me.LblTipoDeclaracion.TabIndex = 8
        Me.LblTipoDeclaracion.Text = "Tipo de declaración"
        Me.LblTipoDeclaracion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TModelo349
        '
        Me.TModelo349.EnsureUpdate = True
        Me.TModelo349.FixedLenght = False
        Me.TModelo349.MaxIdLenght = CType(4, Byte)
        Me.TModelo349.QuickMaxRegisters = CType(30, Short)
        Me.TModelo349.TableName = "Modelo349"
        '
        'LblEntregas
        '
        Me.LblEntregas.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblEntregas.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.LblEntregas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEntregas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntregas.Location = New System.Drawing.Point(260, 635)
        Me.LblEntregas.Name = "LblEntregas"
        Me.LblEntregas.Size = New System.Drawing.Size(170, 26)
        Me.LblEntregas.TabIndex = 11
        Me.LblEntregas.Text = "TOTAL ENTREGAS"
        Me.LblEntregas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTTTAdquisiciones
        '
        Me.TxtTTTAdquisiciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTTTAdquisiciones.BackColor = System.Drawing.Color.Thistle
        Me.TxtTTTAdquisiciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTTAdquisiciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTAdquisiciones.Location = New System.Drawing.Point(582, 635)
        Me.TxtTTTAdquisiciones.Name = "TxtTTTAdquisiciones"
        Me.TxtTTTAdquisiciones.Size = New System.Drawing.Size(170, 26)
        Me.TxtTTTAdquisiciones.TabIndex = 13
        Me.TxtTTTAdquisiciones.Text = "TOTAL ADQUISICIONES"
        Me.TxtTTTAdquisiciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTotal
        '
        Me.LblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTotal.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.LblTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(904, 635)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(170, 26)
        Me.LblTotal.TabIndex = 15
        Me.LblTotal.Text = "TOTAL"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTTTA
        '
        Me.TxtTTTA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTTTA.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTA.DataBaseField = ""
        Me.TxtTTTA.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTTA.Decimals = CType(2, Byte)
        Me.TxtTTTA.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTTTA.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTTTA.Location = New System.Drawing.Point(751, 635)
        Me.TxtTTTA.MaxRecommendedValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtTTTA.Maxvalue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.TxtTTTA.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTTA.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTTTA.Name = "TxtTTTA"
        Me.TxtTTTA.ReadOnly = True
        Me.TxtTTTA.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTTTA.Size = New System.Drawing.Size(147, 26)
        Me.TxtTTTA.TabIndex = 14
        Me.TxtTTTA.TabStop = False
        Me.TxtTTTA.Text = "0,00"
        Me.TxtTTTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTTTA.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTotal
        '
        Me.TxtTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTotal.DataBaseField = ""
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.Location = New System.Drawing.Point(1073, 635)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTotal.Size = New System.Drawing.Size(147, 26)
        Me.TxtTotal.TabIndex = 16
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTTTE
        '
        Me.TxtTTTE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTTTE.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTTTE.DataBaseField = ""
        Me.TxtTTTE.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTTTE.Decimals = CType(2, Byte)
        Me.TxtTTTE.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTTTE.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTTE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTTTE.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTTTE.Location = New System.Drawing.Point(429, 635)
        Me.TxtTTTE.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTTTE.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTTTE.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTTTE.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtTTTE.Name = "TxtTTTE"
        Me.TxtTTTE.ReadOnly = True
        Me.TxtTTTE.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtTTTE.Size = New System.Drawing.Size(147, 26)
        Me.TxtTTTE.TabIndex = 17
        Me.TxtTTTE.TabStop = False
        Me.TxtTTTE.Text = "0,00"
        Me.TxtTTTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTTTE.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtIdAnt
        '
        Me.TxtIdAnt.BackColor = System.Drawing.SystemColors.Control
        Me.TxtIdAnt.DataBaseField = "IDAnt"
        Me.TxtIdAnt.DataBaseValue = ""
        Me.TxtIdAnt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtIdAnt.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtIdAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdAnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIdAnt.Location = New System.Drawing.Point(806, 60)
        Me.TxtIdAnt.MaxLength = 4
        Me.TxtIdAnt.Name = "TxtIdAnt"
        Me.TxtIdAnt.ReadOnly = True
        Me.TxtIdAnt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtIdAnt.RelatedForm = Nothing
        Me.TxtIdAnt.RelatedTable = Nothing
        Me.TxtIdAnt.Size = New System.Drawing.Size(121, 20)
        Me.TxtIdAnt.TabIndex = 18
        '
        'LblIdAnt
        '
        Me.LblIdAnt.AutoSize = True
        Me.LblIdAnt.BackColor = System.Drawing.SystemColors.Control
        Me.LblIdAnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIdAnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIdAnt.Location = New System.Drawing.Point(803, 44)
        Me.LblIdAnt.Name = "LblIdAnt"
        Me.LblIdAnt.Size = New System.Drawing.Size(117, 13)
        Me.LblIdAnt.TabIndex = 19
        Me.LblIdAnt.Text = "ID Declaración Anterior"
        Me.LblIdAnt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmMod349
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1232, 668)
        Me.Controls.Add(Me.LblIdAnt)
        Me.Controls.Add(Me.TxtIdAnt)
        Me.Controls.Add(Me.TxtTTTE)
        Me.Controls.Add(Me.TxtTotal)
        Me.Controls.Add(Me.TxtTTTA)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.TxtTTTAdquisiciones)
        Me.Controls.Add(Me.LblEntregas)
        Me.Controls.Add(Me.CmbTipoDeclaracion)
        Me.Controls.Add(Me.LblTipoDeclaracion)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.DatePicker1)
        Me.Controls.Add(Me.LblModelo349)
        Me.Controls.Add(Me.CmbPeriodo)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.LblEjercicio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.LblPeriodo)
        Me.DB = Me.TModelo349
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmMod349"
        Me.Text = "Modelo 349 (Declaración Recapitulativa de Operaciones Intracomunitarias)"
        Me.Controls.SetChildIndex(Me.LblPeriodo, 0)
        Me.Controls.SetChildIndex(Me.TxtCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.LblEjercicio, 0)
        Me.Controls.SetChildIndex(Me.TxtEjercicio, 0)
        Me.Controls.SetChildIndex(Me.CmbPeriodo, 0)
        Me.Controls.SetChildIndex(Me.LblModelo349, 0)
        Me.Controls.SetChildIndex(Me.DatePicker1, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        Me.Controls.SetChildIndex(Me.LblTipoDeclaracion, 0)
        Me.Controls.SetChildIndex(Me.CmbTipoDeclaracion, 0)
        Me.Controls.SetChildIndex(Me.LblEntregas, 0)
        Me.Controls.SetChildIndex(Me.TxtTTTAdquisiciones, 0)
        Me.Controls.SetChildIndex(Me.LblTotal, 0)
        Me.Controls.SetChildIndex(Me.TxtTTTA, 0)
        Me.Controls.SetChildIndex(Me.TxtTotal, 0)
        Me.Controls.SetChildIndex(Me.TxtTTTE, 0)
        Me.Controls.SetChildIndex(Me.TxtIdAnt, 0)
        Me.Controls.SetChildIndex(Me.LblIdAnt, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.DgvOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpLiquidacion.ResumeLayout(False)
        Me.TbpFacturas.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
