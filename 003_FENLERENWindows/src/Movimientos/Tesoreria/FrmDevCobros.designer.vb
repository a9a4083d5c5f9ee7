Namespace Movimientos.Tesoreria
Partial Class FrmDevCobros
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDevCobros))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreFPago = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtSwift = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtSuFactura = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtFechaReciboDevuelto = New Pribeza.WinForms.DatePicker
        Me.TxtFechaVcto = New Pribeza.WinForms.DatePicker
        Me.TxtVcto = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtCobrado = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtPendiente = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos
        Me.TxtIban = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtBanco = New FENLEREN.Windows.BaseControls.TextBox
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.Bancos
        Me.TxtConcepto = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtReciboDevuelto = New FENLEREN.Windows.BaseControls.TextBox
        Me.TReciboDevuelto = New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.LblReciboDevuelto = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.GeneralLayout = New System.Windows.Forms.TableLayoutPanel
        Me.CmdOpenAsiento = New Pribeza.WinForms.SearchButton
        Me.CmdReciboGenerado = New Pribeza.WinForms.SearchButton
        Me.TxtFecha = New Pribeza.WinForms.DatePicker
        Me.LblFecha = New System.Windows.Forms.Label
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblCodigo = New System.Windows.Forms.Label
        Me.TxtReciboGenerado = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblReciboGenerado = New System.Windows.Forms.Label
        Me.LblAsiento = New System.Windows.Forms.Label
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblEjerAsi = New System.Windows.Forms.Label
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.CmsSearchDetalleEntregaDevuelta = New Pribeza.WinForms.SearchButton
        Me.TxtDetalleEntregaDevuelta = New FENLEREN.Windows.BaseControls.TextBox
        Me.TDetalleEntregas = New FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
        Me.LblVcto = New System.Windows.Forms.Label
        Me.LblCobrado = New System.Windows.Forms.Label
        Me.LblCodigoRecibo = New System.Windows.Forms.Label
        Me.LblImporte = New System.Windows.Forms.Label
        Me.LblFechaVcto = New System.Windows.Forms.Label
        Me.LblSuFactura = New System.Windows.Forms.Label
        Me.LblFechaReciboDevuelto = New System.Windows.Forms.Label
        Me.LblPendiente = New System.Windows.Forms.Label
        Me.LblDetalleEntregaDevuelta = New System.Windows.Forms.Label
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblFactura = New System.Windows.Forms.Label
        Me.LblCliente = New System.Windows.Forms.Label
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton
        Me.LblNombreFiscal = New System.Windows.Forms.Label
        Me.LblNombreComercial = New System.Windows.Forms.Label
        Me.LblTelefono = New System.Windows.Forms.Label
        Me.LblMovil = New System.Windows.Forms.Label
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.LblSwift = New System.Windows.Forms.Label
        Me.LblFPago = New System.Windows.Forms.Label
        Me.CmdSearchFPago = New Pribeza.WinForms.SearchButton
        Me.LblIBAN = New System.Windows.Forms.Label
        Me.LblNombreFpago = New System.Windows.Forms.Label
        Me.LblBanco = New System.Windows.Forms.Label
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel
        Me.DgvTitleInstrucciones = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.LblConcepto = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.LblObservaciones = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.LblInstrucciones = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.LblGastos = New System.Windows.Forms.Label
        Me.TxtGastos = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblTotal = New System.Windows.Forms.Label
        Me.TxtTotal = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.ChkCobrarGastosCliente = New System.Windows.Forms.CheckBox
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton
        Me.TEntregas = New FENLEREN.Data.Movimientos.Tesoreria.Entregas
        Me.TDevolucionesRecibosCobro = New FENLEREN.Data.Movimientos.Tesoreria.DevolucionesRecibosCobro
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.GeneralLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = Nothing
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = "0"c
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(127, 21)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(258, 20)
        Me.TxtNombreFiscal.TabIndex = 1
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del cliente")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = Nothing
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = "0"c
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(391, 21)
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnly = True
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(258, 20)
        Me.TxtNombreComercial.TabIndex = 2
        Me.TxtNombreComercial.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente")
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.DataBaseField = Nothing
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefono.FillCharacter = "0"c
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(655, 21)
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnly = True
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(170, 20)
        Me.TxtTelefono.TabIndex = 3
        Me.TxtTelefono.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono fijo del cliente")
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = Nothing
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = "0"c
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(831, 21)
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnly = True
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(170, 20)
        Me.TxtMovil.TabIndex = 4
        Me.TxtMovil.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono móvil del cliente")
        '
        'TxtNombreFPago
        '
        Me.TxtNombreFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.DataBaseField = Nothing
        Me.TxtNombreFPago.DataBaseValue = ""
        Me.TxtNombreFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFPago.FillCharacter = "0"c
        Me.TxtNombreFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFPago.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreFPago.Name = "TxtNombreFPago"
        Me.TxtNombreFPago.ReadOnly = True
        Me.TxtNombreFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.RelatedForm = Nothing
        Me.TxtNombreFPago.RelatedTable = Nothing
        Me.TxtNombreFPago.Size = New System.Drawing.Size(355, 20)
        Me.TxtNombreFPago.TabIndex = 1
        Me.TxtNombreFPago.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFPago, "Descripción de la forma de pago.")
        '
        'TxtSwift
        '
        Me.TxtSwift.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSwift.DataBaseField = Nothing
        Me.TxtSwift.DataBaseValue = ""
        Me.TxtSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSwift.FillCharacter = "0"c
        Me.TxtSwift.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSwift.Location = New System.Drawing.Point(761, 21)
        Me.TxtSwift.Name = "TxtSwift"
        Me.TxtSwift.ReadOnly = True
        Me.TxtSwift.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSwift.RelatedForm = Nothing
        Me.TxtSwift.RelatedTable = Nothing
        Me.TxtSwift.Size = New System.Drawing.Size(356, 20)
        Me.TxtSwift.TabIndex = 11
        '
        'TxtSuFactura
        '
        Me.TxtSuFactura.BackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.DataBaseField = ""
        Me.TxtSuFactura.DataBaseValue = ""
        Me.TxtSuFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSuFactura.FillCharacter = "0"c
        Me.TxtSuFactura.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSuFactura.IsRequired = True
        Me.TxtSuFactura.Location = New System.Drawing.Point(227, 21)
        Me.TxtSuFactura.MaxLength = 200
        Me.TxtSuFactura.Name = "TxtSuFactura"
        Me.TxtSuFactura.ReadOnly = True
        Me.TxtSuFactura.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.RelatedForm = Nothing
        Me.TxtSuFactura.RelatedTable = Nothing
        Me.TxtSuFactura.Size = New System.Drawing.Size(220, 20)
        Me.TxtSuFactura.TabIndex = 1
        Me.TxtSuFactura.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtSuFactura, resources.GetString("TxtSuFactura.ToolTip"))
        '
        'TxtFechaReciboDevuelto
        '
        Me.TxtFechaReciboDevuelto.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaReciboDevuelto.DataBaseField = ""
        Me.TxtFechaReciboDevuelto.DateValue = New Date?
        Me.TxtFechaReciboDevuelto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaReciboDevuelto.DropDownHeight = 1
        Me.TxtFechaReciboDevuelto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaReciboDevuelto.IntegralHeight = False
        Me.TxtFechaReciboDevuelto.IsRequired = True
        Me.TxtFechaReciboDevuelto.Location = New System.Drawing.Point(453, 21)
        Me.TxtFechaReciboDevuelto.Name = "TxtFechaReciboDevuelto"
        Me.TxtFechaReciboDevuelto.ReadOnly = True
        Me.TxtFechaReciboDevuelto.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaReciboDevuelto.TabIndex = 2
        Me.TxtFechaReciboDevuelto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFechaReciboDevuelto, "Fecha de emisión del recibo Devuelto")
        '
        'TxtFechaVcto
        '
        Me.TxtFechaVcto.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaVcto.DataBaseField = ""
        Me.TxtFechaVcto.DateValue = New Date?
        Me.TxtFechaVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaVcto.DropDownHeight = 1
        Me.TxtFechaVcto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaVcto.IntegralHeight = False
        Me.TxtFechaVcto.IsRequired = True
        Me.TxtFechaVcto.Location = New System.Drawing.Point(573, 21)
        Me.TxtFechaVcto.Name = "TxtFechaVcto"
        Me.TxtFechaVcto.ReadOnly = True
        Me.TxtFechaVcto.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaVcto.TabIndex = 3
        Me.TxtFechaVcto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFechaVcto, "Fecha de vencimiento del recibo Devuelto")
        '
        'TxtVcto
        '
        Me.TxtVcto.BackColor = System.Drawing.Color.Empty
        Me.TxtVcto.DataBaseField = ""
        Me.TxtVcto.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto.Decimals = CType(0, Byte)
        Me.TxtVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVcto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVcto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVcto.Location = New System.Drawing.Point(693, 21)
        Me.TxtVcto.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVcto.Maxvalue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TxtVcto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVcto.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto.Name = "TxtVcto"
        Me.TxtVcto.ReadOnly = True
        Me.TxtVcto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVcto.Size = New System.Drawing.Size(64, 20)
        Me.TxtVcto.TabIndex = 4
        Me.TxtVcto.TabStop = False
        Me.TxtVcto.Text = "1"
        Me.TxtVcto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVcto, "Número de vencimiento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este n" & _
                "úmero ayudará a distinguir varios recibos que pertenezcan a la misma factura.")
        Me.TxtVcto.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TxtImporte
        '
        Me.TxtImporte.BackColor = System.Drawing.Color.Empty
        Me.TxtImporte.DataBaseField = ""
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2, Byte)
        Me.TxtImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(763, 21)
        Me.TxtImporte.MaxLength = 15
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Size = New System.Drawing.Size(114, 20)
        Me.TxtImporte.TabIndex = 5
        Me.TxtImporte.TabStop = False
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, "Importe total del recibo devuelto")
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCobrado
        '
        Me.TxtCobrado.BackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.DataBaseField = ""
        Me.TxtCobrado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCobrado.Decimals = CType(2, Byte)
        Me.TxtCobrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCobrado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCobrado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCobrado.Location = New System.Drawing.Point(883, 21)
        Me.TxtCobrado.MaxLength = 15
        Me.TxtCobrado.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCobrado.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCobrado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCobrado.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCobrado.Name = "TxtCobrado"
        Me.TxtCobrado.ReadOnly = True
        Me.TxtCobrado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.Size = New System.Drawing.Size(114, 20)
        Me.TxtCobrado.TabIndex = 6
        Me.TxtCobrado.TabStop = False
        Me.TxtCobrado.Text = "0,00"
        Me.TxtCobrado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCobrado, "Importe del recibo devuelto")
        Me.TxtCobrado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtPendiente
        '
        Me.TxtPendiente.BackColor = System.Drawing.Color.LightBlue
        Me.TxtPendiente.DataBaseField = ""
        Me.TxtPendiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPendiente.Decimals = CType(2, Byte)
        Me.TxtPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPendiente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPendiente.Location = New System.Drawing.Point(1003, 21)
        Me.TxtPendiente.MaxLength = 15
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        Me.TxtPendiente.Size = New System.Drawing.Size(114, 20)
        Me.TxtPendiente.TabIndex = 7
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendiente.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtPendiente, "Importe del recibo devuelto que permanece pendiente")
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = "0"c
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.IsRequired = True
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnly = True
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "NombreFiscal"
        FieldRelation1.RelatedControl = Me.TxtNombreFiscal
        FieldRelation2.FieldName = "NombreComercial"
        FieldRelation2.RelatedControl = Me.TxtNombreComercial
        FieldRelation3.FieldName = "Telfs"
        FieldRelation3.RelatedControl = Me.TxtTelefono
        FieldRelation4.FieldName = "Movil"
        FieldRelation4.RelatedControl = Me.TxtMovil
        Me.TxtCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedFields.Add(FieldRelation3)
        Me.TxtCliente.RelatedFields.Add(FieldRelation4)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(94, 20)
        Me.TxtCliente.TabIndex = 0
        Me.TxtCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de cliente asociado al recibo de cobro.")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'TxtFPago
        '
        Me.TxtFPago.AutoFill = True
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = ""
        Me.TxtFPago.DataBaseValue = ""
        Me.TxtFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPago.FillCharacter = "0"c
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.IsRequired = True
        Me.TxtFPago.Location = New System.Drawing.Point(3, 21)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnly = True
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtNombreFPago
        Me.TxtFPago.RelatedFields.Add(FieldRelation5)
        Me.TxtFPago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.TxtFPago.RelatedTable = Me.TFPagos
        Me.TxtFPago.Size = New System.Drawing.Size(64, 20)
        Me.TxtFPago.TabIndex = 0
        Me.TxtFPago.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFPago, "Código de la forma de pago con la que se asocia este recibo de cobro.")
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'TxtIban
        '
        Me.TxtIban.BackColor = System.Drawing.SystemColors.Control
        Me.TxtIban.DataBaseField = Nothing
        Me.TxtIban.DataBaseValue = ""
        Me.TxtIban.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtIban.FillCharacter = "0"c
        Me.TxtIban.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtIban.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIban.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIban.Location = New System.Drawing.Point(458, 21)
        Me.TxtIban.Name = "TxtIban"
        Me.TxtIban.ReadOnly = True
        Me.TxtIban.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtIban.RelatedForm = Nothing
        Me.TxtIban.RelatedTable = Nothing
        Me.TxtIban.Size = New System.Drawing.Size(174, 20)
        Me.TxtIban.TabIndex = 9
        Me.TxtIban.TabStop = False
        '
        'TxtBanco
        '
        Me.TxtBanco.AutoFill = True
        Me.TxtBanco.BackColor = System.Drawing.SystemColors.Control
        Me.TxtBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBanco.DataBaseField = Nothing
        Me.TxtBanco.DataBaseValue = ""
        Me.TxtBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBanco.FillCharacter = "0"c
        Me.TxtBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBanco.Location = New System.Drawing.Point(638, 21)
        Me.TxtBanco.MaxLength = 4
        Me.TxtBanco.Name = "TxtBanco"
        Me.TxtBanco.ReadOnly = True
        Me.TxtBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation6.FieldName = "Nombre"
        FieldRelation6.RelatedControl = Me.TxtSwift
        Me.TxtBanco.RelatedFields.Add(FieldRelation6)
        Me.TxtBanco.RelatedForm = Nothing
        Me.TxtBanco.RelatedTable = Me.TBancos
        Me.TxtBanco.Size = New System.Drawing.Size(117, 20)
        Me.TxtBanco.TabIndex = 10
        Me.TxtBanco.TabStop = False
        Me.TxtBanco.Visible = False
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.QuickMaxRegisters = CType(30, Short)
        Me.TBancos.TableName = "Bancos"
        '
        'TxtConcepto
        '
        Me.TxtConcepto.BackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.DataBaseField = ""
        Me.TxtConcepto.DataBaseValue = ""
        Me.TxtConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtConcepto.FillCharacter = "0"c
        Me.TxtConcepto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtConcepto.Location = New System.Drawing.Point(3, 23)
        Me.TxtConcepto.MaxLength = 140
        Me.TxtConcepto.Multiline = True
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.ReadOnly = True
        Me.TxtConcepto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.RelatedForm = Nothing
        Me.TxtConcepto.RelatedTable = Nothing
        Me.TxtConcepto.Size = New System.Drawing.Size(369, 209)
        Me.TxtConcepto.TabIndex = 0
        Me.TxtConcepto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtConcepto, "Concepto de cobro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En la transmisión de recib" & _
                "os al banco mediante remesa (fichero sepa)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "este concepto se" & _
                " trasladará a la casilla del concepto en el recibo que llega al cliente.")
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.DataBaseField = ""
        Me.TxtObservaciones.DataBaseValue = ""
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.FillCharacter = "0"c
        Me.TxtObservaciones.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservaciones.Location = New System.Drawing.Point(378, 23)
        Me.TxtObservaciones.MaxLength = 2000
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnly = True
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(369, 209)
        Me.TxtObservaciones.TabIndex = 1
        Me.TxtObservaciones.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Texto interno asociado al recibo de cobro.")
        '
        'TxtFactura
        '
        Me.TxtFactura.BackColor = System.Drawing.Color.Empty
        Me.TxtFactura.DataBaseField = ""
        Me.TxtFactura.DataBaseValue = ""
        Me.TxtFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactura.FillCharacter = "0"c
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.Location = New System.Drawing.Point(1007, 21)
        Me.TxtFactura.MaxLength = 10
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnly = True
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(110, 20)
        Me.TxtFactura.TabIndex = 5
        Me.TxtFactura.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFactura, "Número de factura con la que está vinculado este recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "Si el campo no está en blanco, se limitarán las acciones que se pueden realizar s" & _
                "obre el recibo.")
        '
        'TxtReciboDevuelto
        '
        Me.TxtReciboDevuelto.AutoFill = True
        Me.TxtReciboDevuelto.BackColor = System.Drawing.Color.Empty
        Me.TxtReciboDevuelto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtReciboDevuelto.DataBaseField = "RecibosCobroDevuelto"
        Me.TxtReciboDevuelto.DataBaseValue = ""
        Me.TxtReciboDevuelto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReciboDevuelto.FillCharacter = "0"c
        Me.TxtReciboDevuelto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtReciboDevuelto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReciboDevuelto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReciboDevuelto.IsRequired = True
        Me.TxtReciboDevuelto.Location = New System.Drawing.Point(127, 21)
        Me.TxtReciboDevuelto.MaxLength = 10
        Me.TxtReciboDevuelto.Name = "TxtReciboDevuelto"
        Me.TxtReciboDevuelto.ReadOnly = True
        Me.TxtReciboDevuelto.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation7.FieldName = "SuFactura"
        FieldRelation7.RelatedControl = Me.TxtSuFactura
        FieldRelation8.FieldName = "FechaEmision"
        FieldRelation8.RelatedControl = Me.TxtFechaReciboDevuelto
        FieldRelation9.FieldName = "FechaVcto"
        FieldRelation9.RelatedControl = Me.TxtFechaVcto
        FieldRelation10.FieldName = "NumeroVcto"
        FieldRelation10.RelatedControl = Me.TxtVcto
        FieldRelation11.FieldName = "Importe"
        FieldRelation11.RelatedControl = Me.TxtImporte
        FieldRelation12.FieldName = "Pagado"
        FieldRelation12.RelatedControl = Me.TxtCobrado
        FieldRelation13.FieldName = "Pendiente"
        FieldRelation13.RelatedControl = Me.TxtPendiente
        FieldRelation14.FieldName = "Cliente"
        FieldRelation14.RelatedControl = Me.TxtCliente
        FieldRelation15.FieldName = "FPago"
        FieldRelation15.RelatedControl = Me.TxtFPago
        FieldRelation16.FieldName = "IBAN"
        FieldRelation16.RelatedControl = Me.TxtIban
        FieldRelation17.FieldName = "Banco"
        FieldRelation17.RelatedControl = Me.TxtBanco
        FieldRelation18.FieldName = "Concepto"
        FieldRelation18.RelatedControl = Me.TxtConcepto
        FieldRelation19.FieldName = "Observaciones"
        FieldRelation19.RelatedControl = Me.TxtObservaciones
        FieldRelation20.FieldName = "Factura"
        FieldRelation20.RelatedControl = Me.TxtFactura
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation7)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation8)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation9)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation10)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation11)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation12)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation13)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation14)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation15)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation16)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation17)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation18)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation19)
        Me.TxtReciboDevuelto.RelatedFields.Add(FieldRelation20)
        Me.TxtReciboDevuelto.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtReciboDevuelto.RelatedTable = Me.TReciboDevuelto
        Me.TxtReciboDevuelto.Size = New System.Drawing.Size(94, 20)
        Me.TxtReciboDevuelto.TabIndex = 0
        Me.TxtReciboDevuelto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtReciboDevuelto, "Código de Recibo que se ha devuelto")
        '
        'TReciboDevuelto
        '
        Me.TReciboDevuelto.MaxIdLenght = CType(10, Byte)
        Me.TReciboDevuelto.QuickMaxRegisters = CType(30, Short)
        Me.TReciboDevuelto.SearchKey = "RecibosDevueltos"
        Me.TReciboDevuelto.TableName = "RecibosCobro"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.LblReciboDevuelto, 0, 1)
        Me.MainLayout.Controls.Add(Me.GeneralLayout, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 3)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 4)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 5)
        Me.MainLayout.Controls.Add(Me.TableLayoutPanel2, 0, 6)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 7
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1126, 490)
        Me.MainLayout.TabIndex = 0
        '
        'LblReciboDevuelto
        '
        Me.LblReciboDevuelto.AutoSize = True
        Me.LblReciboDevuelto.BackColor = System.Drawing.Color.LightGreen
        Me.LblReciboDevuelto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblReciboDevuelto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReciboDevuelto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblReciboDevuelto.ForeColor = System.Drawing.Color.Navy
        Me.LblReciboDevuelto.Location = New System.Drawing.Point(3, 50)
        Me.LblReciboDevuelto.Name = "LblReciboDevuelto"
        Me.LblReciboDevuelto.Size = New System.Drawing.Size(1120, 20)
        Me.LblReciboDevuelto.TabIndex = 5
        Me.LblReciboDevuelto.Text = "Recibo Devuelto"
        Me.LblReciboDevuelto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblReciboDevuelto.ThemeEnabled = False
        '
        'GeneralLayout
        '
        Me.GeneralLayout.ColumnCount = 8
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.GeneralLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.GeneralLayout.Controls.Add(Me.CmdOpenAsiento, 5, 1)
        Me.GeneralLayout.Controls.Add(Me.CmdReciboGenerado, 7, 1)
        Me.GeneralLayout.Controls.Add(Me.TxtFecha, 1, 1)
        Me.GeneralLayout.Controls.Add(Me.LblFecha, 1, 0)
        Me.GeneralLayout.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.GeneralLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.GeneralLayout.Controls.Add(Me.TxtReciboGenerado, 6, 1)
        Me.GeneralLayout.Controls.Add(Me.LblReciboGenerado, 6, 0)
        Me.GeneralLayout.Controls.Add(Me.LblAsiento, 4, 0)
        Me.GeneralLayout.Controls.Add(Me.TxtAsiento, 4, 1)
        Me.GeneralLayout.Controls.Add(Me.LblEjerAsi, 3, 0)
        Me.GeneralLayout.Controls.Add(Me.TxtEjercicio, 3, 1)
        Me.GeneralLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeneralLayout.Location = New System.Drawing.Point(3, 3)
        Me.GeneralLayout.Name = "GeneralLayout"
        Me.GeneralLayout.RowCount = 2
        Me.GeneralLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.GeneralLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.GeneralLayout.Size = New System.Drawing.Size(1120, 44)
        Me.GeneralLayout.TabIndex = 0
        '
        'CmdOpenAsiento
        '
        Me.CmdOpenAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdOpenAsiento.Image = My.Resources.Resources.FullView_16x16
        Me.CmdOpenAsiento.Location = New System.Drawing.Point(913, 23)
        Me.CmdOpenAsiento.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdOpenAsiento.Name = "CmdOpenAsiento"
        Me.CmdOpenAsiento.Size = New System.Drawing.Size(21, 18)
        Me.CmdOpenAsiento.TabIndex = 21
        Me.CmdOpenAsiento.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdOpenAsiento, "Abrir el Asiento en una nueva pestaña")
        '
        'CmdReciboGenerado
        '
        Me.CmdReciboGenerado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdReciboGenerado.Image = My.Resources.Resources.FullView_16x16
        Me.CmdReciboGenerado.Location = New System.Drawing.Point(1097, 23)
        Me.CmdReciboGenerado.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdReciboGenerado.Name = "CmdReciboGenerado"
        Me.CmdReciboGenerado.Size = New System.Drawing.Size(21, 18)
        Me.CmdReciboGenerado.TabIndex = 16
        Me.CmdReciboGenerado.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdReciboGenerado, "Abrir el recibo generado en una nueva pestaña")
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = New Date?
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(123, 23)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión del recibo")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(123, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 20)
        Me.LblFecha.TabIndex = 6
        Me.LblFecha.Text = "Fecha Devolución"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = CType(False, Object)
        Me.TxtCodigo.AcceptsTab = CType(False, Object)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = "0"c
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(114, 20)
        Me.TxtCodigo.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Identificador de la devolución de recibo de cobro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nú" & _
                "mero secuencial para uso interno de la aplicación.")
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(114, 20)
        Me.LblCodigo.TabIndex = 2
        Me.LblCodigo.Text = "Código Devolución"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtReciboGenerado
        '
        Me.TxtReciboGenerado.BackColor = System.Drawing.SystemColors.Control
        Me.TxtReciboGenerado.DataBaseField = "RecibosCobroGenerado"
        Me.TxtReciboGenerado.DataBaseValue = ""
        Me.TxtReciboGenerado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReciboGenerado.FillCharacter = "0"c
        Me.TxtReciboGenerado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReciboGenerado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReciboGenerado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReciboGenerado.Location = New System.Drawing.Point(939, 23)
        Me.TxtReciboGenerado.MaxLength = 10
        Me.TxtReciboGenerado.Name = "TxtReciboGenerado"
        Me.TxtReciboGenerado.ReadOnly = True
        Me.TxtReciboGenerado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReciboGenerado.RelatedForm = Nothing
        Me.TxtReciboGenerado.RelatedTable = Nothing
        Me.TxtReciboGenerado.Size = New System.Drawing.Size(154, 20)
        Me.TxtReciboGenerado.TabIndex = 7
        Me.TxtReciboGenerado.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtReciboGenerado, "Código de recibo que ha sido generado con esta devolución")
        '
        'LblReciboGenerado
        '
        Me.LblReciboGenerado.AutoSize = True
        Me.LblReciboGenerado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReciboGenerado.Location = New System.Drawing.Point(939, 0)
        Me.LblReciboGenerado.Name = "LblReciboGenerado"
        Me.LblReciboGenerado.Size = New System.Drawing.Size(154, 20)
        Me.LblReciboGenerado.TabIndex = 8
        Me.LblReciboGenerado.Text = "Recibo Generado"
        Me.LblReciboGenerado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Location = New System.Drawing.Point(795, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(114, 20)
        Me.LblAsiento.TabIndex = 17
        Me.LblAsiento.Text = "Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento
        '
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAsiento.DataBaseField = "Asiento"
        Me.TxtAsiento.DataBaseValue = ""
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = "0"c
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Location = New System.Drawing.Point(795, 23)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnly = True
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAsiento.RelatedForm = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmAsientos)
        Me.TxtAsiento.RelatedTable = Nothing
        Me.TxtAsiento.Size = New System.Drawing.Size(114, 20)
        Me.TxtAsiento.TabIndex = 18
        Me.TxtAsiento.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Asiento Asociado a la devolucion del recibo de cobro")
        Me.TxtAsiento.WaterMarkColor = System.Drawing.SystemColors.GrayText
        '
        'LblEjerAsi
        '
        Me.LblEjerAsi.AutoSize = True
        Me.LblEjerAsi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjerAsi.Location = New System.Drawing.Point(675, 0)
        Me.LblEjerAsi.Name = "LblEjerAsi"
        Me.LblEjerAsi.Size = New System.Drawing.Size(114, 20)
        Me.LblEjerAsi.TabIndex = 19
        Me.LblEjerAsi.Text = "Ejercicio Asiento"
        Me.LblEjerAsi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = "Ejercicio"
        Me.TxtEjercicio.DataBaseValue = Nothing
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(675, 23)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Nullable = True
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(114, 20)
        Me.TxtEjercicio.TabIndex = 22
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, "Ejercicio del Asiento vinculado a la devolución de recibo de cobro")
        Me.TxtEjercicio.Value = Nothing
        '
        'Row01
        '
        Me.Row01.BackColor = System.Drawing.Color.LightGray
        Me.Row01.ColumnCount = 10
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.Controls.Add(Me.CmsSearchDetalleEntregaDevuelta, 1, 1)
        Me.Row01.Controls.Add(Me.TxtReciboDevuelto, 2, 1)
        Me.Row01.Controls.Add(Me.TxtCobrado, 8, 1)
        Me.Row01.Controls.Add(Me.TxtVcto, 6, 1)
        Me.Row01.Controls.Add(Me.LblVcto, 6, 0)
        Me.Row01.Controls.Add(Me.LblCobrado, 8, 0)
        Me.Row01.Controls.Add(Me.TxtImporte, 7, 1)
        Me.Row01.Controls.Add(Me.LblCodigoRecibo, 2, 0)
        Me.Row01.Controls.Add(Me.LblImporte, 7, 0)
        Me.Row01.Controls.Add(Me.LblFechaVcto, 5, 0)
        Me.Row01.Controls.Add(Me.TxtFechaVcto, 5, 1)
        Me.Row01.Controls.Add(Me.TxtSuFactura, 3, 1)
        Me.Row01.Controls.Add(Me.LblSuFactura, 3, 0)
        Me.Row01.Controls.Add(Me.TxtFechaReciboDevuelto, 4, 1)
        Me.Row01.Controls.Add(Me.LblFechaReciboDevuelto, 4, 0)
        Me.Row01.Controls.Add(Me.LblPendiente, 9, 0)
        Me.Row01.Controls.Add(Me.TxtPendiente, 9, 1)
        Me.Row01.Controls.Add(Me.LblDetalleEntregaDevuelta, 0, 0)
        Me.Row01.Controls.Add(Me.TxtDetalleEntregaDevuelta, 0, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 70)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1120, 45)
        Me.Row01.TabIndex = 1
        '
        'CmsSearchDetalleEntregaDevuelta
        '
        Me.CmsSearchDetalleEntregaDevuelta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmsSearchDetalleEntregaDevuelta.Image = My.Resources.Resources.Magnify
        Me.CmsSearchDetalleEntregaDevuelta.Location = New System.Drawing.Point(101, 21)
        Me.CmsSearchDetalleEntregaDevuelta.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmsSearchDetalleEntregaDevuelta.Name = "CmsSearchDetalleEntregaDevuelta"
        Me.CmsSearchDetalleEntregaDevuelta.Size = New System.Drawing.Size(21, 21)
        Me.CmsSearchDetalleEntregaDevuelta.TabIndex = 15
        Me.CmsSearchDetalleEntregaDevuelta.TextBox = Me.TxtDetalleEntregaDevuelta
        Me.MainToolTip.SetToolTip(Me.CmsSearchDetalleEntregaDevuelta, "Busqueda de entregas remesadas del Cliente")
        '
        'TxtDetalleEntregaDevuelta
        '
        Me.TxtDetalleEntregaDevuelta.AutoFill = True
        Me.TxtDetalleEntregaDevuelta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDetalleEntregaDevuelta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDetalleEntregaDevuelta.DataBaseField = "DetalleEntregas"
        Me.TxtDetalleEntregaDevuelta.DataBaseValue = ""
        Me.TxtDetalleEntregaDevuelta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDetalleEntregaDevuelta.FillCharacter = "0"c
        Me.TxtDetalleEntregaDevuelta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDetalleEntregaDevuelta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetalleEntregaDevuelta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDetalleEntregaDevuelta.IsRequired = True
        Me.TxtDetalleEntregaDevuelta.Location = New System.Drawing.Point(3, 21)
        Me.TxtDetalleEntregaDevuelta.MaxLength = 10
        Me.TxtDetalleEntregaDevuelta.Name = "TxtDetalleEntregaDevuelta"
        Me.TxtDetalleEntregaDevuelta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation21.FieldName = "Recibo"
        FieldRelation21.RelatedControl = Me.TxtReciboDevuelto
        Me.TxtDetalleEntregaDevuelta.RelatedFields.Add(FieldRelation21)
        Me.TxtDetalleEntregaDevuelta.RelatedForm = Nothing
        Me.TxtDetalleEntregaDevuelta.RelatedTable = Me.TDetalleEntregas
        Me.TxtDetalleEntregaDevuelta.Size = New System.Drawing.Size(94, 20)
        Me.TxtDetalleEntregaDevuelta.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtDetalleEntregaDevuelta, "Código de la entrega que se ha devuelto")
        '
        'TDetalleEntregas
        '
        Me.TDetalleEntregas.MaxIdLenght = CType(10, Byte)
        Me.TDetalleEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleEntregas.SearchKey = "DevolucionRecibos"
        Me.TDetalleEntregas.TableName = "DetalleEntregas"
        '
        'LblVcto
        '
        Me.LblVcto.AutoSize = True
        Me.LblVcto.BackColor = System.Drawing.Color.Transparent
        Me.LblVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVcto.Location = New System.Drawing.Point(693, 0)
        Me.LblVcto.Name = "LblVcto"
        Me.LblVcto.Size = New System.Drawing.Size(64, 18)
        Me.LblVcto.TabIndex = 8
        Me.LblVcto.Text = "Nº Vcto"
        Me.LblVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCobrado
        '
        Me.LblCobrado.AutoSize = True
        Me.LblCobrado.BackColor = System.Drawing.Color.Transparent
        Me.LblCobrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCobrado.Location = New System.Drawing.Point(883, 0)
        Me.LblCobrado.Name = "LblCobrado"
        Me.LblCobrado.Size = New System.Drawing.Size(114, 18)
        Me.LblCobrado.TabIndex = 12
        Me.LblCobrado.Text = "Importe Cobrado"
        Me.LblCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodigoRecibo
        '
        Me.LblCodigoRecibo.AutoSize = True
        Me.LblCodigoRecibo.BackColor = System.Drawing.Color.Transparent
        Me.LblCodigoRecibo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigoRecibo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigoRecibo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigoRecibo.Location = New System.Drawing.Point(127, 0)
        Me.LblCodigoRecibo.Name = "LblCodigoRecibo"
        Me.LblCodigoRecibo.Size = New System.Drawing.Size(94, 18)
        Me.LblCodigoRecibo.TabIndex = 0
        Me.LblCodigoRecibo.Text = "Recibo Devuelto"
        Me.LblCodigoRecibo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.Color.Transparent
        Me.LblImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(763, 0)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(114, 18)
        Me.LblImporte.TabIndex = 10
        Me.LblImporte.Text = "Importe Total"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaVcto
        '
        Me.LblFechaVcto.AutoSize = True
        Me.LblFechaVcto.BackColor = System.Drawing.Color.Transparent
        Me.LblFechaVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaVcto.Location = New System.Drawing.Point(573, 0)
        Me.LblFechaVcto.Name = "LblFechaVcto"
        Me.LblFechaVcto.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaVcto.TabIndex = 6
        Me.LblFechaVcto.Text = "Fecha Vencimiento"
        Me.LblFechaVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSuFactura
        '
        Me.LblSuFactura.AutoSize = True
        Me.LblSuFactura.BackColor = System.Drawing.Color.Transparent
        Me.LblSuFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSuFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSuFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSuFactura.Location = New System.Drawing.Point(227, 0)
        Me.LblSuFactura.Name = "LblSuFactura"
        Me.LblSuFactura.Size = New System.Drawing.Size(220, 18)
        Me.LblSuFactura.TabIndex = 2
        Me.LblSuFactura.Text = "Número de factura"
        Me.LblSuFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblSuFactura, "Este campo se usa solo para mostrar información orientativa al usuario y no afecta" & _
                " en la relación de los recibos con sus respectivas facturas.")
        '
        'LblFechaReciboDevuelto
        '
        Me.LblFechaReciboDevuelto.AutoSize = True
        Me.LblFechaReciboDevuelto.BackColor = System.Drawing.Color.Transparent
        Me.LblFechaReciboDevuelto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaReciboDevuelto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaReciboDevuelto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaReciboDevuelto.Location = New System.Drawing.Point(453, 0)
        Me.LblFechaReciboDevuelto.Name = "LblFechaReciboDevuelto"
        Me.LblFechaReciboDevuelto.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaReciboDevuelto.TabIndex = 4
        Me.LblFechaReciboDevuelto.Text = "Fecha Emisión"
        Me.LblFechaReciboDevuelto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.BackColor = System.Drawing.Color.Transparent
        Me.LblPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(1003, 0)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(114, 18)
        Me.LblPendiente.TabIndex = 14
        Me.LblPendiente.Text = "Importe Pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDetalleEntregaDevuelta
        '
        Me.LblDetalleEntregaDevuelta.AutoSize = True
        Me.LblDetalleEntregaDevuelta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleEntregaDevuelta.Location = New System.Drawing.Point(3, 0)
        Me.LblDetalleEntregaDevuelta.Name = "LblDetalleEntregaDevuelta"
        Me.LblDetalleEntregaDevuelta.Size = New System.Drawing.Size(94, 18)
        Me.LblDetalleEntregaDevuelta.TabIndex = 16
        Me.LblDetalleEntregaDevuelta.Text = "Entrega Devuelta"
        Me.LblDetalleEntregaDevuelta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.BackColor = System.Drawing.Color.LightGray
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.Controls.Add(Me.TxtFactura, 6, 1)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Controls.Add(Me.LblFactura, 6, 0)
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.CmdSearchCliente, 1, 1)
        Me.Row02.Controls.Add(Me.TxtNombreComercial, 3, 1)
        Me.Row02.Controls.Add(Me.TxtTelefono, 4, 1)
        Me.Row02.Controls.Add(Me.TxtMovil, 5, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 2, 0)
        Me.Row02.Controls.Add(Me.LblNombreComercial, 3, 0)
        Me.Row02.Controls.Add(Me.LblTelefono, 4, 0)
        Me.Row02.Controls.Add(Me.LblMovil, 5, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 115)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1120, 45)
        Me.Row02.TabIndex = 2
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.Color.Transparent
        Me.LblFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(1007, 0)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(110, 18)
        Me.LblFactura.TabIndex = 11
        Me.LblFactura.Text = "Nº Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.Color.Transparent
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(94, 18)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCliente
        '
        Me.CmdSearchCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCliente.Image = My.Resources.Resources.Magnify
        Me.CmdSearchCliente.Location = New System.Drawing.Point(101, 21)
        Me.CmdSearchCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCliente.TabIndex = 2
        Me.CmdSearchCliente.TextBox = Me.TxtCliente
        Me.CmdSearchCliente.Visible = False
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.Color.Transparent
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(258, 18)
        Me.LblNombreFiscal.TabIndex = 3
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.Color.Transparent
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(391, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(258, 18)
        Me.LblNombreComercial.TabIndex = 5
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.Color.Transparent
        Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(655, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(170, 18)
        Me.LblTelefono.TabIndex = 7
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.Color.Transparent
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(831, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(170, 18)
        Me.LblMovil.TabIndex = 9
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.BackColor = System.Drawing.Color.LightGray
        Me.Row03.ColumnCount = 6
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.Controls.Add(Me.LblSwift, 5, 0)
        Me.Row03.Controls.Add(Me.TxtFPago, 0, 1)
        Me.Row03.Controls.Add(Me.LblFPago, 0, 0)
        Me.Row03.Controls.Add(Me.TxtNombreFPago, 2, 1)
        Me.Row03.Controls.Add(Me.CmdSearchFPago, 1, 1)
        Me.Row03.Controls.Add(Me.LblIBAN, 3, 0)
        Me.Row03.Controls.Add(Me.LblNombreFpago, 2, 0)
        Me.Row03.Controls.Add(Me.TxtIban, 3, 1)
        Me.Row03.Controls.Add(Me.TxtBanco, 4, 1)
        Me.Row03.Controls.Add(Me.TxtSwift, 5, 1)
        Me.Row03.Controls.Add(Me.LblBanco, 4, 0)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 160)
        Me.Row03.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(1120, 45)
        Me.Row03.TabIndex = 3
        '
        'LblSwift
        '
        Me.LblSwift.AutoSize = True
        Me.LblSwift.BackColor = System.Drawing.Color.Transparent
        Me.LblSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSwift.Location = New System.Drawing.Point(761, 0)
        Me.LblSwift.Name = "LblSwift"
        Me.LblSwift.Size = New System.Drawing.Size(356, 18)
        Me.LblSwift.TabIndex = 8
        Me.LblSwift.Text = "Banco SWIFT"
        Me.LblSwift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFPago
        '
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.Color.Transparent
        Me.LblFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPago.Location = New System.Drawing.Point(3, 0)
        Me.LblFPago.Name = "LblFPago"
        Me.LblFPago.Size = New System.Drawing.Size(64, 18)
        Me.LblFPago.TabIndex = 0
        Me.LblFPago.Text = "Forma Pago"
        Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchFPago
        '
        Me.CmdSearchFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchFPago.Image = My.Resources.Resources.Magnify
        Me.CmdSearchFPago.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchFPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchFPago.Name = "CmdSearchFPago"
        Me.CmdSearchFPago.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchFPago.TabIndex = 2
        Me.CmdSearchFPago.TextBox = Me.TxtFPago
        Me.CmdSearchFPago.Visible = False
        '
        'LblIBAN
        '
        Me.LblIBAN.AutoSize = True
        Me.LblIBAN.BackColor = System.Drawing.Color.Transparent
        Me.LblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIBAN.Location = New System.Drawing.Point(458, 0)
        Me.LblIBAN.Name = "LblIBAN"
        Me.LblIBAN.Size = New System.Drawing.Size(174, 18)
        Me.LblIBAN.TabIndex = 5
        Me.LblIBAN.Text = "IBAN"
        Me.LblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFpago
        '
        Me.LblNombreFpago.AutoSize = True
        Me.LblNombreFpago.BackColor = System.Drawing.Color.Transparent
        Me.LblNombreFpago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFpago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFpago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFpago.Location = New System.Drawing.Point(97, 0)
        Me.LblNombreFpago.Name = "LblNombreFpago"
        Me.LblNombreFpago.Size = New System.Drawing.Size(355, 18)
        Me.LblNombreFpago.TabIndex = 3
        Me.LblNombreFpago.Text = "Descripción"
        Me.LblNombreFpago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.Color.Transparent
        Me.LblBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBanco.Location = New System.Drawing.Point(638, 0)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(117, 18)
        Me.LblBanco.TabIndex = 12
        Me.LblBanco.Text = "Oculto"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblBanco, "Sirve para cargar el campo de banco Swift. ")
        Me.LblBanco.Visible = False
        '
        'Row04
        '
        Me.Row04.BackColor = System.Drawing.Color.LightGray
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.Controls.Add(Me.DgvTitleInstrucciones, 2, 0)
        Me.Row04.Controls.Add(Me.LblConcepto, 0, 0)
        Me.Row04.Controls.Add(Me.LblObservaciones, 1, 0)
        Me.Row04.Controls.Add(Me.TxtConcepto, 0, 1)
        Me.Row04.Controls.Add(Me.TxtObservaciones, 1, 1)
        Me.Row04.Controls.Add(Me.LblInstrucciones, 2, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 205)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.Size = New System.Drawing.Size(1126, 235)
        Me.Row04.TabIndex = 3
        '
        'DgvTitleInstrucciones
        '
        Me.DgvTitleInstrucciones.AutoSize = True
        Me.DgvTitleInstrucciones.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitleInstrucciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitleInstrucciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitleInstrucciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitleInstrucciones.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitleInstrucciones.Location = New System.Drawing.Point(753, 0)
        Me.DgvTitleInstrucciones.Name = "DgvTitleInstrucciones"
        Me.DgvTitleInstrucciones.Size = New System.Drawing.Size(370, 20)
        Me.DgvTitleInstrucciones.TabIndex = 4
        Me.DgvTitleInstrucciones.Text = "Instrucciones"
        Me.DgvTitleInstrucciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblConcepto
        '
        Me.LblConcepto.AutoSize = True
        Me.LblConcepto.BackColor = System.Drawing.Color.LightGreen
        Me.LblConcepto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblConcepto.ForeColor = System.Drawing.Color.Navy
        Me.LblConcepto.Location = New System.Drawing.Point(3, 0)
        Me.LblConcepto.Name = "LblConcepto"
        Me.LblConcepto.Size = New System.Drawing.Size(369, 20)
        Me.LblConcepto.TabIndex = 0
        Me.LblConcepto.Text = "Concepto"
        Me.LblConcepto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblObservaciones
        '
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblObservaciones.ForeColor = System.Drawing.Color.Navy
        Me.LblObservaciones.Location = New System.Drawing.Point(378, 0)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(369, 20)
        Me.LblObservaciones.TabIndex = 2
        Me.LblObservaciones.Text = "Observaciones"
        Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInstrucciones
        '
        Me.LblInstrucciones.AutoSize = True
        Me.LblInstrucciones.BackColor = System.Drawing.Color.Khaki
        Me.LblInstrucciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInstrucciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblInstrucciones.Location = New System.Drawing.Point(753, 23)
        Me.LblInstrucciones.Margin = New System.Windows.Forms.Padding(3)
        Me.LblInstrucciones.Name = "LblInstrucciones"
        Me.LblInstrucciones.Size = New System.Drawing.Size(370, 209)
        Me.LblInstrucciones.TabIndex = 3
        Me.LblInstrucciones.Text = resources.GetString("LblInstrucciones.Text")
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.LblGastos, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtGastos, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblTotal, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTotal, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkCobrarGastosCliente, 2, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 443)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1120, 44)
        Me.TableLayoutPanel2.TabIndex = 6
        '
        'LblGastos
        '
        Me.LblGastos.AutoSize = True
        Me.LblGastos.BackColor = System.Drawing.Color.Transparent
        Me.LblGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGastos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGastos.Location = New System.Drawing.Point(733, 0)
        Me.LblGastos.Name = "LblGastos"
        Me.LblGastos.Size = New System.Drawing.Size(94, 18)
        Me.LblGastos.TabIndex = 1
        Me.LblGastos.Text = "Gastos"
        Me.LblGastos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtGastos
        '
        Me.TxtGastos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtGastos.DataBaseField = "Gastos"
        Me.TxtGastos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtGastos.Decimals = CType(2, Byte)
        Me.TxtGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGastos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtGastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGastos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtGastos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtGastos.Location = New System.Drawing.Point(733, 21)
        Me.TxtGastos.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtGastos.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtGastos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtGastos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtGastos.Name = "TxtGastos"
        Me.TxtGastos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtGastos.Size = New System.Drawing.Size(94, 20)
        Me.TxtGastos.TabIndex = 3
        Me.TxtGastos.Text = "0,00"
        Me.TxtGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtGastos, "Gastos Totales producidos por la devolución del Recibo")
        Me.TxtGastos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Location = New System.Drawing.Point(1003, 0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(114, 18)
        Me.LblTotal.TabIndex = 5
        Me.LblTotal.Text = "Importe Nuevo Recibo"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTotal.DataBaseField = ""
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.Location = New System.Drawing.Point(1003, 21)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTotal.Size = New System.Drawing.Size(114, 20)
        Me.TxtTotal.TabIndex = 6
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTotal, "Importe Total del Nuevo recibo a Generar")
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'ChkCobrarGastosCliente
        '
        Me.ChkCobrarGastosCliente.AutoSize = True
        Me.ChkCobrarGastosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkCobrarGastosCliente.Location = New System.Drawing.Point(833, 21)
        Me.ChkCobrarGastosCliente.Name = "ChkCobrarGastosCliente"
        Me.ChkCobrarGastosCliente.Size = New System.Drawing.Size(164, 20)
        Me.ChkCobrarGastosCliente.TabIndex = 7
        Me.ChkCobrarGastosCliente.Text = "¿Cobrar Gastos Cliente?"
        Me.ChkCobrarGastosCliente.UseVisualStyleBackColor = True
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.TsContabilizar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1126, 31)
        Me.SecondaryStrip.TabIndex = 9
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizar.Image = My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(28, 28)
        Me.TsContabilizar.Text = "Contabilizar"
        Me.TsContabilizar.ToolTipText = "Contabilizar el recibo (SHIFT + F5)"
        '
        'TEntregas
        '
        Me.TEntregas.MaxIdLenght = CType(10, Byte)
        Me.TEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TEntregas.SearchKey = "DevolucionRecibos"
        Me.TEntregas.TableName = "Entregas"
        '
        'TDevolucionesRecibosCobro
        '
        Me.TDevolucionesRecibosCobro.MaxIdLenght = CType(10, Byte)
        Me.TDevolucionesRecibosCobro.QuickMaxRegisters = CType(30, Short)
        Me.TDevolucionesRecibosCobro.TableName = "DevolucionesRecibosCobro"
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = CType(30, Short)
        Me.TAsientos.TableName = "Asientos"
        '
        'FrmDevCobros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(870, 360)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1126, 521)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TDevolucionesRecibosCobro
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmDevCobros"
        Me.Text = "Devolución Recibos de Cobros"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.GeneralLayout.ResumeLayout(False)
        Me.GeneralLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
