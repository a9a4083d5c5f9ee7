Namespace Movimientos.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSII
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSII))
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsEnviarDatos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsVerSII = New System.Windows.Forms.ToolStripButton()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.TsCheckBoxes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsVerFactura = New System.Windows.Forms.ToolStripButton()
        Me.TsRegistroEnvio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsBloquearFacturas = New System.Windows.Forms.ToolStripButton()
        Me.LstFacturasEmitidas = New FENLEREN.Windows.BaseControls.ListView()
        Me.FE_TipoEnvio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_EstadoAEAT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_NumFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_DesdeFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_HastaFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_FechaFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_FechaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_NIFCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_Cliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_NombreFiscal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_BaseFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_IVAFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_ReqFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_TotalFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FE_Comentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpEmitidas = New System.Windows.Forms.TabPage()
        Me.TbpRecibidas = New System.Windows.Forms.TabPage()
        Me.LstFacturasRecibidas = New FENLEREN.Windows.BaseControls.ListView()
        Me.FR_TipoEnvio = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_EstadoAEAT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_NumFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_FechaFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_FechaValor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_FechaContable = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_NifProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_TipoTercero = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_Proveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_NombreFiscal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_BaseFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_IVAFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_REQFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_TotalFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FR_Comentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.TSii = New FENLEREN.Data.Movimientos.Contabilidad.SII()
        Me.TDetalleSII = New FENLEREN.Data.Movimientos.Contabilidad.DetalleSII()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblRecuento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblSelecionados = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainToolStrip.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpEmitidas.SuspendLayout()
        Me.TbpRecibidas.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsEnviarDatos, Me.ToolStripSeparator3, Me.TsVerSII, Me.TsBuscar, Me.TsCheckBoxes, Me.ToolStripSeparator1, Me.TsVerFactura, Me.TsRegistroEnvio, Me.ToolStripSeparator2, Me.TsBloquearFacturas})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(6, 0, 1, 0)
        Me.MainToolStrip.Size = New System.Drawing.Size(1135, 31)
        Me.MainToolStrip.TabIndex = 0
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsEnviarDatos
        '
        Me.TsEnviarDatos.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsEnviarDatos.Image = Global.FENLEREN.Windows.My.Resources.Resources.aeat
        Me.TsEnviarDatos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEnviarDatos.Name = "TsEnviarDatos"
        Me.TsEnviarDatos.Size = New System.Drawing.Size(100, 28)
        Me.TsEnviarDatos.Text = "Enviar Datos"
        Me.TsEnviarDatos.ToolTipText = "Enviar Datos (F5)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsVerSII
        '
        Me.TsVerSII.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsVerSII.Image = Global.FENLEREN.Windows.My.Resources.Resources.Web
        Me.TsVerSII.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerSII.Name = "TsVerSII"
        Me.TsVerSII.Size = New System.Drawing.Size(119, 28)
        Me.TsVerSII.Text = "Ver SII en la web"
        Me.TsVerSII.ToolTipText = "Muestra la página web del SII en la AEAT"
        '
        'TsBuscar
        '
        Me.TsBuscar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(70, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Buscar (F3)"
        '
        'TsCheckBoxes
        '
        Me.TsCheckBoxes.Image = Global.FENLEREN.Windows.My.Resources.Resources.CheckBoxes
        Me.TsCheckBoxes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCheckBoxes.Name = "TsCheckBoxes"
        Me.TsCheckBoxes.Size = New System.Drawing.Size(167, 28)
        Me.TsCheckBoxes.Text = "Alternar todas las marcas"
        Me.TsCheckBoxes.ToolTipText = "Marca (o descamarca) todos los elementos contenidos en la lista"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsVerFactura
        '
        Me.TsVerFactura.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView
        Me.TsVerFactura.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerFactura.Name = "TsVerFactura"
        Me.TsVerFactura.Size = New System.Drawing.Size(93, 28)
        Me.TsVerFactura.Text = "Ver Factura"
        Me.TsVerFactura.ToolTipText = "Muestra la factura seleccionada (F2)"
        '
        'TsRegistroEnvio
        '
        Me.TsRegistroEnvio.Image = Global.FENLEREN.Windows.My.Resources.Resources.Maestros
        Me.TsRegistroEnvio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRegistroEnvio.Name = "TsRegistroEnvio"
        Me.TsRegistroEnvio.Size = New System.Drawing.Size(110, 28)
        Me.TsRegistroEnvio.Text = "Registro Envío"
        Me.TsRegistroEnvio.ToolTipText = "Muestra el registro de envío de la factura seleccionada (SHIFT + F2)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsBloquearFacturas
        '
        Me.TsBloquearFacturas.Image = Global.FENLEREN.Windows.My.Resources.Resources.Deny
        Me.TsBloquearFacturas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBloquearFacturas.Name = "TsBloquearFacturas"
        Me.TsBloquearFacturas.Size = New System.Drawing.Size(129, 28)
        Me.TsBloquearFacturas.Text = "Bloquear Facturas"
        Me.TsBloquearFacturas.ToolTipText = "Bloquea las facturas seleccionadas para que no sean enviadas al SII (SHIFT + F12" & _
    ")"
        '
        'LstFacturasEmitidas
        '
        Me.LstFacturasEmitidas.AllowRemove = False
        Me.LstFacturasEmitidas.BackColor = System.Drawing.SystemColors.Window
        Me.LstFacturasEmitidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FE_TipoEnvio, Me.FE_EstadoAEAT, Me.FE_NumFactura, Me.FE_DesdeFra, Me.FE_HastaFra, Me.FE_FechaFra, Me.FE_FechaValor, Me.FE_NIFCliente, Me.FE_Cliente, Me.FE_NombreFiscal, Me.FE_BaseFactura, Me.FE_IVAFactura, Me.FE_ReqFactura, Me.FE_TotalFra, Me.FE_Comentario})
        Me.LstFacturasEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasEmitidas.FullRowSelect = True
        Me.LstFacturasEmitidas.HideSelection = False
        Me.LstFacturasEmitidas.Location = New System.Drawing.Point(3, 3)
        Me.LstFacturasEmitidas.Name = "LstFacturasEmitidas"
        Me.LstFacturasEmitidas.Size = New System.Drawing.Size(1121, 513)
        Me.LstFacturasEmitidas.TabIndex = 1
        Me.LstFacturasEmitidas.UseCompatibleStateImageBehavior = False
        Me.LstFacturasEmitidas.View = System.Windows.Forms.View.Details
        Me.LstFacturasEmitidas.VirtualCheckBoxes = True
        Me.LstFacturasEmitidas.VirtualMode = True
        '
        'FE_TipoEnvio
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_TipoEnvio, resources.GetString("FE_TipoEnvio.HeaderToolTip"))
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_TipoEnvio, "String")
        Me.FE_TipoEnvio.Text = "Envío"
        '
        'FE_EstadoAEAT
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_EstadoAEAT, resources.GetString("FE_EstadoAEAT.HeaderToolTip"))
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_EstadoAEAT, "String")
        Me.FE_EstadoAEAT.Text = "Estado AEAT"
        Me.FE_EstadoAEAT.Width = 94
        '
        'FE_NumFactura
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_NumFactura, "Número de factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_NumFactura, "String")
        Me.FE_NumFactura.Text = "Nº Factura"
        Me.FE_NumFactura.Width = 80
        '
        'FE_DesdeFra
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_DesdeFra, "En los asientos resument de factura, indica el primer número de factura.")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_DesdeFra, "String")
        Me.FE_DesdeFra.Text = "Desde Fra"
        Me.FE_DesdeFra.Width = 73
        '
        'FE_HastaFra
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_HastaFra, "En los asientos resument de factura, indica el último número de factura.")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_HastaFra, "String")
        Me.FE_HastaFra.Text = "Hasta Fra"
        '
        'FE_FechaFra
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_FechaFra, "Fecha de emisión de la factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_FechaFra, "DateTime")
        Me.FE_FechaFra.Text = "Fecha Fra."
        '
        'FE_FechaValor
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_FechaValor, "Fecha en la que se incluye la factura en el modelo declarativo de IVA")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_FechaValor, "DateTime")
        Me.FE_FechaValor.Text = "Fecha Valor"
        '
        'FE_NIFCliente
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_NIFCliente, "En las facturas emitidas, NIF del receptor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En las facturas recibidas, NIF " & _
        "del emisor.")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_NIFCliente, "String")
        Me.FE_NIFCliente.Text = "NIF / DNI"
        '
        'FE_Cliente
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_Cliente, "Código de la cuenta de Cliente, Proveedor o Acreedor asociada con la factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_Cliente, "String")
        Me.FE_Cliente.Text = "ID Cuenta"
        Me.FE_Cliente.Width = 81
        '
        'FE_NombreFiscal
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_NombreFiscal, "")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_NombreFiscal, "String")
        Me.FE_NombreFiscal.Text = "Nombre Fiscal"
        Me.FE_NombreFiscal.Width = 99
        '
        'FE_BaseFactura
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_BaseFactura, "Base imponible de la factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_BaseFactura, "Decimal")
        Me.FE_BaseFactura.Text = "Base Imponible"
        Me.FE_BaseFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FE_BaseFactura.Width = 91
        '
        'FE_IVAFactura
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_IVAFactura, "Importe TOTAl de todos los IVAS aplicables a la factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_IVAFactura, "Decimal")
        Me.FE_IVAFactura.Text = "Importe IVA"
        Me.FE_IVAFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FE_IVAFactura.Width = 76
        '
        'FE_ReqFactura
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_ReqFactura, "Importe total del Recargo de Equivalencia aplicable a la factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_ReqFactura, "Decimal")
        Me.FE_ReqFactura.Text = "Importe Recargo"
        Me.FE_ReqFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FE_ReqFactura.Width = 75
        '
        'FE_TotalFra
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_TotalFra, "Importe líquido de la factura")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_TotalFra, "Decimal")
        Me.FE_TotalFra.Text = "Importe Líquido"
        Me.FE_TotalFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FE_TotalFra.Width = 74
        '
        'FE_Comentario
        '
        Me.LstFacturasEmitidas.SetHeaderToolTip(Me.FE_Comentario, "Concepto de venta que se trasladará al SII")
        Me.LstFacturasEmitidas.SetSortDataType(Me.FE_Comentario, "String")
        Me.FE_Comentario.Text = "Comentario"
        '
        'MainTabControl
        '
        Me.MainTabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.MainTabControl.Controls.Add(Me.TbpEmitidas)
        Me.MainTabControl.Controls.Add(Me.TbpRecibidas)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.ItemSize = New System.Drawing.Size(62, 23)
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1135, 550)
        Me.MainTabControl.TabIndex = 2
        '
        'TbpEmitidas
        '
        Me.TbpEmitidas.Controls.Add(Me.LstFacturasEmitidas)
        Me.TbpEmitidas.Location = New System.Drawing.Point(4, 27)
        Me.TbpEmitidas.Name = "TbpEmitidas"
        Me.TbpEmitidas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpEmitidas.Size = New System.Drawing.Size(1127, 519)
        Me.TbpEmitidas.TabIndex = 0
        Me.TbpEmitidas.Text = "Facturas Emitidas"
        Me.TbpEmitidas.UseVisualStyleBackColor = True
        '
        'TbpRecibidas
        '
        Me.TbpRecibidas.Controls.Add(Me.LstFacturasRecibidas)
        Me.TbpRecibidas.Location = New System.Drawing.Point(4, 27)
        Me.TbpRecibidas.Name = "TbpRecibidas"
        Me.TbpRecibidas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpRecibidas.Size = New System.Drawing.Size(1127, 519)
        Me.TbpRecibidas.TabIndex = 1
        Me.TbpRecibidas.Text = "Facturas Recibidas"
        Me.TbpRecibidas.UseVisualStyleBackColor = True
        '
        'LstFacturasRecibidas
        '
        Me.LstFacturasRecibidas.AllowRemove = False
        Me.LstFacturasRecibidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FR_TipoEnvio, Me.FR_EstadoAEAT, Me.FR_NumFactura, Me.FR_FechaFra, Me.FR_FechaValor, Me.FR_FechaContable, Me.FR_NifProveedor, Me.FR_TipoTercero, Me.FR_Proveedor, Me.FR_NombreFiscal, Me.FR_BaseFactura, Me.FR_IVAFactura, Me.FR_REQFactura, Me.FR_TotalFra, Me.FR_Comentario})
        Me.LstFacturasRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasRecibidas.FullRowSelect = True
        Me.LstFacturasRecibidas.HideSelection = False
        Me.LstFacturasRecibidas.Location = New System.Drawing.Point(3, 3)
        Me.LstFacturasRecibidas.Name = "LstFacturasRecibidas"
        Me.LstFacturasRecibidas.Size = New System.Drawing.Size(1121, 513)
        Me.LstFacturasRecibidas.TabIndex = 2
        Me.LstFacturasRecibidas.UseCompatibleStateImageBehavior = False
        Me.LstFacturasRecibidas.View = System.Windows.Forms.View.Details
        Me.LstFacturasRecibidas.VirtualCheckBoxes = True
        Me.LstFacturasRecibidas.VirtualMode = True
        '
        'FR_TipoEnvio
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_TipoEnvio, resources.GetString("FR_TipoEnvio.HeaderToolTip"))
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_TipoEnvio, "String")
        Me.FR_TipoEnvio.Text = "Envío"
        '
        'FR_EstadoAEAT
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_EstadoAEAT, resources.GetString("FR_EstadoAEAT.HeaderToolTip"))
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_EstadoAEAT, "String")
        Me.FR_EstadoAEAT.Text = "Estado AEAT"
        Me.FR_EstadoAEAT.Width = 94
        '
        'FR_NumFactura
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_NumFactura, "Número de factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_NumFactura, "String")
        Me.FR_NumFactura.Text = "Nº Factura"
        Me.FR_NumFactura.Width = 80
        '
        'FR_FechaFra
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_FechaFra, "Fecha de emisión de la factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_FechaFra, "DateTime")
        Me.FR_FechaFra.Text = "Fecha Fra."
        '
        'FR_FechaValor
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_FechaValor, "Fecha en la que se incluye la factura en el modelo declarativo de IVA")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_FechaValor, "DateTime")
        Me.FR_FechaValor.Text = "Fecha Valor"
        '
        'FR_FechaContable
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_FechaContable, "Fecha en la que se asienta la factura en la contabilidad")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_FechaContable, "DateTime")
        Me.FR_FechaContable.Text = "Fecha Cont."
        '
        'FR_NifProveedor
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_NifProveedor, "En las facturas emitidas, NIF del receptor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En las facturas recibidas, NIF " & _
        "del emisor.")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_NifProveedor, "String")
        Me.FR_NifProveedor.Text = "NIF / DNI"
        '
        'FR_TipoTercero
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_TipoTercero, "Indica el tipo de registro de terceros con el que se relaciona la factura.")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_TipoTercero, "String")
        Me.FR_TipoTercero.Text = "Tipo"
        '
        'FR_Proveedor
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_Proveedor, "Código de la cuenta de Cliente, Proveedor o Acreedor asociada con la factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_Proveedor, "String")
        Me.FR_Proveedor.Text = "ID Cuenta"
        Me.FR_Proveedor.Width = 81
        '
        'FR_NombreFiscal
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_NombreFiscal, "")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_NombreFiscal, "String")
        Me.FR_NombreFiscal.Text = "Nombre Fiscal"
        Me.FR_NombreFiscal.Width = 99
        '
        'FR_BaseFactura
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_BaseFactura, "Base imponible de la factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_BaseFactura, "Decimal")
        Me.FR_BaseFactura.Text = "Base Imponible"
        Me.FR_BaseFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FR_BaseFactura.Width = 91
        '
        'FR_IVAFactura
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_IVAFactura, "Importe TOTAl de todos los IVAS aplicables a la factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_IVAFactura, "Decimal")
        Me.FR_IVAFactura.Text = "Importe IVA"
        Me.FR_IVAFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FR_IVAFactura.Width = 76
        '
        'FR_REQFactura
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_REQFactura, "Importe total del Recargo de Equivalencia aplicable a la factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_REQFactura, "Decimal")
        Me.FR_REQFactura.Text = "Importe Recargo"
        Me.FR_REQFactura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FR_REQFactura.Width = 75
        '
        'FR_TotalFra
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_TotalFra, "Importe líquido de la factura")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_TotalFra, "Decimal")
        Me.FR_TotalFra.Text = "Importe Líquido"
        Me.FR_TotalFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FR_TotalFra.Width = 74
        '
        'FR_Comentario
        '
        Me.LstFacturasRecibidas.SetHeaderToolTip(Me.FR_Comentario, "Concepto de venta que se trasladará al SII")
        Me.LstFacturasRecibidas.SetSortDataType(Me.FR_Comentario, "String")
        Me.FR_Comentario.Text = "Comentario"
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'TSii
        '
        Me.TSii.MaxIdLenght = CType(10, Byte)
        Me.TSii.QuickMaxRegisters = CType(30, Short)
        Me.TSii.TableName = "SII"
        '
        'TDetalleSII
        '
        Me.TDetalleSII.MaxIdLenght = CType(10, Byte)
        Me.TDetalleSII.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleSII.TableName = "DetalleSII"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblRecuento, Me.LblSelecionados})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 581)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1135, 24)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LblRecuento
        '
        Me.LblRecuento.Name = "LblRecuento"
        Me.LblRecuento.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LblRecuento.Size = New System.Drawing.Size(123, 19)
        Me.LblRecuento.Text = "0 registros en la lista"
        '
        'LblSelecionados
        '
        Me.LblSelecionados.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.LblSelecionados.Name = "LblSelecionados"
        Me.LblSelecionados.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LblSelecionados.Size = New System.Drawing.Size(103, 19)
        Me.LblSelecionados.Text = "0 Seleccionados"
        '
        'FrmSII
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1135, 605)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MainToolStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Name = "FrmSII"
        Me.Text = "Suministro Inmediato de Información (SII)"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpEmitidas.ResumeLayout(False)
        Me.TbpRecibidas.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsEnviarDatos As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsCheckBoxes As System.Windows.Forms.ToolStripButton
    Friend WithEvents LstFacturasEmitidas As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents FE_TipoEnvio As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_EstadoAEAT As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_NumFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_FechaFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_FechaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_NIFCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_Cliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_NombreFiscal As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_BaseFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_IVAFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_ReqFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_TotalFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_Comentario As System.Windows.Forms.ColumnHeader
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpEmitidas As System.Windows.Forms.TabPage
    Friend WithEvents TbpRecibidas As System.Windows.Forms.TabPage
    Friend WithEvents LstFacturasRecibidas As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents FR_TipoEnvio As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_EstadoAEAT As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_NumFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_FechaFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_FechaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_FechaContable As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_NifProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_TipoTercero As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_Proveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_NombreFiscal As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_BaseFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_IVAFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_REQFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_TotalFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents FR_Comentario As System.Windows.Forms.ColumnHeader
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
    Friend WithEvents FE_DesdeFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents FE_HastaFra As System.Windows.Forms.ColumnHeader
    Friend WithEvents TSii As FENLEREN.Data.Movimientos.Contabilidad.SII
    Friend WithEvents TDetalleSII As FENLEREN.Data.Movimientos.Contabilidad.DetalleSII
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsRegistroEnvio As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsVerFactura As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsBloquearFacturas As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsVerSII As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LblRecuento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblSelecionados As System.Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
