Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRemesas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form esigna a reemplazar a Dispose para limpiar la lista de componentes.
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
        Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvCheckBoxCell2 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Dim DGVTextBoxCell16 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVDatePickerCell4 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVDatePickerCell5 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVColumnFieldRelation8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation9 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell18 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation10 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell19 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell20 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVColumnFieldRelation11 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation12 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation13 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation14 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation15 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation16 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation17 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell21 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRemesas))
        Me.ClNombreFiscal = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClB2B = New Pribeza.WinForms.DGVCheckBoxColumn()
        Me.ClNombreBanco = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreBanco = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCuentaBanco = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClFactura = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFechaEmision = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFechaVcto = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClCliente = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.ClBanco = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TBancoSwift = New FENLEREN.Data.Maestros.Tesoreria.Bancos()
        Me.ClImportePendiente = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClCuenta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClImporteMaximo = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtBanco = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos()
        Me.LblBanco = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblNombreBanco = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchBanco = New Pribeza.WinForms.SearchButton()
        Me.LblCuentaBanco = New FENLEREN.Windows.BaseControls.Label()
        Me.LblLineasRemesa = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvLineasRemesa = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClRecibo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TRecibosCobro = New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro()
        Me.TDetRemesas = New FENLEREN.Data.Movimientos.Tesoreria.DetalleRemesas()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.CmdSearchAsiento = New Pribeza.WinForms.SearchButton()
        Me.LblFichero = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbFichero = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblAsiento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
        Me.TRemesas = New FENLEREN.Data.Movimientos.Tesoreria.Remesas()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdPrintMany = New System.Windows.Forms.ToolStripButton()
        Me.ToolSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdCobrar = New System.Windows.Forms.ToolStripSplitButton()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsAgrupar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsAgruparClienteVcto = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsAgruparFechaLarga = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsAgruparFechaCorta = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDesagrupar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSEPA = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsSepaCore = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSepaCoreNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSepaCoreAnticipos = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSepaB2B = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSepaB2BNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSepaB2BVista = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsBorrarFichero = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        CType(Me.DgvLineasRemesa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row02.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClNombreFiscal
        '
        Me.ClNombreFiscal.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AutoSizeLastColumn
        Me.ClNombreFiscal.ButtonImage = Nothing
        Me.ClNombreFiscal.ColumnTitle = "Nombre Fiscal"
        Me.ClNombreFiscal.DataBaseField = Nothing
        Me.ClNombreFiscal.DataTable = Nothing
        Me.ClNombreFiscal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.DefaultCellStyle.Font = Nothing
        Me.ClNombreFiscal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.FillWeight = CType(100, Byte)
        Me.ClNombreFiscal.Name = "ClNombreFiscal"
        Me.ClNombreFiscal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreFiscal.ReadOnly = True
        Me.ClNombreFiscal.RelatedForm = Nothing
        DGVTextBoxCell15.DataTable = Nothing
        DGVTextBoxCell15.DataValue = ""
        DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell15.ShowButton = False
        Me.ClNombreFiscal.SummaryCell = DGVTextBoxCell15
        Me.ClNombreFiscal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.SummaryCellStyle.Font = Nothing
        Me.ClNombreFiscal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreFiscal.ToolTipText = "Nombre fiscal del cliente"
        Me.ClNombreFiscal.Width = 97
        '
        'ClB2B
        '
        Me.ClB2B.ButtonImage = Nothing
        Me.ClB2B.ColumnTitle = "B2B"
        Me.ClB2B.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClB2B.DataBaseField = Nothing
        Me.ClB2B.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClB2B.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClB2B.DefaultCellStyle.Font = Nothing
        Me.ClB2B.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClB2B.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClB2B.FillWeight = CType(100, Byte)
        Me.ClB2B.MinimumWidth = 40
        Me.ClB2B.Name = "ClB2B"
        Me.ClB2B.ReadOnly = True
        DgvCheckBoxCell2.DataValue = False
        DgvCheckBoxCell2.ShowButton = False
        Me.ClB2B.SummaryCell = DgvCheckBoxCell2
        Me.ClB2B.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClB2B.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClB2B.SummaryCellStyle.Font = Nothing
        Me.ClB2B.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClB2B.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClB2B.ToolTipText = "Indica si el cliente ha firmado el B2B"
        Me.ClB2B.Width = 40
        '
        'ClNombreBanco
        '
        Me.ClNombreBanco.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AutoSizeLastColumn
        Me.ClNombreBanco.ButtonImage = Nothing
        Me.ClNombreBanco.ColumnTitle = "Banco Cliente"
        Me.ClNombreBanco.DataBaseField = Nothing
        Me.ClNombreBanco.DataTable = Nothing
        Me.ClNombreBanco.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.DefaultCellStyle.Font = Nothing
        Me.ClNombreBanco.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.FillWeight = CType(100, Byte)
        Me.ClNombreBanco.Name = "ClNombreBanco"
        Me.ClNombreBanco.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreBanco.ReadOnly = True
        Me.ClNombreBanco.RelatedForm = Nothing
        DGVTextBoxCell16.DataTable = Nothing
        DGVTextBoxCell16.DataValue = ""
        DGVTextBoxCell16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell16.ShowButton = False
        Me.ClNombreBanco.SummaryCell = DGVTextBoxCell16
        Me.ClNombreBanco.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.SummaryCellStyle.Font = Nothing
        Me.ClNombreBanco.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.ToolTipText = "Banco de la cuenta de cliente"
        Me.ClNombreBanco.Width = 96
        '
        'TxtNombreBanco
        '
        Me.TxtNombreBanco.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreBanco.DataBaseField = Nothing
        Me.TxtNombreBanco.DataBaseValue = ""
        Me.TxtNombreBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreBanco.Location = New System.Drawing.Point(337, 23)
        Me.TxtNombreBanco.Name = "TxtNombreBanco"
        Me.TxtNombreBanco.ReadOnly = True
        Me.TxtNombreBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreBanco.RelatedForm = Nothing
        Me.TxtNombreBanco.RelatedTable = Nothing
        Me.TxtNombreBanco.Size = New System.Drawing.Size(298, 20)
        Me.TxtNombreBanco.TabIndex = 8
        Me.TxtNombreBanco.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreBanco, "Nombre del banco seleccionado")
        '
        'TxtCuentaBanco
        '
        Me.TxtCuentaBanco.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuentaBanco.DataBaseField = Nothing
        Me.TxtCuentaBanco.DataBaseValue = ""
        Me.TxtCuentaBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCuentaBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuentaBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuentaBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuentaBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuentaBanco.Location = New System.Drawing.Point(641, 23)
        Me.TxtCuentaBanco.Name = "TxtCuentaBanco"
        Me.TxtCuentaBanco.ReadOnly = True
        Me.TxtCuentaBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCuentaBanco.RelatedForm = Nothing
        Me.TxtCuentaBanco.RelatedTable = Nothing
        Me.TxtCuentaBanco.Size = New System.Drawing.Size(298, 20)
        Me.TxtCuentaBanco.TabIndex = 10
        Me.TxtCuentaBanco.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCuentaBanco, "Cuenta bancaria en el banco seleccionado")
        '
        'ClFactura
        '
        Me.ClFactura.ButtonImage = Nothing
        Me.ClFactura.ColumnTitle = "Nº Factura"
        Me.ClFactura.DataBaseField = Nothing
        Me.ClFactura.DataTable = Nothing
        Me.ClFactura.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactura.DefaultCellStyle.Font = Nothing
        Me.ClFactura.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactura.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactura.FillWeight = CType(100, Byte)
        Me.ClFactura.Name = "ClFactura"
        Me.ClFactura.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFactura.ReadOnly = True
        Me.ClFactura.RelatedForm = Nothing
        DGVTextBoxCell17.DataTable = Nothing
        DGVTextBoxCell17.DataValue = ""
        DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell17.ShowButton = False
        Me.ClFactura.SummaryCell = DGVTextBoxCell17
        Me.ClFactura.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactura.SummaryCellStyle.Font = Nothing
        Me.ClFactura.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactura.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactura.ToolTipText = "Número de factura asociada al recibo"
        Me.ClFactura.Width = 80
        '
        'ClFechaEmision
        '
        Me.ClFechaEmision.ButtonImage = Nothing
        Me.ClFechaEmision.ColumnTitle = "Emisión"
        Me.ClFechaEmision.DataBaseField = Nothing
        Me.ClFechaEmision.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaEmision.DefaultCellStyle.Font = Nothing
        Me.ClFechaEmision.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaEmision.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaEmision.FillWeight = CType(100, Byte)
        Me.ClFechaEmision.Name = "ClFechaEmision"
        Me.ClFechaEmision.ReadOnly = True
        DGVDatePickerCell4.DataValue = Nothing
        DGVDatePickerCell4.ShowButton = False
        Me.ClFechaEmision.SummaryCell = DGVDatePickerCell4
        Me.ClFechaEmision.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaEmision.SummaryCellStyle.Font = Nothing
        Me.ClFechaEmision.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaEmision.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaEmision.ToolTipText = "Fecha de emisión del recibo"
        Me.ClFechaEmision.Width = 80
        '
        'ClFechaVcto
        '
        Me.ClFechaVcto.ButtonImage = Nothing
        Me.ClFechaVcto.ColumnTitle = "Vencimiento"
        Me.ClFechaVcto.DataBaseField = Nothing
        Me.ClFechaVcto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.DefaultCellStyle.Font = Nothing
        Me.ClFechaVcto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.FillWeight = CType(100, Byte)
        Me.ClFechaVcto.Name = "ClFechaVcto"
        Me.ClFechaVcto.ReadOnly = True
        DGVDatePickerCell5.DataValue = Nothing
        DGVDatePickerCell5.ShowButton = False
        Me.ClFechaVcto.SummaryCell = DGVDatePickerCell5
        Me.ClFechaVcto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.SummaryCellStyle.Font = Nothing
        Me.ClFechaVcto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaVcto.ToolTipText = "Fecha de vencimiento del recibo"
        Me.ClFechaVcto.Width = 80
        '
        'ClCliente
        '
        Me.ClCliente.ButtonImage = Nothing
        Me.ClCliente.ColumnTitle = "Cliente"
        Me.ClCliente.DataBaseField = Nothing
        Me.ClCliente.DataTable = Me.TClientes
        Me.ClCliente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.Font = Nothing
        Me.ClCliente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCliente.FillWeight = CType(100, Byte)
        Me.ClCliente.Name = "ClCliente"
        Me.ClCliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCliente.ReadOnly = True
        DGVColumnFieldRelation8.FieldName = "NombreFiscal"
        DGVColumnFieldRelation8.RelatedColumn = Me.ClNombreFiscal
        DGVColumnFieldRelation9.FieldName = "FirmaB2B"
        DGVColumnFieldRelation9.RelatedColumn = Me.ClB2B
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation8)
        Me.ClCliente.RelatedFields.Add(DGVColumnFieldRelation9)
        Me.ClCliente.RelatedForm = Nothing
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        Me.ClCliente.SummaryCell = DGVTextBoxCell18
        Me.ClCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.Font = Nothing
        Me.ClCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCliente.ToolTipText = "Código de cliente vinculado al recibo"
        Me.ClCliente.Width = 70
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'ClBanco
        '
        Me.ClBanco.ButtonImage = Nothing
        Me.ClBanco.ColumnTitle = "Banco"
        Me.ClBanco.DataBaseField = Nothing
        Me.ClBanco.DataTable = Me.TBancoSwift
        Me.ClBanco.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBanco.DefaultCellStyle.Font = Nothing
        Me.ClBanco.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBanco.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBanco.FillWeight = CType(100, Byte)
        Me.ClBanco.Name = "ClBanco"
        Me.ClBanco.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClBanco.ReadOnly = True
        DGVColumnFieldRelation10.FieldName = "Nombre"
        DGVColumnFieldRelation10.RelatedColumn = Me.ClNombreBanco
        Me.ClBanco.RelatedFields.Add(DGVColumnFieldRelation10)
        Me.ClBanco.RelatedForm = Nothing
        DGVTextBoxCell19.DataTable = Nothing
        DGVTextBoxCell19.DataValue = ""
        DGVTextBoxCell19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell19.ShowButton = False
        Me.ClBanco.SummaryCell = DGVTextBoxCell19
        Me.ClBanco.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBanco.SummaryCellStyle.Font = Nothing
        Me.ClBanco.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBanco.ToolTipText = "Banco de la cuenta de cliente"
        Me.ClBanco.Visible = False
        '
        'TBancoSwift
        '
        Me.TBancoSwift.MaxIdLenght = CType(4, Byte)
        Me.TBancoSwift.QuickMaxRegisters = CType(30, Short)
        Me.TBancoSwift.TableName = "Bancos"
        '
        'ClImportePendiente
        '
        Me.ClImportePendiente.ButtonImage = Nothing
        Me.ClImportePendiente.ColumnTitle = "DgvNumericColumn1"
        Me.ClImportePendiente.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImportePendiente.DataBaseField = ""
        Me.ClImportePendiente.Decimals = CType(2, Byte)
        Me.ClImportePendiente.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImportePendiente.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImportePendiente.DefaultCellStyle.Font = Nothing
        Me.ClImportePendiente.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImportePendiente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImportePendiente.FillWeight = CType(100, Byte)
        Me.ClImportePendiente.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImportePendiente.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImportePendiente.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImportePendiente.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClImportePendiente.Name = "ClImportePendiente"
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClImportePendiente.SummaryCell = DgvNumericCell3
        Me.ClImportePendiente.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImportePendiente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImportePendiente.SummaryCellStyle.Font = Nothing
        Me.ClImportePendiente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImportePendiente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImportePendiente.ToolTipText = Nothing
        Me.ClImportePendiente.Visible = False
        Me.ClImportePendiente.Width = 90
        '
        'ClCuenta
        '
        Me.ClCuenta.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AutoSizeLastColumn
        Me.ClCuenta.ButtonImage = Nothing
        Me.ClCuenta.ColumnTitle = "Cuenta"
        Me.ClCuenta.DataBaseField = Nothing
        Me.ClCuenta.DataTable = Nothing
        Me.ClCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.Font = Nothing
        Me.ClCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.FillWeight = CType(100, Byte)
        Me.ClCuenta.Name = "ClCuenta"
        Me.ClCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCuenta.ReadOnly = True
        Me.ClCuenta.RelatedForm = Nothing
        DGVTextBoxCell20.DataTable = Nothing
        DGVTextBoxCell20.DataValue = ""
        DGVTextBoxCell20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell20.ShowButton = False
        Me.ClCuenta.SummaryCell = DGVTextBoxCell20
        Me.ClCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.Font = Nothing
        Me.ClCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.ToolTipText = Nothing
        Me.ClCuenta.Width = 97
        '
        'ClImporteMaximo
        '
        Me.ClImporteMaximo.ButtonImage = Nothing
        Me.ClImporteMaximo.ColumnTitle = "Importe Máximo"
        Me.ClImporteMaximo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporteMaximo.DataBaseField = Nothing
        Me.ClImporteMaximo.Decimals = CType(2, Byte)
        Me.ClImporteMaximo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteMaximo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteMaximo.DefaultCellStyle.Font = Nothing
        Me.ClImporteMaximo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteMaximo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteMaximo.FillWeight = CType(100, Byte)
        Me.ClImporteMaximo.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporteMaximo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporteMaximo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporteMaximo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClImporteMaximo.Name = "ClImporteMaximo"
        Me.ClImporteMaximo.ReadOnly = True
        Me.ClImporteMaximo.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(2, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.ClImporteMaximo.SummaryCell = DgvNumericCell4
        Me.ClImporteMaximo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporteMaximo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporteMaximo.SummaryCellStyle.Font = Nothing
        Me.ClImporteMaximo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporteMaximo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporteMaximo.ToolTipText = "Importe máximo que se puede cobrar de este recibo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si el i" & _
            "mporte es negativo, el importe máximo será 0 y el mínimo el indicado por el cam" & _
            "po."
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe a Remesar"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(2, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell5
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe del recibo que se liquida con esta remesa"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblLineasRemesa, 0, 2)
        Me.MainLayout.Controls.Add(Me.DgvLineasRemesa, 0, 3)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(948, 379)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 6
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtBanco, 2, 1)
        Me.Row01.Controls.Add(Me.LblBanco, 2, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.TxtNombreBanco, 4, 1)
        Me.Row01.Controls.Add(Me.LblNombreBanco, 4, 0)
        Me.Row01.Controls.Add(Me.CmdSearchBanco, 3, 1)
        Me.Row01.Controls.Add(Me.TxtCuentaBanco, 5, 1)
        Me.Row01.Controls.Add(Me.LblCuentaBanco, 5, 0)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(942, 46)
        Me.Row01.TabIndex = 0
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
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código Remesa"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = CType(False, Boolean)
        Me.TxtCodigo.AcceptsTab = CType(False, Boolean)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Boolean)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Boolean)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Boolean)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Boolean)
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
        Me.TxtCodigo.MaxLength = 8
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Boolean)
        Me.TxtCodigo.Size = New System.Drawing.Size(114, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Número de la remesa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este número s" & _
                "erá proporcionado al banco al emitir el fichero para futuras referencias.")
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
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBanco
        '
        Me.TxtBanco.AutoFill = True
        Me.TxtBanco.BackColor = System.Drawing.SystemColors.Control
        Me.TxtBanco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBanco.DataBaseField = "Banco"
        Me.TxtBanco.DataBaseValue = ""
        Me.TxtBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBanco.IsRequired = True
        Me.TxtBanco.Location = New System.Drawing.Point(243, 23)
        Me.TxtBanco.MaxLength = 4
        Me.TxtBanco.Name = "TxtBanco"
        Me.TxtBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation18.FieldName = "Nombre"
        FieldRelation18.RelatedControl = Me.TxtNombreBanco
        FieldRelation19.FieldName = "IBAN"
        FieldRelation19.RelatedControl = Me.TxtCuentaBanco
        Me.TxtBanco.RelatedFields.Add(FieldRelation18)
        Me.TxtBanco.RelatedFields.Add(FieldRelation19)
        Me.TxtBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmNuestrosBancos)
        Me.TxtBanco.RelatedTable = Me.TBancos
        Me.TxtBanco.Size = New System.Drawing.Size(64, 20)
        Me.TxtBanco.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtBanco, "Código del banco por el cual se cobrará la remesa")
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.QuickMaxRegisters = CType(30, Short)
        Me.TBancos.TableName = "Bancos"
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBanco.Location = New System.Drawing.Point(243, 0)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(64, 20)
        Me.LblBanco.TabIndex = 4
        Me.LblBanco.Text = "Banco"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(123, 23)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión de la remesa.")
        '
        'LblNombreBanco
        '
        Me.LblNombreBanco.AutoSize = True
        Me.LblNombreBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreBanco.Location = New System.Drawing.Point(337, 0)
        Me.LblNombreBanco.Name = "LblNombreBanco"
        Me.LblNombreBanco.Size = New System.Drawing.Size(298, 20)
        Me.LblNombreBanco.TabIndex = 7
        Me.LblNombreBanco.Text = "Nombre"
        Me.LblNombreBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchBanco
        '
        Me.CmdSearchBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchBanco.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchBanco.Location = New System.Drawing.Point(311, 23)
        Me.CmdSearchBanco.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchBanco.Name = "CmdSearchBanco"
        Me.CmdSearchBanco.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchBanco.TabIndex = 6
        Me.CmdSearchBanco.Text = "SearchButton1"
        Me.CmdSearchBanco.TextBox = Me.TxtBanco
        '
        'LblCuentaBanco
        '
        Me.LblCuentaBanco.AutoSize = True
        Me.LblCuentaBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuentaBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentaBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuentaBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuentaBanco.Location = New System.Drawing.Point(641, 0)
        Me.LblCuentaBanco.Name = "LblCuentaBanco"
        Me.LblCuentaBanco.Size = New System.Drawing.Size(298, 20)
        Me.LblCuentaBanco.TabIndex = 9
        Me.LblCuentaBanco.Text = "Cuenta Bancaria"
        Me.LblCuentaBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLineasRemesa
        '
        Me.LblLineasRemesa.AutoSize = True
        Me.LblLineasRemesa.BackColor = System.Drawing.Color.LightGreen
        Me.LblLineasRemesa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLineasRemesa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLineasRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblLineasRemesa.ForeColor = System.Drawing.Color.Navy
        Me.LblLineasRemesa.Location = New System.Drawing.Point(3, 104)
        Me.LblLineasRemesa.Name = "LblLineasRemesa"
        Me.LblLineasRemesa.Size = New System.Drawing.Size(942, 22)
        Me.LblLineasRemesa.TabIndex = 2
        Me.LblLineasRemesa.Text = "Detalle de recibos incluidos en la remesa"
        Me.LblLineasRemesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvLineasRemesa
        '
        Me.DgvLineasRemesa.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvLineasRemesa.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DgvLineasRemesa.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvLineasRemesa.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvLineasRemesa.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvLineasRemesa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvLineasRemesa.Columns.Add(Me.ClRecibo)
        Me.DgvLineasRemesa.Columns.Add(Me.ClFactura)
        Me.DgvLineasRemesa.Columns.Add(Me.ClFechaEmision)
        Me.DgvLineasRemesa.Columns.Add(Me.ClFechaVcto)
        Me.DgvLineasRemesa.Columns.Add(Me.ClCliente)
        Me.DgvLineasRemesa.Columns.Add(Me.ClNombreFiscal)
        Me.DgvLineasRemesa.Columns.Add(Me.ClB2B)
        Me.DgvLineasRemesa.Columns.Add(Me.ClBanco)
        Me.DgvLineasRemesa.Columns.Add(Me.ClNombreBanco)
        Me.DgvLineasRemesa.Columns.Add(Me.ClCuenta)
        Me.DgvLineasRemesa.Columns.Add(Me.ClImportePendiente)
        Me.DgvLineasRemesa.Columns.Add(Me.ClImporteMaximo)
        Me.DgvLineasRemesa.Columns.Add(Me.ClImporte)
        Me.DgvLineasRemesa.DataTable = Me.TDetRemesas
        Me.DgvLineasRemesa.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvLineasRemesa.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DgvLineasRemesa.DefaultCellStyle.Font = Nothing
        Me.DgvLineasRemesa.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvLineasRemesa.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvLineasRemesa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvLineasRemesa.EditorValue = Nothing
        Me.DgvLineasRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvLineasRemesa.Location = New System.Drawing.Point(3, 129)
        Me.DgvLineasRemesa.MarkFormAsModified = True
        Me.DgvLineasRemesa.Name = "DgvLineasRemesa"
        Me.DgvLineasRemesa.ReadOnly = False
        Me.DgvLineasRemesa.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvLineasRemesa.RowsDefaultCellStyle.Font = Nothing
        Me.DgvLineasRemesa.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvLineasRemesa.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvLineasRemesa.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvLineasRemesa.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Double
        Me.DgvLineasRemesa.RowsEditingCellStyle.Font = Nothing
        Me.DgvLineasRemesa.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvLineasRemesa.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvLineasRemesa.Size = New System.Drawing.Size(942, 247)
        Me.DgvLineasRemesa.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvLineasRemesa.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvLineasRemesa.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvLineasRemesa.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvLineasRemesa.TabIndex = 3
        '
        'ClRecibo
        '
        Me.ClRecibo.AutoFill = True
        Me.ClRecibo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClRecibo.ColumnTitle = "Recibo de Cobro"
        Me.ClRecibo.DataBaseField = "Recibo"
        Me.ClRecibo.DataTable = Me.TRecibosCobro
        Me.ClRecibo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecibo.DefaultCellStyle.Font = Nothing
        Me.ClRecibo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecibo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecibo.FillWeight = CType(100, Byte)
        Me.ClRecibo.MaxLenght = 10
        Me.ClRecibo.Name = "ClRecibo"
        Me.ClRecibo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation11.FieldName = "Factura"
        DGVColumnFieldRelation11.RelatedColumn = Me.ClFactura
        DGVColumnFieldRelation12.FieldName = "FechaEmision"
        DGVColumnFieldRelation12.RelatedColumn = Me.ClFechaEmision
        DGVColumnFieldRelation13.FieldName = "FechaVcto"
        DGVColumnFieldRelation13.RelatedColumn = Me.ClFechaVcto
        DGVColumnFieldRelation14.FieldName = "Cliente"
        DGVColumnFieldRelation14.RelatedColumn = Me.ClCliente
        DGVColumnFieldRelation15.FieldName = "Banco"
        DGVColumnFieldRelation15.RelatedColumn = Me.ClBanco
        DGVColumnFieldRelation16.FieldName = "Pendiente"
        DGVColumnFieldRelation16.RelatedColumn = Me.ClImportePendiente
        DGVColumnFieldRelation17.FieldName = "IBAN"
        DGVColumnFieldRelation17.RelatedColumn = Me.ClCuenta
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation11)
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation12)
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation13)
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation14)
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation15)
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation16)
        Me.ClRecibo.RelatedFields.Add(DGVColumnFieldRelation17)
        Me.ClRecibo.RelatedForm = GetType(FrmRCobros)
        Me.ClRecibo.ShowButton = True
        Me.ClRecibo.ShowSummaryCell = True
        DGVTextBoxCell21.DataTable = Nothing
        DGVTextBoxCell21.DataValue = ""
        DGVTextBoxCell21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell21.ShowButton = False
        Me.ClRecibo.SummaryCell = DGVTextBoxCell21
        Me.ClRecibo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecibo.SummaryCellStyle.Font = Nothing
        Me.ClRecibo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecibo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecibo.ToolTipText = "Número del recibo a incluir en la remesa"
        '
        'TRecibosCobro
        '
        Me.TRecibosCobro.MaxIdLenght = CType(10, Byte)
        Me.TRecibosCobro.QuickMaxRegisters = CType(30, Short)
        Me.TRecibosCobro.TableName = "RecibosCobro"
        '
        'TDetRemesas
        '
        Me.TDetRemesas.MaxIdLenght = CType(10, Byte)
        Me.TDetRemesas.QuickMaxRegisters = CType(30, Short)
        Me.TDetRemesas.TableName = "DetalleRemesas"
        '
        'Row02
        '
        Me.Row02.ColumnCount = 5
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Controls.Add(Me.CmdSearchAsiento, 3, 1)
        Me.Row02.Controls.Add(Me.LblFichero, 0, 0)
        Me.Row02.Controls.Add(Me.CmbFichero, 0, 1)
        Me.Row02.Controls.Add(Me.LblEjercicio, 1, 0)
        Me.Row02.Controls.Add(Me.TxtEjercicio, 1, 1)
        Me.Row02.Controls.Add(Me.LblAsiento, 2, 0)
        Me.Row02.Controls.Add(Me.TxtAsiento, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 55)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(942, 46)
        Me.Row02.TabIndex = 1
        '
        'CmdSearchAsiento
        '
        Me.CmdSearchAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAsiento.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView
        Me.CmdSearchAsiento.Location = New System.Drawing.Point(361, 22)
        Me.CmdSearchAsiento.Margin = New System.Windows.Forms.Padding(1, 2, 3, 1)
        Me.CmdSearchAsiento.Name = "CmdSearchAsiento"
        Me.CmdSearchAsiento.Size = New System.Drawing.Size(21, 23)
        Me.CmdSearchAsiento.TabIndex = 6
        Me.CmdSearchAsiento.Text = "SearchButton1"
        Me.CmdSearchAsiento.TextBox = Nothing
        '
        'LblFichero
        '
        Me.LblFichero.AutoSize = True
        Me.LblFichero.BackColor = System.Drawing.SystemColors.Control
        Me.LblFichero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFichero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFichero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFichero.Location = New System.Drawing.Point(3, 0)
        Me.LblFichero.Name = "LblFichero"
        Me.LblFichero.Size = New System.Drawing.Size(114, 20)
        Me.LblFichero.TabIndex = 0
        Me.LblFichero.Text = "Fichero Generado"
        Me.LblFichero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbFichero
        '
        Me.CmbFichero.BackColor = System.Drawing.Color.Empty
        Me.CmbFichero.ContentType = Pribeza.WinForms.DbContentType.[Enum]
        Me.CmbFichero.DataBaseField = "Fichero"
        Me.CmbFichero.DataBaseValue = -1
        Me.CmbFichero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbFichero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFichero.Enabled = False
        Me.CmbFichero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbFichero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFichero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbFichero.Items.AddRange(New Object() {"Ninguno", "SEPA CORE", "B2B", "SEPA B2B", "Anticipo", "SEPA ANTICIPO", "B2B + Anticipo", "SEPA B2B ANTICIPO"})
        Me.CmbFichero.Location = New System.Drawing.Point(3, 23)
        Me.CmbFichero.Name = "CmbFichero"
        Me.CmbFichero.RelatedForm = Nothing
        Me.CmbFichero.Size = New System.Drawing.Size(114, 21)
        Me.CmbFichero.TabIndex = 1
        Me.CmbFichero.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbFichero, "Tipo de fichero que se ha generado a disco")
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(123, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(114, 20)
        Me.LblEjercicio.TabIndex = 2
        Me.LblEjercicio.Text = "Ejercicio Asiento"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = "Ejercicio"
        Me.TxtEjercicio.DataBaseValue = Nothing
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(123, 23)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Nullable = True
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(114, 20)
        Me.TxtEjercicio.TabIndex = 3
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, "Ejercicio en el cuál se encuentra el asiento")
        Me.TxtEjercicio.Value = Nothing
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsiento.Location = New System.Drawing.Point(243, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(114, 20)
        Me.LblAsiento.TabIndex = 4
        Me.LblAsiento.Text = "Número Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento
        '
        Me.TxtAsiento.AutoFill = True
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAsiento.DataBaseField = "Asiento"
        Me.TxtAsiento.DataBaseValue = ""
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Location = New System.Drawing.Point(243, 23)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnly = True
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAsiento.RelatedForm = Nothing
        Me.TxtAsiento.RelatedTable = Nothing
        Me.TxtAsiento.Size = New System.Drawing.Size(114, 20)
        Me.TxtAsiento.TabIndex = 5
        Me.TxtAsiento.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Número de asiento en el que se contabiliza esta remesa")
        '
        'TAsientos
        '
        Me.TAsientos.MaxIdLenght = CType(6, Byte)
        Me.TAsientos.QuickMaxRegisters = CType(30, Short)
        Me.TAsientos.TableName = "Asientos"
        '
        'TRemesas
        '
        Me.TRemesas.EnsureUpdate = True
        Me.TRemesas.MaxIdLenght = CType(8, Byte)
        Me.TRemesas.QuickMaxRegisters = CType(30, Short)
        Me.TRemesas.TableName = "Remesas"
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
        Me.CmdPrintPreview.Size = New System.Drawing.Size(37, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(37, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(37, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(37, 28)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'CmdPrintMany
        '
        Me.CmdPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintMany.Image = CType(resources.GetObject("CmdPrintMany.Image"), System.Drawing.Image)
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
        Me.CmdCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCobrar.Name = "CmdCobrar"
        Me.CmdCobrar.Size = New System.Drawing.Size(40, 28)
        Me.CmdCobrar.Text = "Nuevo Cobro"
        Me.CmdCobrar.ToolTipText = "Realizar un cobro sobre el albarán"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.ToolStripSeparator2, Me.TsAgrupar, Me.TsSEPA, Me.TsContabilizar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(948, 31)
        Me.SecondaryStrip.TabIndex = 9
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsAgrupar
        '
        Me.TsAgrupar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAgrupar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsAgruparClienteVcto, Me.TsAgruparFechaLarga, Me.TsAgruparFechaCorta, Me.TsSeparator1, Me.MnuDesagrupar})
        Me.TsAgrupar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Combinar
        Me.TsAgrupar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAgrupar.Name = "TsAgrupar"
        Me.TsAgrupar.Size = New System.Drawing.Size(37, 28)
        Me.TsAgrupar.Text = "Agrupar Recibos"
        Me.TsAgrupar.ToolTipText = "Agrupar los recibos de la remesa según la opción seleccionada en el desplegable."
        '
        'TsAgruparClienteVcto
        '
        Me.TsAgruparClienteVcto.Name = "TsAgruparClienteVcto"
        Me.TsAgruparClienteVcto.Size = New System.Drawing.Size(215, 22)
        Me.TsAgruparClienteVcto.Text = "Por cliente y vencimiento"
        Me.TsAgruparClienteVcto.ToolTipText = "Agrupa aquellos recibos donde coinciden el cliente y la fecha de vencimiento."
        '
        'TsAgruparFechaLarga
        '
        Me.TsAgruparFechaLarga.Name = "TsAgruparFechaLarga"
        Me.TsAgruparFechaLarga.Size = New System.Drawing.Size(215, 22)
        Me.TsAgruparFechaLarga.Text = "Por cliente, vcto más largo"
        Me.TsAgruparFechaLarga.ToolTipText = "Agrupa los recibos donde coincide el cliente, usando como fecha de vencimiento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la fecha más alejada en el tiempo de entre todos los rec" & _
            "ibos del mismo cliente"
        '
        'TsAgruparFechaCorta
        '
        Me.TsAgruparFechaCorta.Name = "TsAgruparFechaCorta"
        Me.TsAgruparFechaCorta.Size = New System.Drawing.Size(215, 22)
        Me.TsAgruparFechaCorta.Text = "Por cliente, vcto más corto"
        Me.TsAgruparFechaCorta.ToolTipText = "Agrupa los recibos donde coincide el cliente, usando como fecha de vencimiento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la fecha más cercana en el tiempo de entre todos los reci" & _
            "bos del mismo cliente"
        '
        'TsSeparator1
        '
        Me.TsSeparator1.Name = "TsSeparator1"
        Me.TsSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'MnuDesagrupar
        '
        Me.MnuDesagrupar.Name = "MnuDesagrupar"
        Me.MnuDesagrupar.Size = New System.Drawing.Size(215, 22)
        Me.MnuDesagrupar.Text = "Deshacer las agrupaciones"
        '
        'TsSEPA
        '
        Me.TsSEPA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSEPA.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSepaCore, Me.TsSepaB2B, Me.TsSeparator2, Me.TsBorrarFichero})
        Me.TsSEPA.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save_as
        Me.TsSEPA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSEPA.Name = "TsSEPA"
        Me.TsSEPA.Size = New System.Drawing.Size(37, 28)
        Me.TsSEPA.Text = "Exportar Fichero"
        Me.TsSEPA.ToolTipText = "Exportar fichero para intercambio de información con el banco"
        '
        'TsSepaCore
        '
        Me.TsSepaCore.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSepaCoreNormal, Me.TsSepaCoreAnticipos})
        Me.TsSepaCore.Name = "TsSepaCore"
        Me.TsSepaCore.Size = New System.Drawing.Size(198, 22)
        Me.TsSepaCore.Text = "SEPA Core XML"
        '
        'TsSepaCoreNormal
        '
        Me.TsSepaCoreNormal.Name = "TsSepaCoreNormal"
        Me.TsSepaCoreNormal.Size = New System.Drawing.Size(124, 22)
        Me.TsSepaCoreNormal.Text = "A la vista"
        '
        'TsSepaCoreAnticipos
        '
        Me.TsSepaCoreAnticipos.Name = "TsSepaCoreAnticipos"
        Me.TsSepaCoreAnticipos.Size = New System.Drawing.Size(124, 22)
        Me.TsSepaCoreAnticipos.Text = "Anticipos"
        '
        'TsSepaB2B
        '
        Me.TsSepaB2B.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSepaB2BNormal, Me.TsSepaB2BVista})
        Me.TsSepaB2B.Name = "TsSepaB2B"
        Me.TsSepaB2B.Size = New System.Drawing.Size(198, 22)
        Me.TsSepaB2B.Text = "SEPA B2B"
        '
        'TsSepaB2BNormal
        '
        Me.TsSepaB2BNormal.Name = "TsSepaB2BNormal"
        Me.TsSepaB2BNormal.Size = New System.Drawing.Size(124, 22)
        Me.TsSepaB2BNormal.Text = "A la vista"
        '
        'TsSepaB2BVista
        '
        Me.TsSepaB2BVista.Name = "TsSepaB2BVista"
        Me.TsSepaB2BVista.Size = New System.Drawing.Size(124, 22)
        Me.TsSepaB2BVista.Text = "Anticipos"
        '
        'TsSeparator2
        '
        Me.TsSeparator2.Name = "TsSeparator2"
        Me.TsSeparator2.Size = New System.Drawing.Size(195, 6)
        '
        'TsBorrarFichero
        '
        Me.TsBorrarFichero.Name = "TsBorrarFichero"
        Me.TsBorrarFichero.Size = New System.Drawing.Size(198, 22)
        Me.TsBorrarFichero.Text = "Borrar marca de fichero"
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(28, 28)
        Me.TsContabilizar.Text = "Contabilizar"
        Me.TsContabilizar.ToolTipText = "Contabiliza la remesa actual"
        '
        'FrmRemesas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(948, 410)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TRemesas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmRemesas"
        Me.Text = "Remesas bancarias"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        CType(Me.DgvLineasRemesa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtBanco As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBanco As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents TxtNombreBanco As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreBanco As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSearchBanco As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtCuentaBanco As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblCuentaBanco As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblLineasRemesa As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvLineasRemesa As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
    Friend WithEvents TRemesas As FENLEREN.Data.Movimientos.Tesoreria.Remesas
    Friend WithEvents TDetRemesas As FENLEREN.Data.Movimientos.Tesoreria.DetalleRemesas
    Friend WithEvents CmbFichero As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblFichero As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TRecibosCobro As FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
    Friend WithEvents ClRecibo As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFactura As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClFechaEmision As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClFechaVcto As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents ClCliente As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents ClNombreFiscal As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClBanco As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TBancoSwift As FENLEREN.Data.Maestros.Tesoreria.Bancos
    Friend WithEvents ClNombreBanco As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClImporteMaximo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdPrintMany As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ClImportePendiente As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents CmdCobrar As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsSEPA As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsSepaCore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSepaCoreNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSepaCoreAnticipos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSepaB2B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSepaB2BNormal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSepaB2BVista As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClB2B As Pribeza.WinForms.DGVCheckBoxColumn
    Friend WithEvents TsAgrupar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsAgruparClienteVcto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsAgruparFechaLarga As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsAgruparFechaCorta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuDesagrupar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsBorrarFichero As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdSearchAsiento As Pribeza.WinForms.SearchButton
    Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblAsiento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtAsiento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TAsientos As FENLEREN.Data.Movimientos.Contabilidad.Asientos
End Class
End Namespace
