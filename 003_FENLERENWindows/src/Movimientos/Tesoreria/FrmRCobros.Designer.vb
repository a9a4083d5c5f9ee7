Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRCobros
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRCobros))
        Dim FieldRelation_NombreFiscal As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation_NombreComercial As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation_Telfs As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation_Movil As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation_Nombre As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TRCobros = New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCobrado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtVcto = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblVcto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCobrado = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaVcto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFechaVcto = New Pribeza.WinForms.DatePicker()
        Me.TxtSuFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblSuFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPendiente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtPendiente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdCalcIBAN = New Pribeza.WinForms.SearchButton()
        Me.CmbSwift = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblSwift = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFPago = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.LblFPago = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchFPago = New Pribeza.WinForms.SearchButton()
        Me.LblIBAN = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreFpago = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbIBAN = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LstPagos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFechaPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNumDocumento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImportePago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVendedorPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClComentarioPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LblConcepto = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblObservaciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TxtConcepto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPagos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblOrigen = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbOrigen = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdPrint = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripSplitButton()
        Me.CmdPrintMany = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdCobrar = New System.Windows.Forms.ToolStripButton()
        Me.CmdBorrarPago = New System.Windows.Forms.ToolStripButton()
        Me.CmdPrintPayReceipt = New System.Windows.Forms.ToolStripButton()
        Me.CmdOpenCashDrawer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
        Me.TEntregas = New FENLEREN.Data.Movimientos.Tesoreria.Entregas()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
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
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(127, 21)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(225, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del cliente")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = Nothing
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(358, 21)
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnly = True
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(225, 20)
        Me.TxtNombreComercial.TabIndex = 6
        Me.TxtNombreComercial.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente")
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.DataBaseField = Nothing
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(589, 21)
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnly = True
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(148, 20)
        Me.TxtTelefono.TabIndex = 8
        Me.TxtTelefono.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono fijo del cliente")
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = Nothing
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(743, 21)
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnly = True
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(148, 20)
        Me.TxtMovil.TabIndex = 10
        Me.TxtMovil.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono móvil del cliente")
        '
        'TxtNombreFPago
        '
        Me.TxtNombreFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.DataBaseField = Nothing
        Me.TxtNombreFPago.DataBaseValue = ""
        Me.TxtNombreFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFPago.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreFPago.Name = "TxtNombreFPago"
        Me.TxtNombreFPago.ReadOnly = True
        Me.TxtNombreFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFPago.RelatedForm = Nothing
        Me.TxtNombreFPago.RelatedTable = Nothing
        Me.TxtNombreFPago.Size = New System.Drawing.Size(345, 20)
        Me.TxtNombreFPago.TabIndex = 4
        Me.TxtNombreFPago.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFPago, "Descripción de la forma de pago.")
        '
        'TRCobros
        '
        Me.TRCobros.MaxIdLenght = CType(10, Byte)
        Me.TRCobros.QuickMaxRegisters = CType(30, Short)
        Me.TRCobros.TableName = "RecibosCobro"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 4)
        Me.MainLayout.Controls.Add(Me.TableLayoutPanel1, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1007, 465)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 8
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Controls.Add(Me.TxtCobrado, 6, 1)
        Me.Row01.Controls.Add(Me.TxtVcto, 4, 1)
        Me.Row01.Controls.Add(Me.LblVcto, 4, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblCobrado, 6, 0)
        Me.Row01.Controls.Add(Me.TxtImporte, 5, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblImporte, 5, 0)
        Me.Row01.Controls.Add(Me.LblFechaVcto, 3, 0)
        Me.Row01.Controls.Add(Me.TxtFechaVcto, 3, 1)
        Me.Row01.Controls.Add(Me.TxtSuFactura, 1, 1)
        Me.Row01.Controls.Add(Me.LblSuFactura, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 2, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 2, 0)
        Me.Row01.Controls.Add(Me.LblPendiente, 7, 0)
        Me.Row01.Controls.Add(Me.TxtPendiente, 7, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1001, 50)
        Me.Row01.TabIndex = 0
        '
        'TxtCobrado
        '
        Me.TxtCobrado.BackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.DataBaseField = "Pagado"
        Me.TxtCobrado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCobrado.Decimals = CType(2, Byte)
        Me.TxtCobrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCobrado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCobrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCobrado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtCobrado.Location = New System.Drawing.Point(764, 21)
        Me.TxtCobrado.MaxLength = 15
        Me.TxtCobrado.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCobrado.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCobrado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCobrado.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCobrado.Name = "TxtCobrado"
        Me.TxtCobrado.ReadOnly = True
        Me.TxtCobrado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCobrado.Size = New System.Drawing.Size(114, 20)
        Me.TxtCobrado.TabIndex = 13
        Me.TxtCobrado.TabStop = False
        Me.TxtCobrado.Text = "0,00"
        Me.TxtCobrado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCobrado, "Importe del recibo que ya ha sido cobrado")
        Me.TxtCobrado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtVcto
        '
        Me.TxtVcto.BackColor = System.Drawing.Color.Empty
        Me.TxtVcto.DataBaseField = "NumeroVcto"
        Me.TxtVcto.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto.Decimals = CType(0, Byte)
        Me.TxtVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVcto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVcto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVcto.Location = New System.Drawing.Point(574, 21)
        Me.TxtVcto.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVcto.Maxvalue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TxtVcto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVcto.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto.Name = "TxtVcto"
        Me.TxtVcto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVcto.Size = New System.Drawing.Size(64, 20)
        Me.TxtVcto.TabIndex = 9
        Me.TxtVcto.Text = "1"
        Me.TxtVcto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVcto, "Número de vencimiento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este número ayudará a distinguir va" & _
        "rios recibos que pertenezcan a la misma factura.")
        Me.TxtVcto.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblVcto
        '
        Me.LblVcto.AutoSize = True
        Me.LblVcto.BackColor = System.Drawing.SystemColors.Control
        Me.LblVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVcto.Location = New System.Drawing.Point(574, 0)
        Me.LblVcto.Name = "LblVcto"
        Me.LblVcto.Size = New System.Drawing.Size(64, 18)
        Me.LblVcto.TabIndex = 8
        Me.LblVcto.Text = "Nº Vcto"
        Me.LblVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Identificador del recibo de cobro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Número secuencial para uso intern" & _
        "o de la aplicación.")
        '
        'LblCobrado
        '
        Me.LblCobrado.AutoSize = True
        Me.LblCobrado.BackColor = System.Drawing.SystemColors.Control
        Me.LblCobrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCobrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCobrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCobrado.Location = New System.Drawing.Point(764, 0)
        Me.LblCobrado.Name = "LblCobrado"
        Me.LblCobrado.Size = New System.Drawing.Size(114, 18)
        Me.LblCobrado.TabIndex = 12
        Me.LblCobrado.Text = "Importe Cobrado"
        Me.LblCobrado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImporte
        '
        Me.TxtImporte.BackColor = System.Drawing.Color.Empty
        Me.TxtImporte.DataBaseField = "Importe"
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2, Byte)
        Me.TxtImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(644, 21)
        Me.TxtImporte.MaxLength = 15
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Size = New System.Drawing.Size(114, 20)
        Me.TxtImporte.TabIndex = 11
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, "Importe total del recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El valor nunca puede ser inferior al imp" & _
        "orte cobrado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este campo no se podrá modificar en facturas emitidas " & _
        "desde la gestión.")
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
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
        Me.LblCodigo.Size = New System.Drawing.Size(94, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(644, 0)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(114, 18)
        Me.LblImporte.TabIndex = 10
        Me.LblImporte.Text = "Importe Total"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaVcto
        '
        Me.LblFechaVcto.AutoSize = True
        Me.LblFechaVcto.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaVcto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaVcto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaVcto.Location = New System.Drawing.Point(454, 0)
        Me.LblFechaVcto.Name = "LblFechaVcto"
        Me.LblFechaVcto.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaVcto.TabIndex = 6
        Me.LblFechaVcto.Text = "Fecha Vencimiento"
        Me.LblFechaVcto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaVcto
        '
        Me.TxtFechaVcto.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaVcto.DataBaseField = "FechaVcto"
        Me.TxtFechaVcto.DateValue = Nothing
        Me.TxtFechaVcto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaVcto.DropDownHeight = 1
        Me.TxtFechaVcto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaVcto.IntegralHeight = False
        Me.TxtFechaVcto.IsRequired = True
        Me.TxtFechaVcto.Location = New System.Drawing.Point(454, 21)
        Me.TxtFechaVcto.Name = "TxtFechaVcto"
        Me.TxtFechaVcto.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaVcto.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtFechaVcto, "Fecha de vencimiento del recibo")
        '
        'TxtSuFactura
        '
        Me.TxtSuFactura.BackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.DataBaseField = "SuFactura"
        Me.TxtSuFactura.DataBaseValue = ""
        Me.TxtSuFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSuFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSuFactura.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSuFactura.IsRequired = True
        Me.TxtSuFactura.Location = New System.Drawing.Point(103, 21)
        Me.TxtSuFactura.MaxLength = 200
        Me.TxtSuFactura.Name = "TxtSuFactura"
        Me.TxtSuFactura.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSuFactura.RelatedForm = Nothing
        Me.TxtSuFactura.RelatedTable = Nothing
        Me.TxtSuFactura.Size = New System.Drawing.Size(225, 20)
        Me.TxtSuFactura.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtSuFactura, resources.GetString("TxtSuFactura.ToolTip"))
        '
        'LblSuFactura
        '
        Me.LblSuFactura.AutoSize = True
        Me.LblSuFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblSuFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSuFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSuFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSuFactura.Location = New System.Drawing.Point(103, 0)
        Me.LblSuFactura.Name = "LblSuFactura"
        Me.LblSuFactura.Size = New System.Drawing.Size(225, 18)
        Me.LblSuFactura.TabIndex = 2
        Me.LblSuFactura.Text = "Número de factura"
        Me.LblSuFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblSuFactura, "Este campo se usa solo para mostrar información orientativa al usuario y no afecta" & _
                " en la relación de los recibos con sus respectivas facturas.")
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "FechaEmision"
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(334, 21)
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
        Me.LblFecha.Location = New System.Drawing.Point(334, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 18)
        Me.LblFecha.TabIndex = 4
        Me.LblFecha.Text = "Fecha Emisión"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.BackColor = System.Drawing.SystemColors.Control
        Me.LblPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPendiente.Location = New System.Drawing.Point(884, 0)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(114, 18)
        Me.LblPendiente.TabIndex = 14
        Me.LblPendiente.Text = "Importe Pendiente"
        Me.LblPendiente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtPendiente.Location = New System.Drawing.Point(884, 21)
        Me.TxtPendiente.MaxLength = 15
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        Me.TxtPendiente.Size = New System.Drawing.Size(114, 20)
        Me.TxtPendiente.TabIndex = 15
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendiente.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtPendiente, "Importe del recibo que permanece pendiente")
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Row02
        '
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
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
        Me.Row02.Location = New System.Drawing.Point(3, 50)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1001, 45)
        Me.Row02.TabIndex = 1
        '
        'TxtFactura
        '
        Me.TxtFactura.BackColor = System.Drawing.Color.Empty
        Me.TxtFactura.DataBaseField = "Factura"
        Me.TxtFactura.DataBaseValue = ""
        Me.TxtFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.Location = New System.Drawing.Point(897, 21)
        Me.TxtFactura.MaxLength = 10
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnly = True
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(101, 20)
        Me.TxtFactura.TabIndex = 12
        Me.TxtFactura.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFactura, "Número de factura con la que está vinculado este recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si el campo no est" & _
        "á en blanco, se limitarán las acciones que se pueden realizar sobre el recibo.")
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.IsRequired = True
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation_NombreFiscal.FieldName = "NombreFiscal"
        FieldRelation_NombreFiscal.RelatedControl = Me.TxtNombreFiscal
        FieldRelation_NombreComercial.FieldName = "NombreComercial"
        FieldRelation_NombreComercial.RelatedControl = Me.TxtNombreComercial
        FieldRelation_Telfs.FieldName = "Telfs"
        FieldRelation_Telfs.RelatedControl = Me.TxtTelefono
        FieldRelation_Movil.FieldName = "Movil"
        FieldRelation_Movil.RelatedControl = Me.TxtMovil
        Me.TxtCliente.RelatedFields.Add(FieldRelation_NombreFiscal)
        Me.TxtCliente.RelatedFields.Add(FieldRelation_NombreComercial)
        Me.TxtCliente.RelatedFields.Add(FieldRelation_Telfs)
        Me.TxtCliente.RelatedFields.Add(FieldRelation_Movil)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(94, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de cliente asociado al recibo de cobro.")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(897, 0)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(101, 18)
        Me.LblFactura.TabIndex = 11
        Me.LblFactura.Text = "Nº Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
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
        Me.CmdSearchCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchCliente.Location = New System.Drawing.Point(101, 21)
        Me.CmdSearchCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCliente.TabIndex = 2
        Me.CmdSearchCliente.TextBox = Me.TxtCliente
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(225, 18)
        Me.LblNombreFiscal.TabIndex = 3
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(358, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(225, 18)
        Me.LblNombreComercial.TabIndex = 5
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(589, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(148, 18)
        Me.LblTelefono.TabIndex = 7
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(743, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(148, 18)
        Me.LblMovil.TabIndex = 9
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 6
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row03.Controls.Add(Me.CmdCalcIBAN, 4, 1)
        Me.Row03.Controls.Add(Me.CmbSwift, 5, 1)
        Me.Row03.Controls.Add(Me.LblSwift, 5, 0)
        Me.Row03.Controls.Add(Me.TxtFPago, 0, 1)
        Me.Row03.Controls.Add(Me.LblFPago, 0, 0)
        Me.Row03.Controls.Add(Me.TxtNombreFPago, 2, 1)
        Me.Row03.Controls.Add(Me.CmdSearchFPago, 1, 1)
        Me.Row03.Controls.Add(Me.LblIBAN, 3, 0)
        Me.Row03.Controls.Add(Me.LblNombreFpago, 2, 0)
        Me.Row03.Controls.Add(Me.CmbIBAN, 3, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 95)
        Me.Row03.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(1001, 45)
        Me.Row03.TabIndex = 2
        '
        'CmdCalcIBAN
        '
        Me.CmdCalcIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCalcIBAN.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView_16x16
        Me.CmdCalcIBAN.Location = New System.Drawing.Point(626, 21)
        Me.CmdCalcIBAN.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdCalcIBAN.Name = "CmdCalcIBAN"
        Me.CmdCalcIBAN.Size = New System.Drawing.Size(21, 21)
        Me.CmdCalcIBAN.TabIndex = 7
        Me.CmdCalcIBAN.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdCalcIBAN, "Muestra el diálogo para introducir una cuenta nacional (F2)")
        '
        'CmbSwift
        '
        Me.CmbSwift.BackColor = System.Drawing.Color.Empty
        Me.CmbSwift.ContentType = Pribeza.WinForms.DbContentType.SearchString
        Me.CmbSwift.DataBaseField = "Banco"
        Me.CmbSwift.DataBaseValue = ""
        Me.CmbSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbSwift.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbSwift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSwift.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbSwift.FormattingEnabled = True
        Me.CmbSwift.Location = New System.Drawing.Point(652, 21)
        Me.CmbSwift.MaxLength = 4
        Me.CmbSwift.Name = "CmbSwift"
        Me.CmbSwift.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.CmbSwift.Size = New System.Drawing.Size(346, 21)
        Me.CmbSwift.Sorted = True
        Me.CmbSwift.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.CmbSwift, "Banco al que pertenece la cuenta IBAN de cargo para calcular el SWIFT.")
        '
        'LblSwift
        '
        Me.LblSwift.AutoSize = True
        Me.LblSwift.BackColor = System.Drawing.SystemColors.Control
        Me.LblSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSwift.Location = New System.Drawing.Point(652, 0)
        Me.LblSwift.Name = "LblSwift"
        Me.LblSwift.Size = New System.Drawing.Size(346, 18)
        Me.LblSwift.TabIndex = 8
        Me.LblSwift.Text = "Banco SWIFT"
        Me.LblSwift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFPago
        '
        Me.TxtFPago.AutoFill = True
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = "FPago"
        Me.TxtFPago.DataBaseValue = ""
        Me.TxtFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.IsRequired = True
        Me.TxtFPago.Location = New System.Drawing.Point(3, 21)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation_Nombre.FieldName = "Nombre"
        FieldRelation_Nombre.RelatedControl = Me.TxtNombreFPago
        Me.TxtFPago.RelatedFields.Add(FieldRelation_Nombre)
        Me.TxtFPago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.TxtFPago.RelatedTable = Me.TFPagos
        Me.TxtFPago.Size = New System.Drawing.Size(64, 20)
        Me.TxtFPago.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFPago, "Código de la forma de pago con la que se asocia este recibo de cobro.")
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'LblFPago
        '
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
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
        Me.CmdSearchFPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchFPago.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchFPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchFPago.Name = "CmdSearchFPago"
        Me.CmdSearchFPago.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchFPago.TabIndex = 2
        Me.CmdSearchFPago.TextBox = Me.TxtFPago
        '
        'LblIBAN
        '
        Me.LblIBAN.AutoSize = True
        Me.LblIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.LblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIBAN.Location = New System.Drawing.Point(448, 0)
        Me.LblIBAN.Name = "LblIBAN"
        Me.LblIBAN.Size = New System.Drawing.Size(174, 18)
        Me.LblIBAN.TabIndex = 5
        Me.LblIBAN.Text = "IBAN"
        Me.LblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFpago
        '
        Me.LblNombreFpago.AutoSize = True
        Me.LblNombreFpago.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFpago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFpago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFpago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFpago.Location = New System.Drawing.Point(97, 0)
        Me.LblNombreFpago.Name = "LblNombreFpago"
        Me.LblNombreFpago.Size = New System.Drawing.Size(345, 18)
        Me.LblNombreFpago.TabIndex = 3
        Me.LblNombreFpago.Text = "Descripción"
        Me.LblNombreFpago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbIBAN
        '
        Me.CmbIBAN.BackColor = System.Drawing.Color.Empty
        Me.CmbIBAN.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbIBAN.DataBaseField = "IBAN"
        Me.CmbIBAN.DataBaseValue = ""
        Me.CmbIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbIBAN.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbIBAN.Location = New System.Drawing.Point(448, 21)
        Me.CmbIBAN.MaxLength = 40
        Me.CmbIBAN.Name = "CmbIBAN"
        Me.CmbIBAN.RelatedForm = Nothing
        Me.CmbIBAN.Size = New System.Drawing.Size(174, 21)
        Me.CmbIBAN.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbIBAN, "Indica la cuenta bancaria IBAN donde debe se realizará el cargo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pue" & _
                "de usar el botón de ayuda para introducir una cuenta española y que la aplicació" & _
                "n calcule el IBAN.")
        '
        'Row04
        '
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row04.Controls.Add(Me.LstPagos, 2, 1)
        Me.Row04.Controls.Add(Me.LblConcepto, 0, 0)
        Me.Row04.Controls.Add(Me.LblObservaciones, 1, 0)
        Me.Row04.Controls.Add(Me.TxtConcepto, 0, 1)
        Me.Row04.Controls.Add(Me.TxtObservaciones, 1, 1)
        Me.Row04.Controls.Add(Me.LblPagos, 2, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 188)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(1001, 274)
        Me.Row04.TabIndex = 3
        '
        'LstPagos
        '
        Me.LstPagos.AllowRemove = False
        Me.LstPagos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaPago, Me.ClTipoPago, Me.ClNumDocumento, Me.ClImportePago, Me.ClVendedorPago, Me.ClComentarioPago})
        Me.LstPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPagos.FullRowSelect = True
        Me.LstPagos.HideSelection = False
        Me.LstPagos.Location = New System.Drawing.Point(669, 23)
        Me.LstPagos.MultiSelect = False
        Me.LstPagos.Name = "LstPagos"
        Me.LstPagos.Size = New System.Drawing.Size(329, 248)
        Me.LstPagos.TabIndex = 5
        Me.LstPagos.UseCompatibleStateImageBehavior = False
        Me.LstPagos.View = System.Windows.Forms.View.Details
        '
        'ClFechaPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClFechaPago, "")
        Me.LstPagos.SetSortDataType(Me.ClFechaPago, "DateTime")
        Me.ClFechaPago.Text = "Fecha"
        '
        'ClTipoPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClTipoPago, "")
        Me.LstPagos.SetSortDataType(Me.ClTipoPago, "String")
        Me.ClTipoPago.Text = "Tipo Pago"
        Me.ClTipoPago.Width = 92
        '
        'ClNumDocumento
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClNumDocumento, "")
        Me.LstPagos.SetSortDataType(Me.ClNumDocumento, "String")
        Me.ClNumDocumento.Text = "ID Documento"
        '
        'ClImportePago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClImportePago, "")
        Me.LstPagos.SetSortDataType(Me.ClImportePago, "Decimal")
        Me.ClImportePago.Text = "Importe"
        Me.ClImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClVendedorPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClVendedorPago, "")
        Me.LstPagos.SetSortDataType(Me.ClVendedorPago, "String")
        Me.ClVendedorPago.Text = "Vendedor"
        '
        'ClComentarioPago
        '
        Me.LstPagos.SetHeaderToolTip(Me.ClComentarioPago, "")
        Me.LstPagos.SetSortDataType(Me.ClComentarioPago, "String")
        Me.ClComentarioPago.Text = "Comentario"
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
        Me.LblConcepto.Size = New System.Drawing.Size(327, 20)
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
        Me.LblObservaciones.Location = New System.Drawing.Point(336, 0)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(327, 20)
        Me.LblObservaciones.TabIndex = 2
        Me.LblObservaciones.Text = "Observaciones"
        Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtConcepto
        '
        Me.TxtConcepto.BackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.DataBaseField = "Concepto"
        Me.TxtConcepto.DataBaseValue = ""
        Me.TxtConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtConcepto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtConcepto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtConcepto.Location = New System.Drawing.Point(3, 23)
        Me.TxtConcepto.MaxLength = 140
        Me.TxtConcepto.Multiline = True
        Me.TxtConcepto.Name = "TxtConcepto"
        Me.TxtConcepto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtConcepto.RelatedForm = Nothing
        Me.TxtConcepto.RelatedTable = Nothing
        Me.TxtConcepto.Size = New System.Drawing.Size(327, 248)
        Me.TxtConcepto.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtConcepto, "Concepto de cobro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En la transmisión de recibos al banco" & _
        " mediante remesa (fichero sepa)," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "este concepto se trasladará " & _
        "a la casilla del concepto en el recibo que llega al cliente.")
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = ""
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservaciones.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservaciones.Location = New System.Drawing.Point(336, 23)
        Me.TxtObservaciones.MaxLength = 2000
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(327, 248)
        Me.TxtObservaciones.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Texto interno asociado al recibo de cobro.")
        '
        'LblPagos
        '
        Me.LblPagos.AutoSize = True
        Me.LblPagos.BackColor = System.Drawing.Color.LightGreen
        Me.LblPagos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblPagos.ForeColor = System.Drawing.Color.Navy
        Me.LblPagos.Location = New System.Drawing.Point(669, 0)
        Me.LblPagos.Name = "LblPagos"
        Me.LblPagos.Size = New System.Drawing.Size(329, 20)
        Me.LblPagos.TabIndex = 2
        Me.LblPagos.Text = "Detalle de los pagos realizados"
        Me.LblPagos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblOrigen, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbOrigen, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 140)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1001, 45)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblOrigen
        '
        Me.LblOrigen.AutoSize = True
        Me.LblOrigen.BackColor = System.Drawing.SystemColors.Control
        Me.LblOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOrigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOrigen.Location = New System.Drawing.Point(503, 0)
        Me.LblOrigen.Name = "LblOrigen"
        Me.LblOrigen.Size = New System.Drawing.Size(495, 18)
        Me.LblOrigen.TabIndex = 0
        Me.LblOrigen.Text = "Origen del recibo"
        Me.LblOrigen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbOrigen
        '
        Me.CmbOrigen.BackColor = System.Drawing.Color.Empty
        Me.CmbOrigen.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbOrigen.DataBaseField = Nothing
        Me.CmbOrigen.DataBaseValue = ""
        Me.CmbOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOrigen.Enabled = False
        Me.CmbOrigen.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbOrigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbOrigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbOrigen.Items.AddRange(New Object() {"Manual / Importado", "Facturación de cliente", "Agrupación de recibos", "División de otro recibo"})
        Me.CmbOrigen.Location = New System.Drawing.Point(503, 21)
        Me.CmbOrigen.Name = "CmbOrigen"
        Me.CmbOrigen.RelatedForm = Nothing
        Me.CmbOrigen.Size = New System.Drawing.Size(495, 21)
        Me.CmbOrigen.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbOrigen, "Indica si el recibo ha sido generado desde algún proceso automatizado de la aplic" & _
                "ación.")
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.ToolSeparator2, Me.CmdCobrar, Me.CmdBorrarPago, Me.CmdPrintPayReceipt, Me.CmdOpenCashDrawer, Me.ToolStripSeparator1, Me.TsContabilizar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1007, 31)
        Me.SecondaryStrip.TabIndex = 9
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(40, 28)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'CmdPrintMany
        '
        Me.CmdPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintMany.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintMultiDocs
        Me.CmdPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintMany.Name = "CmdPrintMany"
        Me.CmdPrintMany.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintMany.Text = "Diálogo de impresión de múltiples documentos"
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Name = "ToolSeparator2"
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'CmdCobrar
        '
        Me.CmdCobrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdCobrar.Image = Global.FENLEREN.Windows.My.Resources.Resources.NuevoPago
        Me.CmdCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCobrar.Name = "CmdCobrar"
        Me.CmdCobrar.Size = New System.Drawing.Size(28, 28)
        Me.CmdCobrar.Text = "Nuevo Cobro"
        Me.CmdCobrar.ToolTipText = "Realizar un cobro sobre la factura actual"
        '
        'CmdBorrarPago
        '
        Me.CmdBorrarPago.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdBorrarPago.Enabled = False
        Me.CmdBorrarPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.DeletePago
        Me.CmdBorrarPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdBorrarPago.Name = "CmdBorrarPago"
        Me.CmdBorrarPago.Size = New System.Drawing.Size(28, 28)
        Me.CmdBorrarPago.Text = "Borrar Cobro"
        Me.CmdBorrarPago.ToolTipText = "Borra el cobro seleccionado en la lista"
        '
        'CmdPrintPayReceipt
        '
        Me.CmdPrintPayReceipt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPayReceipt.Enabled = False
        Me.CmdPrintPayReceipt.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintReceipt
        Me.CmdPrintPayReceipt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPayReceipt.Name = "CmdPrintPayReceipt"
        Me.CmdPrintPayReceipt.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintPayReceipt.Text = "Imprimir recibí de pago"
        Me.CmdPrintPayReceipt.ToolTipText = "Imprime el recibí para el cobro seleccionado en la lista"
        '
        'CmdOpenCashDrawer
        '
        Me.CmdOpenCashDrawer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdOpenCashDrawer.Image = Global.FENLEREN.Windows.My.Resources.Resources.Cajon
        Me.CmdOpenCashDrawer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdOpenCashDrawer.Name = "CmdOpenCashDrawer"
        Me.CmdOpenCashDrawer.Size = New System.Drawing.Size(28, 28)
        Me.CmdOpenCashDrawer.Text = "Abrir cajón portamonedas"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Contabilizar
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
        Me.TEntregas.TableName = "Entregas"
        '
        'FrmRCobros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(870, 360)
        Me.ClientSize = New System.Drawing.Size(1007, 496)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TRCobros
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmRCobros"
        Me.Text = "Recibo de Cobros"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents TRCobros As FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
    Protected Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Protected Friend WithEvents LblIBAN As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblSwift As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtFPago As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtSuFactura As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCobrado As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents TxtFechaVcto As Pribeza.WinForms.DatePicker
    Protected Friend WithEvents TxtVcto As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblSuFactura As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblVcto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFPago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFechaVcto As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCobrado As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchCliente As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents CmbSwift As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtNombreFPago As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchFPago As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents LblPendiente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtPendiente As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreComercial As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreFpago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblConcepto As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblObservaciones As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents TxtConcepto As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtObservaciones As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdCalcIBAN As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Protected Friend WithEvents CmbIBAN As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripSplitButton
    Protected Friend WithEvents CmdPrintMany As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents CmdCobrar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdBorrarPago As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdOpenCashDrawer As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents LblPagos As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LstPagos As FENLEREN.Windows.BaseControls.ListView
    Protected Friend WithEvents ClFechaPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClTipoPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClImportePago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClVendedorPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ClComentarioPago As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents TEntregas As FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Protected Friend WithEvents CmdPrintPayReceipt As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TxtFactura As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblFactura As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents ClNumDocumento As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblOrigen As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbOrigen As FENLEREN.Windows.BaseControls.ComboBox
End Class
End Namespace
