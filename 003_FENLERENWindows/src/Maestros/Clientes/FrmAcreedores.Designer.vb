Namespace Maestros.Clientes
Partial Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.TxtSubsectorDeno = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtZonaDeno = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtSectorDeno = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreGrupo = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtFpagoDeno = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtDescripcionTransporte = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtDescripcionTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCuentaProveedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreContrapartida = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCuentaEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCuentaIRPF = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCuentaSuplidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtSubsector = New FENLEREN.Windows.BaseControls.TextBox
        Me.TSubSectores = New FENLEREN.Data.Maestros.Clientes.SubSectores
        Me.TxtZona = New FENLEREN.Windows.BaseControls.TextBox
        Me.TZonas = New FENLEREN.Data.Maestros.Clientes.Zonas
        Me.LayOutGenereal = New System.Windows.Forms.TableLayoutPanel
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label
        Me.LblTlfs = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmdWebPage = New Pribeza.WinForms.SearchButton
        Me.TxtWeb = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblFax = New FENLEREN.Windows.BaseControls.Label
        Me.LblWeb = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTelfs = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblNIF = New FENLEREN.Windows.BaseControls.Label
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNIF = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblnombreComercial = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel
        Me.lblISO9001 = New FENLEREN.Windows.BaseControls.Label
        Me.LblRegimenIva = New FENLEREN.Windows.BaseControls.Label
        Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox
        Me.TxtISO9001 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TextBox1 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtRegSanitario = New FENLEREN.Windows.BaseControls.Label
        Me.Row07 = New System.Windows.Forms.TableLayoutPanel
        Me.LblSectorDeno = New FENLEREN.Windows.BaseControls.Label
        Me.lblZona = New FENLEREN.Windows.BaseControls.Label
        Me.TxtSector = New FENLEREN.Windows.BaseControls.TextBox
        Me.TSectores = New FENLEREN.Data.Maestros.Clientes.Sectores
        Me.LblSector = New FENLEREN.Windows.BaseControls.Label
        Me.LblSubSectorDeno = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchSubSector = New Pribeza.WinForms.SearchButton
        Me.CmdSearchSector = New Pribeza.WinForms.SearchButton
        Me.LblSubSector = New FENLEREN.Windows.BaseControls.Label
        Me.SearchButton2 = New Pribeza.WinForms.SearchButton
        Me.LblZonaDeno = New FENLEREN.Windows.BaseControls.Label
        Me.LblBloqueo = New FENLEREN.Windows.BaseControls.Label
        Me.CmbBloqueo = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblTextoBloqueo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTextoBloqueo = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblGrupoCompras = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreGrupo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtGrupoCompras = New FENLEREN.Windows.BaseControls.TextBox
        Me.TGruposCompra = New FENLEREN.Data.Maestros.Clientes.GruposCompra
        Me.CmdBuscaGrupoCompras = New Pribeza.WinForms.SearchButton
        Me.DgvContactos = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClNombreContacto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClCargoContacto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClTelefonoContacto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClEmailContacto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClNotasContacto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TContactos = New FENLEREN.Data.Maestros.Clientes.Contactos
        Me.LblContactos = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores
        Me.MainTab = New System.Windows.Forms.TabControl
        Me.TbGeneral = New System.Windows.Forms.TabPage
        Me.TbpOtrosYCondiciones = New System.Windows.Forms.TabPage
        Me.OtrosDatosLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Row11 = New System.Windows.Forms.TableLayoutPanel
        Me.lblIBAN = New FENLEREN.Windows.BaseControls.Label
        Me.LblBancoSwift = New FENLEREN.Windows.BaseControls.Label
        Me.txtIBAN = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmbBancoSwift = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblBancoPropio = New FENLEREN.Windows.BaseControls.Label
        Me.CmbBancoPropio = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmdEditaIBAN = New System.Windows.Forms.Button
        Me.Row12 = New System.Windows.Forms.TableLayoutPanel
        Me.LbldtoPPag = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDtoPP = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblVto2 = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDtoGral = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblVto1 = New FENLEREN.Windows.BaseControls.Label
        Me.CmbMesNoPago = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblFPago = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos
        Me.LblDtoGral = New FENLEREN.Windows.BaseControls.Label
        Me.LblFPagoDeno = New FENLEREN.Windows.BaseControls.Label
        Me.LblMesNoPago = New FENLEREN.Windows.BaseControls.Label
        Me.LblVto3 = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSeachFPago = New Pribeza.WinForms.SearchButton
        Me.TxtDiaPago1 = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtDiaPago2 = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtDiaPago3 = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.Row13 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFechaUltCompra = New FENLEREN.Windows.BaseControls.Label
        Me.DPFechaUltCompra = New Pribeza.WinForms.DatePicker
        Me.TxtFechaAlta = New Pribeza.WinForms.DatePicker
        Me.LblFechaAlta = New FENLEREN.Windows.BaseControls.Label
        Me.LblIRPF = New FENLEREN.Windows.BaseControls.Label
        Me.LblCodIVA = New FENLEREN.Windows.BaseControls.Label
        Me.TxtIRPF = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtRappel = New FENLEREN.Windows.BaseControls.Label
        Me.NumericTextBox1 = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.cboImpuestos = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Row14 = New System.Windows.Forms.TableLayoutPanel
        Me.LblTransportista = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchTransporte = New Pribeza.WinForms.SearchButton
        Me.txtTransportista = New FENLEREN.Windows.BaseControls.TextBox
        Me.TTransportistas = New FENLEREN.Data.Maestros.Otros.Transportistas
        Me.LblDescripcionTransporte = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchTarifa = New Pribeza.WinForms.SearchButton
        Me.TxtTarifa = New FENLEREN.Windows.BaseControls.TextBox
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas
        Me.lblTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.lblDescripcionTarifa = New FENLEREN.Windows.BaseControls.Label
        Me.LblTipoPortes = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTipoPortes = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblCuentasContables = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.Row16 = New System.Windows.Forms.TableLayoutPanel
        Me.LblCuentaCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCuentaCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblContrapartida = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreContrapartida = New FENLEREN.Windows.BaseControls.Label
        Me.LblCuentaEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCuentaEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblCuentaIRPF = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreCuentaIRPF = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCuentaProveedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TPGC = New FENLEREN.Data.Maestros.Contabilidad.PGC
        Me.CmdSearchCuentaCliente = New Pribeza.WinForms.SearchButton
        Me.TxtContrapartida = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCuentaEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCuentaIRPF = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtComentarioCtaProveedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtComentarioEfectos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtComentarioContrapartida = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtComentarioIRPF = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblComentarioCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblComentarioEfectos = New FENLEREN.Windows.BaseControls.Label
        Me.LblComentarioContrapartida = New FENLEREN.Windows.BaseControls.Label
        Me.LblComentarioIRPF = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchCuentaEfectos = New Pribeza.WinForms.SearchButton
        Me.CmdSearchCuentaIRPF = New Pribeza.WinForms.SearchButton
        Me.CmdSearchContrapartida = New Pribeza.WinForms.SearchButton
        Me.LblCuentaSuplidos = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCuentaSuplidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmdSearchCuentaSuplidos = New Pribeza.WinForms.SearchButton
        Me.LblNombreCuentaSuplidos = New FENLEREN.Windows.BaseControls.Label
        Me.LblComentarioSuplidos = New FENLEREN.Windows.BaseControls.Label
        Me.TxtComentarioSuplidos = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row17 = New System.Windows.Forms.TableLayoutPanel
        Me.LblVacaciones = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.LblHorarios = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.DgvVacaciones = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClVacacionesFechaInicio = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClVacacionesFechaFin = New Pribeza.WinForms.DGVDatePickerColumn
        Me.TVacaciones = New FENLEREN.Data.Maestros.Clientes.VacacionesProveedor
        Me.DgvHorarios = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClHorarioDia = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClHorarioInicio = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClHorarioFin = New Pribeza.WinForms.DGVTextBoxColumn
        Me.THorarios = New FENLEREN.Data.Maestros.Clientes.HorariosProveedor
        Me.TbpObservaciones = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel
        Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox
        Me.TbpDocumentacion = New System.Windows.Forms.TabPage
        Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl
        Me.TbpRecibos = New System.Windows.Forms.TabPage
        Me.tlpRecibos = New System.Windows.Forms.TableLayoutPanel
        Me.LvRecibosPag = New FENLEREN.Windows.BaseControls.ListView
        Me.ClRPGGId = New System.Windows.Forms.ColumnHeader
        Me.ClRPGFactura = New System.Windows.Forms.ColumnHeader
        Me.ClRPGFecha = New System.Windows.Forms.ColumnHeader
        Me.ClRPGFechaVto = New System.Windows.Forms.ColumnHeader
        Me.ClRPGVto = New System.Windows.Forms.ColumnHeader
        Me.ClRPGImporte = New System.Windows.Forms.ColumnHeader
        Me.ClRPGPagado = New System.Windows.Forms.ColumnHeader
        Me.CLRPGPendiente = New System.Windows.Forms.ColumnHeader
        Me.ClRPGConcepto = New System.Windows.Forms.ColumnHeader
        Me.LvRecibosPend = New FENLEREN.Windows.BaseControls.ListView
        Me.ClIDRP = New System.Windows.Forms.ColumnHeader
        Me.CLRPFactura = New System.Windows.Forms.ColumnHeader
        Me.ClRPFechaE = New System.Windows.Forms.ColumnHeader
        Me.ClRPFVto = New System.Windows.Forms.ColumnHeader
        Me.ClRPnVto = New System.Windows.Forms.ColumnHeader
        Me.CIRPImporte = New System.Windows.Forms.ColumnHeader
        Me.ClRPPagado = New System.Windows.Forms.ColumnHeader
        Me.CLRPPendiente = New System.Windows.Forms.ColumnHeader
        Me.ClRPConcepto1 = New System.Windows.Forms.ColumnHeader
        Me.LblRecibosPendientes = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.LblRecibosPagados = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
        Me.ClMovilContacto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CmdTools = New System.Windows.Forms.ToolStripDropDownButton
        Me.LblTitulo = New System.Windows.Forms.ToolStripLabel
        Me.TsbExtracto = New System.Windows.Forms.ToolStripButton
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayOutGenereal.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row05.SuspendLayout()
        Me.Row07.SuspendLayout()
        CType(Me.DgvContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTab.SuspendLayout()
        Me.TbGeneral.SuspendLayout()
        Me.TbpOtrosYCondiciones.SuspendLayout()
        Me.OtrosDatosLayout.SuspendLayout()
        Me.Row11.SuspendLayout()
        Me.Row12.SuspendLayout()
        Me.Row13.SuspendLayout()
        Me.Row14.SuspendLayout()
        Me.Row16.SuspendLayout()
        Me.Row17.SuspendLayout()
        CType(Me.DgvVacaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvHorarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpObservaciones.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TbpDocumentacion.SuspendLayout()
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpRecibos.SuspendLayout()
        Me.tlpRecibos.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtSubsectorDeno
        '
        Me.TxtSubsectorDeno.BackColor = System.Drawing.Color.Empty
        Me.TxtSubsectorDeno.DataBaseField = Nothing
        Me.TxtSubsectorDeno.DataBaseValue = ""
        Me.TxtSubsectorDeno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSubsectorDeno.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSubsectorDeno.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSubsectorDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubsectorDeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSubsectorDeno.Location = New System.Drawing.Point(417, 109)
        Me.TxtSubsectorDeno.Name = "TxtSubsectorDeno"
        Me.TxtSubsectorDeno.ReadOnly = True
        Me.TxtSubsectorDeno.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSubsectorDeno.RelatedForm = Nothing
        Me.TxtSubsectorDeno.RelatedTable = Nothing
        Me.TxtSubsectorDeno.Size = New System.Drawing.Size(444, 20)
        Me.TxtSubsectorDeno.TabIndex = 18
        Me.TxtSubsectorDeno.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtSubsectorDeno, "Descripción del Subsector")
        '
        'TxtZonaDeno
        '
        Me.TxtZonaDeno.BackColor = System.Drawing.Color.Empty
        Me.TxtZonaDeno.DataBaseField = Nothing
        Me.TxtZonaDeno.DataBaseValue = ""
        Me.TxtZonaDeno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtZonaDeno.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtZonaDeno.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtZonaDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZonaDeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtZonaDeno.Location = New System.Drawing.Point(417, 21)
        Me.TxtZonaDeno.Name = "TxtZonaDeno"
        Me.TxtZonaDeno.ReadOnly = True
        Me.TxtZonaDeno.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtZonaDeno.RelatedForm = Nothing
        Me.TxtZonaDeno.RelatedTable = Nothing
        Me.TxtZonaDeno.Size = New System.Drawing.Size(444, 20)
        Me.TxtZonaDeno.TabIndex = 8
        Me.TxtZonaDeno.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtZonaDeno, "Descripción del Sector")
        '
        'TxtSectorDeno
        '
        Me.TxtSectorDeno.BackColor = System.Drawing.Color.Empty
        Me.TxtSectorDeno.DataBaseField = Nothing
        Me.TxtSectorDeno.DataBaseValue = ""
        Me.TxtSectorDeno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSectorDeno.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSectorDeno.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSectorDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSectorDeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSectorDeno.Location = New System.Drawing.Point(417, 65)
        Me.TxtSectorDeno.Name = "TxtSectorDeno"
        Me.TxtSectorDeno.ReadOnly = True
        Me.TxtSectorDeno.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSectorDeno.RelatedForm = Nothing
        Me.TxtSectorDeno.RelatedTable = Nothing
        Me.TxtSectorDeno.Size = New System.Drawing.Size(444, 20)
        Me.TxtSectorDeno.TabIndex = 13
        Me.TxtSectorDeno.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtSectorDeno, "Descripción del Sector")
        '
        'TxtNombreGrupo
        '
        Me.TxtNombreGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreGrupo.DataBaseField = Nothing
        Me.TxtNombreGrupo.DataBaseValue = ""
        Me.TxtNombreGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreGrupo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreGrupo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreGrupo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreGrupo.Location = New System.Drawing.Point(417, 153)
        Me.TxtNombreGrupo.Name = "TxtNombreGrupo"
        Me.TxtNombreGrupo.ReadOnly = True
        Me.TxtNombreGrupo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreGrupo.RelatedForm = Nothing
        Me.TxtNombreGrupo.RelatedTable = Nothing
        Me.TxtNombreGrupo.Size = New System.Drawing.Size(444, 20)
        Me.TxtNombreGrupo.TabIndex = 23
        Me.TxtNombreGrupo.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreGrupo, "Descripción del grupo de compras seleccionado")
        '
        'TxtFpagoDeno
        '
        Me.TxtFpagoDeno.BackColor = System.Drawing.Color.Empty
        Me.TxtFpagoDeno.DataBaseField = Nothing
        Me.TxtFpagoDeno.DataBaseValue = ""
        Me.TxtFpagoDeno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFpagoDeno.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFpagoDeno.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFpagoDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFpagoDeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFpagoDeno.Location = New System.Drawing.Point(97, 21)
        Me.TxtFpagoDeno.Name = "TxtFpagoDeno"
        Me.TxtFpagoDeno.ReadOnly = True
        Me.TxtFpagoDeno.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFpagoDeno.RelatedForm = Nothing
        Me.TxtFpagoDeno.RelatedTable = Nothing
        Me.TxtFpagoDeno.Size = New System.Drawing.Size(300, 20)
        Me.TxtFpagoDeno.TabIndex = 4
        Me.TxtFpagoDeno.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFpagoDeno, "Descripción de la Forma de Pago")
        '
        'TxtDescripcionTransporte
        '
        Me.TxtDescripcionTransporte.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionTransporte.DataBaseField = Nothing
        Me.TxtDescripcionTransporte.DataBaseValue = ""
        Me.TxtDescripcionTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcionTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcionTransporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcionTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcionTransporte.Location = New System.Drawing.Point(107, 21)
        Me.TxtDescripcionTransporte.Name = "TxtDescripcionTransporte"
        Me.TxtDescripcionTransporte.ReadOnly = True
        Me.TxtDescripcionTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionTransporte.RelatedForm = Nothing
        Me.TxtDescripcionTransporte.RelatedTable = Nothing
        Me.TxtDescripcionTransporte.Size = New System.Drawing.Size(250, 20)
        Me.TxtDescripcionTransporte.TabIndex = 4
        Me.TxtDescripcionTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcionTransporte, "Nombre del trasportista habitual." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por defecto " & _
                "para los documentos de compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtDescripcionTarifa
        '
        Me.TxtDescripcionTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionTarifa.DataBaseField = Nothing
        Me.TxtDescripcionTarifa.DataBaseValue = ""
        Me.TxtDescripcionTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcionTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcionTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcionTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcionTarifa.Location = New System.Drawing.Point(617, 21)
        Me.TxtDescripcionTarifa.Name = "TxtDescripcionTarifa"
        Me.TxtDescripcionTarifa.ReadOnly = True
        Me.TxtDescripcionTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcionTarifa.RelatedForm = Nothing
        Me.TxtDescripcionTarifa.RelatedTable = Nothing
        Me.TxtDescripcionTarifa.Size = New System.Drawing.Size(250, 20)
        Me.TxtDescripcionTarifa.TabIndex = 11
        Me.TxtDescripcionTarifa.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcionTarifa, "Nombre de la Tarifa que se aplica por defecto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por de" & _
                "fecto para los documentos de compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtNombreCuentaProveedor
        '
        Me.TxtNombreCuentaProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaProveedor.DataBaseField = Nothing
        Me.TxtNombreCuentaProveedor.DataBaseValue = ""
        Me.TxtNombreCuentaProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCuentaProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCuentaProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuentaProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuentaProveedor.Location = New System.Drawing.Point(127, 21)
        Me.TxtNombreCuentaProveedor.Name = "TxtNombreCuentaProveedor"
        Me.TxtNombreCuentaProveedor.ReadOnly = True
        Me.TxtNombreCuentaProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaProveedor.RelatedForm = Nothing
        Me.TxtNombreCuentaProveedor.RelatedTable = Nothing
        Me.TxtNombreCuentaProveedor.Size = New System.Drawing.Size(149, 20)
        Me.TxtNombreCuentaProveedor.TabIndex = 4
        Me.TxtNombreCuentaProveedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaProveedor, "Descripción de la cuenta")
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
        Me.TxtNombreContrapartida.Location = New System.Drawing.Point(561, 21)
        Me.TxtNombreContrapartida.Name = "TxtNombreContrapartida"
        Me.TxtNombreContrapartida.ReadOnly = True
        Me.TxtNombreContrapartida.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreContrapartida.RelatedForm = Nothing
        Me.TxtNombreContrapartida.RelatedTable = Nothing
        Me.TxtNombreContrapartida.Size = New System.Drawing.Size(149, 20)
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
        Me.TxtNombreCuentaEfectos.Location = New System.Drawing.Point(127, 66)
        Me.TxtNombreCuentaEfectos.Name = "TxtNombreCuentaEfectos"
        Me.TxtNombreCuentaEfectos.ReadOnly = True
        Me.TxtNombreCuentaEfectos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaEfectos.RelatedForm = Nothing
        Me.TxtNombreCuentaEfectos.RelatedTable = Nothing
        Me.TxtNombreCuentaEfectos.Size = New System.Drawing.Size(149, 20)
        Me.TxtNombreCuentaEfectos.TabIndex = 18
        Me.TxtNombreCuentaEfectos.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaEfectos, "Descripción de la cuenta")
        '
        'TxtNombreCuentaIRPF
        '
        Me.TxtNombreCuentaIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaIRPF.DataBaseField = Nothing
        Me.TxtNombreCuentaIRPF.DataBaseValue = ""
        Me.TxtNombreCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCuentaIRPF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCuentaIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuentaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuentaIRPF.Location = New System.Drawing.Point(561, 66)
        Me.TxtNombreCuentaIRPF.Name = "TxtNombreCuentaIRPF"
        Me.TxtNombreCuentaIRPF.ReadOnly = True
        Me.TxtNombreCuentaIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaIRPF.RelatedForm = Nothing
        Me.TxtNombreCuentaIRPF.RelatedTable = Nothing
        Me.TxtNombreCuentaIRPF.Size = New System.Drawing.Size(149, 20)
        Me.TxtNombreCuentaIRPF.TabIndex = 25
        Me.TxtNombreCuentaIRPF.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaIRPF, "Descripción de la cuenta")
        '
        'TxtNombreCuentaSuplidos
        '
        Me.TxtNombreCuentaSuplidos.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaSuplidos.DataBaseField = Nothing
        Me.TxtNombreCuentaSuplidos.DataBaseValue = ""
        Me.TxtNombreCuentaSuplidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCuentaSuplidos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCuentaSuplidos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaSuplidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuentaSuplidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuentaSuplidos.Location = New System.Drawing.Point(127, 111)
        Me.TxtNombreCuentaSuplidos.Name = "TxtNombreCuentaSuplidos"
        Me.TxtNombreCuentaSuplidos.ReadOnly = True
        Me.TxtNombreCuentaSuplidos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaSuplidos.RelatedForm = Nothing
        Me.TxtNombreCuentaSuplidos.RelatedTable = Nothing
        Me.TxtNombreCuentaSuplidos.Size = New System.Drawing.Size(149, 20)
        Me.TxtNombreCuentaSuplidos.TabIndex = 32
        Me.TxtNombreCuentaSuplidos.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaSuplidos, "Descripción de la cuenta")
        '
        'TxtSubsector
        '
        Me.TxtSubsector.AutoFill = True
        Me.TxtSubsector.BackColor = System.Drawing.Color.Empty
        Me.TxtSubsector.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSubsector.DataBaseField = "SubSector"
        Me.TxtSubsector.DataBaseValue = ""
        Me.TxtSubsector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSubsector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSubsector.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSubsector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubsector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSubsector.Location = New System.Drawing.Point(303, 109)
        Me.TxtSubsector.MaxLength = 6
        Me.TxtSubsector.Name = "TxtSubsector"
        Me.TxtSubsector.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtSubsectorDeno
        Me.TxtSubsector.RelatedFields.Add(FieldRelation1)
        Me.TxtSubsector.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Clientes.FrmSubSectores)
        Me.TxtSubsector.RelatedTable = Me.TSubSectores
        Me.TxtSubsector.Size = New System.Drawing.Size(84, 20)
        Me.TxtSubsector.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtSubsector, "Código de subsector de actividad")
        Me.TSubSectores.MaxIdLenght = CType(6, Byte)
        Me.TSubSectores.QuickMaxRegisters = CType(30, Short)
        Me.TSubSectores.TableName = "SubSectores"
        '
        'TxtZona
        '
        Me.TxtZona.AutoFill = True
        Me.TxtZona.BackColor = System.Drawing.Color.Empty
        Me.TxtZona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtZona.DataBaseField = "Zona"
        Me.TxtZona.DataBaseValue = ""
        Me.TxtZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtZona.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtZona.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErrorProvider.SetIconPadding(Me.TxtZona, -20)
        Me.TxtZona.Location = New System.Drawing.Point(303, 21)
        Me.TxtZona.MaxLength = 4
        Me.TxtZona.Name = "TxtZona"
        Me.TxtZona.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtZonaDeno
        Me.TxtZona.RelatedFields.Add(FieldRelation2)
        Me.TxtZona.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Clientes.FrmZonas)
        Me.TxtZona.RelatedTable = Me.TZonas
        Me.TxtZona.Size = New System.Drawing.Size(84, 20)
        Me.TxtZona.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtZona, "Código de la zona")
        Me.TZonas.MaxIdLenght = CType(4, Byte)
        Me.TZonas.QuickMaxRegisters = CType(30, Short)
        Me.TZonas.TableName = "Zonas"
        '
        'LayOutGenereal
        '
        Me.LayOutGenereal.ColumnCount = 1
        Me.LayOutGenereal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayOutGenereal.Controls.Add(Me.Row04, 0, 3)
        Me.LayOutGenereal.Controls.Add(Me.Row03, 0, 2)
        Me.LayOutGenereal.Controls.Add(Me.Row01, 0, 0)
        Me.LayOutGenereal.Controls.Add(Me.Row02, 0, 1)
        Me.LayOutGenereal.Controls.Add(Me.Row05, 0, 4)
        Me.LayOutGenereal.Controls.Add(Me.Row07, 0, 5)
        Me.LayOutGenereal.Controls.Add(Me.DgvContactos, 0, 8)
        Me.LayOutGenereal.Controls.Add(Me.LblContactos, 0, 6)
        Me.LayOutGenereal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayOutGenereal.Location = New System.Drawing.Point(3, 3)
        Me.LayOutGenereal.Name = "LayOutGenereal"
        Me.LayOutGenereal.RowCount = 8
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 182.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.LayOutGenereal.Size = New System.Drawing.Size(870, 549)
        Me.LayOutGenereal.TabIndex = 0
        '
        'Row04
        '
        Me.Row04.ColumnCount = 6
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.Row04.Controls.Add(Me.TxtMovil, 2, 1)
        Me.Row04.Controls.Add(Me.LblMovil, 2, 0)
        Me.Row04.Controls.Add(Me.LblTlfs, 0, 0)
        Me.Row04.Controls.Add(Me.TxtFax, 1, 1)
        Me.Row04.Controls.Add(Me.CmdWebPage, 5, 1)
        Me.Row04.Controls.Add(Me.TxtWeb, 4, 1)
        Me.Row04.Controls.Add(Me.LblFax, 1, 0)
        Me.Row04.Controls.Add(Me.LblWeb, 4, 0)
        Me.Row04.Controls.Add(Me.TxtTelfs, 0, 1)
        Me.Row04.Controls.Add(Me.TxtEmail, 3, 1)
        Me.Row04.Controls.Add(Me.LblEmail, 3, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 135)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(870, 45)
        Me.Row04.TabIndex = 3
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = "Movil"
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(339, 21)
        Me.TxtMovil.MaxLength = 25
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(162, 20)
        Me.TxtMovil.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Número de teléfono Móvil de contácto")
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(339, 3)
        Me.LblMovil.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(162, 15)
        Me.LblMovil.TabIndex = 2
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTlfs
        '
        Me.LblTlfs.AutoSize = True
        Me.LblTlfs.BackColor = System.Drawing.SystemColors.Control
        Me.LblTlfs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTlfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTlfs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTlfs.Location = New System.Drawing.Point(3, 3)
        Me.LblTlfs.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTlfs.Name = "LblTlfs"
        Me.LblTlfs.Size = New System.Drawing.Size(162, 15)
        Me.LblTlfs.TabIndex = 0
        Me.LblTlfs.Text = "Teléfono(s)"
        Me.LblTlfs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFax
        '
        Me.TxtFax.BackColor = System.Drawing.Color.Empty
        Me.TxtFax.DataBaseField = "Fax"
        Me.TxtFax.DataBaseValue = ""
        Me.TxtFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFax.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFax.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFax.Location = New System.Drawing.Point(171, 21)
        Me.TxtFax.MaxLength = 45
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(162, 20)
        Me.TxtFax.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Número de FAX de contacto")
        '
        'CmdWebPage
        '
        Me.CmdWebPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdWebPage.Image = My.Resources.Resources.Web
        Me.CmdWebPage.Location = New System.Drawing.Point(841, 21)
        Me.CmdWebPage.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdWebPage.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdWebPage.Name = "CmdWebPage"
        Me.CmdWebPage.Size = New System.Drawing.Size(21, 21)
        Me.CmdWebPage.TabIndex = 10
        Me.CmdWebPage.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdWebPage, "Visitar sitio Web (F2)")
        '
        'TxtWeb
        '
        Me.TxtWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtWeb.DataBaseField = "Web"
        Me.TxtWeb.DataBaseValue = ""
        Me.TxtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtWeb.Location = New System.Drawing.Point(675, 21)
        Me.TxtWeb.MaxLength = 45
        Me.TxtWeb.Name = "TxtWeb"
        Me.TxtWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.RelatedForm = Nothing
        Me.TxtWeb.RelatedTable = Nothing
        Me.TxtWeb.Size = New System.Drawing.Size(162, 20)
        Me.TxtWeb.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtWeb, "Indica la URL de la página web del Acreedor / Proveedor")
        '
        'LblFax
        '
        Me.LblFax.AutoSize = True
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(171, 3)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(162, 15)
        Me.LblFax.TabIndex = 1
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblWeb
        '
        Me.LblWeb.AutoSize = True
        Me.LblWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeb.Location = New System.Drawing.Point(675, 3)
        Me.LblWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblWeb.Name = "LblWeb"
        Me.LblWeb.Size = New System.Drawing.Size(53, 13)
        Me.LblWeb.TabIndex = 4
        Me.LblWeb.Text = "Sitio Web"
        Me.LblWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelfs
        '
        Me.TxtTelfs.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.DataBaseField = "Tlfs"
        Me.TxtTelfs.DataBaseValue = ""
        Me.TxtTelfs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfs.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfs.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfs.Location = New System.Drawing.Point(3, 21)
        Me.TxtTelfs.MaxLength = 45
        Me.TxtTelfs.Name = "TxtTelfs"
        Me.TxtTelfs.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.RelatedForm = Nothing
        Me.TxtTelfs.RelatedTable = Nothing
        Me.TxtTelfs.Size = New System.Drawing.Size(162, 20)
        Me.TxtTelfs.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtTelfs, "Número(s) de teléfono de cabecera")
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(507, 21)
        Me.TxtEmail.MaxLength = 45
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(162, 20)
        Me.TxtEmail.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección e-mail de contacto para la correspondencia principal")
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(507, 3)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(36, 13)
        Me.LblEmail.TabIndex = 3
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 5
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
End Namespace
