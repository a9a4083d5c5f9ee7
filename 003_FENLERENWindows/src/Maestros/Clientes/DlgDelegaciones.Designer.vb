Imports Pribeza.Data
Imports Pribeza.WinForms
Imports Pribeza.Language

Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.BaseControls

Namespace Maestros.Clientes

  Partial Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container()
      Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
      Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
      Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Dim DGVTextBoxCell14 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Dim DGVTextBoxCell16 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Dim DGVTextBoxCell18 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Dim DGVTextBoxCell19 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
      Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
      Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreZona = New FENLEREN.Windows.BaseControls.TextBox()
      Me.ClArticulosNombre = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TxtNombreFormaPago = New FENLEREN.Windows.BaseControls.TextBox()
      Me.ClDtosNombreFamilia = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClDtosNombreSubFamilia = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClDtosNombreTipo = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClDtosNombreModelo = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClDtosNombreMarca = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClDtosNombreProveedor = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TxtNombreOficinaContable = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreUnidadTramitadora = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreOrganoGestor = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreOrganoProponente = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreCuentaCliente = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreContrapartida = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreCuentaEfectos = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreCuentaIRPF = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombreTransporte = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
      Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas()
      Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
      Me.DGVContactos = New FENLEREN.Windows.BaseControls.DataGridView()
      Me.CLContactosNombre = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.CLContactoCargo = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClContactoTelefono = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClContactoMovil = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClContactoMail = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClContactosNotas = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TContactos = New FENLEREN.Data.Maestros.Clientes.Contactos()
      Me.LblContactos = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
      Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
      Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
      Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
      Me.LblEncargado = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtEncargado = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
      Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
      Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
      Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
      Me.LblPais = New FENLEREN.Windows.BaseControls.Label()
      Me.LblCP = New FENLEREN.Windows.BaseControls.Label()
      Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
      Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
      Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
      Me.LblFechaUltVenta = New FENLEREN.Windows.BaseControls.Label()
      Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
      Me.ChkObraFinalizada = New Pribeza.WinForms.CheckBox()
      Me.CmdSearchVendedor = New Pribeza.WinForms.SearchButton()
      Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtZona = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TZonas = New FENLEREN.Data.Maestros.Clientes.Zonas()
      Me.LblZona = New FENLEREN.Windows.BaseControls.Label()
      Me.CmdSearchZona = New Pribeza.WinForms.SearchButton()
      Me.LblFechaAlta = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtFechaUltVenta = New FENLEREN.Windows.BaseControls.DatePicker()
      Me.TxtFecahAlta = New FENLEREN.Windows.BaseControls.DatePicker()
      Me.LblNombreZona = New FENLEREN.Windows.BaseControls.Label()
      Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
      Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
      Me.CmdGotoWeb = New Pribeza.WinForms.SearchButton()
      Me.LblTlf = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtTlf = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LbLFax = New FENLEREN.Windows.BaseControls.Label()
      Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblMovil = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblWeb = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtWeb = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblPreciosCliente = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.LblDtosCliente = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.DgvPreciosCliente = New FENLEREN.Windows.BaseControls.DataGridView()
      Me.ClArtículosArticulo = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos()
      Me.ClArticulosCantidad = New Pribeza.WinForms.DGVNumericColumn()
      Me.ClArticulosPrecio = New Pribeza.WinForms.DGVNumericColumn()
      Me.ClArticulosDto = New Pribeza.WinForms.DGVNumericColumn()
      Me.ClArticulosCaduca = New Pribeza.WinForms.DGVDatePickerColumn()
      Me.TTarifasCliente = New FENLEREN.Data.Maestros.Clientes.TarifasCliente()
      Me.Row06 = New System.Windows.Forms.TableLayoutPanel()
      Me.LblFPago = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtFpago = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
      Me.CmdSearchFormaPago = New Pribeza.WinForms.SearchButton()
      Me.LblNombreFormaPago = New FENLEREN.Windows.BaseControls.Label()
      Me.LblVcto1 = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtVcto1 = New FENLEREN.Windows.BaseControls.NumericTextBox()
      Me.LblVcto2 = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtVcto2 = New FENLEREN.Windows.BaseControls.NumericTextBox()
      Me.LblVcto3 = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtVcto3 = New FENLEREN.Windows.BaseControls.NumericTextBox()
      Me.LblMesNOPag = New FENLEREN.Windows.BaseControls.Label()
      Me.CmbMesNoPago = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
      Me.CmdEditaIBAN = New Pribeza.WinForms.SearchButton()
      Me.CmbBanco = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtDtoGral = New FENLEREN.Windows.BaseControls.NumericTextBox()
      Me.TxtDtoPPag = New FENLEREN.Windows.BaseControls.NumericTextBox()
      Me.LblDtoPPag = New FENLEREN.Windows.BaseControls.Label()
      Me.LblDtoGral = New FENLEREN.Windows.BaseControls.Label()
      Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton()
      Me.TxtIBAN = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblNombreTarifa = New FENLEREN.Windows.BaseControls.Label()
      Me.LblIBAN = New FENLEREN.Windows.BaseControls.Label()
      Me.LblBanco = New FENLEREN.Windows.BaseControls.Label()
      Me.DgvDtosCliente = New FENLEREN.Windows.BaseControls.DataGridView()
      Me.ClDtosFamilia = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TFamilias = New FENLEREN.Data.Maestros.Articulos.Familias()
      Me.ClDtosSubFamilia = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TSubFamilias = New FENLEREN.Data.Maestros.Articulos.SubFamilias()
      Me.ClDtosTipo = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TTiposArticulo = New FENLEREN.Data.Maestros.Articulos.TiposArticulo()
      Me.ClDtosModelo = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TModelos = New FENLEREN.Data.Maestros.Articulos.Modelos()
      Me.ClDtosMarca = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TMarcas = New FENLEREN.Data.Maestros.Articulos.Marcas()
      Me.CdDtosProveedor = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
      Me.CLDtosDto = New Pribeza.WinForms.DGVNumericColumn()
      Me.ClDtosCaduca = New Pribeza.WinForms.DGVDatePickerColumn()
      Me.TDtosCliente = New FENLEREN.Data.Maestros.Clientes.DtosCliente()
      Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones()
      Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
      Me.TPoblacionesFact = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
      Me.MainTabControl = New System.Windows.Forms.TabControl()
      Me.TbpGeneral = New System.Windows.Forms.TabPage()
      Me.TbpCondiciones = New System.Windows.Forms.TabPage()
      Me.LayoutCondiciones = New System.Windows.Forms.TableLayoutPanel()
      Me.TbgMasDatos = New System.Windows.Forms.TabPage()
      Me.OtrosDatosLayout = New System.Windows.Forms.TableLayoutPanel()
      Me.Row12 = New System.Windows.Forms.TableLayoutPanel()
      Me.TxtOficinaContable = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TCentrosAdmin = New FENLEREN.Data.Maestros.Clientes.CentrosAdministrativos()
      Me.TxtUnidadTramitadora = New FENLEREN.Windows.BaseControls.TextBox()
      Me.CmdSearchOficinaContable = New Pribeza.WinForms.SearchButton()
      Me.TxtOrganoGestor = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtOrganoProponente = New FENLEREN.Windows.BaseControls.TextBox()
      Me.CmdSearchUnidadTramitadora = New Pribeza.WinForms.SearchButton()
      Me.CmdSearchOrganoGestor = New Pribeza.WinForms.SearchButton()
      Me.CmdSearchOrganoProponente = New Pribeza.WinForms.SearchButton()
      Me.LblOficinaContable = New System.Windows.Forms.Label()
      Me.LblUnidadTramitadora = New System.Windows.Forms.Label()
      Me.LblNombreOficinaContable = New System.Windows.Forms.Label()
      Me.LblNombreUnidadTramitadora = New System.Windows.Forms.Label()
      Me.LblOrganoGestor = New System.Windows.Forms.Label()
      Me.LblOrganoProponente = New System.Windows.Forms.Label()
      Me.LblNombreOrganoGestor = New System.Windows.Forms.Label()
      Me.LblNombreOrganoProponente = New System.Windows.Forms.Label()
      Me.LblCentrosAdministrativos = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.LblPlantillas = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
      Me.LblPlantillaPresupuesto = New FENLEREN.Windows.BaseControls.Label()
      Me.LblPlantillaPedido = New FENLEREN.Windows.BaseControls.Label()
      Me.LblPlantillaAlbaran = New FENLEREN.Windows.BaseControls.Label()
      Me.LblPlantillaFactura = New FENLEREN.Windows.BaseControls.Label()
      Me.CmbPlantillaPresupuesto = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbPlantillaPedido = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbPlantillaAlbaran = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbPlantillaFactura = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.LblCuentasContables = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.Row13 = New System.Windows.Forms.TableLayoutPanel()
      Me.LblCuentaCliente = New FENLEREN.Windows.BaseControls.Label()
      Me.LblNombreCuentaCliente = New FENLEREN.Windows.BaseControls.Label()
      Me.LblContrapartida = New FENLEREN.Windows.BaseControls.Label()
      Me.LblNombreContrapartida = New FENLEREN.Windows.BaseControls.Label()
      Me.LblCuentaEfectos = New FENLEREN.Windows.BaseControls.Label()
      Me.LblNombreCuentaEfectos = New FENLEREN.Windows.BaseControls.Label()
      Me.LblCuentaIRPF = New FENLEREN.Windows.BaseControls.Label()
      Me.LblNombreCuentaIRPF = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtCuentaCliente = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TPGC = New FENLEREN.Data.Maestros.Contabilidad.PGC()
      Me.CmdSearchCuentaCliente = New Pribeza.WinForms.SearchButton()
      Me.TxtContrapartida = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtCuentaEfectos = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtCuentaIRPF = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtComentarioCliente = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtComentarioEfectos = New FENLEREN.Windows.BaseControls.TextBox()
      Me.txtComentarioContrapartida = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TxtComentarioIRPF = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblComentarioCliente = New FENLEREN.Windows.BaseControls.Label()
      Me.LblComentarioEfectos = New FENLEREN.Windows.BaseControls.Label()
      Me.LblComentarioContrapartida = New FENLEREN.Windows.BaseControls.Label()
      Me.LblComentarioIRPF = New FENLEREN.Windows.BaseControls.Label()
      Me.CmdSearchCuentaEfectos = New Pribeza.WinForms.SearchButton()
      Me.CmdSearchCuentaIRPF = New Pribeza.WinForms.SearchButton()
      Me.CmdSearchContrapartida = New Pribeza.WinForms.SearchButton()
      Me.Row14 = New System.Windows.Forms.TableLayoutPanel()
      Me.DgvHorarios = New FENLEREN.Windows.BaseControls.DataGridView()
      Me.ClHorariosDia = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClHorariosInicio = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.ClHorariosFin = New Pribeza.WinForms.DGVTextBoxColumn()
      Me.THorarios = New FENLEREN.Data.Maestros.Clientes.HorariosCliente()
      Me.DgvVacaciones = New FENLEREN.Windows.BaseControls.DataGridView()
      Me.ClVacacionesFechaInicio = New Pribeza.WinForms.DGVDatePickerColumn()
      Me.ClVacacionesFechaFin = New Pribeza.WinForms.DGVDatePickerColumn()
      Me.TVacaciones = New FENLEREN.Data.Maestros.Clientes.VacacionesCliente()
      Me.LblVacaciones = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.LblHorarios = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.Row11 = New System.Windows.Forms.TableLayoutPanel()
      Me.LblPoblacionFact = New FENLEREN.Windows.BaseControls.Label()
      Me.LblCpFact = New FENLEREN.Windows.BaseControls.Label()
      Me.LblProvinciaFact = New FENLEREN.Windows.BaseControls.Label()
      Me.LblPaisFact = New FENLEREN.Windows.BaseControls.Label()
      Me.CmdSearchPoblaFact = New Pribeza.WinForms.SearchButton()
      Me.TxtCpFact = New FENLEREN.Windows.BaseControls.TextBox()
      Me.CmbPoblacionFact = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbProvinciaFact = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CmbPaisFact = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.LblDomicilioFact = New FENLEREN.Windows.BaseControls.Label()
      Me.TxtDomicilioFact = New FENLEREN.Windows.BaseControls.TextBox()
      Me.LblEnvioFras = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.LblDatosTransporte = New FENLEREN.Windows.BaseControls.DgvTitle()
      Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
      Me.TxtTransporte = New FENLEREN.Windows.BaseControls.TextBox()
      Me.TTransportistas = New FENLEREN.Data.Maestros.Otros.Transportistas()
      Me.CmdSearchTransporte = New Pribeza.WinForms.SearchButton()
      Me.LblTransporte = New FENLEREN.Windows.BaseControls.Label()
      Me.LblNombreTransporte = New FENLEREN.Windows.BaseControls.Label()
      Me.LblTipoPortes = New FENLEREN.Windows.BaseControls.Label()
      Me.CmbTipoPortes = New FENLEREN.Windows.BaseControls.ComboBox()
      Me.CtxCopiarCondiciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.MnuCopiaCondicionesDeCliente = New System.Windows.Forms.ToolStripMenuItem()
      Me.MnuCopiaCondicionesDeCliente_Agrega = New System.Windows.Forms.ToolStripMenuItem()
      Me.MnuCopiaCondicionesDeCliente_Reemplaza = New System.Windows.Forms.ToolStripMenuItem()
      Me.MnuCopiaCondicionesDeDelegacion = New System.Windows.Forms.ToolStripMenuItem()
      Me.MnuCopiaCondicionesDeDelegacion_Agrega = New System.Windows.Forms.ToolStripMenuItem()
      Me.MnuCopiaCondicionesDeDelegacion_Reemplaza = New System.Windows.Forms.ToolStripMenuItem()
      Me.MnuCopiaCondicionesSeparador = New System.Windows.Forms.ToolStripSeparator()
      Me.MnuCopiaCondicionesExportar = New System.Windows.Forms.ToolStripMenuItem()
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.MainLayout.SuspendLayout()
      CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Row01.SuspendLayout()
      Me.Row02.SuspendLayout()
      Me.Row04.SuspendLayout()
      Me.Row03.SuspendLayout()
      CType(Me.DgvPreciosCliente, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Row06.SuspendLayout()
      Me.Row05.SuspendLayout()
      CType(Me.DgvDtosCliente, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.MainTabControl.SuspendLayout()
      Me.TbpGeneral.SuspendLayout()
      Me.TbpCondiciones.SuspendLayout()
      Me.LayoutCondiciones.SuspendLayout()
      Me.TbgMasDatos.SuspendLayout()
      Me.OtrosDatosLayout.SuspendLayout()
      Me.Row12.SuspendLayout()
      Me.TableLayoutPanel4.SuspendLayout()
      Me.Row13.SuspendLayout()
      Me.Row14.SuspendLayout()
      CType(Me.DgvHorarios, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.DgvVacaciones, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Row11.SuspendLayout()
      Me.TableLayoutPanel1.SuspendLayout()
      Me.CtxCopiarCondiciones.SuspendLayout()
      Me.SuspendLayout()
      '
      'TxtNombreFiscal
      '
      Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreFiscal.DataBaseField = Nothing
      Me.TxtNombreFiscal.DataBaseValue = ""
      Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreFiscal.Location = New System.Drawing.Point(124, 26)
      Me.TxtNombreFiscal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
      Me.TxtNombreFiscal.ReadOnly = True
      Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
      FieldRelation6.FieldName = "Nombre"
      FieldRelation6.RelatedControl = Me.TxtCliente
      Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation6)
      Me.TxtNombreFiscal.RelatedForm = Nothing
      Me.TxtNombreFiscal.RelatedTable = Nothing
      Me.TxtNombreFiscal.Size = New System.Drawing.Size(334, 22)
      Me.TxtNombreFiscal.TabIndex = 3
      Me.TxtNombreFiscal.TabStop = False
      Me.TxtNombreFiscal.ThemeEnabled = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Cliente")
      '
      'TxtCliente
      '
      Me.TxtCliente.AutoFill = True
      Me.TxtCliente.BackColor = System.Drawing.Color.Empty
      Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
      Me.TxtCliente.DataBaseField = ""
      Me.TxtCliente.DataBaseValue = ""
      Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtCliente.IsRequired = True
      Me.TxtCliente.Location = New System.Drawing.Point(4, 26)
      Me.TxtCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtCliente.MaxLength = 6
      Me.TxtCliente.Name = "TxtCliente"
      Me.TxtCliente.ReadOnly = True
      Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
      FieldRelation7.FieldName = "NombreFiscal"
      FieldRelation7.RelatedControl = Me.TxtNombreFiscal
      Me.TxtCliente.RelatedFields.Add(FieldRelation7)
      Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
      Me.TxtCliente.RelatedTable = Me.TClientes
      Me.TxtCliente.Size = New System.Drawing.Size(112, 22)
      Me.TxtCliente.TabIndex = 1
      Me.TxtCliente.TabStop = False
      Me.TxtCliente.ThemeEnabled = False
      Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código del Cliente")
      '
      'TClientes
      '
      Me.TClientes.MaxIdLenght = CType(6, Byte)
      Me.TClientes.QuickMaxRegisters = CType(30, Short)
      Me.TClientes.TableName = "Clientes"
      '
      'TxtNombreVendedor
      '
      Me.TxtNombreVendedor.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreVendedor.DataBaseField = Nothing
      Me.TxtNombreVendedor.DataBaseValue = ""
      Me.TxtNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreVendedor.Location = New System.Drawing.Point(474, 26)
      Me.TxtNombreVendedor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
      Me.TxtNombreVendedor.ReadOnly = True
      Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreVendedor.RelatedForm = Nothing
      Me.TxtNombreVendedor.RelatedTable = Nothing
      Me.TxtNombreVendedor.Size = New System.Drawing.Size(184, 22)
      Me.TxtNombreVendedor.TabIndex = 9
      Me.TxtNombreVendedor.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del vendedor")
      '
      'TxtNombreTarifa
      '
      Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreTarifa.DataBaseField = Nothing
      Me.TxtNombreTarifa.DataBaseValue = ""
      Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreTarifa.Location = New System.Drawing.Point(129, 26)
      Me.TxtNombreTarifa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
      Me.TxtNombreTarifa.ReadOnly = True
      Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreTarifa.RelatedForm = Nothing
      Me.TxtNombreTarifa.RelatedTable = Nothing
      Me.TxtNombreTarifa.Size = New System.Drawing.Size(288, 22)
      Me.TxtNombreTarifa.TabIndex = 4
      Me.TxtNombreTarifa.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreTarifa, "Descripción de la Tarifa")
      '
      'TxtNombreZona
      '
      Me.TxtNombreZona.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreZona.DataBaseField = Nothing
      Me.TxtNombreZona.DataBaseValue = ""
      Me.TxtNombreZona.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreZona.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreZona.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreZona.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreZona.Location = New System.Drawing.Point(143, 26)
      Me.TxtNombreZona.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreZona.Name = "TxtNombreZona"
      Me.TxtNombreZona.ReadOnly = True
      Me.TxtNombreZona.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreZona.RelatedForm = Nothing
      Me.TxtNombreZona.RelatedTable = Nothing
      Me.TxtNombreZona.Size = New System.Drawing.Size(184, 22)
      Me.TxtNombreZona.TabIndex = 4
      Me.TxtNombreZona.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreZona, "Nombre de la zona")
      '
      'ClArticulosNombre
      '
      Me.ClArticulosNombre.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClArticulosNombre.ButtonImage = Nothing
      Me.ClArticulosNombre.ColumnTitle = "Descripción"
      Me.ClArticulosNombre.DataBaseField = Nothing
      Me.ClArticulosNombre.DataTable = Nothing
      Me.ClArticulosNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClArticulosNombre.DefaultCellStyle.Font = Nothing
      Me.ClArticulosNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClArticulosNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClArticulosNombre.FillWeight = CType(100, Byte)
      Me.ClArticulosNombre.Name = "ClArticulosNombre"
      Me.ClArticulosNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClArticulosNombre.ReadOnly = True
      Me.ClArticulosNombre.RelatedForm = Nothing
      DGVTextBoxCell13.DataTable = Nothing
      DGVTextBoxCell13.DataValue = ""
      DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell13.ShowButton = False
      Me.ClArticulosNombre.SummaryCell = DGVTextBoxCell13
      Me.ClArticulosNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClArticulosNombre.SummaryCellStyle.Font = Nothing
      Me.ClArticulosNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClArticulosNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClArticulosNombre.ToolTipText = "Nombre del artículo seleccionado"
      Me.ClArticulosNombre.Width = 629
      '
      'TxtNombreFormaPago
      '
      Me.TxtNombreFormaPago.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreFormaPago.DataBaseField = Nothing
      Me.TxtNombreFormaPago.DataBaseValue = ""
      Me.TxtNombreFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreFormaPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreFormaPago.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreFormaPago.Location = New System.Drawing.Point(156, 26)
      Me.TxtNombreFormaPago.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreFormaPago.Name = "TxtNombreFormaPago"
      Me.TxtNombreFormaPago.ReadOnly = True
      Me.TxtNombreFormaPago.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreFormaPago.RelatedForm = Nothing
      Me.TxtNombreFormaPago.RelatedTable = Nothing
      Me.TxtNombreFormaPago.Size = New System.Drawing.Size(525, 22)
      Me.TxtNombreFormaPago.TabIndex = 4
      Me.TxtNombreFormaPago.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreFormaPago, "Descripción de la forma de pago")
      '
      'ClDtosNombreFamilia
      '
      Me.ClDtosNombreFamilia.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClDtosNombreFamilia.ButtonImage = Nothing
      Me.ClDtosNombreFamilia.ColumnTitle = "Descripción"
      Me.ClDtosNombreFamilia.DataBaseField = Nothing
      Me.ClDtosNombreFamilia.DataTable = Nothing
      Me.ClDtosNombreFamilia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.DefaultCellStyle.Font = Nothing
      Me.ClDtosNombreFamilia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.FillWeight = CType(100, Byte)
      Me.ClDtosNombreFamilia.Name = "ClDtosNombreFamilia"
      Me.ClDtosNombreFamilia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClDtosNombreFamilia.ReadOnly = True
      Me.ClDtosNombreFamilia.RelatedForm = Nothing
      DGVTextBoxCell14.DataTable = Nothing
      DGVTextBoxCell14.DataValue = ""
      DGVTextBoxCell14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell14.ShowButton = False
      Me.ClDtosNombreFamilia.SummaryCell = DGVTextBoxCell14
      Me.ClDtosNombreFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.ToolTipText = "Descripción de la familia"
      Me.ClDtosNombreFamilia.Width = 88
      '
      'ClDtosNombreSubFamilia
      '
      Me.ClDtosNombreSubFamilia.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClDtosNombreSubFamilia.ButtonImage = Nothing
      Me.ClDtosNombreSubFamilia.ColumnTitle = "Descripción"
      Me.ClDtosNombreSubFamilia.DataBaseField = Nothing
      Me.ClDtosNombreSubFamilia.DataTable = Nothing
      Me.ClDtosNombreSubFamilia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.DefaultCellStyle.Font = Nothing
      Me.ClDtosNombreSubFamilia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.FillWeight = CType(100, Byte)
      Me.ClDtosNombreSubFamilia.Name = "ClDtosNombreSubFamilia"
      Me.ClDtosNombreSubFamilia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClDtosNombreSubFamilia.ReadOnly = True
      Me.ClDtosNombreSubFamilia.RelatedForm = Nothing
      DGVTextBoxCell15.DataTable = Nothing
      DGVTextBoxCell15.DataValue = ""
      DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell15.ShowButton = False
      Me.ClDtosNombreSubFamilia.SummaryCell = DGVTextBoxCell15
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.ToolTipText = "Descripción de la SubFamilia"
      Me.ClDtosNombreSubFamilia.Width = 88
      '
      'ClDtosNombreTipo
      '
      Me.ClDtosNombreTipo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClDtosNombreTipo.ButtonImage = Nothing
      Me.ClDtosNombreTipo.ColumnTitle = "Descripción"
      Me.ClDtosNombreTipo.DataBaseField = Nothing
      Me.ClDtosNombreTipo.DataTable = Nothing
      Me.ClDtosNombreTipo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreTipo.DefaultCellStyle.Font = Nothing
      Me.ClDtosNombreTipo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreTipo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreTipo.FillWeight = CType(100, Byte)
      Me.ClDtosNombreTipo.Name = "ClDtosNombreTipo"
      Me.ClDtosNombreTipo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClDtosNombreTipo.ReadOnly = True
      Me.ClDtosNombreTipo.RelatedForm = Nothing
      DGVTextBoxCell16.DataTable = Nothing
      DGVTextBoxCell16.DataValue = ""
      DGVTextBoxCell16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell16.ShowButton = False
      Me.ClDtosNombreTipo.SummaryCell = DGVTextBoxCell16
      Me.ClDtosNombreTipo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreTipo.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreTipo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreTipo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreTipo.ToolTipText = "Descripción del tipo de artículo"
      Me.ClDtosNombreTipo.Width = 88
      '
      'ClDtosNombreModelo
      '
      Me.ClDtosNombreModelo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClDtosNombreModelo.ButtonImage = Nothing
      Me.ClDtosNombreModelo.ColumnTitle = "Descripción"
      Me.ClDtosNombreModelo.DataBaseField = Nothing
      Me.ClDtosNombreModelo.DataTable = Nothing
      Me.ClDtosNombreModelo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreModelo.DefaultCellStyle.Font = Nothing
      Me.ClDtosNombreModelo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreModelo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreModelo.FillWeight = CType(100, Byte)
      Me.ClDtosNombreModelo.Name = "ClDtosNombreModelo"
      Me.ClDtosNombreModelo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClDtosNombreModelo.ReadOnly = True
      Me.ClDtosNombreModelo.RelatedForm = Nothing
      DGVTextBoxCell17.DataTable = Nothing
      DGVTextBoxCell17.DataValue = ""
      DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell17.ShowButton = False
      Me.ClDtosNombreModelo.SummaryCell = DGVTextBoxCell17
      Me.ClDtosNombreModelo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreModelo.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreModelo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreModelo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreModelo.ToolTipText = "Descripción del modelo"
      Me.ClDtosNombreModelo.Width = 88
      '
      'ClDtosNombreMarca
      '
      Me.ClDtosNombreMarca.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClDtosNombreMarca.ButtonImage = Nothing
      Me.ClDtosNombreMarca.ColumnTitle = "Descripción"
      Me.ClDtosNombreMarca.DataBaseField = Nothing
      Me.ClDtosNombreMarca.DataTable = Nothing
      Me.ClDtosNombreMarca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreMarca.DefaultCellStyle.Font = Nothing
      Me.ClDtosNombreMarca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreMarca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreMarca.FillWeight = CType(100, Byte)
      Me.ClDtosNombreMarca.Name = "ClDtosNombreMarca"
      Me.ClDtosNombreMarca.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClDtosNombreMarca.ReadOnly = True
      Me.ClDtosNombreMarca.RelatedForm = Nothing
      DGVTextBoxCell18.DataTable = Nothing
      DGVTextBoxCell18.DataValue = ""
      DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell18.ShowButton = False
      Me.ClDtosNombreMarca.SummaryCell = DGVTextBoxCell18
      Me.ClDtosNombreMarca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreMarca.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreMarca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreMarca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreMarca.ToolTipText = "Descripción de la marca"
      Me.ClDtosNombreMarca.Width = 88
      '
      'ClDtosNombreProveedor
      '
      Me.ClDtosNombreProveedor.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
      Me.ClDtosNombreProveedor.ButtonImage = Nothing
      Me.ClDtosNombreProveedor.ColumnTitle = "Nombre Fiscal"
      Me.ClDtosNombreProveedor.DataBaseField = Nothing
      Me.ClDtosNombreProveedor.DataTable = Nothing
      Me.ClDtosNombreProveedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreProveedor.DefaultCellStyle.Font = Nothing
      Me.ClDtosNombreProveedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreProveedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreProveedor.FillWeight = CType(100, Byte)
      Me.ClDtosNombreProveedor.Name = "ClDtosNombreProveedor"
      Me.ClDtosNombreProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      Me.ClDtosNombreProveedor.ReadOnly = True
      Me.ClDtosNombreProveedor.RelatedForm = Nothing
      DGVTextBoxCell19.DataTable = Nothing
      DGVTextBoxCell19.DataValue = ""
      DGVTextBoxCell19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DGVTextBoxCell19.ShowButton = False
      Me.ClDtosNombreProveedor.SummaryCell = DGVTextBoxCell19
      Me.ClDtosNombreProveedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreProveedor.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreProveedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreProveedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreProveedor.ToolTipText = "Nombre fiscal del proveedor seleccionado"
      Me.ClDtosNombreProveedor.Width = 89
      '
      'TxtNombreOficinaContable
      '
      Me.TxtNombreOficinaContable.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreOficinaContable.DataBaseField = Nothing
      Me.TxtNombreOficinaContable.DataBaseValue = ""
      Me.TxtNombreOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreOficinaContable.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreOficinaContable.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOficinaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreOficinaContable.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreOficinaContable.Location = New System.Drawing.Point(223, 26)
      Me.TxtNombreOficinaContable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreOficinaContable.Name = "TxtNombreOficinaContable"
      Me.TxtNombreOficinaContable.ReadOnly = True
      Me.TxtNombreOficinaContable.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOficinaContable.RelatedForm = Nothing
      Me.TxtNombreOficinaContable.RelatedTable = Nothing
      Me.TxtNombreOficinaContable.Size = New System.Drawing.Size(348, 22)
      Me.TxtNombreOficinaContable.TabIndex = 4
      Me.TxtNombreOficinaContable.TabStop = False
      '
      'TxtNombreUnidadTramitadora
      '
      Me.TxtNombreUnidadTramitadora.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreUnidadTramitadora.DataBaseField = Nothing
      Me.TxtNombreUnidadTramitadora.DataBaseValue = ""
      Me.TxtNombreUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreUnidadTramitadora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreUnidadTramitadora.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreUnidadTramitadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreUnidadTramitadora.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreUnidadTramitadora.Location = New System.Drawing.Point(223, 81)
      Me.TxtNombreUnidadTramitadora.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreUnidadTramitadora.Name = "TxtNombreUnidadTramitadora"
      Me.TxtNombreUnidadTramitadora.ReadOnly = True
      Me.TxtNombreUnidadTramitadora.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreUnidadTramitadora.RelatedForm = Nothing
      Me.TxtNombreUnidadTramitadora.RelatedTable = Nothing
      Me.TxtNombreUnidadTramitadora.Size = New System.Drawing.Size(348, 22)
      Me.TxtNombreUnidadTramitadora.TabIndex = 14
      Me.TxtNombreUnidadTramitadora.TabStop = False
      '
      'TxtNombreOrganoGestor
      '
      Me.TxtNombreOrganoGestor.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoGestor.DataBaseField = Nothing
      Me.TxtNombreOrganoGestor.DataBaseValue = ""
      Me.TxtNombreOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreOrganoGestor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreOrganoGestor.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoGestor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreOrganoGestor.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreOrganoGestor.Location = New System.Drawing.Point(798, 26)
      Me.TxtNombreOrganoGestor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreOrganoGestor.Name = "TxtNombreOrganoGestor"
      Me.TxtNombreOrganoGestor.ReadOnly = True
      Me.TxtNombreOrganoGestor.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoGestor.RelatedForm = Nothing
      Me.TxtNombreOrganoGestor.RelatedTable = Nothing
      Me.TxtNombreOrganoGestor.Size = New System.Drawing.Size(349, 22)
      Me.TxtNombreOrganoGestor.TabIndex = 9
      Me.TxtNombreOrganoGestor.TabStop = False
      '
      'TxtNombreOrganoProponente
      '
      Me.TxtNombreOrganoProponente.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoProponente.DataBaseField = Nothing
      Me.TxtNombreOrganoProponente.DataBaseValue = ""
      Me.TxtNombreOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreOrganoProponente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreOrganoProponente.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoProponente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreOrganoProponente.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreOrganoProponente.Location = New System.Drawing.Point(798, 81)
      Me.TxtNombreOrganoProponente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreOrganoProponente.Name = "TxtNombreOrganoProponente"
      Me.TxtNombreOrganoProponente.ReadOnly = True
      Me.TxtNombreOrganoProponente.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreOrganoProponente.RelatedForm = Nothing
      Me.TxtNombreOrganoProponente.RelatedTable = Nothing
      Me.TxtNombreOrganoProponente.Size = New System.Drawing.Size(349, 22)
      Me.TxtNombreOrganoProponente.TabIndex = 19
      Me.TxtNombreOrganoProponente.TabStop = False
      '
      'TxtNombreCuentaCliente
      '
      Me.TxtNombreCuentaCliente.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaCliente.DataBaseField = Nothing
      Me.TxtNombreCuentaCliente.DataBaseValue = ""
      Me.TxtNombreCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreCuentaCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreCuentaCliente.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreCuentaCliente.Location = New System.Drawing.Point(156, 26)
      Me.TxtNombreCuentaCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreCuentaCliente.Name = "TxtNombreCuentaCliente"
      Me.TxtNombreCuentaCliente.ReadOnly = True
      Me.TxtNombreCuentaCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaCliente.RelatedForm = Nothing
      Me.TxtNombreCuentaCliente.RelatedTable = Nothing
      Me.TxtNombreCuentaCliente.Size = New System.Drawing.Size(203, 22)
      Me.TxtNombreCuentaCliente.TabIndex = 4
      Me.TxtNombreCuentaCliente.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaCliente, "Descripción de la cuenta")
      '
      'TxtNombreContrapartida
      '
      Me.TxtNombreContrapartida.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreContrapartida.DataBaseField = Nothing
      Me.TxtNombreContrapartida.DataBaseValue = ""
      Me.TxtNombreContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreContrapartida.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreContrapartida.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreContrapartida.Location = New System.Drawing.Point(730, 26)
      Me.TxtNombreContrapartida.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreContrapartida.Name = "TxtNombreContrapartida"
      Me.TxtNombreContrapartida.ReadOnly = True
      Me.TxtNombreContrapartida.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreContrapartida.RelatedForm = Nothing
      Me.TxtNombreContrapartida.RelatedTable = Nothing
      Me.TxtNombreContrapartida.Size = New System.Drawing.Size(203, 22)
      Me.TxtNombreContrapartida.TabIndex = 11
      Me.TxtNombreContrapartida.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreContrapartida, "Descripción de la cuenta")
      '
      'TxtNombreCuentaEfectos
      '
      Me.TxtNombreCuentaEfectos.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaEfectos.DataBaseField = Nothing
      Me.TxtNombreCuentaEfectos.DataBaseValue = ""
      Me.TxtNombreCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreCuentaEfectos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
      Me.TxtNombreCuentaEfectos.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreCuentaEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreCuentaEfectos.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreCuentaEfectos.Location = New System.Drawing.Point(156, 81)
      Me.TxtNombreCuentaEfectos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
      Me.TxtNombreCuentaEfectos.Name = "TxtNombreCuentaEfectos"
      InitializeComponentPart2()
      InitializeComponentPart3()
      InitializeComponentPart4()
      InitializeComponentPart5()
      InitializeComponentPart6()
      InitializeComponentPart7()
    End Sub


  End Class
End Namespace
