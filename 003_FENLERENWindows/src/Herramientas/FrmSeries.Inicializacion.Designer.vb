Namespace Herramientas
Partial Class FrmSeries
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSeries))
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TSeries = New FENLEREN.Data.Maestros.Otros.Series
        Me.GbTicketsNormal = New System.Windows.Forms.GroupBox
        Me.CmbPrinterTicket = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateRegalo = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblTemplateRegalo = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTemplateTicket = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterTicket = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplateTicket = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTemplateReservas = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblTemplateReservas = New FENLEREN.Windows.BaseControls.Label
        Me.GbTicketsA4 = New System.Windows.Forms.GroupBox
        Me.CmbPrinterTicketA4 = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateTicketA4 = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterTicketA4 = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplateTicketA4 = New FENLEREN.Windows.BaseControls.Label
        Me.GbPresupuestoVenta = New System.Windows.Forms.GroupBox
        Me.CmbPrinterPresupVenta = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplatePresupVenta = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterPresupVenta = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplatePresupVenta = New FENLEREN.Windows.BaseControls.Label
        Me.GbPedidoCliente = New System.Windows.Forms.GroupBox
        Me.CmbPrinterPedCli = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplatePedCli = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterPedCli = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplatePedCli = New FENLEREN.Windows.BaseControls.Label
        Me.GbAlbaranVenta = New System.Windows.Forms.GroupBox
        Me.CmbPrinterAlbVenta = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateAlbVenta = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterAlbVenta = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplateAlbVenta = New FENLEREN.Windows.BaseControls.Label
        Me.GbFacturaVenta = New System.Windows.Forms.GroupBox
        Me.CmbPrinterFactVenta = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateFactVenta = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterFactVenta = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplateFactVenta = New FENLEREN.Windows.BaseControls.Label
        Me.GbPedidoProveedor = New System.Windows.Forms.GroupBox
        Me.CmbPrinterPedProv = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplatePedProv = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterPedProv = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplatePedProv = New FENLEREN.Windows.BaseControls.Label
        Me.GbAlbaranCompra = New System.Windows.Forms.GroupBox
        Me.CmbPrinterAlbCompra = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateAlbCompra = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterAlbCompra = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplateAlbCompra = New FENLEREN.Windows.BaseControls.Label
        Me.GbDevolucionCompra = New System.Windows.Forms.GroupBox
        Me.CmbPrinterDevCompra = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateDevCompra = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterDevCompra = New FENLEREN.Windows.BaseControls.Label
        Me.LblTemplateDevCompra = New FENLEREN.Windows.BaseControls.Label
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.PnVentas = New System.Windows.Forms.Panel
        Me.PnCompras = New System.Windows.Forms.Panel
        Me.PnOtros = New System.Windows.Forms.Panel
        Me.GbTraspasosAlmacen = New System.Windows.Forms.GroupBox
        Me.CmbPrinterTraspasos = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateTraspasoAlm = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label
        Me.Label3 = New FENLEREN.Windows.BaseControls.Label
        Me.BgTraspasosMovimientos = New System.Windows.Forms.GroupBox
        Me.CmbPrinterMovimientos = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateMovAlmacen = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblPrinterTraspMovto = New FENLEREN.Windows.BaseControls.Label
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label
        Me.PnTpv = New System.Windows.Forms.Panel
        Me.GbVales = New System.Windows.Forms.GroupBox
        Me.CmbPrinterVales = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateVales = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Label4 = New FENLEREN.Windows.BaseControls.Label
        Me.Label5 = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCajon = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblCajon = New FENLEREN.Windows.BaseControls.Label
        Me.GbExportaContabilidad = New System.Windows.Forms.GroupBox
        Me.TxtExportaVentas = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblExportaVentas = New FENLEREN.Windows.BaseControls.Label
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.TbpAlmacen = New System.Windows.Forms.TabPage
        Me.TbpTPV = New System.Windows.Forms.TabPage
        Me.TlpTPV = New System.Windows.Forms.TableLayoutPanel
        Me.PnReservas = New System.Windows.Forms.Panel
        Me.GbCierreA4 = New System.Windows.Forms.GroupBox
        Me.CmbPrinterCierreA4 = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateCierreA4 = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Label8 = New FENLEREN.Windows.BaseControls.Label
        Me.Label9 = New FENLEREN.Windows.BaseControls.Label
        Me.GbCierreCaja = New System.Windows.Forms.GroupBox
        Me.CmbPrinterCierre = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbTemplateCierre = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Label6 = New FENLEREN.Windows.BaseControls.Label
        Me.Label7 = New FENLEREN.Windows.BaseControls.Label
        Me.GbReservas = New System.Windows.Forms.GroupBox
        Me.LblPrinterReservas = New FENLEREN.Windows.BaseControls.Label
        Me.CmbPrinterReservas = New FENLEREN.Windows.BaseControls.ComboBox
        Me.PnOtrasConfiguraciones = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TbpContabilidad = New System.Windows.Forms.TabPage
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbTicketsNormal.SuspendLayout()
        Me.GbTicketsA4.SuspendLayout()
        Me.GbPresupuestoVenta.SuspendLayout()
        Me.GbPedidoCliente.SuspendLayout()
        Me.GbAlbaranVenta.SuspendLayout()
        Me.GbFacturaVenta.SuspendLayout()
        Me.GbPedidoProveedor.SuspendLayout()
        Me.GbAlbaranCompra.SuspendLayout()
        Me.GbDevolucionCompra.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.PnVentas.SuspendLayout()
        Me.PnCompras.SuspendLayout()
        Me.PnOtros.SuspendLayout()
        Me.GbTraspasosAlmacen.SuspendLayout()
        Me.BgTraspasosMovimientos.SuspendLayout()
        Me.PnTpv.SuspendLayout()
        Me.GbVales.SuspendLayout()
        Me.GbExportaContabilidad.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpAlmacen.SuspendLayout()
        Me.TbpTPV.SuspendLayout()
        Me.TlpTPV.SuspendLayout()
        Me.PnReservas.SuspendLayout()
        Me.GbCierreA4.SuspendLayout()
        Me.GbCierreCaja.SuspendLayout()
        Me.GbReservas.SuspendLayout()
        Me.PnOtrasConfiguraciones.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TbpContabilidad.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(12, 35)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(71, 13)
        Me.LblCodigo.TabIndex = 1
        Me.LblCodigo.Text = "Número Serie"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.AutoFill = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(12, 51)
        Me.TxtCodigo.MaxLength = 4
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(99, 20)
        Me.TxtCodigo.SpecialChars = "\/\-\*"
        Me.TxtCodigo.TabIndex = 2
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(117, 35)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(63, 13)
        Me.LblDescripcion.TabIndex = 3
        Me.LblDescripcion.Text = "Descripción"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDescripcion.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.DataBaseField = "Nombre"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.IsRequired = True
        Me.TxtDescripcion.Location = New System.Drawing.Point(117, 51)
        Me.TxtDescripcion.MaxLength = 40
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(769, 20)
        Me.TxtDescripcion.TabIndex = 4
        '
        'TSeries
        '
        Me.TSeries.FixedLenght = False
        Me.TSeries.MaxIdLenght = CType(4, Byte)
        Me.TSeries.QuickMaxRegisters = 30
        Me.TSeries.TableName = "Series"
        '
        'GbTicketsNormal
        '
        Me.GbTicketsNormal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbTicketsNormal.Controls.Add(Me.CmbPrinterTicket)
        Me.GbTicketsNormal.Controls.Add(Me.CmbTemplateRegalo)
        Me.GbTicketsNormal.Controls.Add(Me.LblTemplateRegalo)
        Me.GbTicketsNormal.Controls.Add(Me.CmbTemplateTicket)
        Me.GbTicketsNormal.Controls.Add(Me.LblPrinterTicket)
        Me.GbTicketsNormal.Controls.Add(Me.LblTemplateTicket)
        Me.GbTicketsNormal.Location = New System.Drawing.Point(7, 3)
        Me.GbTicketsNormal.Name = "GbTicketsNormal"
        Me.GbTicketsNormal.Size = New System.Drawing.Size(272, 149)
        Me.GbTicketsNormal.TabIndex = 0
        Me.GbTicketsNormal.TabStop = False
        Me.GbTicketsNormal.Text = "Tickets (Normal)"
        '
        'CmbPrinterTicket
        '
        Me.CmbPrinterTicket.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterTicket.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterTicket.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterTicket.DataBaseField = "Impresora_Tickets"
        Me.CmbPrinterTicket.DataBaseValue = ""
        Me.CmbPrinterTicket.EnableClear = True
        Me.CmbPrinterTicket.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterTicket.FormattingEnabled = True
        Me.CmbPrinterTicket.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterTicket.MaxLength = 200
        Me.CmbPrinterTicket.Name = "CmbPrinterTicket"
        Me.CmbPrinterTicket.RelatedForm = Nothing
        Me.CmbPrinterTicket.Size = New System.Drawing.Size(257, 21)
        Me.CmbPrinterTicket.TabIndex = 1
        '
        'CmbTemplateRegalo
        '
        Me.CmbTemplateRegalo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateRegalo.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateRegalo.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateRegalo.DataBaseField = "Plantilla_Regalo"
        Me.CmbTemplateRegalo.DataBaseValue = Nothing
        Me.CmbTemplateRegalo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateRegalo.EnableClear = True
        Me.CmbTemplateRegalo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateRegalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateRegalo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateRegalo.FormattingEnabled = True
        Me.CmbTemplateRegalo.Location = New System.Drawing.Point(9, 118)
        Me.CmbTemplateRegalo.Name = "CmbTemplateRegalo"
        Me.CmbTemplateRegalo.RelatedForm = Nothing
        Me.CmbTemplateRegalo.Size = New System.Drawing.Size(257, 21)
        Me.CmbTemplateRegalo.TabIndex = 5
        '
        'LblTemplateRegalo
        '
        Me.LblTemplateRegalo.AutoSize = True
        Me.LblTemplateRegalo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateRegalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateRegalo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateRegalo.Location = New System.Drawing.Point(6, 102)
        Me.LblTemplateRegalo.Name = "LblTemplateRegalo"
        Me.LblTemplateRegalo.Size = New System.Drawing.Size(128, 13)
        Me.LblTemplateRegalo.TabIndex = 4
        Me.LblTemplateRegalo.Text = "Plantilla de Ticket Regalo"
        Me.LblTemplateRegalo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTemplateTicket
        '
        Me.CmbTemplateTicket.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateTicket.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateTicket.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateTicket.DataBaseField = "Plantilla_Tickets"
        Me.CmbTemplateTicket.DataBaseValue = Nothing
        Me.CmbTemplateTicket.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateTicket.EnableClear = True
        Me.CmbTemplateTicket.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateTicket.FormattingEnabled = True
        Me.CmbTemplateTicket.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateTicket.Name = "CmbTemplateTicket"
        Me.CmbTemplateTicket.RelatedForm = Nothing
        Me.CmbTemplateTicket.Size = New System.Drawing.Size(257, 21)
        Me.CmbTemplateTicket.TabIndex = 3
        '
        'LblPrinterTicket
        '
        Me.LblPrinterTicket.AutoSize = True
        Me.LblPrinterTicket.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterTicket.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterTicket.Name = "LblPrinterTicket"
        Me.LblPrinterTicket.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterTicket.TabIndex = 0
        Me.LblPrinterTicket.Text = "Impresora por Defecto"
        Me.LblPrinterTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplateTicket
        '
        Me.LblTemplateTicket.AutoSize = True
        Me.LblTemplateTicket.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateTicket.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplateTicket.Name = "LblTemplateTicket"
        Me.LblTemplateTicket.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplateTicket.TabIndex = 2
        Me.LblTemplateTicket.Text = "Plantilla por defecto"
        Me.LblTemplateTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTemplateReservas
        '
        Me.CmbTemplateReservas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateReservas.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateReservas.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateReservas.DataBaseField = "Plantilla_Reservas"
        Me.CmbTemplateReservas.DataBaseValue = Nothing
        Me.CmbTemplateReservas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateReservas.EnableClear = True
        Me.CmbTemplateReservas.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateReservas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateReservas.FormattingEnabled = True
        Me.CmbTemplateReservas.Location = New System.Drawing.Point(9, 83)
        Me.CmbTemplateReservas.MaxLength = 3
        Me.CmbTemplateReservas.Name = "CmbTemplateReservas"
        Me.CmbTemplateReservas.RelatedForm = Nothing
        Me.CmbTemplateReservas.Size = New System.Drawing.Size(257, 21)
        Me.CmbTemplateReservas.TabIndex = 7
        '
        'LblTemplateReservas
        '
        Me.LblTemplateReservas.AutoSize = True
        Me.LblTemplateReservas.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateReservas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateReservas.Location = New System.Drawing.Point(6, 67)
        Me.LblTemplateReservas.Name = "LblTemplateReservas"
        Me.LblTemplateReservas.Size = New System.Drawing.Size(106, 13)
        Me.LblTemplateReservas.TabIndex = 6
        Me.LblTemplateReservas.Text = "Plantilla de Reservas"
        Me.LblTemplateReservas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbTicketsA4
        '
        Me.GbTicketsA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbTicketsA4.Controls.Add(Me.CmbPrinterTicketA4)
        Me.GbTicketsA4.Controls.Add(Me.CmbTemplateTicketA4)
        Me.GbTicketsA4.Controls.Add(Me.LblPrinterTicketA4)
        Me.GbTicketsA4.Controls.Add(Me.LblTemplateTicketA4)
        Me.GbTicketsA4.Location = New System.Drawing.Point(7, 158)
        Me.GbTicketsA4.Name = "GbTicketsA4"
        Me.GbTicketsA4.Size = New System.Drawing.Size(272, 112)
        Me.GbTicketsA4.TabIndex = 1
        Me.GbTicketsA4.TabStop = False
        Me.GbTicketsA4.Text = "Tickets (A4)"
        '
        'CmbPrinterTicketA4
        '
        Me.CmbPrinterTicketA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterTicketA4.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterTicketA4.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterTicketA4.DataBaseField = "Impresora_TicketA4"
        Me.CmbPrinterTicketA4.DataBaseValue = ""
        Me.CmbPrinterTicketA4.EnableClear = True
        Me.CmbPrinterTicketA4.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterTicketA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterTicketA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterTicketA4.FormattingEnabled = True
        Me.CmbPrinterTicketA4.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterTicketA4.MaxLength = 200
        Me.CmbPrinterTicketA4.Name = "CmbPrinterTicketA4"
        Me.CmbPrinterTicketA4.RelatedForm = Nothing
        Me.CmbPrinterTicketA4.Size = New System.Drawing.Size(257, 21)
        Me.CmbPrinterTicketA4.TabIndex = 1
        '
        'CmbTemplateTicketA4
        '
        Me.CmbTemplateTicketA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateTicketA4.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateTicketA4.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateTicketA4.DataBaseField = "Plantilla_TicketA4"
        Me.CmbTemplateTicketA4.DataBaseValue = Nothing
        Me.CmbTemplateTicketA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateTicketA4.EnableClear = True
        Me.CmbTemplateTicketA4.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateTicketA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateTicketA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateTicketA4.FormattingEnabled = True
        Me.CmbTemplateTicketA4.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateTicketA4.Name = "CmbTemplateTicketA4"
        Me.CmbTemplateTicketA4.RelatedForm = Nothing
        Me.CmbTemplateTicketA4.Size = New System.Drawing.Size(257, 21)
        Me.CmbTemplateTicketA4.TabIndex = 3
        '
        'LblPrinterTicketA4
        '
        Me.LblPrinterTicketA4.AutoSize = True
        Me.LblPrinterTicketA4.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterTicketA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterTicketA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterTicketA4.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterTicketA4.Name = "LblPrinterTicketA4"
        Me.LblPrinterTicketA4.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterTicketA4.TabIndex = 0
        Me.LblPrinterTicketA4.Text = "Impresora por Defecto"
        Me.LblPrinterTicketA4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplateTicketA4
        '
        Me.LblTemplateTicketA4.AutoSize = True
        Me.LblTemplateTicketA4.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateTicketA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateTicketA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateTicketA4.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplateTicketA4.Name = "LblTemplateTicketA4"
        Me.LblTemplateTicketA4.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplateTicketA4.TabIndex = 2
        Me.LblTemplateTicketA4.Text = "Plantilla por defecto"
        Me.LblTemplateTicketA4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbPresupuestoVenta
        '
        Me.GbPresupuestoVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbPresupuestoVenta.Controls.Add(Me.CmbPrinterPresupVenta)
        Me.GbPresupuestoVenta.Controls.Add(Me.CmbTemplatePresupVenta)
        Me.GbPresupuestoVenta.Controls.Add(Me.LblPrinterPresupVenta)
        Me.GbPresupuestoVenta.Controls.Add(Me.LblTemplatePresupVenta)
        Me.GbPresupuestoVenta.Location = New System.Drawing.Point(3, 3)
        Me.GbPresupuestoVenta.Name = "GbPresupuestoVenta"
        Me.GbPresupuestoVenta.Size = New System.Drawing.Size(276, 112)
        Me.GbPresupuestoVenta.TabIndex = 0
        Me.GbPresupuestoVenta.TabStop = False
        Me.GbPresupuestoVenta.Text = "Presupuesto de Venta"
        '
        'CmbPrinterPresupVenta
        '
        Me.CmbPrinterPresupVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterPresupVenta.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterPresupVenta.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterPresupVenta.DataBaseField = "Impresora_Presupuestos"
        Me.CmbPrinterPresupVenta.DataBaseValue = ""
        Me.CmbPrinterPresupVenta.EnableClear = True
        Me.CmbPrinterPresupVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterPresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterPresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterPresupVenta.FormattingEnabled = True
        Me.CmbPrinterPresupVenta.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterPresupVenta.MaxLength = 200
        Me.CmbPrinterPresupVenta.Name = "CmbPrinterPresupVenta"
        Me.CmbPrinterPresupVenta.RelatedForm = Nothing
        Me.CmbPrinterPresupVenta.Size = New System.Drawing.Size(261, 21)
        Me.CmbPrinterPresupVenta.TabIndex = 1
        '
        'CmbTemplatePresupVenta
        '
        Me.CmbTemplatePresupVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplatePresupVenta.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplatePresupVenta.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplatePresupVenta.DataBaseField = "Plantilla_Presupuestos"
        Me.CmbTemplatePresupVenta.DataBaseValue = Nothing
        Me.CmbTemplatePresupVenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplatePresupVenta.EnableClear = True
        Me.CmbTemplatePresupVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplatePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplatePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplatePresupVenta.FormattingEnabled = True
        Me.CmbTemplatePresupVenta.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplatePresupVenta.Name = "CmbTemplatePresupVenta"
        Me.CmbTemplatePresupVenta.RelatedForm = Nothing
        Me.CmbTemplatePresupVenta.Size = New System.Drawing.Size(261, 21)
        Me.CmbTemplatePresupVenta.TabIndex = 3
        '
        'LblPrinterPresupVenta
        '
        Me.LblPrinterPresupVenta.AutoSize = True
        Me.LblPrinterPresupVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterPresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterPresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterPresupVenta.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterPresupVenta.Name = "LblPrinterPresupVenta"
        Me.LblPrinterPresupVenta.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterPresupVenta.TabIndex = 0
        Me.LblPrinterPresupVenta.Text = "Impresora por Defecto"
        Me.LblPrinterPresupVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplatePresupVenta
        '
        Me.LblTemplatePresupVenta.AutoSize = True
        Me.LblTemplatePresupVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplatePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplatePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplatePresupVenta.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplatePresupVenta.Name = "LblTemplatePresupVenta"
        Me.LblTemplatePresupVenta.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplatePresupVenta.TabIndex = 2
        Me.LblTemplatePresupVenta.Text = "Plantilla por defecto"
        Me.LblTemplatePresupVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbPedidoCliente
        '
        Me.GbPedidoCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbPedidoCliente.Controls.Add(Me.CmbPrinterPedCli)
        Me.GbPedidoCliente.Controls.Add(Me.CmbTemplatePedCli)
        Me.GbPedidoCliente.Controls.Add(Me.LblPrinterPedCli)
        Me.GbPedidoCliente.Controls.Add(Me.LblTemplatePedCli)
        Me.GbPedidoCliente.Location = New System.Drawing.Point(3, 121)
        Me.GbPedidoCliente.Name = "GbPedidoCliente"
        Me.GbPedidoCliente.Size = New System.Drawing.Size(276, 112)
        Me.GbPedidoCliente.TabIndex = 1
        Me.GbPedidoCliente.TabStop = False
        Me.GbPedidoCliente.Text = "Pedido de Cliente"
        '
        'CmbPrinterPedCli
        '
        Me.CmbPrinterPedCli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterPedCli.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterPedCli.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterPedCli.DataBaseField = "Impresora_PedCli"
        Me.CmbPrinterPedCli.DataBaseValue = ""
        Me.CmbPrinterPedCli.EnableClear = True
        Me.CmbPrinterPedCli.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterPedCli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterPedCli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterPedCli.FormattingEnabled = True
        Me.CmbPrinterPedCli.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterPedCli.MaxLength = 200
        Me.CmbPrinterPedCli.Name = "CmbPrinterPedCli"
        Me.CmbPrinterPedCli.RelatedForm = Nothing
        Me.CmbPrinterPedCli.Size = New System.Drawing.Size(261, 21)
        Me.CmbPrinterPedCli.TabIndex = 1
        '
        'CmbTemplatePedCli
        '
        Me.CmbTemplatePedCli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplatePedCli.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplatePedCli.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplatePedCli.DataBaseField = "Plantilla_PedCli"
        Me.CmbTemplatePedCli.DataBaseValue = Nothing
        Me.CmbTemplatePedCli.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplatePedCli.EnableClear = True
        Me.CmbTemplatePedCli.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplatePedCli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplatePedCli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplatePedCli.FormattingEnabled = True
        Me.CmbTemplatePedCli.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplatePedCli.Name = "CmbTemplatePedCli"
        Me.CmbTemplatePedCli.RelatedForm = Nothing
        Me.CmbTemplatePedCli.Size = New System.Drawing.Size(261, 21)
        Me.CmbTemplatePedCli.TabIndex = 3
        '
        'LblPrinterPedCli
        '
        Me.LblPrinterPedCli.AutoSize = True
        Me.LblPrinterPedCli.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterPedCli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterPedCli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterPedCli.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterPedCli.Name = "LblPrinterPedCli"
        Me.LblPrinterPedCli.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterPedCli.TabIndex = 0
        Me.LblPrinterPedCli.Text = "Impresora por Defecto"
        Me.LblPrinterPedCli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplatePedCli
        '
        Me.LblTemplatePedCli.AutoSize = True
        Me.LblTemplatePedCli.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplatePedCli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplatePedCli.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplatePedCli.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplatePedCli.Name = "LblTemplatePedCli"
        Me.LblTemplatePedCli.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplatePedCli.TabIndex = 2
        Me.LblTemplatePedCli.Text = "Plantilla por defecto"
        Me.LblTemplatePedCli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbAlbaranVenta
        '
        Me.GbAlbaranVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbAlbaranVenta.Controls.Add(Me.CmbPrinterAlbVenta)
        Me.GbAlbaranVenta.Controls.Add(Me.CmbTemplateAlbVenta)
        Me.GbAlbaranVenta.Controls.Add(Me.LblPrinterAlbVenta)
        Me.GbAlbaranVenta.Controls.Add(Me.LblTemplateAlbVenta)
        Me.GbAlbaranVenta.Location = New System.Drawing.Point(3, 239)
        Me.GbAlbaranVenta.Name = "GbAlbaranVenta"
        Me.GbAlbaranVenta.Size = New System.Drawing.Size(276, 112)
        Me.GbAlbaranVenta.TabIndex = 2
        Me.GbAlbaranVenta.TabStop = False
        Me.GbAlbaranVenta.Text = "Albarán de Venta"
        '
        'CmbPrinterAlbVenta
        '
        Me.CmbPrinterAlbVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterAlbVenta.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterAlbVenta.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterAlbVenta.DataBaseField = "Impresora_AlbVenta"
        Me.CmbPrinterAlbVenta.DataBaseValue = ""
        Me.CmbPrinterAlbVenta.EnableClear = True
        Me.CmbPrinterAlbVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterAlbVenta.FormattingEnabled = True
        Me.CmbPrinterAlbVenta.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterAlbVenta.MaxLength = 200
        Me.CmbPrinterAlbVenta.Name = "CmbPrinterAlbVenta"
        Me.CmbPrinterAlbVenta.RelatedForm = Nothing
        Me.CmbPrinterAlbVenta.Size = New System.Drawing.Size(261, 21)
        Me.CmbPrinterAlbVenta.TabIndex = 1
        '
        'CmbTemplateAlbVenta
        '
        Me.CmbTemplateAlbVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateAlbVenta.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateAlbVenta.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateAlbVenta.DataBaseField = "Plantilla_AlbVenta"
        Me.CmbTemplateAlbVenta.DataBaseValue = Nothing
        Me.CmbTemplateAlbVenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateAlbVenta.EnableClear = True
        Me.CmbTemplateAlbVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateAlbVenta.FormattingEnabled = True
        Me.CmbTemplateAlbVenta.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateAlbVenta.Name = "CmbTemplateAlbVenta"
        Me.CmbTemplateAlbVenta.RelatedForm = Nothing
        Me.CmbTemplateAlbVenta.Size = New System.Drawing.Size(261, 21)
        Me.CmbTemplateAlbVenta.TabIndex = 3
        '
        'LblPrinterAlbVenta
        '
        Me.LblPrinterAlbVenta.AutoSize = True
        Me.LblPrinterAlbVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterAlbVenta.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterAlbVenta.Name = "LblPrinterAlbVenta"
        Me.LblPrinterAlbVenta.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterAlbVenta.TabIndex = 0
        Me.LblPrinterAlbVenta.Text = "Impresora por Defecto"
        Me.LblPrinterAlbVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplateAlbVenta
        '
        Me.LblTemplateAlbVenta.AutoSize = True
        Me.LblTemplateAlbVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateAlbVenta.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplateAlbVenta.Name = "LblTemplateAlbVenta"
        Me.LblTemplateAlbVenta.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplateAlbVenta.TabIndex = 2
        Me.LblTemplateAlbVenta.Text = "Plantilla por defecto"
        Me.LblTemplateAlbVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbFacturaVenta
        '
        Me.GbFacturaVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbFacturaVenta.Controls.Add(Me.CmbPrinterFactVenta)
        Me.GbFacturaVenta.Controls.Add(Me.CmbTemplateFactVenta)
        Me.GbFacturaVenta.Controls.Add(Me.LblPrinterFactVenta)
        Me.GbFacturaVenta.Controls.Add(Me.LblTemplateFactVenta)
        Me.GbFacturaVenta.Location = New System.Drawing.Point(5, 239)
        Me.GbFacturaVenta.Name = "GbFacturaVenta"
        Me.GbFacturaVenta.Size = New System.Drawing.Size(274, 112)
        Me.GbFacturaVenta.TabIndex = 2
        Me.GbFacturaVenta.TabStop = False
        Me.GbFacturaVenta.Text = "Factura de Venta"
        '
        'CmbPrinterFactVenta
        '
        Me.CmbPrinterFactVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterFactVenta.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterFactVenta.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterFactVenta.DataBaseField = "Impresora_FactVenta"
        Me.CmbPrinterFactVenta.DataBaseValue = ""
        Me.CmbPrinterFactVenta.EnableClear = True
        Me.CmbPrinterFactVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterFactVenta.FormattingEnabled = True
        Me.CmbPrinterFactVenta.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterFactVenta.MaxLength = 200
        Me.CmbPrinterFactVenta.Name = "CmbPrinterFactVenta"
        Me.CmbPrinterFactVenta.RelatedForm = Nothing
        Me.CmbPrinterFactVenta.Size = New System.Drawing.Size(259, 21)
        Me.CmbPrinterFactVenta.TabIndex = 1
        '
        'CmbTemplateFactVenta
        '
        Me.CmbTemplateFactVenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateFactVenta.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateFactVenta.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateFactVenta.DataBaseField = "Plantilla_FactVenta"
        Me.CmbTemplateFactVenta.DataBaseValue = Nothing
        Me.CmbTemplateFactVenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateFactVenta.EnableClear = True
        Me.CmbTemplateFactVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateFactVenta.FormattingEnabled = True
        Me.CmbTemplateFactVenta.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateFactVenta.Name = "CmbTemplateFactVenta"
        Me.CmbTemplateFactVenta.RelatedForm = Nothing
        Me.CmbTemplateFactVenta.Size = New System.Drawing.Size(259, 21)
        Me.CmbTemplateFactVenta.TabIndex = 3
        '
        'LblPrinterFactVenta
        '
        Me.LblPrinterFactVenta.AutoSize = True
        Me.LblPrinterFactVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterFactVenta.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterFactVenta.Name = "LblPrinterFactVenta"
        Me.LblPrinterFactVenta.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterFactVenta.TabIndex = 0
        Me.LblPrinterFactVenta.Text = "Impresora por Defecto"
        Me.LblPrinterFactVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplateFactVenta
        '
        Me.LblTemplateFactVenta.AutoSize = True
        Me.LblTemplateFactVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateFactVenta.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplateFactVenta.Name = "LblTemplateFactVenta"
        Me.LblTemplateFactVenta.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplateFactVenta.TabIndex = 2
        Me.LblTemplateFactVenta.Text = "Plantilla por defecto"
        Me.LblTemplateFactVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbPedidoProveedor
        '
        Me.GbPedidoProveedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbPedidoProveedor.Controls.Add(Me.CmbPrinterPedProv)
        Me.GbPedidoProveedor.Controls.Add(Me.CmbTemplatePedProv)
        Me.GbPedidoProveedor.Controls.Add(Me.LblPrinterPedProv)
        Me.GbPedidoProveedor.Controls.Add(Me.LblTemplatePedProv)
        Me.GbPedidoProveedor.Location = New System.Drawing.Point(3, 3)
        Me.GbPedidoProveedor.Name = "GbPedidoProveedor"
        Me.GbPedidoProveedor.Size = New System.Drawing.Size(276, 112)
        Me.GbPedidoProveedor.TabIndex = 0
        Me.GbPedidoProveedor.TabStop = False
        Me.GbPedidoProveedor.Text = "Pedido a Proveedor"
        '
        'CmbPrinterPedProv
        '
        Me.CmbPrinterPedProv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterPedProv.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterPedProv.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterPedProv.DataBaseField = "Impresora_PedProv"
        Me.CmbPrinterPedProv.DataBaseValue = ""
        Me.CmbPrinterPedProv.EnableClear = True
        Me.CmbPrinterPedProv.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterPedProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterPedProv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterPedProv.FormattingEnabled = True
        Me.CmbPrinterPedProv.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterPedProv.MaxLength = 200
        Me.CmbPrinterPedProv.Name = "CmbPrinterPedProv"
        Me.CmbPrinterPedProv.RelatedForm = Nothing
        Me.CmbPrinterPedProv.Size = New System.Drawing.Size(261, 21)
        Me.CmbPrinterPedProv.TabIndex = 1
        '
        'CmbTemplatePedProv
        '
        Me.CmbTemplatePedProv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplatePedProv.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplatePedProv.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplatePedProv.DataBaseField = "Plantilla_PedProv"
        Me.CmbTemplatePedProv.DataBaseValue = Nothing
        Me.CmbTemplatePedProv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplatePedProv.EnableClear = True
        Me.CmbTemplatePedProv.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplatePedProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplatePedProv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplatePedProv.FormattingEnabled = True
        Me.CmbTemplatePedProv.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplatePedProv.Name = "CmbTemplatePedProv"
        Me.CmbTemplatePedProv.RelatedForm = Nothing
        Me.CmbTemplatePedProv.Size = New System.Drawing.Size(261, 21)
        Me.CmbTemplatePedProv.TabIndex = 3
        '
        'LblPrinterPedProv
        '
        Me.LblPrinterPedProv.AutoSize = True
        Me.LblPrinterPedProv.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterPedProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterPedProv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterPedProv.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterPedProv.Name = "LblPrinterPedProv"
        Me.LblPrinterPedProv.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterPedProv.TabIndex = 0
        Me.LblPrinterPedProv.Text = "Impresora por Defecto"
        Me.LblPrinterPedProv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplatePedProv
        '
        Me.LblTemplatePedProv.AutoSize = True
        Me.LblTemplatePedProv.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplatePedProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplatePedProv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplatePedProv.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplatePedProv.Name = "LblTemplatePedProv"
        Me.LblTemplatePedProv.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplatePedProv.TabIndex = 2
        Me.LblTemplatePedProv.Text = "Plantilla por defecto"
        Me.LblTemplatePedProv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbAlbaranCompra
        '
        Me.GbAlbaranCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbAlbaranCompra.Controls.Add(Me.CmbPrinterAlbCompra)
        Me.GbAlbaranCompra.Controls.Add(Me.CmbTemplateAlbCompra)
        Me.GbAlbaranCompra.Controls.Add(Me.LblPrinterAlbCompra)
        Me.GbAlbaranCompra.Controls.Add(Me.LblTemplateAlbCompra)
        Me.GbAlbaranCompra.Location = New System.Drawing.Point(3, 121)
        Me.GbAlbaranCompra.Name = "GbAlbaranCompra"
        Me.GbAlbaranCompra.Size = New System.Drawing.Size(276, 112)
        Me.GbAlbaranCompra.TabIndex = 1
        Me.GbAlbaranCompra.TabStop = False
        Me.GbAlbaranCompra.Text = "Albarán de Compra"
        '
        'CmbPrinterAlbCompra
        '
        Me.CmbPrinterAlbCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterAlbCompra.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterAlbCompra.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterAlbCompra.DataBaseField = "Impresora_AlbCompra"
        Me.CmbPrinterAlbCompra.DataBaseValue = ""
        Me.CmbPrinterAlbCompra.EnableClear = True
        Me.CmbPrinterAlbCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterAlbCompra.FormattingEnabled = True
        Me.CmbPrinterAlbCompra.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterAlbCompra.MaxLength = 200
        Me.CmbPrinterAlbCompra.Name = "CmbPrinterAlbCompra"
        Me.CmbPrinterAlbCompra.RelatedForm = Nothing
        Me.CmbPrinterAlbCompra.Size = New System.Drawing.Size(261, 21)
        Me.CmbPrinterAlbCompra.TabIndex = 1
        '
        'CmbTemplateAlbCompra
        '
        Me.CmbTemplateAlbCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateAlbCompra.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateAlbCompra.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateAlbCompra.DataBaseField = "Plantilla_AlbCompra"
        Me.CmbTemplateAlbCompra.DataBaseValue = Nothing
        Me.CmbTemplateAlbCompra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateAlbCompra.EnableClear = True
        Me.CmbTemplateAlbCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateAlbCompra.FormattingEnabled = True
        Me.CmbTemplateAlbCompra.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateAlbCompra.Name = "CmbTemplateAlbCompra"
        Me.CmbTemplateAlbCompra.RelatedForm = Nothing
        Me.CmbTemplateAlbCompra.Size = New System.Drawing.Size(261, 21)
        Me.CmbTemplateAlbCompra.TabIndex = 3
        '
        'LblPrinterAlbCompra
        '
        Me.LblPrinterAlbCompra.AutoSize = True
        Me.LblPrinterAlbCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterAlbCompra.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterAlbCompra.Name = "LblPrinterAlbCompra"
        Me.LblPrinterAlbCompra.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterAlbCompra.TabIndex = 0
        Me.LblPrinterAlbCompra.Text = "Impresora por Defecto"
        Me.LblPrinterAlbCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplateAlbCompra
        '
        Me.LblTemplateAlbCompra.AutoSize = True
        Me.LblTemplateAlbCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateAlbCompra.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplateAlbCompra.Name = "LblTemplateAlbCompra"
        Me.LblTemplateAlbCompra.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplateAlbCompra.TabIndex = 2
        Me.LblTemplateAlbCompra.Text = "Plantilla por defecto"
        Me.LblTemplateAlbCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbDevolucionCompra
        '
        Me.GbDevolucionCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbDevolucionCompra.Controls.Add(Me.CmbPrinterDevCompra)
        Me.GbDevolucionCompra.Controls.Add(Me.CmbTemplateDevCompra)
        Me.GbDevolucionCompra.Controls.Add(Me.LblPrinterDevCompra)
        Me.GbDevolucionCompra.Controls.Add(Me.LblTemplateDevCompra)
        Me.GbDevolucionCompra.Location = New System.Drawing.Point(3, 239)
        Me.GbDevolucionCompra.Name = "GbDevolucionCompra"
        Me.GbDevolucionCompra.Size = New System.Drawing.Size(276, 112)
        Me.GbDevolucionCompra.TabIndex = 2
        Me.GbDevolucionCompra.TabStop = False
        Me.GbDevolucionCompra.Text = "Devolución de Compra"
        '
        'CmbPrinterDevCompra
        '
        Me.CmbPrinterDevCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterDevCompra.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterDevCompra.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterDevCompra.DataBaseField = "Impresora_DevProv"
        Me.CmbPrinterDevCompra.DataBaseValue = ""
        Me.CmbPrinterDevCompra.EnableClear = True
        Me.CmbPrinterDevCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterDevCompra.FormattingEnabled = True
        Me.CmbPrinterDevCompra.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterDevCompra.MaxLength = 200
        Me.CmbPrinterDevCompra.Name = "CmbPrinterDevCompra"
        Me.CmbPrinterDevCompra.RelatedForm = Nothing
        Me.CmbPrinterDevCompra.Size = New System.Drawing.Size(261, 21)
        Me.CmbPrinterDevCompra.TabIndex = 1
        '
        'CmbTemplateDevCompra
        '
        Me.CmbTemplateDevCompra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateDevCompra.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateDevCompra.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateDevCompra.DataBaseField = "Plantilla_DevProv"
        Me.CmbTemplateDevCompra.DataBaseValue = Nothing
        Me.CmbTemplateDevCompra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateDevCompra.EnableClear = True
        Me.CmbTemplateDevCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateDevCompra.FormattingEnabled = True
        Me.CmbTemplateDevCompra.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateDevCompra.MaxLength = 3
        Me.CmbTemplateDevCompra.Name = "CmbTemplateDevCompra"
        Me.CmbTemplateDevCompra.RelatedForm = Nothing
        Me.CmbTemplateDevCompra.Size = New System.Drawing.Size(261, 21)
        Me.CmbTemplateDevCompra.TabIndex = 3
        '
        'LblPrinterDevCompra
        '
        Me.LblPrinterDevCompra.AutoSize = True
        Me.LblPrinterDevCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterDevCompra.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterDevCompra.Name = "LblPrinterDevCompra"
        Me.LblPrinterDevCompra.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterDevCompra.TabIndex = 0
        Me.LblPrinterDevCompra.Text = "Impresora por Defecto"
        Me.LblPrinterDevCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTemplateDevCompra
        '
        Me.LblTemplateDevCompra.AutoSize = True
        Me.LblTemplateDevCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblTemplateDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTemplateDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTemplateDevCompra.Location = New System.Drawing.Point(6, 62)
        Me.LblTemplateDevCompra.Name = "LblTemplateDevCompra"
        Me.LblTemplateDevCompra.Size = New System.Drawing.Size(100, 13)
        Me.LblTemplateDevCompra.TabIndex = 2
        Me.LblTemplateDevCompra.Text = "Plantilla por defecto"
        Me.LblTemplateDevCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 3
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.Controls.Add(Me.PnVentas, 0, 0)
        Me.MainLayout.Controls.Add(Me.PnCompras, 1, 0)
        Me.MainLayout.Controls.Add(Me.PnOtros, 2, 0)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 1
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(864, 396)
        Me.MainLayout.TabIndex = 0
        '
        'PnVentas
        '
        Me.PnVentas.Controls.Add(Me.GbPresupuestoVenta)
        Me.PnVentas.Controls.Add(Me.GbPedidoCliente)
        Me.PnVentas.Controls.Add(Me.GbAlbaranVenta)
        Me.PnVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnVentas.Location = New System.Drawing.Point(3, 3)
        Me.PnVentas.Name = "PnVentas"
        Me.PnVentas.Size = New System.Drawing.Size(282, 390)
        Me.PnVentas.TabIndex = 0
        '
        'PnCompras
        '
        Me.PnCompras.Controls.Add(Me.GbDevolucionCompra)
        Me.PnCompras.Controls.Add(Me.GbPedidoProveedor)
        Me.PnCompras.Controls.Add(Me.GbAlbaranCompra)
        Me.PnCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnCompras.Location = New System.Drawing.Point(291, 3)
        Me.PnCompras.Name = "PnCompras"
        Me.PnCompras.Size = New System.Drawing.Size(282, 390)
        Me.PnCompras.TabIndex = 1
        '
        'PnOtros
        '
        Me.PnOtros.Controls.Add(Me.GbTraspasosAlmacen)
        Me.PnOtros.Controls.Add(Me.GbFacturaVenta)
        Me.PnOtros.Controls.Add(Me.BgTraspasosMovimientos)
        Me.PnOtros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnOtros.Location = New System.Drawing.Point(579, 3)
        Me.PnOtros.Name = "PnOtros"
        Me.PnOtros.Size = New System.Drawing.Size(282, 390)
        Me.PnOtros.TabIndex = 2
        '
        'GbTraspasosAlmacen
        '
        Me.GbTraspasosAlmacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbTraspasosAlmacen.Controls.Add(Me.CmbPrinterTraspasos)
        Me.GbTraspasosAlmacen.Controls.Add(Me.CmbTemplateTraspasoAlm)
        Me.GbTraspasosAlmacen.Controls.Add(Me.Label1)
        Me.GbTraspasosAlmacen.Controls.Add(Me.Label3)
        Me.GbTraspasosAlmacen.Location = New System.Drawing.Point(4, 121)
        Me.GbTraspasosAlmacen.Name = "GbTraspasosAlmacen"
        Me.GbTraspasosAlmacen.Size = New System.Drawing.Size(269, 109)
        Me.GbTraspasosAlmacen.TabIndex = 1
        Me.GbTraspasosAlmacen.TabStop = False
        Me.GbTraspasosAlmacen.Text = "Traspasos de almacén"
        '
        'CmbPrinterTraspasos
        '
        Me.CmbPrinterTraspasos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterTraspasos.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterTraspasos.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterTraspasos.DataBaseField = "Impresora_TraspasoAlmacen"
        Me.CmbPrinterTraspasos.DataBaseValue = ""
        Me.CmbPrinterTraspasos.EnableClear = True
        Me.CmbPrinterTraspasos.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterTraspasos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterTraspasos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterTraspasos.FormattingEnabled = True
        Me.CmbPrinterTraspasos.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterTraspasos.MaxLength = 200
        Me.CmbPrinterTraspasos.Name = "CmbPrinterTraspasos"
        Me.CmbPrinterTraspasos.RelatedForm = Nothing
        Me.CmbPrinterTraspasos.Size = New System.Drawing.Size(254, 21)
        Me.CmbPrinterTraspasos.TabIndex = 1
        '
        'CmbTemplateTraspasoAlm
        '
        Me.CmbTemplateTraspasoAlm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateTraspasoAlm.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateTraspasoAlm.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateTraspasoAlm.DataBaseField = "Plantilla_TraspasoAlmacen"
        Me.CmbTemplateTraspasoAlm.DataBaseValue = Nothing
        Me.CmbTemplateTraspasoAlm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateTraspasoAlm.EnableClear = True
        Me.CmbTemplateTraspasoAlm.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateTraspasoAlm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateTraspasoAlm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateTraspasoAlm.FormattingEnabled = True
        Me.CmbTemplateTraspasoAlm.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateTraspasoAlm.MaxLength = 3
        Me.CmbTemplateTraspasoAlm.Name = "CmbTemplateTraspasoAlm"
        Me.CmbTemplateTraspasoAlm.RelatedForm = Nothing
        Me.CmbTemplateTraspasoAlm.Size = New System.Drawing.Size(254, 21)
        Me.CmbTemplateTraspasoAlm.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Impresora por Defecto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(6, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Plantilla por defecto"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BgTraspasosMovimientos
        '
        Me.BgTraspasosMovimientos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BgTraspasosMovimientos.Controls.Add(Me.CmbPrinterMovimientos)
        Me.BgTraspasosMovimientos.Controls.Add(Me.CmbTemplateMovAlmacen)
        Me.BgTraspasosMovimientos.Controls.Add(Me.LblPrinterTraspMovto)
        Me.BgTraspasosMovimientos.Controls.Add(Me.Label2)
        Me.BgTraspasosMovimientos.Location = New System.Drawing.Point(4, 3)
        Me.BgTraspasosMovimientos.Name = "BgTraspasosMovimientos"
        Me.BgTraspasosMovimientos.Size = New System.Drawing.Size(269, 109)
        Me.BgTraspasosMovimientos.TabIndex = 0
        Me.BgTraspasosMovimientos.TabStop = False
        Me.BgTraspasosMovimientos.Text = "Movimientos de almacén"
        '
        'CmbPrinterMovimientos
        '
        Me.CmbPrinterMovimientos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterMovimientos.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterMovimientos.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterMovimientos.DataBaseField = "Impresora_MovimientoAlmacen"
        Me.CmbPrinterMovimientos.DataBaseValue = ""
        Me.CmbPrinterMovimientos.EnableClear = True
        Me.CmbPrinterMovimientos.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterMovimientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterMovimientos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterMovimientos.FormattingEnabled = True
        Me.CmbPrinterMovimientos.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterMovimientos.MaxLength = 200
        Me.CmbPrinterMovimientos.Name = "CmbPrinterMovimientos"
        Me.CmbPrinterMovimientos.RelatedForm = Nothing
        Me.CmbPrinterMovimientos.Size = New System.Drawing.Size(254, 21)
        Me.CmbPrinterMovimientos.TabIndex = 1
        '
        'CmbTemplateMovAlmacen
        '
        Me.CmbTemplateMovAlmacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateMovAlmacen.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateMovAlmacen.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateMovAlmacen.DataBaseField = "Plantilla_MovimientoAlmacen"
        Me.CmbTemplateMovAlmacen.DataBaseValue = Nothing
        Me.CmbTemplateMovAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateMovAlmacen.EnableClear = True
        Me.CmbTemplateMovAlmacen.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateMovAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateMovAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateMovAlmacen.FormattingEnabled = True
        Me.CmbTemplateMovAlmacen.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateMovAlmacen.MaxLength = 3
        Me.CmbTemplateMovAlmacen.Name = "CmbTemplateMovAlmacen"
        Me.CmbTemplateMovAlmacen.RelatedForm = Nothing
        Me.CmbTemplateMovAlmacen.Size = New System.Drawing.Size(254, 21)
        Me.CmbTemplateMovAlmacen.TabIndex = 3
        '
        'LblPrinterTraspMovto
        '
        Me.LblPrinterTraspMovto.AutoSize = True
        Me.LblPrinterTraspMovto.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterTraspMovto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterTraspMovto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterTraspMovto.Location = New System.Drawing.Point(6, 22)
        Me.LblPrinterTraspMovto.Name = "LblPrinterTraspMovto"
        Me.LblPrinterTraspMovto.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterTraspMovto.TabIndex = 0
        Me.LblPrinterTraspMovto.Text = "Impresora por Defecto"
        Me.LblPrinterTraspMovto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Plantilla por defecto"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnTpv
        '
        Me.PnTpv.Controls.Add(Me.GbTicketsNormal)
        Me.PnTpv.Controls.Add(Me.GbVales)
        Me.PnTpv.Controls.Add(Me.GbTicketsA4)
        Me.PnTpv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnTpv.Location = New System.Drawing.Point(3, 3)
        Me.PnTpv.Name = "PnTpv"
        Me.PnTpv.Size = New System.Drawing.Size(282, 390)
        Me.PnTpv.TabIndex = 0
        '
        'GbVales
        '
        Me.GbVales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbVales.Controls.Add(Me.CmbPrinterVales)
        Me.GbVales.Controls.Add(Me.CmbTemplateVales)
        Me.GbVales.Controls.Add(Me.Label4)
        Me.GbVales.Controls.Add(Me.Label5)
        Me.GbVales.Location = New System.Drawing.Point(7, 276)
        Me.GbVales.Name = "GbVales"
        Me.GbVales.Size = New System.Drawing.Size(274, 112)
        Me.GbVales.TabIndex = 0
        Me.GbVales.TabStop = False
        Me.GbVales.Text = "Vales abono"
        '
        'CmbPrinterVales
        '
        Me.CmbPrinterVales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterVales.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterVales.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterVales.DataBaseField = "Impresora_Vales"
        Me.CmbPrinterVales.DataBaseValue = ""
        Me.CmbPrinterVales.EnableClear = True
        Me.CmbPrinterVales.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterVales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterVales.FormattingEnabled = True
        Me.CmbPrinterVales.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterVales.MaxLength = 200
        Me.CmbPrinterVales.Name = "CmbPrinterVales"
        Me.CmbPrinterVales.RelatedForm = Nothing
        Me.CmbPrinterVales.Size = New System.Drawing.Size(259, 21)
        Me.CmbPrinterVales.TabIndex = 1
        '
        'CmbTemplateVales
        '
        Me.CmbTemplateVales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateVales.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateVales.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateVales.DataBaseField = "Plantilla_Vales"
        Me.CmbTemplateVales.DataBaseValue = Nothing
        Me.CmbTemplateVales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateVales.EnableClear = True
        Me.CmbTemplateVales.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateVales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateVales.FormattingEnabled = True
        Me.CmbTemplateVales.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateVales.MaxLength = 3
        Me.CmbTemplateVales.Name = "CmbTemplateVales"
        Me.CmbTemplateVales.RelatedForm = Nothing
        Me.CmbTemplateVales.Size = New System.Drawing.Size(259, 21)
        Me.CmbTemplateVales.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Impresora por Defecto"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Plantilla por defecto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCajon
        '
        Me.TxtCajon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCajon.BackColor = System.Drawing.Color.Empty
        Me.TxtCajon.DataBaseField = "Apertura_Cajon"
        Me.TxtCajon.DataBaseValue = ""
        Me.TxtCajon.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCajon.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCajon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCajon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCajon.Location = New System.Drawing.Point(6, 38)
        Me.TxtCajon.MaxLength = 200
        Me.TxtCajon.Name = "TxtCajon"
        Me.TxtCajon.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCajon.RelatedForm = Nothing
        Me.TxtCajon.RelatedTable = Nothing
        Me.TxtCajon.Size = New System.Drawing.Size(262, 20)
        Me.TxtCajon.TabIndex = 5
        '
        'LblCajon
        '
        Me.LblCajon.AutoSize = True
        Me.LblCajon.BackColor = System.Drawing.SystemColors.Control
        Me.LblCajon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCajon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCajon.Location = New System.Drawing.Point(6, 22)
        Me.LblCajon.Name = "LblCajon"
        Me.LblCajon.Size = New System.Drawing.Size(144, 13)
        Me.LblCajon.TabIndex = 4
        Me.LblCajon.Text = "Código de apertura del Cajón"
        Me.LblCajon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbExportaContabilidad
        '
        Me.GbExportaContabilidad.Controls.Add(Me.TxtExportaVentas)
        Me.GbExportaContabilidad.Controls.Add(Me.LblExportaVentas)
        Me.GbExportaContabilidad.Location = New System.Drawing.Point(6, 6)
        Me.GbExportaContabilidad.Name = "GbExportaContabilidad"
        Me.GbExportaContabilidad.Size = New System.Drawing.Size(220, 78)
        Me.GbExportaContabilidad.TabIndex = 0
        Me.GbExportaContabilidad.TabStop = False
        Me.GbExportaContabilidad.Text = "Exportación de contabilidad"
        '
        'TxtExportaVentas
        '
        Me.TxtExportaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtExportaVentas.DataBaseField = "Exporta_Ventas"
        Me.TxtExportaVentas.DataBaseValue = ""
        Me.TxtExportaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtExportaVentas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtExportaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExportaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtExportaVentas.Location = New System.Drawing.Point(6, 42)
        Me.TxtExportaVentas.MaxLength = 20
        Me.TxtExportaVentas.Name = "TxtExportaVentas"
        Me.TxtExportaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtExportaVentas.RelatedForm = Nothing
        Me.TxtExportaVentas.RelatedTable = Nothing
        Me.TxtExportaVentas.Size = New System.Drawing.Size(205, 20)
        Me.TxtExportaVentas.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtExportaVentas, "Código contable para la base imponible de ventas cuando se exporta la contabilida" & _
                "d")
        '
        'LblExportaVentas
        '
        Me.LblExportaVentas.AutoSize = True
        Me.LblExportaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblExportaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblExportaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblExportaVentas.Location = New System.Drawing.Point(6, 26)
        Me.LblExportaVentas.Name = "LblExportaVentas"
        Me.LblExportaVentas.Size = New System.Drawing.Size(77, 13)
        Me.LblExportaVentas.TabIndex = 0
        Me.LblExportaVentas.Text = "Cuenta Ventas"
        Me.LblExportaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblExportaVentas, "Cuenta contable que se usará en la exportación de la base en los documentos de ve" & _
                "nta")
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.TbpAlmacen)
        Me.MainTabControl.Controls.Add(Me.TbpTPV)
        Me.MainTabControl.Controls.Add(Me.TbpContabilidad)
        Me.MainTabControl.Location = New System.Drawing.Point(12, 77)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(878, 428)
        Me.MainTabControl.TabIndex = 5
        '
        'TbpAlmacen
        '
        Me.TbpAlmacen.AutoScroll = True
        Me.TbpAlmacen.AutoScrollMinSize = New System.Drawing.Size(800, 365)
        Me.TbpAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAlmacen.Controls.Add(Me.MainLayout)
        Me.TbpAlmacen.Location = New System.Drawing.Point(4, 22)
        Me.TbpAlmacen.Name = "TbpAlmacen"
        Me.TbpAlmacen.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAlmacen.Size = New System.Drawing.Size(870, 402)
        Me.TbpAlmacen.TabIndex = 0
        Me.TbpAlmacen.Text = "Almacén y facturación"
        '
        'TbpTPV
        '
        Me.TbpTPV.AutoScroll = True
        Me.TbpTPV.AutoScrollMinSize = New System.Drawing.Size(600, 330)
        Me.TbpTPV.BackColor = System.Drawing.SystemColors.Control
        Me.TbpTPV.Controls.Add(Me.TlpTPV)
        Me.TbpTPV.Location = New System.Drawing.Point(4, 22)
        Me.TbpTPV.Name = "TbpTPV"
        Me.TbpTPV.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpTPV.Size = New System.Drawing.Size(870, 402)
        Me.TbpTPV.TabIndex = 1
        Me.TbpTPV.Text = "Termina de venta TPV"
        '
        'TlpTPV
        '
        Me.TlpTPV.ColumnCount = 3
        Me.TlpTPV.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpTPV.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpTPV.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpTPV.Controls.Add(Me.PnTpv, 0, 0)
        Me.TlpTPV.Controls.Add(Me.PnReservas, 1, 0)
        Me.TlpTPV.Controls.Add(Me.PnOtrasConfiguraciones, 2, 0)
        Me.TlpTPV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTPV.Location = New System.Drawing.Point(3, 3)
        Me.TlpTPV.Name = "TlpTPV"
        Me.TlpTPV.RowCount = 1
        Me.TlpTPV.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTPV.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 396.0!))
        Me.TlpTPV.Size = New System.Drawing.Size(864, 396)
        Me.TlpTPV.TabIndex = 0
        '
        'PnReservas
        '
        Me.PnReservas.Controls.Add(Me.GbCierreA4)
        Me.PnReservas.Controls.Add(Me.GbCierreCaja)
        Me.PnReservas.Controls.Add(Me.GbReservas)
        Me.PnReservas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnReservas.Location = New System.Drawing.Point(291, 3)
        Me.PnReservas.Name = "PnReservas"
        Me.PnReservas.Size = New System.Drawing.Size(282, 390)
        Me.PnReservas.TabIndex = 1
        '
        'GbCierreA4
        '
        Me.GbCierreA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbCierreA4.Controls.Add(Me.CmbPrinterCierreA4)
        Me.GbCierreA4.Controls.Add(Me.CmbTemplateCierreA4)
        Me.GbCierreA4.Controls.Add(Me.Label8)
        Me.GbCierreA4.Controls.Add(Me.Label9)
        Me.GbCierreA4.Location = New System.Drawing.Point(3, 242)
        Me.GbCierreA4.Name = "GbCierreA4"
        Me.GbCierreA4.Size = New System.Drawing.Size(272, 112)
        Me.GbCierreA4.TabIndex = 3
        Me.GbCierreA4.TabStop = False
        Me.GbCierreA4.Text = "Cierre Caja(A4)"
        '
        'CmbPrinterCierreA4
        '
        Me.CmbPrinterCierreA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterCierreA4.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterCierreA4.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterCierreA4.DataBaseField = "Impresora_CierreCajaA4"
        Me.CmbPrinterCierreA4.DataBaseValue = ""
        Me.CmbPrinterCierreA4.EnableClear = True
        Me.CmbPrinterCierreA4.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterCierreA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterCierreA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterCierreA4.FormattingEnabled = True
        Me.CmbPrinterCierreA4.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterCierreA4.MaxLength = 200
        Me.CmbPrinterCierreA4.Name = "CmbPrinterCierreA4"
        Me.CmbPrinterCierreA4.RelatedForm = Nothing
        Me.CmbPrinterCierreA4.Size = New System.Drawing.Size(257, 21)
        Me.CmbPrinterCierreA4.TabIndex = 1
        '
        'CmbTemplateCierreA4
        '
        Me.CmbTemplateCierreA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateCierreA4.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateCierreA4.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateCierreA4.DataBaseField = "Plantilla_CierreCajaA4"
        Me.CmbTemplateCierreA4.DataBaseValue = Nothing
        Me.CmbTemplateCierreA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateCierreA4.EnableClear = True
        Me.CmbTemplateCierreA4.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateCierreA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateCierreA4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateCierreA4.FormattingEnabled = True
        Me.CmbTemplateCierreA4.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateCierreA4.MaxLength = 3
        Me.CmbTemplateCierreA4.Name = "CmbTemplateCierreA4"
        Me.CmbTemplateCierreA4.RelatedForm = Nothing
        Me.CmbTemplateCierreA4.Size = New System.Drawing.Size(257, 21)
        Me.CmbTemplateCierreA4.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Impresora por Defecto"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Plantilla por defecto"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbCierreCaja
        '
        Me.GbCierreCaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbCierreCaja.Controls.Add(Me.CmbPrinterCierre)
        Me.GbCierreCaja.Controls.Add(Me.CmbTemplateCierre)
        Me.GbCierreCaja.Controls.Add(Me.Label6)
        Me.GbCierreCaja.Controls.Add(Me.Label7)
        Me.GbCierreCaja.Location = New System.Drawing.Point(3, 124)
        Me.GbCierreCaja.Name = "GbCierreCaja"
        Me.GbCierreCaja.Size = New System.Drawing.Size(272, 112)
        Me.GbCierreCaja.TabIndex = 2
        Me.GbCierreCaja.TabStop = False
        Me.GbCierreCaja.Text = "Cierre Caja"
        '
        'CmbPrinterCierre
        '
        Me.CmbPrinterCierre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterCierre.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterCierre.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterCierre.DataBaseField = "Impresora_CierreCaja"
        Me.CmbPrinterCierre.DataBaseValue = ""
        Me.CmbPrinterCierre.EnableClear = True
        Me.CmbPrinterCierre.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterCierre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterCierre.FormattingEnabled = True
        Me.CmbPrinterCierre.Location = New System.Drawing.Point(9, 38)
        Me.CmbPrinterCierre.MaxLength = 200
        Me.CmbPrinterCierre.Name = "CmbPrinterCierre"
        Me.CmbPrinterCierre.RelatedForm = Nothing
        Me.CmbPrinterCierre.Size = New System.Drawing.Size(257, 21)
        Me.CmbPrinterCierre.TabIndex = 1
        '
        'CmbTemplateCierre
        '
        Me.CmbTemplateCierre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTemplateCierre.BackColor = System.Drawing.Color.Empty
        Me.CmbTemplateCierre.ContentType = Pribeza.WinForms.DbContentType.[Date]
        Me.CmbTemplateCierre.DataBaseField = "Plantilla_CierreCaja"
        Me.CmbTemplateCierre.DataBaseValue = Nothing
        Me.CmbTemplateCierre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTemplateCierre.EnableClear = True
        Me.CmbTemplateCierre.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTemplateCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTemplateCierre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTemplateCierre.FormattingEnabled = True
        Me.CmbTemplateCierre.Location = New System.Drawing.Point(9, 78)
        Me.CmbTemplateCierre.MaxLength = 3
        Me.CmbTemplateCierre.Name = "CmbTemplateCierre"
        Me.CmbTemplateCierre.RelatedForm = Nothing
        Me.CmbTemplateCierre.Size = New System.Drawing.Size(257, 21)
        Me.CmbTemplateCierre.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Impresora por Defecto"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(6, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Plantilla por defecto"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GbReservas
        '
        Me.GbReservas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbReservas.Controls.Add(Me.CmbTemplateReservas)
        Me.GbReservas.Controls.Add(Me.LblPrinterReservas)
        Me.GbReservas.Controls.Add(Me.LblTemplateReservas)
        Me.GbReservas.Controls.Add(Me.CmbPrinterReservas)
        Me.GbReservas.Location = New System.Drawing.Point(3, 6)
        Me.GbReservas.Name = "GbReservas"
        Me.GbReservas.Size = New System.Drawing.Size(274, 112)
        Me.GbReservas.TabIndex = 1
        Me.GbReservas.TabStop = False
        Me.GbReservas.Text = "Reservas"
        '
        'LblPrinterReservas
        '
        Me.LblPrinterReservas.AutoSize = True
        Me.LblPrinterReservas.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrinterReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPrinterReservas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPrinterReservas.Location = New System.Drawing.Point(6, 27)
        Me.LblPrinterReservas.Name = "LblPrinterReservas"
        Me.LblPrinterReservas.Size = New System.Drawing.Size(112, 13)
        Me.LblPrinterReservas.TabIndex = 0
        Me.LblPrinterReservas.Text = "Impresora por Defecto"
        Me.LblPrinterReservas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPrinterReservas
        '
        Me.CmbPrinterReservas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbPrinterReservas.BackColor = System.Drawing.Color.Empty
        Me.CmbPrinterReservas.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPrinterReservas.DataBaseField = "Impresora_Reservas"
        Me.CmbPrinterReservas.DataBaseValue = ""
        Me.CmbPrinterReservas.EnableClear = True
        Me.CmbPrinterReservas.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPrinterReservas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPrinterReservas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPrinterReservas.FormattingEnabled = True
        Me.CmbPrinterReservas.Location = New System.Drawing.Point(9, 43)
        Me.CmbPrinterReservas.MaxLength = 200
        Me.CmbPrinterReservas.Name = "CmbPrinterReservas"
        Me.CmbPrinterReservas.RelatedForm = Nothing
        Me.CmbPrinterReservas.Size = New System.Drawing.Size(257, 21)
        Me.CmbPrinterReservas.TabIndex = 1
        '
        'PnOtrasConfiguraciones
        '
        Me.PnOtrasConfiguraciones.Controls.Add(Me.GroupBox1)
        Me.PnOtrasConfiguraciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnOtrasConfiguraciones.Location = New System.Drawing.Point(579, 3)
        Me.PnOtrasConfiguraciones.Name = "PnOtrasConfiguraciones"
        Me.PnOtrasConfiguraciones.Size = New System.Drawing.Size(282, 390)
        Me.PnOtrasConfiguraciones.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LblCajon)
        Me.GroupBox1.Controls.Add(Me.TxtCajon)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Otras configuraciones"
        '
        'TbpContabilidad
        '
        Me.TbpContabilidad.BackColor = System.Drawing.SystemColors.Control
        Me.TbpContabilidad.Controls.Add(Me.GbExportaContabilidad)
        Me.TbpContabilidad.Location = New System.Drawing.Point(4, 22)
        Me.TbpContabilidad.Name = "TbpContabilidad"
        Me.TbpContabilidad.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpContabilidad.Size = New System.Drawing.Size(870, 402)
        Me.TbpContabilidad.TabIndex = 2
        Me.TbpContabilidad.Text = "Exportación Contabilidad"
        '
        'FrmSeries
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(902, 517)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.LblDescripcion)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.TxtDescripcion)
        Me.Controls.Add(Me.LblCodigo)
        Me.DB = Me.TSeries
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmSeries"
        Me.Text = "Configuración de Series"
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.TxtDescripcion, 0)
        Me.Controls.SetChildIndex(Me.TxtCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblDescripcion, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbTicketsNormal.ResumeLayout(False)
        Me.GbTicketsNormal.PerformLayout()
        Me.GbTicketsA4.ResumeLayout(False)
        Me.GbTicketsA4.PerformLayout()
        Me.GbPresupuestoVenta.ResumeLayout(False)
        Me.GbPresupuestoVenta.PerformLayout()
        Me.GbPedidoCliente.ResumeLayout(False)
        Me.GbPedidoCliente.PerformLayout()
        Me.GbAlbaranVenta.ResumeLayout(False)
        Me.GbAlbaranVenta.PerformLayout()
        Me.GbFacturaVenta.ResumeLayout(False)
        Me.GbFacturaVenta.PerformLayout()
        Me.GbPedidoProveedor.ResumeLayout(False)
        Me.GbPedidoProveedor.PerformLayout()
        Me.GbAlbaranCompra.ResumeLayout(False)
        Me.GbAlbaranCompra.PerformLayout()
        Me.GbDevolucionCompra.ResumeLayout(False)
        Me.GbDevolucionCompra.PerformLayout()
        Me.MainLayout.ResumeLayout(False)
        Me.PnVentas.ResumeLayout(False)
        Me.PnCompras.ResumeLayout(False)
        Me.PnOtros.ResumeLayout(False)
        Me.GbTraspasosAlmacen.ResumeLayout(False)
        Me.GbTraspasosAlmacen.PerformLayout()
        Me.BgTraspasosMovimientos.ResumeLayout(False)
        Me.BgTraspasosMovimientos.PerformLayout()
        Me.PnTpv.ResumeLayout(False)
        Me.GbVales.ResumeLayout(False)
        Me.GbVales.PerformLayout()
        Me.GbExportaContabilidad.ResumeLayout(False)
        Me.GbExportaContabilidad.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpAlmacen.ResumeLayout(False)
        Me.TbpTPV.ResumeLayout(False)
        Me.TlpTPV.ResumeLayout(False)
        Me.PnReservas.ResumeLayout(False)
        Me.GbCierreA4.ResumeLayout(False)
        Me.GbCierreA4.PerformLayout()
        Me.GbCierreCaja.ResumeLayout(False)
        Me.GbCierreCaja.PerformLayout()
        Me.GbReservas.ResumeLayout(False)
        Me.GbReservas.PerformLayout()
        Me.PnOtrasConfiguraciones.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TbpContabilidad.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
