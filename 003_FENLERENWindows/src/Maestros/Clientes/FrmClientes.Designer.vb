Namespace Maestros.Clientes
Partial Class FrmClientes
   Inherits FENLEREN.Windows.Components.BaseWindow

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Dim DgvTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
      Me.TxtNombreZona = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreSector = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreTarifa = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreSubSector = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreGrupoFact = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreFormaPago = New FENLEREN.Windows.BaseControls.TextBox
      Me.ClDtosNombreFamilia = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClDtosNombreSubFamilia = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClDtosNombreTipo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClDtosNombreModelo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClDtosNombreMarca = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClDtosNombreProveedor = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClArticulosNombre = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TxtNombreOficinaContable = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreUnidadTramitadora = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreOrganoGestor = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreOrganoProponente = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreTransporte = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreCuentaCliente = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreContrapartida = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreCuentaEfectos = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombreCuentaIRPF = New FENLEREN.Windows.BaseControls.TextBox
      Me.TZonas = New FENLEREN.Data.Maestros.Clientes.Zonas
      Me.TxtZona = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox
      Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
      Me.TxtSector = New FENLEREN.Windows.BaseControls.TextBox
      Me.TSectores = New FENLEREN.Data.Maestros.Clientes.Sectores
      Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox
      Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas
      Me.LayOutGenereal = New System.Windows.Forms.TableLayoutPanel
      Me.Row01 = New System.Windows.Forms.TableLayoutPanel
      Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
      Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
      Me.LblNIF = New FENLEREN.Windows.BaseControls.Label
      Me.TxtNIF = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
      Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label
      Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label
      Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label
      Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox
      Me.Row02 = New System.Windows.Forms.TableLayoutPanel
      Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtFiscal = New FENLEREN.Windows.BaseControls.TextBox
      Me.Lbldomicilio = New FENLEREN.Windows.BaseControls.Label
      Me.LblFiscal = New FENLEREN.Windows.BaseControls.Label
      Me.TxtComercial = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblComercial = New FENLEREN.Windows.BaseControls.Label
      Me.Row03 = New System.Windows.Forms.TableLayoutPanel
      Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
      Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
      Me.LblPais = New FENLEREN.Windows.BaseControls.Label
      Me.LblCP = New FENLEREN.Windows.BaseControls.Label
      Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox
      Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
      Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox
      Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
      Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox
      Me.Row04 = New System.Windows.Forms.TableLayoutPanel
      Me.CmdEmail = New Pribeza.WinForms.SearchButton
      Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtWeb = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label
      Me.TxtTelfs = New FENLEREN.Windows.BaseControls.TextBox
      Me.CmdGotoWeb = New Pribeza.WinForms.SearchButton
      Me.LblWeb = New FENLEREN.Windows.BaseControls.Label
      Me.LblFax = New FENLEREN.Windows.BaseControls.Label
      Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblMovil = New FENLEREN.Windows.BaseControls.Label
      Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblEmail = New FENLEREN.Windows.BaseControls.Label
      Me.Row05 = New System.Windows.Forms.TableLayoutPanel
      Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label
      Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchVendedor = New Pribeza.WinForms.SearchButton
      Me.LblZona = New FENLEREN.Windows.BaseControls.Label
      Me.LblRegimenIVA = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchZona = New Pribeza.WinForms.SearchButton
      Me.LblNombreZona = New FENLEREN.Windows.BaseControls.Label
      Me.CmbRegimenIVA = New FENLEREN.Windows.BaseControls.ComboBox
      Me.Row06 = New System.Windows.Forms.TableLayoutPanel
      Me.TsbDelegaciones = New System.Windows.Forms.ToolStrip
      Me.TsDeleteObra = New System.Windows.Forms.ToolStripButton
      Me.TsEditObra = New System.Windows.Forms.ToolStripButton
      Me.TsAddObra = New System.Windows.Forms.ToolStripButton
      Me.LblDelegaciones = New System.Windows.Forms.ToolStripLabel
      Me.LstObras = New FENLEREN.Windows.BaseControls.ListView
      Me.ClCodigoObra = New System.Windows.Forms.ColumnHeader
      Me.ClNombreObra = New System.Windows.Forms.ColumnHeader
      Me.ClEncargadoObra = New System.Windows.Forms.ColumnHeader
      Me.ClTelefonoObra = New System.Windows.Forms.ColumnHeader
      Me.CtxDelegaciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.CtxNewObra = New System.Windows.Forms.ToolStripMenuItem
      Me.CtxEditObra = New System.Windows.Forms.ToolStripMenuItem
      Me.CtxRemoveObra = New System.Windows.Forms.ToolStripMenuItem
      Me.LblBloqueo = New FENLEREN.Windows.BaseControls.Label
      Me.CmbBloqueo = New FENLEREN.Windows.BaseControls.ComboBox
      Me.LblTextoBloqueo = New FENLEREN.Windows.BaseControls.Label
      Me.TxtTextoBloqueo = New FENLEREN.Windows.BaseControls.TextBox
      Me.Row07 = New System.Windows.Forms.TableLayoutPanel
      Me.DGVContactos = New FENLEREN.Windows.BaseControls.DataGridView
      Me.CLContactosNombre = New Pribeza.WinForms.DGVTextBoxColumn
      Me.CLContactoCargo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClContactoTelefono = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClContactoMovil = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClContactoMail = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClContactosNotas = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TContactos = New FENLEREN.Data.Maestros.Clientes.Contactos
      Me.GbCheckOptions = New System.Windows.Forms.GroupBox
      Me.TxtPasswordWeb = New FENLEREN.Windows.BaseControls.TextBox
      Me.ChkAccesoWeb = New Pribeza.WinForms.CheckBox
      Me.ChkFacturaElectronica = New Pribeza.WinForms.CheckBox
      Me.ChkFacturaEmail = New Pribeza.WinForms.CheckBox
      Me.ChkFirmaSEPA = New Pribeza.WinForms.CheckBox
      Me.ChkFirmaLOPD = New Pribeza.WinForms.CheckBox
      Me.ChkFirmaB2B = New Pribeza.WinForms.CheckBox
      Me.ChkNoSumaPuntos = New Pribeza.WinForms.CheckBox
      Me.ChkNoPubli = New Pribeza.WinForms.CheckBox
      Me.LblContactos = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.Row08 = New System.Windows.Forms.TableLayoutPanel
      Me.LblNombreSector = New FENLEREN.Windows.BaseControls.Label
      Me.LblSector = New FENLEREN.Windows.BaseControls.Label
      Me.TxtSubSector = New FENLEREN.Windows.BaseControls.TextBox
      Me.TSubSectores = New FENLEREN.Data.Maestros.Clientes.SubSectores
      Me.LblSubSector = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchSubSector = New Pribeza.WinForms.SearchButton
      Me.LblNombreSubSector = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchSector = New Pribeza.WinForms.SearchButton
      Me.LblFechaUltVenta = New FENLEREN.Windows.BaseControls.Label
      Me.CmbFechaUltVenta = New FENLEREN.Windows.BaseControls.DatePicker
      Me.CmbFechaAlta = New FENLEREN.Windows.BaseControls.DatePicker
      Me.LblFechaAlta = New FENLEREN.Windows.BaseControls.Label
      Me.Row12 = New System.Windows.Forms.TableLayoutPanel
      Me.LblGrupoFact = New FENLEREN.Windows.BaseControls.Label
      Me.TxtGrupoFact = New FENLEREN.Windows.BaseControls.TextBox
      Me.TGruposFact = New FENLEREN.Data.Maestros.Clientes.GruposFact
      Me.CmdSearchGrupoFact = New Pribeza.WinForms.SearchButton
      Me.LblNombreGrupoFact = New FENLEREN.Windows.BaseControls.Label
      Me.LblEmailFact = New FENLEREN.Windows.BaseControls.Label
      Me.LblPeriodoFact = New FENLEREN.Windows.BaseControls.Label
      Me.CmbPeriodoFact = New FENLEREN.Windows.BaseControls.ComboBox
      Me.LblSerieFact = New FENLEREN.Windows.BaseControls.Label
      Me.TxtSerieFact = New FENLEREN.Windows.BaseControls.TextBox
      Me.lblNuCopFact = New FENLEREN.Windows.BaseControls.Label
      Me.TxtNuCopiaFact = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.TxtEmailFact = New FENLEREN.Windows.BaseControls.TextBox
      Me.Row13 = New System.Windows.Forms.TableLayoutPanel
      Me.LblFormaPago = New FENLEREN.Windows.BaseControls.Label
      Me.TxtFormaPago = New FENLEREN.Windows.BaseControls.TextBox
      Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos
      Me.CmdSearchFormaPago = New Pribeza.WinForms.SearchButton
      Me.LblNombreFormaPago = New FENLEREN.Windows.BaseControls.Label
      Me.LblVcto1 = New FENLEREN.Windows.BaseControls.Label
      Me.TxtVcto1 = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblVcto2 = New FENLEREN.Windows.BaseControls.Label
      Me.TxtVcto2 = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblVcto3 = New FENLEREN.Windows.BaseControls.Label
      Me.TxtVcto3 = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblMesNOPag = New FENLEREN.Windows.BaseControls.Label
      Me.CmbMesNoPago = New FENLEREN.Windows.BaseControls.ComboBox
      Me.LblDtoGral = New FENLEREN.Windows.BaseControls.Label
      Me.TxtDtoGral = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.TxtDtoPPago = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblDtoPPago = New FENLEREN.Windows.BaseControls.Label
      Me.Row11 = New System.Windows.Forms.TableLayoutPanel
      Me.LblTarifa = New FENLEREN.Windows.BaseControls.Label
      Me.SearchTarifa = New Pribeza.WinForms.SearchButton
      Me.LblDescripcionTarifa = New FENLEREN.Windows.BaseControls.Label
      Me.LblTarjetaDto = New FENLEREN.Windows.BaseControls.Label
      Me.CmbTarjetaDto = New FENLEREN.Windows.BaseControls.ComboBox
      Me.LblTarjetaNumero = New FENLEREN.Windows.BaseControls.Label
      Me.TxtTarjetaNumero = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblTarjetaCaducidad = New FENLEREN.Windows.BaseControls.Label
      Me.TxtTarjetaCaducidad = New FENLEREN.Windows.BaseControls.DatePicker
      Me.LblTarjetaCvc = New FENLEREN.Windows.BaseControls.Label
      Me.TxtTarjetaCVC = New FENLEREN.Windows.BaseControls.TextBox
      Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
      Me.MainTab = New System.Windows.Forms.TabControl
      Me.TbpGeneral = New System.Windows.Forms.TabPage
      Me.TbpCondiciones = New System.Windows.Forms.TabPage
      Me.LayOutCondiciones = New System.Windows.Forms.TableLayoutPanel
      Me.Row14 = New System.Windows.Forms.TableLayoutPanel
      Me.LblRappels = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblPeriodoRappel = New FENLEREN.Windows.BaseControls.Label
      Me.CmbPeriodoRappel = New FENLEREN.Windows.BaseControls.ComboBox
      Me.LblRappelAlbaran = New FENLEREN.Windows.BaseControls.Label
      Me.TxtRappelAlbaran = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.DgvRappels = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClRappelImporte = New Pribeza.WinForms.DGVNumericColumn
      Me.ClRappelDto = New Pribeza.WinForms.DGVNumericColumn
      Me.ClRappelPremio = New Pribeza.WinForms.DGVNumericColumn
      Me.TRappels = New FENLEREN.Data.Maestros.Clientes.Rappels
      Me.LblCuentaBancaria = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.DgvCuentaBancaria = New FENLEREN.Windows.BaseControls.DataGridView
      Me.CLIBan = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClBanco = New Pribeza.WinForms.DGVComboBoxColumn
      Me.TBancosClientes = New FENLEREN.Data.Maestros.Clientes.BancosClientes
      Me.LblDtosCliente = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.DgvDtosCliente = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClDtosFamilia = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TFamilias = New FENLEREN.Data.Maestros.Articulos.Familias
      Me.ClDtosSubFamilia = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TSubFamilias = New FENLEREN.Data.Maestros.Articulos.SubFamilias
      Me.ClDtosTipo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TTiposArticulo = New FENLEREN.Data.Maestros.Articulos.TiposArticulo
      Me.ClDtosModelo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TModelos = New FENLEREN.Data.Maestros.Articulos.Modelos
      Me.ClDtosMarca = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TMarcas = New FENLEREN.Data.Maestros.Articulos.Marcas
      Me.CdDtosProveedor = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores
      Me.CLDtosDto = New Pribeza.WinForms.DGVNumericColumn
      Me.ClDtosCaduca = New Pribeza.WinForms.DGVDatePickerColumn
      Me.CtxCopiarCondiciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.MnuCopiaCondicionesDeCliente = New System.Windows.Forms.ToolStripMenuItem
      Me.MnuCopiaCondicionesDeCliente_Agrega = New System.Windows.Forms.ToolStripMenuItem
      Me.MnuCopiaCondicionesDeCliente_Reemplaza = New System.Windows.Forms.ToolStripMenuItem
      Me.MnuCopiaCondicionesDeDelegacion = New System.Windows.Forms.ToolStripMenuItem
      Me.MnuCopiaCondicionesDeDelegacion_Agrega = New System.Windows.Forms.ToolStripMenuItem
      Me.MnuCopiaCondicionesDeDelegacion_Reemplaza = New System.Windows.Forms.ToolStripMenuItem
      Me.MnuCopiaCondicionesSeparador = New System.Windows.Forms.ToolStripSeparator
      Me.MnuCopiaCondicionesExportar = New System.Windows.Forms.ToolStripMenuItem
      Me.TDtosCliente = New FENLEREN.Data.Maestros.Clientes.DtosCliente
      Me.LblPreciosCliente = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.DgvPreciosCliente = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClArtículosArticulo = New Pribeza.WinForms.DGVTextBoxColumn
      Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos
      Me.ClArticulosCantidad = New Pribeza.WinForms.DGVNumericColumn
      Me.ClArticulosPrecio = New Pribeza.WinForms.DGVNumericColumn
      Me.ClArticulosDto = New Pribeza.WinForms.DGVNumericColumn
      Me.ClArticulosCaduca = New Pribeza.WinForms.DGVDatePickerColumn
      Me.TTarifasCliente = New FENLEREN.Data.Maestros.Clientes.TarifasCliente
      Me.TbgOtrosDatos = New System.Windows.Forms.TabPage
      Me.OtrosDatosLayout = New System.Windows.Forms.TableLayoutPanel
      Me.Row21 = New System.Windows.Forms.TableLayoutPanel
      Me.TxtRiesgoConsumido = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblRiesgoFecha = New FENLEREN.Windows.BaseControls.Label
      Me.TxtRiesgoConcedido = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblRiesgoConcedido = New FENLEREN.Windows.BaseControls.Label
      Me.LblRiesgoCompañia = New FENLEREN.Windows.BaseControls.Label
      Me.TxtRiesgoSolicitado = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblRiesgoSolicitado = New FENLEREN.Windows.BaseControls.Label
      Me.TxtRiesgoAutorizado = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblRiesgoAutorizado = New FENLEREN.Windows.BaseControls.Label
      Me.LblRiesgoConsumido = New FENLEREN.Windows.BaseControls.Label
      Me.LblRiesgoDisponible = New FENLEREN.Windows.BaseControls.Label
      Me.TxtRiesgoDisponible = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.TxtRiesgoFecha = New Pribeza.WinForms.DatePicker
      Me.TxtRiesgoCompañia = New FENLEREN.Windows.BaseControls.ComboBox
      Me.LblRiesgoVcto = New FENLEREN.Windows.BaseControls.Label
      Me.LblRiesgoReferencia = New FENLEREN.Windows.BaseControls.Label
      Me.TxtRiesgoVcto = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.TxtRiesgoReferencia = New FENLEREN.Windows.BaseControls.TextBox
      Me.Row23 = New System.Windows.Forms.TableLayoutPanel
      Me.TxtOficinaContable = New FENLEREN.Windows.BaseControls.TextBox
      Me.TCentrosAdmin = New FENLEREN.Data.Maestros.Clientes.CentrosAdministrativos
      Me.TxtUnidadTramitadora = New FENLEREN.Windows.BaseControls.TextBox
      Me.CmdSearchOficinaContable = New Pribeza.WinForms.SearchButton
      Me.TxtOrganoGestor = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtOrganoProponente = New FENLEREN.Windows.BaseControls.TextBox
      Me.CmdSearchUnidadTramitadora = New Pribeza.WinForms.SearchButton
      Me.CmdSearchOrganoGestor = New Pribeza.WinForms.SearchButton
      Me.CmdSearchOrganoProponente = New Pribeza.WinForms.SearchButton
      Me.LblOficinaContable = New System.Windows.Forms.Label
      Me.LblUnidadTramitadora = New System.Windows.Forms.Label
      Me.LblNombreOficinaContable = New System.Windows.Forms.Label
      Me.LblNombreUnidadTramitadora = New System.Windows.Forms.Label
      Me.LblOrganoGestor = New System.Windows.Forms.Label
      Me.LblOrganoProponente = New System.Windows.Forms.Label
      Me.LblNombreOrganoGestor = New System.Windows.Forms.Label
      Me.LblNombreOrganoProponente = New System.Windows.Forms.Label
      Me.LblCentrosAdministrativos = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblPlantillas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
      Me.LblPlantillaPresupuesto = New FENLEREN.Windows.BaseControls.Label
      Me.LblPlantillaPedido = New FENLEREN.Windows.BaseControls.Label
      Me.LblPlantillaAlbaran = New FENLEREN.Windows.BaseControls.Label
      Me.LblPlantillaFactura = New FENLEREN.Windows.BaseControls.Label
      Me.CmbPlantillaPresupuesto = New FENLEREN.Windows.BaseControls.ComboBox
      Me.CmbPlantillaPedido = New FENLEREN.Windows.BaseControls.ComboBox
      Me.CmbPlantillaAlbaran = New FENLEREN.Windows.BaseControls.ComboBox
      Me.CmbPlantillaFactura = New FENLEREN.Windows.BaseControls.ComboBox
      Me.Row22 = New System.Windows.Forms.TableLayoutPanel
      Me.LblCodigoAlternativo = New FENLEREN.Windows.BaseControls.Label
      Me.LblPuntosObtenidos = New FENLEREN.Windows.BaseControls.Label
      Me.LblPuntosGastados = New FENLEREN.Windows.BaseControls.Label
      Me.LblPuntosRestantes = New FENLEREN.Windows.BaseControls.Label
      Me.TxtCodigoAlternativo = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtPuntosObtenidos = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.TxtPuntosGastados = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.TxtPuntosRestantes = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblTipoPortes = New FENLEREN.Windows.BaseControls.Label
      Me.CmbTipoPortes = New FENLEREN.Windows.BaseControls.ComboBox
      Me.TxtTransporte = New FENLEREN.Windows.BaseControls.TextBox
      Me.TTransportistas = New FENLEREN.Data.Maestros.Otros.Transportistas
      Me.CmdSearchTransporte = New Pribeza.WinForms.SearchButton
      Me.LblTransporte = New FENLEREN.Windows.BaseControls.Label
      Me.LblNombreTransporte = New FENLEREN.Windows.BaseControls.Label
      Me.LblPuntosEnEuros = New FENLEREN.Windows.BaseControls.Label
      Me.TxtPuntosEnEuros = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblCuentasContables = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.Row24 = New System.Windows.Forms.TableLayoutPanel
      Me.LblCuentaCliente = New FENLEREN.Windows.BaseControls.Label
      Me.LblNombreCuentaCliente = New FENLEREN.Windows.BaseControls.Label
      Me.LblContrapartida = New FENLEREN.Windows.BaseControls.Label
      Me.LblNombreContrapartida = New FENLEREN.Windows.BaseControls.Label
      Me.LblCuentaEfectos = New FENLEREN.Windows.BaseControls.Label
      Me.LblNombreCuentaEfectos = New FENLEREN.Windows.BaseControls.Label
      Me.LblCuentaIRPF = New FENLEREN.Windows.BaseControls.Label
      Me.LblNombreCuentaIRPF = New FENLEREN.Windows.BaseControls.Label
      Me.TxtCuentaCliente = New FENLEREN.Windows.BaseControls.TextBox
      Me.TPGC = New FENLEREN.Data.Maestros.Contabilidad.PGC
      Me.CmdSearchCuentaCliente = New Pribeza.WinForms.SearchButton
      Me.TxtContrapartida = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtCuentaEfectos = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtCuentaIRPF = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtComentarioCliente = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtComentarioEfectos = New FENLEREN.Windows.BaseControls.TextBox
      Me.txtComentarioContrapartida = New FENLEREN.Windows.BaseControls.TextBox
      Me.TxtComentarioIRPF = New FENLEREN.Windows.BaseControls.TextBox
      Me.LblComentarioCliente = New FENLEREN.Windows.BaseControls.Label
      Me.LblComentarioEfectos = New FENLEREN.Windows.BaseControls.Label
      Me.LblComentarioContrapartida = New FENLEREN.Windows.BaseControls.Label
      Me.LblComentarioIRPF = New FENLEREN.Windows.BaseControls.Label
      Me.CmdSearchCuentaEfectos = New Pribeza.WinForms.SearchButton
      Me.CmdSearchCuentaIRPF = New Pribeza.WinForms.SearchButton
      Me.CmdSearchContrapartida = New Pribeza.WinForms.SearchButton
      Me.Row25 = New System.Windows.Forms.TableLayoutPanel
      Me.LblVacaciones = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblHorarios = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.DgvVacaciones = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClVacacionesFechaInicio = New Pribeza.WinForms.DGVDatePickerColumn
      Me.ClVacacionesFechaFin = New Pribeza.WinForms.DGVDatePickerColumn
      Me.TVacaciones = New FENLEREN.Data.Maestros.Clientes.VacacionesCliente
      Me.DgvHorarios = New FENLEREN.Windows.BaseControls.DataGridView
      Me.ClHorariosDia = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClHorariosInicio = New Pribeza.WinForms.DGVTextBoxColumn
      Me.ClHorariosFin = New Pribeza.WinForms.DGVTextBoxColumn
      Me.THorarios = New FENLEREN.Data.Maestros.Clientes.HorariosCliente
      Me.LblRiesgo = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.TbpObservaciones = New System.Windows.Forms.TabPage
      Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox
      Me.TbpDocumentacion = New System.Windows.Forms.TabPage
      Me.DcClientes = New FENLEREN.Windows.BaseControls.DocumentControl
      Me.TbgPresuPed = New System.Windows.Forms.TabPage
      Me.PresuPedLayOut = New System.Windows.Forms.TableLayoutPanel
      Me.LstDetallePp = New FENLEREN.Windows.BaseControls.ListView
      Me.ClPPArticulo = New System.Windows.Forms.ColumnHeader
      Me.ClPpNombre = New System.Windows.Forms.ColumnHeader
      Me.ClPpVariante = New System.Windows.Forms.ColumnHeader
      Me.ClPpUdMedida = New System.Windows.Forms.ColumnHeader
      Me.ClPpUnidades = New System.Windows.Forms.ColumnHeader
      Me.ClPpPrecio = New System.Windows.Forms.ColumnHeader
      Me.ClPpDto1 = New System.Windows.Forms.ColumnHeader
      Me.ClPpDto2 = New System.Windows.Forms.ColumnHeader
      Me.ClPpDto3 = New System.Windows.Forms.ColumnHeader
      Me.ClPpImporte = New System.Windows.Forms.ColumnHeader
      Me.LstPresupuestos = New FENLEREN.Windows.BaseControls.ListView
      Me.ClVtasIdPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFechaPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasNetoPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasImpuestosPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasTotalPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasPedidoPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasAlbPresup = New System.Windows.Forms.ColumnHeader
      Me.ClVtasRefPresup = New System.Windows.Forms.ColumnHeader
      Me.LstPedidos = New FENLEREN.Windows.BaseControls.ListView
      Me.ClVtasIdPed = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFechaPed = New System.Windows.Forms.ColumnHeader
      Me.ClVtasNetoPed = New System.Windows.Forms.ColumnHeader
      Me.ClVtasImpuestosPed = New System.Windows.Forms.ColumnHeader
      Me.ClVtasTotalPed = New System.Windows.Forms.ColumnHeader
      Me.ClVtasEstadoPed = New System.Windows.Forms.ColumnHeader
      Me.ClVtasRefPed = New System.Windows.Forms.ColumnHeader
      Me.LblListaPresupuestos = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblListaPedidos = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblDetallePresPed = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.TbpAlbFact = New System.Windows.Forms.TabPage
      Me.AlbFactLayOut = New System.Windows.Forms.TableLayoutPanel
      Me.LstAlbaranesVenta = New FENLEREN.Windows.BaseControls.ListView
      Me.ClVtasIDAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFechaAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasNetoAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasImpuAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasTotalAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasPdteAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFraAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFecFraAlb = New System.Windows.Forms.ColumnHeader
      Me.ClVtasRefAlb = New System.Windows.Forms.ColumnHeader
      Me.LstFacturasVenta = New FENLEREN.Windows.BaseControls.ListView
      Me.ClVtasIDFra = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFechaFra = New System.Windows.Forms.ColumnHeader
      Me.ClVtasNetoFra = New System.Windows.Forms.ColumnHeader
      Me.ClVtasImpuestosFra = New System.Windows.Forms.ColumnHeader
      Me.ClVtasTotalFra = New System.Windows.Forms.ColumnHeader
      Me.ClVtasPdteFra = New System.Windows.Forms.ColumnHeader
      Me.ClVtasFraRef = New System.Windows.Forms.ColumnHeader
      Me.LstDetalleAlbFact = New FENLEREN.Windows.BaseControls.ListView
      Me.ClVtasIDArt2 = New System.Windows.Forms.ColumnHeader
      Me.ClDenoArt2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasVariante2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasUdMedida2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasUds2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasPrecio2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasDto1_2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasDto2_2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasDto3_2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasTotal_2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasLote2 = New System.Windows.Forms.ColumnHeader
      Me.ClVtasCaducidad2 = New System.Windows.Forms.ColumnHeader
      Me.LblAlbaranesVenta = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblFacturasVenta = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblDetalleAlbFact = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.TbpReservas = New System.Windows.Forms.TabPage
      Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
      Me.LvDetalleReservas = New FENLEREN.Windows.BaseControls.ListView
      Me.ClDtRsvArticulo = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvDescripcion = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvVariante = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvUdMedida = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvCantidad = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvPrecio = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvDto = New System.Windows.Forms.ColumnHeader
      Me.ClDtRsvImporte = New System.Windows.Forms.ColumnHeader
      Me.LvReservas = New FENLEREN.Windows.BaseControls.ListView
      Me.ClRsvNumero = New System.Windows.Forms.ColumnHeader
      Me.ClRsvFecha = New System.Windows.Forms.ColumnHeader
      Me.ClRsvVendedor = New System.Windows.Forms.ColumnHeader
      Me.ClRsvImporte = New System.Windows.Forms.ColumnHeader
      Me.ClRsvAnticipo = New System.Windows.Forms.ColumnHeader
      Me.ClRsvTicket = New System.Windows.Forms.ColumnHeader
      Me.ClRsvFechaTicket = New System.Windows.Forms.ColumnHeader
      Me.ClRsvReferencia = New System.Windows.Forms.ColumnHeader
      Me.LblReservas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LbDetalleReservas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LvTickets = New FENLEREN.Windows.BaseControls.ListView
      Me.ClTksTicket = New System.Windows.Forms.ColumnHeader
      Me.ClTksFecha = New System.Windows.Forms.ColumnHeader
      Me.ClTksVendedor = New System.Windows.Forms.ColumnHeader
      Me.ClTksImporte = New System.Windows.Forms.ColumnHeader
      Me.ClTksPendiente = New System.Windows.Forms.ColumnHeader
      Me.ClTksReserva = New System.Windows.Forms.ColumnHeader
      Me.ClTksReferencia = New System.Windows.Forms.ColumnHeader
      Me.LblTickets = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.TbpRecibosEntregas = New System.Windows.Forms.TabPage
      Me.tlpRecibos = New System.Windows.Forms.TableLayoutPanel
      Me.LvRecibosDev = New FENLEREN.Windows.BaseControls.ListView
      Me.ClRdvRecibo = New System.Windows.Forms.ColumnHeader
      Me.ClRdvFactura = New System.Windows.Forms.ColumnHeader
      Me.ClRdvFecha = New System.Windows.Forms.ColumnHeader
      Me.ClRdvFechaVto = New System.Windows.Forms.ColumnHeader
      Me.ClRdvNumVto = New System.Windows.Forms.ColumnHeader
      Me.ClRdvImporte = New System.Windows.Forms.ColumnHeader
      Me.ClRdvPagado = New System.Windows.Forms.ColumnHeader
      Me.ClRdvPendiente = New System.Windows.Forms.ColumnHeader
      Me.ClRdvConcepto = New System.Windows.Forms.ColumnHeader
      Me.ClRdvObservaciones = New System.Windows.Forms.ColumnHeader
      Me.LvRecibosPag = New FENLEREN.Windows.BaseControls.ListView
      Me.ClRpdRecibo = New System.Windows.Forms.ColumnHeader
      Me.ClRpdFactura = New System.Windows.Forms.ColumnHeader
      Me.ClRpdFecha = New System.Windows.Forms.ColumnHeader
      Me.ClRpdVcto = New System.Windows.Forms.ColumnHeader
      Me.ClRpdNuMVto = New System.Windows.Forms.ColumnHeader
      Me.ClRpdImporte = New System.Windows.Forms.ColumnHeader
      Me.ClRpdConcepto = New System.Windows.Forms.ColumnHeader
      Me.ClRpdObservaciones = New System.Windows.Forms.ColumnHeader
      Me.LvRecibosPend = New FENLEREN.Windows.BaseControls.ListView
      Me.ClIDRP = New System.Windows.Forms.ColumnHeader
      Me.CLRPFactura = New System.Windows.Forms.ColumnHeader
      Me.ClRPFechaE = New System.Windows.Forms.ColumnHeader
      Me.ClRPFVto = New System.Windows.Forms.ColumnHeader
      Me.ClRPnVto = New System.Windows.Forms.ColumnHeader
      Me.CIRPImporte = New System.Windows.Forms.ColumnHeader
      Me.ClRPPagado = New System.Windows.Forms.ColumnHeader
      Me.CLRPPendiente = New System.Windows.Forms.ColumnHeader
      Me.ClRPConcepto = New System.Windows.Forms.ColumnHeader
      Me.ClRPObs = New System.Windows.Forms.ColumnHeader
      Me.LblRecibosPendientes = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblRecibosPagados = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LblRecibosDev = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.lblEntregas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LvEntregas = New FENLEREN.Windows.BaseControls.ListView
      Me.ClEntEntrega = New System.Windows.Forms.ColumnHeader
      Me.ClEntFecha = New System.Windows.Forms.ColumnHeader
      Me.ClEntVendedor = New System.Windows.Forms.ColumnHeader
      Me.ClEntImporte = New System.Windows.Forms.ColumnHeader
      Me.ClEntTipoPago = New System.Windows.Forms.ColumnHeader
      Me.ClEntConcepto = New System.Windows.Forms.ColumnHeader
      Me.TbHistVentas = New System.Windows.Forms.TabPage
      Me.LoHistVentas = New System.Windows.Forms.TableLayoutPanel
      Me.LblHistVentas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LstHistoricoVentas = New FENLEREN.Windows.BaseControls.ListView
      Me.ClHvArticulo = New System.Windows.Forms.ColumnHeader
      Me.ClHvNombre = New System.Windows.Forms.ColumnHeader
      Me.ClHvAlbaran = New System.Windows.Forms.ColumnHeader
      Me.ClHvFecha = New System.Windows.Forms.ColumnHeader
      Me.ClHvComercial = New System.Windows.Forms.ColumnHeader
      Me.ClHvVariante = New System.Windows.Forms.ColumnHeader
      Me.ClHvUdMedida = New System.Windows.Forms.ColumnHeader
      Me.ClHvUnidades = New System.Windows.Forms.ColumnHeader
      Me.ClHvPrecio = New System.Windows.Forms.ColumnHeader
      Me.ClHvDto1 = New System.Windows.Forms.ColumnHeader
      Me.ClHvDto2 = New System.Windows.Forms.ColumnHeader
      Me.ClHvDto3 = New System.Windows.Forms.ColumnHeader
      Me.ClHvImporte = New System.Windows.Forms.ColumnHeader
      Me.ClHvPNeto = New System.Windows.Forms.ColumnHeader
      Me.ClHvRef = New System.Windows.Forms.ColumnHeader
      Me.LblDetalleVentas = New FENLEREN.Windows.BaseControls.DgvTitle
      Me.LstDetalleVentas = New FENLEREN.Windows.BaseControls.ListView
      Me.ClDvAlbaran = New System.Windows.Forms.ColumnHeader
      Me.ClDvFecha = New System.Windows.Forms.ColumnHeader
      Me.ClDvVendedor = New System.Windows.Forms.ColumnHeader
      Me.ClDvNombreVendedor = New System.Windows.Forms.ColumnHeader
      Me.ClDvVariante = New System.Windows.Forms.ColumnHeader
      Me.ClDvUdMedida = New System.Windows.Forms.ColumnHeader
      Me.ClDvLote = New System.Windows.Forms.ColumnHeader
      Me.ClDvCaducidad = New System.Windows.Forms.ColumnHeader
      Me.ClDvUnidades = New System.Windows.Forms.ColumnHeader
      Me.ClDvPrecio = New System.Windows.Forms.ColumnHeader
      Me.ClDvDto1 = New System.Windows.Forms.ColumnHeader
      Me.ClDvDto2 = New System.Windows.Forms.ColumnHeader
      Me.ClDvDto3 = New System.Windows.Forms.ColumnHeader
      Me.ClDvImporte = New System.Windows.Forms.ColumnHeader
      Me.ClDvPNeto = New System.Windows.Forms.ColumnHeader
      Me.ClDvReferencia = New System.Windows.Forms.ColumnHeader
      Me.TbDiagrama = New System.Windows.Forms.TabPage
      Me.LoDiagramaArticulos = New System.Windows.Forms.TableLayoutPanel
      Me.MainChart = New System.Windows.Forms.DataVisualization.Charting.Chart
      Me.Panel1 = New System.Windows.Forms.Panel
      Me.LblAgruparPor = New FENLEREN.Windows.BaseControls.Label
      Me.CmbAgrupar = New Pribeza.WinForms.ComboBox
      Me.RbgChartContent = New Pribeza.WinForms.RadioBoxGroup
      Me.TxtEjerciciosAComparar = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblEjerciciosAComparar = New FENLEREN.Windows.BaseControls.Label
      Me.TxtEjercicioInicial = New FENLEREN.Windows.BaseControls.NumericTextBox
      Me.LblEjercicioInicial = New FENLEREN.Windows.BaseControls.Label
      Me.ChkChart3D = New System.Windows.Forms.CheckBox
      Me.RbgChartStyle = New Pribeza.WinForms.RadioBoxGroup
      Me.LstDiagramaVentas = New FENLEREN.Windows.BaseControls.ListView
      Me.ClDgvFiltro = New System.Windows.Forms.ColumnHeader
      Me.ClDgvNombre = New System.Windows.Forms.ColumnHeader
      Me.ClDgvCantidad = New System.Windows.Forms.ColumnHeader
      Me.ClDgvPrcTotal = New System.Windows.Forms.ColumnHeader
      Me.ClDgvTotal = New System.Windows.Forms.ColumnHeader
      Me.LstVentasAnuales = New FENLEREN.Windows.BaseControls.ListView
      Me.ClDvaMes = New System.Windows.Forms.ColumnHeader
      Me.ClDvaUnidades = New System.Windows.Forms.ColumnHeader
      Me.ClDvaImporte = New System.Windows.Forms.ColumnHeader
      Me.ClDvaBeneficio = New System.Windows.Forms.ColumnHeader
      Me.ClDvaMargen = New System.Windows.Forms.ColumnHeader
      Me.ClDvaDesviación = New System.Windows.Forms.ColumnHeader
      Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones
      Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
      Me.TxtControlFact = New FENLEREN.Windows.BaseControls.TextBox
      Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
      Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator
      Me.CmdTools = New System.Windows.Forms.ToolStripDropDownButton
      Me.MnuCambioVendedor = New FENLEREN.Windows.Components.AutomatedMenuItem
      Me.CmdNuevoPresupuesto = New System.Windows.Forms.ToolStripMenuItem
      Me.LblTitulo = New System.Windows.Forms.ToolStripLabel
      Me.TsVerExtracto = New System.Windows.Forms.ToolStripButton
      CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.LayOutGenereal.SuspendLayout()
      Me.Row01.SuspendLayout()
      Me.Row02.SuspendLayout()
      Me.Row03.SuspendLayout()
      Me.Row04.SuspendLayout()
      Me.Row05.SuspendLayout()
      Me.Row06.SuspendLayout()
      Me.TsbDelegaciones.SuspendLayout()
      Me.CtxDelegaciones.SuspendLayout()
      Me.Row07.SuspendLayout()
      CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.GbCheckOptions.SuspendLayout()
      Me.Row08.SuspendLayout()
      Me.Row12.SuspendLayout()
      Me.Row13.SuspendLayout()
      Me.Row11.SuspendLayout()
      Me.MainTab.SuspendLayout()
      Me.TbpGeneral.SuspendLayout()
      Me.TbpCondiciones.SuspendLayout()
      Me.LayOutCondiciones.SuspendLayout()
      Me.Row14.SuspendLayout()
      CType(Me.DgvRappels, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.DgvCuentaBancaria, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.DgvDtosCliente, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.CtxCopiarCondiciones.SuspendLayout()
      CType(Me.DgvPreciosCliente, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TbgOtrosDatos.SuspendLayout()
      Me.OtrosDatosLayout.SuspendLayout()
      Me.Row21.SuspendLayout()
      Me.Row23.SuspendLayout()
      Me.TableLayoutPanel4.SuspendLayout()
      Me.Row22.SuspendLayout()
      Me.Row24.SuspendLayout()
      Me.Row25.SuspendLayout()
      CType(Me.DgvVacaciones, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.DgvHorarios, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TbpObservaciones.SuspendLayout()
      Me.TbpDocumentacion.SuspendLayout()
      CType(Me.DcClientes, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TbgPresuPed.SuspendLayout()
      Me.PresuPedLayOut.SuspendLayout()
      Me.TbpAlbFact.SuspendLayout()
      Me.AlbFactLayOut.SuspendLayout()
      Me.TbpReservas.SuspendLayout()
      Me.TableLayoutPanel1.SuspendLayout()
      Me.TbpRecibosEntregas.SuspendLayout()
      Me.tlpRecibos.SuspendLayout()
      Me.TbHistVentas.SuspendLayout()
      Me.LoHistVentas.SuspendLayout()
      Me.TbDiagrama.SuspendLayout()
      Me.LoDiagramaArticulos.SuspendLayout()
      If ConGrafico Then CType(Me.MainChart, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Panel1.SuspendLayout()
      Me.SecondaryStrip.SuspendLayout()
      Me.SuspendLayout()
      '
      'TxtNombreZona
      '
      Me.TxtNombreZona.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreZona.DataBaseField = Nothing
      Me.TxtNombreZona.DataBaseValue = ""
      Me.TxtNombreZona.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreZona.FillCharacter = CType("0", Char)
      Me.TxtNombreZona.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreZona.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreZona.Location = New System.Drawing.Point(97, 21)
      Me.TxtNombreZona.Name = "TxtNombreZona"
      Me.TxtNombreZona.ReadOnly = True
      Me.TxtNombreZona.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreZona.RelatedForm = Nothing
      Me.TxtNombreZona.RelatedTable = Nothing
      Me.TxtNombreZona.Size = New System.Drawing.Size(272, 20)
      Me.TxtNombreZona.TabIndex = 4
      Me.TxtNombreZona.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreZona, "Descripción de la Zona")
      '
      'TxtNombreVendedor
      '
      Me.TxtNombreVendedor.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreVendedor.DataBaseField = Nothing
      Me.TxtNombreVendedor.DataBaseValue = ""
      Me.TxtNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreVendedor.FillCharacter = CType("0", Char)
      Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreVendedor.Location = New System.Drawing.Point(469, 21)
      Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
      Me.TxtNombreVendedor.ReadOnly = True
      Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreVendedor.RelatedForm = Nothing
      Me.TxtNombreVendedor.RelatedTable = Nothing
      Me.TxtNombreVendedor.Size = New System.Drawing.Size(272, 20)
      Me.TxtNombreVendedor.TabIndex = 9
      Me.TxtNombreVendedor.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
      '
      'TxtNombreSector
      '
      Me.TxtNombreSector.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreSector.DataBaseField = Nothing
      Me.TxtNombreSector.DataBaseValue = ""
      Me.TxtNombreSector.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreSector.FillCharacter = CType("0", Char)
      Me.TxtNombreSector.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreSector.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreSector.Location = New System.Drawing.Point(97, 21)
      Me.TxtNombreSector.Name = "TxtNombreSector"
      Me.TxtNombreSector.ReadOnly = True
      Me.TxtNombreSector.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreSector.RelatedForm = Nothing
      Me.TxtNombreSector.RelatedTable = Nothing
      Me.TxtNombreSector.Size = New System.Drawing.Size(272, 20)
      Me.TxtNombreSector.TabIndex = 4
      Me.TxtNombreSector.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreSector, "Descripción del Sector")
      '
      'TxtNombreTarifa
      '
      Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreTarifa.DataBaseField = Nothing
      Me.TxtNombreTarifa.DataBaseValue = ""
      Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreTarifa.FillCharacter = CType("0", Char)
      Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreTarifa.Location = New System.Drawing.Point(97, 21)
      Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
      Me.TxtNombreTarifa.ReadOnly = True
      Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreTarifa.RelatedForm = Nothing
      Me.TxtNombreTarifa.RelatedTable = Nothing
      Me.TxtNombreTarifa.Size = New System.Drawing.Size(198, 20)
      Me.TxtNombreTarifa.TabIndex = 4
      Me.TxtNombreTarifa.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreTarifa, "Descripción de la Tarifa")
      '
      'TxtNombreSubSector
      '
      Me.TxtNombreSubSector.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreSubSector.DataBaseField = Nothing
      Me.TxtNombreSubSector.DataBaseValue = ""
      Me.TxtNombreSubSector.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreSubSector.FillCharacter = CType("0", Char)
      Me.TxtNombreSubSector.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreSubSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreSubSector.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreSubSector.Location = New System.Drawing.Point(469, 21)
      Me.TxtNombreSubSector.Name = "TxtNombreSubSector"
      Me.TxtNombreSubSector.ReadOnly = True
      Me.TxtNombreSubSector.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreSubSector.RelatedForm = Nothing
      Me.TxtNombreSubSector.RelatedTable = Nothing
      Me.TxtNombreSubSector.Size = New System.Drawing.Size(272, 20)
      Me.TxtNombreSubSector.TabIndex = 9
      Me.TxtNombreSubSector.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreSubSector, "Descripción del sub-sector de actividad")
      '
      'TxtNombreGrupoFact
      '
      Me.TxtNombreGrupoFact.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreGrupoFact.DataBaseField = Nothing
      Me.TxtNombreGrupoFact.DataBaseValue = ""
      Me.TxtNombreGrupoFact.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreGrupoFact.FillCharacter = CType("0", Char)
      Me.TxtNombreGrupoFact.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreGrupoFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreGrupoFact.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreGrupoFact.Location = New System.Drawing.Point(117, 20)
      Me.TxtNombreGrupoFact.Name = "TxtNombreGrupoFact"
      Me.TxtNombreGrupoFact.ReadOnly = True
      Me.TxtNombreGrupoFact.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreGrupoFact.RelatedForm = Nothing
      Me.TxtNombreGrupoFact.RelatedTable = Nothing
      Me.TxtNombreGrupoFact.Size = New System.Drawing.Size(262, 20)
      Me.TxtNombreGrupoFact.TabIndex = 4
      Me.TxtNombreGrupoFact.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreGrupoFact, "Descripción del Grupo de Facturación")
      '
      'TxtNombreFormaPago
      '
      Me.TxtNombreFormaPago.BackColor = System.Drawing.Color.Empty
      Me.TxtNombreFormaPago.DataBaseField = Nothing
      Me.TxtNombreFormaPago.DataBaseValue = ""
      Me.TxtNombreFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtNombreFormaPago.FillCharacter = CType("0", Char)
      Me.TxtNombreFormaPago.FocusedBackColor = System.Drawing.Color.Empty
      Me.TxtNombreFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtNombreFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
      Me.TxtNombreFormaPago.Location = New System.Drawing.Point(117, 21)
      Me.TxtNombreFormaPago.Name = "TxtNombreFormaPago"
      Me.TxtNombreFormaPago.ReadOnly = True
      Me.TxtNombreFormaPago.ReadOnlyBackColor = System.Drawing.Color.Empty
      Me.TxtNombreFormaPago.RelatedForm = Nothing
      Me.TxtNombreFormaPago.RelatedTable = Nothing
      Me.TxtNombreFormaPago.Size = New System.Drawing.Size(495, 20)
      Me.TxtNombreFormaPago.TabIndex = 4
      Me.TxtNombreFormaPago.TabStop = False
      Me.MainToolTip.SetToolTip(Me.TxtNombreFormaPago, "Descripción de la forma de pago")
      '
      'ClDtosNombreFamilia
      '
      Me.ClDtosNombreFamilia.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
      DgvTextBoxCell5.DataTable = Nothing
      DgvTextBoxCell5.DataValue = ""
      DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DgvTextBoxCell5.ShowButton = False
      Me.ClDtosNombreFamilia.SummaryCell = DgvTextBoxCell5
      Me.ClDtosNombreFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreFamilia.ToolTipText = "Descripción de la familia"
      Me.ClDtosNombreFamilia.Width = 56
      '
      'ClDtosNombreSubFamilia
      '
      Me.ClDtosNombreSubFamilia.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
      DgvTextBoxCell6.DataTable = Nothing
      DgvTextBoxCell6.DataValue = ""
      DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
      DgvTextBoxCell6.ShowButton = False
      Me.ClDtosNombreSubFamilia.SummaryCell = DgvTextBoxCell6
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.Font = Nothing
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
      Me.ClDtosNombreSubFamilia.ToolTipText = "Descripción de la SubFamilia"
      Me.ClDtosNombreSubFamilia.Width = 56
      '
      'ClDtosNombreTipo
      '
      Me.ClDtosNombreTipo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
      Me.InitializeComponentPart2()
      Me.InitializeComponentPart3()
      Me.InitializeComponentPart4()
      Me.InitializeComponentPart5()
      Me.InitializeComponentPart6()
      Me.InitializeComponentPart7()
      Me.InitializeComponentPart8()
      Me.InitializeComponentPart9()
      Me.InitializeComponentPart10()
      Me.InitializeComponentPart11()
      Me.InitializeComponentPart12()
   End Sub
End Class
End Namespace
