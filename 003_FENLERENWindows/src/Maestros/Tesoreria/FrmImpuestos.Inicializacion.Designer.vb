Namespace Maestros.Tesoreria
Partial Public Class FrmImpuestos
  Inherits FENLEREN.Windows.Components.BaseWindow

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim DGVDatePickerCell9 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
    Dim DgvNumericCell46 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
    Dim DgvNumericCell47 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImpuestos))
    Dim FieldRelation221 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation222 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation223 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation224 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation225 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation238 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation239 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation251 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation252 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation253 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation254 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation255 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation256 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation257 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation258 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation259 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation260 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation261 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Dim FieldRelation262 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
    Me.TxtNombreCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaIvaCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaReqCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaIvaVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaReqVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaIvaNoDed = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaVentasUeRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreComprasBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreIvaSoportadoBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreVentasBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreIvaRepercutidoBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaVentasImportRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreComprasEx = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreIvaSoportadoEx = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreaVentasEx = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaISPCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtNombreCtaISPVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
    Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
    Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
    Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
    Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblDefinicion = New FENLEREN.Windows.BaseControls.Label()
    Me.DgvImpuestos = New FENLEREN.Windows.BaseControls.DataGridView()
    Me.ClFecha = New Pribeza.WinForms.DGVDatePickerColumn()
    Me.ClIVA = New Pribeza.WinForms.DGVNumericColumn()
    Me.ClRecargo = New Pribeza.WinForms.DGVNumericColumn()
    Me.TSubImpuestos = New FENLEREN.Data.Maestros.Tesoreria.DetalleImpuestos()
    Me.LblCuentasContables = New FENLEREN.Windows.BaseControls.DgvTitle()
    Me.TabCuentasContables = New System.Windows.Forms.TabControl()
    Me.TbpCuentasNacionales = New System.Windows.Forms.TabPage()
    Me.TlpCuentasNacionales = New System.Windows.Forms.TableLayoutPanel()
    Me.LblNombreCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.Label()
    Me.CmdCtaVentasRectificativas = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
    Me.LblCtaVentasRectificativas = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCtaCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdCtaCompras = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaIvaCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.TxtCtaReqCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdCtaIvaCompras = New Pribeza.WinForms.SearchButton()
    Me.CmdCtaReqCompras = New Pribeza.WinForms.SearchButton()
    Me.CmdCtaVentas = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdCtaIvaVentas = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaIvaVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdCtaReqVentas = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaReqVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaIvaCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaReqCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaReqCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaIvaCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaIvaVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaReqVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaIvaVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaReqVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaIvaNoDed = New FENLEREN.Windows.BaseControls.Label()
    Me.CmdCtaIvaNoDed = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaIvaNoDed = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaIvaNoDed = New FENLEREN.Windows.BaseControls.Label()
    Me.CmdCtaISPCompras = New Pribeza.WinForms.SearchButton()
    Me.txtCtaISPCompras = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdCtaISPVentas = New Pribeza.WinForms.SearchButton()
    Me.txtCtaISPVentas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaISPCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaISPCompras = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaISPVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreCtaISPVentas = New FENLEREN.Windows.BaseControls.Label()
    Me.TbpBienesIntra = New System.Windows.Forms.TabPage()
    Me.TlpCuentasBienesIntra = New System.Windows.Forms.TableLayoutPanel()
    Me.LblNombreCtaVentasUeRectificativas = New FENLEREN.Windows.BaseControls.Label()
    Me.CmdCtaVentasUeRectificativas = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaVentasUeRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaVentasUeRectificativas = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCtaComprasBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdComprasBI = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaIvaSoportadoBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdIvaSoportadoBI = New Pribeza.WinForms.SearchButton()
    Me.CmdVentasBI = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaVentasBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdIvaRepercutidoBI = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaIvaRepercutidoBI = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaComprasBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LlbCtalIvaSoportadoBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreIvaSoportadoBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreComprasBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreVentasBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreIvaRepercutidoBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaVentasBI = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaIvaRepercutidoBI = New FENLEREN.Windows.BaseControls.Label()
    Me.TbpCuentasExtra = New System.Windows.Forms.TabPage()
    Me.TlpCuentasExtracomunitarias = New System.Windows.Forms.TableLayoutPanel()
    Me.LblNombreCtaVentasImportRectificativas = New FENLEREN.Windows.BaseControls.Label()
    Me.CmdCtaVentasImportRectificativas = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaVentasImportRectificativas = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaVentasImportRectificativas = New FENLEREN.Windows.BaseControls.Label()
    Me.TxtCtaComprasEx = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdComprasEx = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaIvaSoportadoEx = New FENLEREN.Windows.BaseControls.TextBox()
    Me.CmdIvaSoportadoEx = New Pribeza.WinForms.SearchButton()
    Me.CmdVentasEx = New Pribeza.WinForms.SearchButton()
    Me.TxtCtaVentasEx = New FENLEREN.Windows.BaseControls.TextBox()
    Me.LblCtaComprasEx = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaIvaSoportadoEx = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreIvaSoportadoEx = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreComprasEx = New FENLEREN.Windows.BaseControls.Label()
    Me.LblNombreaVentasEx = New FENLEREN.Windows.BaseControls.Label()
    Me.LblCtaVentasEx = New FENLEREN.Windows.BaseControls.Label()
    Me.TImpuestos = New FENLEREN.Data.Maestros.Tesoreria.Impuestos()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.MainLayout.SuspendLayout()
    Me.Row01.SuspendLayout()
    CType(Me.DgvImpuestos, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabCuentasContables.SuspendLayout()
    Me.TbpCuentasNacionales.SuspendLayout()
    Me.TlpCuentasNacionales.SuspendLayout()
    Me.TbpBienesIntra.SuspendLayout()
    Me.TlpCuentasBienesIntra.SuspendLayout()
    Me.TbpCuentasExtra.SuspendLayout()
    Me.TlpCuentasExtracomunitarias.SuspendLayout()
    Me.SuspendLayout()
    '
    'TxtNombreCtaVentasRectificativas
    '
    Me.TxtNombreCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaVentasRectificativas.DataBaseField = Nothing
    Me.TxtNombreCtaVentasRectificativas.DataBaseValue = ""
    Me.TxtNombreCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaVentasRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaVentasRectificativas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaVentasRectificativas.Location = New System.Drawing.Point(591, 199)
    Me.TxtNombreCtaVentasRectificativas.Name = "TxtNombreCtaVentasRectificativas"
    Me.TxtNombreCtaVentasRectificativas.ReadOnly = True
    Me.TxtNombreCtaVentasRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaVentasRectificativas.RelatedForm = Nothing
    Me.TxtNombreCtaVentasRectificativas.RelatedTable = Nothing
    Me.TxtNombreCtaVentasRectificativas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaVentasRectificativas.TabIndex = 49
    Me.TxtNombreCtaVentasRectificativas.TabStop = False
    '
    'TxtNombreCtaCompras
    '
    Me.TxtNombreCtaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaCompras.DataBaseField = Nothing
    Me.TxtNombreCtaCompras.DataBaseValue = ""
    Me.TxtNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaCompras.Location = New System.Drawing.Point(147, 23)
    Me.TxtNombreCtaCompras.Name = "TxtNombreCtaCompras"
    Me.TxtNombreCtaCompras.ReadOnly = True
    Me.TxtNombreCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaCompras.RelatedForm = Nothing
    Me.TxtNombreCtaCompras.RelatedTable = Nothing
    Me.TxtNombreCtaCompras.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreCtaCompras.TabIndex = 4
    Me.TxtNombreCtaCompras.TabStop = False
    '
    'TxtNombreCtaIvaCompras
    '
    Me.TxtNombreCtaIvaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaIvaCompras.DataBaseField = Nothing
    Me.TxtNombreCtaIvaCompras.DataBaseValue = ""
    Me.TxtNombreCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaIvaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaIvaCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaIvaCompras.Location = New System.Drawing.Point(147, 67)
    Me.TxtNombreCtaIvaCompras.Name = "TxtNombreCtaIvaCompras"
    Me.TxtNombreCtaIvaCompras.ReadOnly = True
    Me.TxtNombreCtaIvaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaIvaCompras.RelatedForm = Nothing
    Me.TxtNombreCtaIvaCompras.RelatedTable = Nothing
    Me.TxtNombreCtaIvaCompras.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreCtaIvaCompras.TabIndex = 14
    Me.TxtNombreCtaIvaCompras.TabStop = False
    '
    'TxtNombreCtaReqCompras
    '
    Me.TxtNombreCtaReqCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaReqCompras.DataBaseField = Nothing
    Me.TxtNombreCtaReqCompras.DataBaseValue = ""
    Me.TxtNombreCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaReqCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaReqCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaReqCompras.Location = New System.Drawing.Point(147, 111)
    Me.TxtNombreCtaReqCompras.Name = "TxtNombreCtaReqCompras"
    Me.TxtNombreCtaReqCompras.ReadOnly = True
    Me.TxtNombreCtaReqCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaReqCompras.RelatedForm = Nothing
    Me.TxtNombreCtaReqCompras.RelatedTable = Nothing
    Me.TxtNombreCtaReqCompras.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreCtaReqCompras.TabIndex = 24
    Me.TxtNombreCtaReqCompras.TabStop = False
    '
    'TxtNombreCtaVentas
    '
    Me.TxtNombreCtaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaVentas.DataBaseField = Nothing
    Me.TxtNombreCtaVentas.DataBaseValue = ""
    Me.TxtNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaVentas.Location = New System.Drawing.Point(591, 23)
    Me.TxtNombreCtaVentas.Name = "TxtNombreCtaVentas"
    Me.TxtNombreCtaVentas.ReadOnly = True
    Me.TxtNombreCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaVentas.RelatedForm = Nothing
    Me.TxtNombreCtaVentas.RelatedTable = Nothing
    Me.TxtNombreCtaVentas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaVentas.TabIndex = 9
    Me.TxtNombreCtaVentas.TabStop = False
    '
    'TxtNombreCtaIvaVentas
    '
    Me.TxtNombreCtaIvaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaIvaVentas.DataBaseField = Nothing
    Me.TxtNombreCtaIvaVentas.DataBaseValue = ""
    Me.TxtNombreCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaIvaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaIvaVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaIvaVentas.Location = New System.Drawing.Point(591, 67)
    Me.TxtNombreCtaIvaVentas.Name = "TxtNombreCtaIvaVentas"
    Me.TxtNombreCtaIvaVentas.ReadOnly = True
    Me.TxtNombreCtaIvaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaIvaVentas.RelatedForm = Nothing
    Me.TxtNombreCtaIvaVentas.RelatedTable = Nothing
    Me.TxtNombreCtaIvaVentas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaIvaVentas.TabIndex = 19
    Me.TxtNombreCtaIvaVentas.TabStop = False
    '
    'TxtNombreCtaReqVentas
    '
    Me.TxtNombreCtaReqVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaReqVentas.DataBaseField = Nothing
    Me.TxtNombreCtaReqVentas.DataBaseValue = ""
    Me.TxtNombreCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaReqVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaReqVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaReqVentas.Location = New System.Drawing.Point(591, 111)
    Me.TxtNombreCtaReqVentas.Name = "TxtNombreCtaReqVentas"
    Me.TxtNombreCtaReqVentas.ReadOnly = True
    Me.TxtNombreCtaReqVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaReqVentas.RelatedForm = Nothing
    Me.TxtNombreCtaReqVentas.RelatedTable = Nothing
    Me.TxtNombreCtaReqVentas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaReqVentas.TabIndex = 29
    Me.TxtNombreCtaReqVentas.TabStop = False
    '
    'TxtNombreCtaIvaNoDed
    '
    Me.TxtNombreCtaIvaNoDed.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaIvaNoDed.DataBaseField = Nothing
    Me.TxtNombreCtaIvaNoDed.DataBaseValue = ""
    Me.TxtNombreCtaIvaNoDed.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaIvaNoDed.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaIvaNoDed.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaIvaNoDed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaIvaNoDed.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaIvaNoDed.Location = New System.Drawing.Point(147, 199)
    Me.TxtNombreCtaIvaNoDed.Name = "TxtNombreCtaIvaNoDed"
    Me.TxtNombreCtaIvaNoDed.ReadOnly = True
    Me.TxtNombreCtaIvaNoDed.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaIvaNoDed.RelatedForm = Nothing
    Me.TxtNombreCtaIvaNoDed.RelatedTable = Nothing
    Me.TxtNombreCtaIvaNoDed.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreCtaIvaNoDed.TabIndex = 44
    Me.TxtNombreCtaIvaNoDed.TabStop = False
    '
    'TxtNombreCtaVentasUeRectificativas
    '
    Me.TxtNombreCtaVentasUeRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaVentasUeRectificativas.DataBaseField = Nothing
    Me.TxtNombreCtaVentasUeRectificativas.DataBaseValue = ""
    Me.TxtNombreCtaVentasUeRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaVentasUeRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaVentasUeRectificativas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaVentasUeRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaVentasUeRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaVentasUeRectificativas.Location = New System.Drawing.Point(591, 111)
    Me.TxtNombreCtaVentasUeRectificativas.Name = "TxtNombreCtaVentasUeRectificativas"
    Me.TxtNombreCtaVentasUeRectificativas.ReadOnly = True
    Me.TxtNombreCtaVentasUeRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaVentasUeRectificativas.RelatedForm = Nothing
    Me.TxtNombreCtaVentasUeRectificativas.RelatedTable = Nothing
    Me.TxtNombreCtaVentasUeRectificativas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaVentasUeRectificativas.TabIndex = 24
    Me.TxtNombreCtaVentasUeRectificativas.TabStop = False
    '
    'TxtNombreComprasBI
    '
    Me.TxtNombreComprasBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreComprasBI.DataBaseField = Nothing
    Me.TxtNombreComprasBI.DataBaseValue = ""
    Me.TxtNombreComprasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreComprasBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreComprasBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreComprasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreComprasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreComprasBI.Location = New System.Drawing.Point(147, 23)
    Me.TxtNombreComprasBI.Name = "TxtNombreComprasBI"
    Me.TxtNombreComprasBI.ReadOnly = True
    Me.TxtNombreComprasBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreComprasBI.RelatedForm = Nothing
    Me.TxtNombreComprasBI.RelatedTable = Nothing
    Me.TxtNombreComprasBI.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreComprasBI.TabIndex = 4
    Me.TxtNombreComprasBI.TabStop = False
    '
    'TxtNombreIvaSoportadoBI
    '
    Me.TxtNombreIvaSoportadoBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreIvaSoportadoBI.DataBaseField = Nothing
    Me.TxtNombreIvaSoportadoBI.DataBaseValue = ""
    Me.TxtNombreIvaSoportadoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreIvaSoportadoBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreIvaSoportadoBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreIvaSoportadoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreIvaSoportadoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreIvaSoportadoBI.Location = New System.Drawing.Point(147, 67)
    Me.TxtNombreIvaSoportadoBI.Name = "TxtNombreIvaSoportadoBI"
    Me.TxtNombreIvaSoportadoBI.ReadOnly = True
    Me.TxtNombreIvaSoportadoBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreIvaSoportadoBI.RelatedForm = Nothing
    Me.TxtNombreIvaSoportadoBI.RelatedTable = Nothing
    Me.TxtNombreIvaSoportadoBI.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreIvaSoportadoBI.TabIndex = 14
    Me.TxtNombreIvaSoportadoBI.TabStop = False
    '
    'TxtNombreVentasBI
    '
    Me.TxtNombreVentasBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreVentasBI.DataBaseField = Nothing
    Me.TxtNombreVentasBI.DataBaseValue = ""
    Me.TxtNombreVentasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreVentasBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreVentasBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreVentasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreVentasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreVentasBI.Location = New System.Drawing.Point(591, 23)
    Me.TxtNombreVentasBI.Name = "TxtNombreVentasBI"
    Me.TxtNombreVentasBI.ReadOnly = True
    Me.TxtNombreVentasBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreVentasBI.RelatedForm = Nothing
    Me.TxtNombreVentasBI.RelatedTable = Nothing
    Me.TxtNombreVentasBI.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreVentasBI.TabIndex = 9
    Me.TxtNombreVentasBI.TabStop = False
    '
    'TxtNombreIvaRepercutidoBI
    '
    Me.TxtNombreIvaRepercutidoBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreIvaRepercutidoBI.DataBaseField = Nothing
    Me.TxtNombreIvaRepercutidoBI.DataBaseValue = ""
    Me.TxtNombreIvaRepercutidoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreIvaRepercutidoBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreIvaRepercutidoBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreIvaRepercutidoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreIvaRepercutidoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreIvaRepercutidoBI.Location = New System.Drawing.Point(591, 67)
    Me.TxtNombreIvaRepercutidoBI.Name = "TxtNombreIvaRepercutidoBI"
    Me.TxtNombreIvaRepercutidoBI.ReadOnly = True
    Me.TxtNombreIvaRepercutidoBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreIvaRepercutidoBI.RelatedForm = Nothing
    Me.TxtNombreIvaRepercutidoBI.RelatedTable = Nothing
    Me.TxtNombreIvaRepercutidoBI.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreIvaRepercutidoBI.TabIndex = 19
    Me.TxtNombreIvaRepercutidoBI.TabStop = False
    '
    'TxtNombreCtaVentasImportRectificativas
    '
    Me.TxtNombreCtaVentasImportRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaVentasImportRectificativas.DataBaseField = Nothing
    Me.TxtNombreCtaVentasImportRectificativas.DataBaseValue = ""
    Me.TxtNombreCtaVentasImportRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaVentasImportRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaVentasImportRectificativas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaVentasImportRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaVentasImportRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaVentasImportRectificativas.Location = New System.Drawing.Point(591, 67)
    Me.TxtNombreCtaVentasImportRectificativas.Name = "TxtNombreCtaVentasImportRectificativas"
    Me.TxtNombreCtaVentasImportRectificativas.ReadOnly = True
    Me.TxtNombreCtaVentasImportRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaVentasImportRectificativas.RelatedForm = Nothing
    Me.TxtNombreCtaVentasImportRectificativas.RelatedTable = Nothing
    Me.TxtNombreCtaVentasImportRectificativas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaVentasImportRectificativas.TabIndex = 19
    Me.TxtNombreCtaVentasImportRectificativas.TabStop = False
    '
    'TxtNombreComprasEx
    '
    Me.TxtNombreComprasEx.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreComprasEx.DataBaseField = Nothing
    Me.TxtNombreComprasEx.DataBaseValue = ""
    Me.TxtNombreComprasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreComprasEx.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreComprasEx.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreComprasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreComprasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreComprasEx.Location = New System.Drawing.Point(147, 23)
    Me.TxtNombreComprasEx.Name = "TxtNombreComprasEx"
    Me.TxtNombreComprasEx.ReadOnly = True
    Me.TxtNombreComprasEx.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreComprasEx.RelatedForm = Nothing
    Me.TxtNombreComprasEx.RelatedTable = Nothing
    Me.TxtNombreComprasEx.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreComprasEx.TabIndex = 4
    Me.TxtNombreComprasEx.TabStop = False
    '
    'TxtNombreIvaSoportadoEx
    '
    Me.TxtNombreIvaSoportadoEx.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreIvaSoportadoEx.DataBaseField = Nothing
    Me.TxtNombreIvaSoportadoEx.DataBaseValue = ""
    Me.TxtNombreIvaSoportadoEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreIvaSoportadoEx.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreIvaSoportadoEx.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreIvaSoportadoEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreIvaSoportadoEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreIvaSoportadoEx.Location = New System.Drawing.Point(147, 67)
    Me.TxtNombreIvaSoportadoEx.Name = "TxtNombreIvaSoportadoEx"
    Me.TxtNombreIvaSoportadoEx.ReadOnly = True
    Me.TxtNombreIvaSoportadoEx.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreIvaSoportadoEx.RelatedForm = Nothing
    Me.TxtNombreIvaSoportadoEx.RelatedTable = Nothing
    Me.TxtNombreIvaSoportadoEx.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreIvaSoportadoEx.TabIndex = 14
    Me.TxtNombreIvaSoportadoEx.TabStop = False
    '
    'TxtNombreaVentasEx
    '
    Me.TxtNombreaVentasEx.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreaVentasEx.DataBaseField = Nothing
    Me.TxtNombreaVentasEx.DataBaseValue = ""
    Me.TxtNombreaVentasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreaVentasEx.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreaVentasEx.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreaVentasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreaVentasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreaVentasEx.Location = New System.Drawing.Point(591, 23)
    Me.TxtNombreaVentasEx.Name = "TxtNombreaVentasEx"
    Me.TxtNombreaVentasEx.ReadOnly = True
    Me.TxtNombreaVentasEx.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreaVentasEx.RelatedForm = Nothing
    Me.TxtNombreaVentasEx.RelatedTable = Nothing
    Me.TxtNombreaVentasEx.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreaVentasEx.TabIndex = 9
    Me.TxtNombreaVentasEx.TabStop = False
    '
    'TxtNombreCtaISPCompras
    '
    Me.TxtNombreCtaISPCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaISPCompras.DataBaseField = Nothing
    Me.TxtNombreCtaISPCompras.DataBaseValue = ""
    Me.TxtNombreCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaISPCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaISPCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaISPCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaISPCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaISPCompras.Location = New System.Drawing.Point(147, 155)
    Me.TxtNombreCtaISPCompras.Name = "TxtNombreCtaISPCompras"
    Me.TxtNombreCtaISPCompras.ReadOnly = True
    Me.TxtNombreCtaISPCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaISPCompras.RelatedForm = Nothing
    Me.TxtNombreCtaISPCompras.RelatedTable = Nothing
    Me.TxtNombreCtaISPCompras.Size = New System.Drawing.Size(294, 20)
    Me.TxtNombreCtaISPCompras.TabIndex = 34
    Me.TxtNombreCtaISPCompras.TabStop = False
    '
    'TxtNombreCtaISPVentas
    '
    Me.TxtNombreCtaISPVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombreCtaISPVentas.DataBaseField = Nothing
    Me.TxtNombreCtaISPVentas.DataBaseValue = ""
    Me.TxtNombreCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombreCtaISPVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombreCtaISPVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombreCtaISPVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombreCtaISPVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombreCtaISPVentas.Location = New System.Drawing.Point(591, 155)
    Me.TxtNombreCtaISPVentas.Name = "TxtNombreCtaISPVentas"
    Me.TxtNombreCtaISPVentas.ReadOnly = True
    Me.TxtNombreCtaISPVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombreCtaISPVentas.RelatedForm = Nothing
    Me.TxtNombreCtaISPVentas.RelatedTable = Nothing
    Me.TxtNombreCtaISPVentas.Size = New System.Drawing.Size(295, 20)
    Me.TxtNombreCtaISPVentas.TabIndex = 39
    Me.TxtNombreCtaISPVentas.TabStop = False
    '
    'MainLayout
    '
    Me.MainLayout.ColumnCount = 1
    Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
    Me.MainLayout.Controls.Add(Me.LblDefinicion, 0, 1)
    Me.MainLayout.Controls.Add(Me.DgvImpuestos, 0, 2)
    Me.MainLayout.Controls.Add(Me.LblCuentasContables, 0, 3)
    Me.MainLayout.Controls.Add(Me.TabCuentasContables, 0, 4)
    Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
    Me.MainLayout.Location = New System.Drawing.Point(0, 31)
    Me.MainLayout.Name = "MainLayout"
    Me.MainLayout.RowCount = 5
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 260.0!))
    Me.MainLayout.Size = New System.Drawing.Size(909, 448)
    Me.MainLayout.TabIndex = 0
    '
    'Row01
    '
    Me.Row01.ColumnCount = 2
    Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
    Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
    Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
    Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
    Me.Row01.Controls.Add(Me.TxtNombre, 1, 1)
    Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Row01.Location = New System.Drawing.Point(3, 3)
    Me.Row01.Name = "Row01"
    Me.Row01.RowCount = 2
    Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
    Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.Row01.Size = New System.Drawing.Size(903, 45)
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
    Me.LblCodigo.Size = New System.Drawing.Size(72, 18)
    Me.LblCodigo.TabIndex = 0
    Me.LblCodigo.Text = "Código"
    Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblFecha
    '
    Me.LblFecha.AutoSize = True
    Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
    Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblFecha.Location = New System.Drawing.Point(81, 0)
    Me.LblFecha.Name = "LblFecha"
    Me.LblFecha.Size = New System.Drawing.Size(819, 18)
    Me.LblFecha.TabIndex = 2
    Me.LblFecha.Text = "Descripción"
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
    Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCodigo.Lines = CType(False, Object)
    Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
    Me.TxtCodigo.MaxLength = 2
    Me.TxtCodigo.Name = "TxtCodigo"
    Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtCodigo.ScrollBars = CType(False, Object)
    Me.TxtCodigo.Size = New System.Drawing.Size(72, 20)
    Me.TxtCodigo.TabIndex = 1
    Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código del Impuesto")
    '
    'TxtNombre
    '
    Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
    Me.TxtNombre.DataBaseField = "Nombre"
    Me.TxtNombre.DataBaseValue = ""
    Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtNombre.IsRequired = True
    Me.TxtNombre.Location = New System.Drawing.Point(81, 21)
    Me.TxtNombre.MaxLength = 45
    Me.TxtNombre.Name = "TxtNombre"
    Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
    Me.TxtNombre.RelatedForm = Nothing
    Me.TxtNombre.RelatedTable = Nothing
    Me.TxtNombre.Size = New System.Drawing.Size(819, 20)
    Me.TxtNombre.TabIndex = 3
    Me.MainToolTip.SetToolTip(Me.TxtNombre, "Descripción del Impuesto")
    '
    'LblDefinicion
    '
    Me.LblDefinicion.AutoSize = True
    Me.LblDefinicion.BackColor = System.Drawing.SystemColors.Control
    Me.LblDefinicion.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblDefinicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblDefinicion.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblDefinicion.Location = New System.Drawing.Point(3, 51)
    Me.LblDefinicion.Name = "LblDefinicion"
    Me.LblDefinicion.Size = New System.Drawing.Size(903, 18)
    Me.LblDefinicion.TabIndex = 1
    Me.LblDefinicion.Text = "Definición del Impuesto"
    Me.LblDefinicion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'DgvImpuestos
    '
    Me.DgvImpuestos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvImpuestos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(Pribeza.WinForms.DGVCellStyle.BorderStyles.[Single], Pribeza.WinForms.DGVCellStyle.BorderStyles)
    Me.DgvImpuestos.AlternatingRowsDefaultCellStyle.Font = Nothing
    Me.DgvImpuestos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvImpuestos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvImpuestos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.DgvImpuestos.Columns.Add(Me.ClFecha)
    Me.DgvImpuestos.Columns.Add(Me.ClIVA)
    Me.DgvImpuestos.Columns.Add(Me.ClRecargo)
    Me.DgvImpuestos.DataTable = Me.TSubImpuestos
    Me.DgvImpuestos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvImpuestos.DefaultCellStyle.BorderStyle = CType(Pribeza.WinForms.DGVCellStyle.BorderStyles.[Single], Pribeza.WinForms.DGVCellStyle.BorderStyles)
    Me.DgvImpuestos.DefaultCellStyle.Font = Nothing
    Me.DgvImpuestos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvImpuestos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DgvImpuestos.EditorValue = Nothing
    Me.DgvImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DgvImpuestos.Location = New System.Drawing.Point(3, 72)
    Me.DgvImpuestos.MarkFormAsModified = True
    Me.DgvImpuestos.Name = "DgvImpuestos"
    Me.DgvImpuestos.ReadOnly = False
    Me.DgvImpuestos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.DgvImpuestos.RowsDefaultCellStyle.Font = Nothing
    Me.DgvImpuestos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.DgvImpuestos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.DgvImpuestos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
    Me.DgvImpuestos.RowsEditingCellStyle.BorderStyle = CType(Pribeza.WinForms.DGVCellStyle.BorderStyles.[Double], Pribeza.WinForms.DGVCellStyle.BorderStyles)
    Me.DgvImpuestos.RowsEditingCellStyle.Font = Nothing
    Me.DgvImpuestos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
    Me.DgvImpuestos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
    Me.DgvImpuestos.Size = New System.Drawing.Size(903, 93)
    Me.DgvImpuestos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
    Me.DgvImpuestos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DgvImpuestos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
    Me.DgvImpuestos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.DgvImpuestos.TabIndex = 2
    Me.MainToolTip.SetToolTip(Me.DgvImpuestos, "Definición del Impuesto")
    '
    'ClFecha
    '
    Me.ClFecha.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.DisplayedCellsExceptHeader
    Me.ClFecha.ButtonImage = Nothing
    Me.ClFecha.ColumnTitle = "Fecha de Inicio"
    Me.ClFecha.DataBaseField = "Fecha"
    Me.ClFecha.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClFecha.DefaultCellStyle.Font = Nothing
    Me.ClFecha.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClFecha.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClFecha.FillWeight = CType(100, Byte)
    Me.ClFecha.IsRequired = True
    Me.ClFecha.Name = "ClFecha"
    DGVDatePickerCell9.DataValue = Nothing
    DGVDatePickerCell9.ShowButton = False
    Me.ClFecha.SummaryCell = DGVDatePickerCell9
    Me.ClFecha.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClFecha.SummaryCellStyle.Font = Nothing
    Me.ClFecha.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClFecha.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClFecha.ToolTipText = Nothing
    Me.ClFecha.Width = 701
    '
    'ClIVA
    '
    Me.ClIVA.ButtonImage = Nothing
    Me.ClIVA.ColumnTitle = "% I.V.A."
    Me.ClIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
    Me.ClIVA.DataBaseField = "IVA"
    Me.ClIVA.Decimals = CType(2, Byte)
    Me.ClIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
    Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClIVA.DefaultCellStyle.Font = Nothing
    Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClIVA.FillWeight = CType(100, Byte)
    Me.ClIVA.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
    Me.ClIVA.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
    Me.ClIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClIVA.Name = "ClIVA"
    DgvNumericCell46.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell46.Decimals = CType(0, Byte)
    DgvNumericCell46.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell46.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    DgvNumericCell46.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell46.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell46.ShowButton = False
    Me.ClIVA.SummaryCell = DgvNumericCell46
    Me.ClIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
    Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClIVA.SummaryCellStyle.Font = Nothing
    Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClIVA.ToolTipText = Nothing
    '
    'ClRecargo
    '
    Me.ClRecargo.ButtonImage = Nothing
    Me.ClRecargo.ColumnTitle = "% Rec. Equiv."
    Me.ClRecargo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
    Me.ClRecargo.DataBaseField = "Req"
    Me.ClRecargo.Decimals = CType(2, Byte)
    Me.ClRecargo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
    Me.ClRecargo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClRecargo.DefaultCellStyle.Font = Nothing
    Me.ClRecargo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClRecargo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClRecargo.FillWeight = CType(100, Byte)
    Me.ClRecargo.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
    Me.ClRecargo.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
    Me.ClRecargo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClRecargo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.ClRecargo.Name = "ClRecargo"
    DgvNumericCell47.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell47.Decimals = CType(0, Byte)
    DgvNumericCell47.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell47.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
    DgvNumericCell47.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell47.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    DgvNumericCell47.ShowButton = False
    Me.ClRecargo.SummaryCell = DgvNumericCell47
    Me.ClRecargo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
    Me.ClRecargo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
    Me.ClRecargo.SummaryCellStyle.Font = Nothing
    Me.ClRecargo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
    Me.ClRecargo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    Me.ClRecargo.ToolTipText = Nothing
    '
    'TSubImpuestos
    '
    Me.TSubImpuestos.MaxIdLenght = CType(6, Byte)
    Me.TSubImpuestos.QuickMaxRegisters = 30
    Me.TSubImpuestos.TableName = "DetalleImpuestos"
    '
    'LblCuentasContables
    '
    Me.LblCuentasContables.AutoSize = True
    Me.LblCuentasContables.BackColor = System.Drawing.Color.LightGreen
    Me.LblCuentasContables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.LblCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCuentasContables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.LblCuentasContables.ForeColor = System.Drawing.Color.Navy
    Me.LblCuentasContables.Location = New System.Drawing.Point(3, 168)
    Me.LblCuentasContables.Name = "LblCuentasContables"
    Me.LblCuentasContables.Size = New System.Drawing.Size(903, 20)
    Me.LblCuentasContables.TabIndex = 3
    Me.LblCuentasContables.Text = "Cuentas contables por defecto"
    Me.LblCuentasContables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'TabCuentasContables
    '
    Me.TabCuentasContables.Controls.Add(Me.TbpCuentasNacionales)
    Me.TabCuentasContables.Controls.Add(Me.TbpBienesIntra)
    Me.TabCuentasContables.Controls.Add(Me.TbpCuentasExtra)
    Me.TabCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TabCuentasContables.Location = New System.Drawing.Point(3, 191)
    Me.TabCuentasContables.Name = "TabCuentasContables"
    Me.TabCuentasContables.SelectedIndex = 0
    Me.TabCuentasContables.Size = New System.Drawing.Size(903, 254)
    Me.TabCuentasContables.TabIndex = 4
    '
    'TbpCuentasNacionales
    '
    Me.TbpCuentasNacionales.BackColor = System.Drawing.SystemColors.Control
    Me.TbpCuentasNacionales.Controls.Add(Me.TlpCuentasNacionales)
    Me.TbpCuentasNacionales.Location = New System.Drawing.Point(4, 22)
    Me.TbpCuentasNacionales.Name = "TbpCuentasNacionales"
    Me.TbpCuentasNacionales.Padding = New System.Windows.Forms.Padding(3)
    Me.TbpCuentasNacionales.Size = New System.Drawing.Size(895, 228)
    Me.TbpCuentasNacionales.TabIndex = 0
    Me.TbpCuentasNacionales.Text = "Cuentas Nacionales"
    '
    'TlpCuentasNacionales
    '
    Me.TlpCuentasNacionales.ColumnCount = 6
    Me.TlpCuentasNacionales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
    Me.TlpCuentasNacionales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TlpCuentasNacionales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
    Me.TlpCuentasNacionales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaVentasRectificativas, 5, 8)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaVentasRectificativas, 5, 9)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaVentasRectificativas, 4, 9)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaVentasRectificativas, 3, 8)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaVentasRectificativas, 3, 9)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaCompras, 0, 1)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaCompras, 2, 1)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaCompras, 1, 1)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaIvaCompras, 0, 3)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaReqCompras, 0, 5)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaIvaCompras, 1, 3)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaReqCompras, 1, 5)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaIvaCompras, 2, 3)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaReqCompras, 2, 5)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaReqVentas, 5, 5)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaIvaVentas, 5, 3)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaVentas, 5, 1)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaVentas, 4, 1)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaIvaVentas, 4, 3)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaReqVentas, 4, 5)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaVentas, 3, 1)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaIvaVentas, 3, 3)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaReqVentas, 3, 5)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaCompras, 0, 0)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaIvaCompras, 0, 2)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaReqCompras, 0, 4)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaReqCompras, 2, 4)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaIvaCompras, 2, 2)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaCompras, 2, 0)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaVentas, 5, 0)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaIvaVentas, 5, 2)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaReqVentas, 5, 4)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaVentas, 3, 0)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaIvaVentas, 3, 2)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaReqVentas, 3, 4)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaIvaNoDed, 2, 9)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaIvaNoDed, 2, 8)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaIvaNoDed, 1, 9)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtCtaIvaNoDed, 0, 9)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaIvaNoDed, 0, 8)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaISPCompras, 1, 7)
    Me.TlpCuentasNacionales.Controls.Add(Me.CmdCtaISPVentas, 4, 7)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaISPCompras, 0, 6)
    Me.TlpCuentasNacionales.Controls.Add(Me.txtCtaISPCompras, 0, 7)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaISPCompras, 2, 7)
    Me.TlpCuentasNacionales.Controls.Add(Me.txtCtaISPVentas, 3, 7)
    Me.TlpCuentasNacionales.Controls.Add(Me.TxtNombreCtaISPVentas, 5, 7)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaISPCompras, 2, 6)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblCtaISPVentas, 3, 6)
    Me.TlpCuentasNacionales.Controls.Add(Me.LblNombreCtaISPVentas, 5, 6)
    Me.TlpCuentasNacionales.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TlpCuentasNacionales.Location = New System.Drawing.Point(3, 3)
    Me.TlpCuentasNacionales.Name = "TlpCuentasNacionales"
    Me.TlpCuentasNacionales.RowCount = 11
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasNacionales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TlpCuentasNacionales.Size = New System.Drawing.Size(889, 222)
    Me.TlpCuentasNacionales.TabIndex = 0
    '
    'LblNombreCtaVentasRectificativas
    '
    Me.LblNombreCtaVentasRectificativas.AutoSize = True
    Me.LblNombreCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaVentasRectificativas.Location = New System.Drawing.Point(591, 176)
    Me.LblNombreCtaVentasRectificativas.Name = "LblNombreCtaVentasRectificativas"
    Me.LblNombreCtaVentasRectificativas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaVentasRectificativas.TabIndex = 48
    Me.LblNombreCtaVentasRectificativas.Text = "Descripción"
    Me.LblNombreCtaVentasRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CmdCtaVentasRectificativas
    '
    Me.CmdCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaVentasRectificativas.Image = CType(resources.GetObject("CmdCtaVentasRectificativas.Image"), System.Drawing.Image)
    Me.CmdCtaVentasRectificativas.Location = New System.Drawing.Point(565, 199)
    Me.CmdCtaVentasRectificativas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaVentasRectificativas.Name = "CmdCtaVentasRectificativas"
    Me.CmdCtaVentasRectificativas.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaVentasRectificativas.TabIndex = 47
    Me.CmdCtaVentasRectificativas.Text = "SearchButton1"
    Me.CmdCtaVentasRectificativas.TextBox = Me.TxtCtaVentasRectificativas
    '
    'TxtCtaVentasRectificativas
    '
    Me.TxtCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaVentasRectificativas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaVentasRectificativas.DataBaseField = "CtaVentasRectificativas"
    Me.TxtCtaVentasRectificativas.DataBaseValue = ""
    Me.TxtCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaVentasRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaVentasRectificativas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaVentasRectificativas.Location = New System.Drawing.Point(447, 199)
    Me.TxtCtaVentasRectificativas.MaxLength = 0
    Me.TxtCtaVentasRectificativas.Name = "TxtCtaVentasRectificativas"
    Me.TxtCtaVentasRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation221.FieldName = "Nombre"
    FieldRelation221.RelatedControl = Me.TxtNombreCtaVentasRectificativas
    Me.TxtCtaVentasRectificativas.RelatedFields.Add(FieldRelation221)
    Me.TxtCtaVentasRectificativas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaVentasRectificativas.RelatedTable = Me.TPgc
    Me.TxtCtaVentasRectificativas.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaVentasRectificativas.TabIndex = 46
    Me.TxtCtaVentasRectificativas.Tag = "7"
    Me.MainToolTip.SetToolTip(Me.TxtCtaVentasRectificativas, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" & _
        "mitidas")
    '
    'TPgc
    '
    Me.TPgc.FixedLenght = False
    Me.TPgc.MaxIdLenght = CType(0, Byte)
    Me.TPgc.QuickMaxRegisters = 30
    Me.TPgc.TableName = "PGC"
    '
    'LblCtaVentasRectificativas
    '
    Me.LblCtaVentasRectificativas.AutoSize = True
    Me.LblCtaVentasRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaVentasRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaVentasRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaVentasRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaVentasRectificativas.Location = New System.Drawing.Point(447, 176)
    Me.LblCtaVentasRectificativas.Name = "LblCtaVentasRectificativas"
    Me.LblCtaVentasRectificativas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaVentasRectificativas.TabIndex = 45
    Me.LblCtaVentasRectificativas.Text = "Cuenta Ventas Rect."
    Me.LblCtaVentasRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.MainToolTip.SetToolTip(Me.LblCtaVentasRectificativas, "Cuenta Ventas Rectificativas")
    '
    'TxtCtaCompras
    '
    Me.TxtCtaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaCompras.DataBaseField = "CtaCompras"
    Me.TxtCtaCompras.DataBaseValue = ""
    Me.TxtCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaCompras.Location = New System.Drawing.Point(3, 23)
    Me.TxtCtaCompras.MaxLength = 0
    Me.TxtCtaCompras.Name = "TxtCtaCompras"
    Me.TxtCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation222.FieldName = "Nombre"
    FieldRelation222.RelatedControl = Me.TxtNombreCtaCompras
    Me.TxtCtaCompras.RelatedFields.Add(FieldRelation222)
    Me.TxtCtaCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaCompras.RelatedTable = Me.TPgc
    Me.TxtCtaCompras.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaCompras.TabIndex = 1
    Me.TxtCtaCompras.Tag = "6"
    Me.MainToolTip.SetToolTip(Me.TxtCtaCompras, "Cuenta contable de compras que se usará para el registro de la base de facturas re" & _
        "cibidas")
    '
    'CmdCtaCompras
    '
    Me.CmdCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaCompras.Image = CType(resources.GetObject("CmdCtaCompras.Image"), System.Drawing.Image)
    Me.CmdCtaCompras.Location = New System.Drawing.Point(121, 23)
    Me.CmdCtaCompras.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaCompras.Name = "CmdCtaCompras"
    Me.CmdCtaCompras.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaCompras.TabIndex = 2
    Me.CmdCtaCompras.Text = "SearchButton1"
    Me.CmdCtaCompras.TextBox = Me.TxtCtaCompras
    '
    'TxtCtaIvaCompras
    '
    Me.TxtCtaIvaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaIvaCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaIvaCompras.DataBaseField = "CtaIvaCompras"
    Me.TxtCtaIvaCompras.DataBaseValue = ""
    Me.TxtCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaIvaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaIvaCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaIvaCompras.Location = New System.Drawing.Point(3, 67)
    Me.TxtCtaIvaCompras.MaxLength = 0
    Me.TxtCtaIvaCompras.Name = "TxtCtaIvaCompras"
    Me.TxtCtaIvaCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation223.FieldName = "Nombre"
    FieldRelation223.RelatedControl = Me.TxtNombreCtaIvaCompras
    Me.TxtCtaIvaCompras.RelatedFields.Add(FieldRelation223)
    Me.TxtCtaIvaCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaIvaCompras.RelatedTable = Me.TPgc
    Me.TxtCtaIvaCompras.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaIvaCompras.TabIndex = 11
    Me.TxtCtaIvaCompras.Tag = "472"
    Me.MainToolTip.SetToolTip(Me.TxtCtaIvaCompras, "Cuenta contable de IVA Soportado  que se usará para el registro del IVA de factur" & _
        "as recibidas")
    '
    'TxtCtaReqCompras
    '
    Me.TxtCtaReqCompras.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaReqCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaReqCompras.DataBaseField = "CtaRcgCompras"
    Me.TxtCtaReqCompras.DataBaseValue = ""
    Me.TxtCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaReqCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaReqCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaReqCompras.Location = New System.Drawing.Point(3, 111)
    Me.TxtCtaReqCompras.MaxLength = 0
    Me.TxtCtaReqCompras.Name = "TxtCtaReqCompras"
    Me.TxtCtaReqCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation224.FieldName = "Nombre"
    FieldRelation224.RelatedControl = Me.TxtNombreCtaReqCompras
    Me.TxtCtaReqCompras.RelatedFields.Add(FieldRelation224)
    Me.TxtCtaReqCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaReqCompras.RelatedTable = Me.TPgc
    Me.TxtCtaReqCompras.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaReqCompras.TabIndex = 21
    Me.TxtCtaReqCompras.Tag = "472"
    '
    'CmdCtaIvaCompras
    '
    Me.CmdCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaIvaCompras.Image = CType(resources.GetObject("CmdCtaIvaCompras.Image"), System.Drawing.Image)
    Me.CmdCtaIvaCompras.Location = New System.Drawing.Point(121, 67)
    Me.CmdCtaIvaCompras.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaIvaCompras.Name = "CmdCtaIvaCompras"
    Me.CmdCtaIvaCompras.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaIvaCompras.TabIndex = 12
    Me.CmdCtaIvaCompras.Text = "SearchButton1"
    Me.CmdCtaIvaCompras.TextBox = Me.TxtCtaIvaCompras
    '
    'CmdCtaReqCompras
    '
    Me.CmdCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaReqCompras.Image = CType(resources.GetObject("CmdCtaReqCompras.Image"), System.Drawing.Image)
    Me.CmdCtaReqCompras.Location = New System.Drawing.Point(121, 111)
    Me.CmdCtaReqCompras.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaReqCompras.Name = "CmdCtaReqCompras"
    Me.CmdCtaReqCompras.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaReqCompras.TabIndex = 22
    Me.CmdCtaReqCompras.Text = "SearchButton1"
    Me.CmdCtaReqCompras.TextBox = Me.TxtCtaReqCompras
    '
    'CmdCtaVentas
    '
    Me.CmdCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaVentas.Image = CType(resources.GetObject("CmdCtaVentas.Image"), System.Drawing.Image)
    Me.CmdCtaVentas.Location = New System.Drawing.Point(565, 23)
    Me.CmdCtaVentas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaVentas.Name = "CmdCtaVentas"
    Me.CmdCtaVentas.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaVentas.TabIndex = 7
    Me.CmdCtaVentas.Text = "SearchButton1"
    Me.CmdCtaVentas.TextBox = Me.TxtCtaVentas
    '
    'TxtCtaVentas
    '
    Me.TxtCtaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaVentas.DataBaseField = "CtaVentas"
    Me.TxtCtaVentas.DataBaseValue = ""
    Me.TxtCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaVentas.Location = New System.Drawing.Point(447, 23)
    Me.TxtCtaVentas.MaxLength = 0
    Me.TxtCtaVentas.Name = "TxtCtaVentas"
    Me.TxtCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation225.FieldName = "Nombre"
    FieldRelation225.RelatedControl = Me.TxtNombreCtaVentas
    Me.TxtCtaVentas.RelatedFields.Add(FieldRelation225)
    Me.TxtCtaVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaVentas.RelatedTable = Me.TPgc
    Me.TxtCtaVentas.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaVentas.TabIndex = 6
    Me.TxtCtaVentas.Tag = "7"
    Me.MainToolTip.SetToolTip(Me.TxtCtaVentas, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" & _
        "mitidas")
    '
    'CmdCtaIvaVentas
    '
    Me.CmdCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaIvaVentas.Image = CType(resources.GetObject("CmdCtaIvaVentas.Image"), System.Drawing.Image)
    Me.CmdCtaIvaVentas.Location = New System.Drawing.Point(565, 67)
    Me.CmdCtaIvaVentas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaIvaVentas.Name = "CmdCtaIvaVentas"
    Me.CmdCtaIvaVentas.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaIvaVentas.TabIndex = 17
    Me.CmdCtaIvaVentas.Text = "SearchButton1"
    Me.CmdCtaIvaVentas.TextBox = Me.TxtCtaIvaVentas
    '
    'TxtCtaIvaVentas
    '
    Me.TxtCtaIvaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaIvaVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaIvaVentas.DataBaseField = "CtaIvaVentas"
    Me.TxtCtaIvaVentas.DataBaseValue = ""
    Me.TxtCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaIvaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaIvaVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaIvaVentas.Location = New System.Drawing.Point(447, 67)
    Me.TxtCtaIvaVentas.MaxLength = 0
    Me.TxtCtaIvaVentas.Name = "TxtCtaIvaVentas"
    Me.TxtCtaIvaVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation238.FieldName = "Nombre"
    FieldRelation238.RelatedControl = Me.TxtNombreCtaIvaVentas
    Me.TxtCtaIvaVentas.RelatedFields.Add(FieldRelation238)
    Me.TxtCtaIvaVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaIvaVentas.RelatedTable = Me.TPgc
    Me.TxtCtaIvaVentas.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaIvaVentas.TabIndex = 16
    Me.TxtCtaIvaVentas.Tag = "477"
    '
    'CmdCtaReqVentas
    '
    Me.CmdCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaReqVentas.Image = CType(resources.GetObject("CmdCtaReqVentas.Image"), System.Drawing.Image)
    Me.CmdCtaReqVentas.Location = New System.Drawing.Point(565, 111)
    Me.CmdCtaReqVentas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaReqVentas.Name = "CmdCtaReqVentas"
    Me.CmdCtaReqVentas.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaReqVentas.TabIndex = 27
    Me.CmdCtaReqVentas.Text = "SearchButton1"
    Me.CmdCtaReqVentas.TextBox = Me.TxtCtaReqVentas
    '
    'TxtCtaReqVentas
    '
    Me.TxtCtaReqVentas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaReqVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaReqVentas.DataBaseField = "CtaRcgVentas"
    Me.TxtCtaReqVentas.DataBaseValue = ""
    Me.TxtCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaReqVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaReqVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaReqVentas.Location = New System.Drawing.Point(447, 111)
    Me.TxtCtaReqVentas.MaxLength = 0
    Me.TxtCtaReqVentas.Name = "TxtCtaReqVentas"
    Me.TxtCtaReqVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation239.FieldName = "Nombre"
    FieldRelation239.RelatedControl = Me.TxtNombreCtaReqVentas
    Me.TxtCtaReqVentas.RelatedFields.Add(FieldRelation239)
    Me.TxtCtaReqVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaReqVentas.RelatedTable = Me.TPgc
    Me.TxtCtaReqVentas.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaReqVentas.TabIndex = 26
    Me.TxtCtaReqVentas.Tag = "477"
    '
    'LblCtaCompras
    '
    Me.LblCtaCompras.AutoSize = True
    Me.LblCtaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaCompras.Location = New System.Drawing.Point(3, 0)
    Me.LblCtaCompras.Name = "LblCtaCompras"
    Me.LblCtaCompras.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaCompras.TabIndex = 0
    Me.LblCtaCompras.Text = "Cuenta Compras"
    Me.LblCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaIvaCompras
    '
    Me.LblCtaIvaCompras.AutoSize = True
    Me.LblCtaIvaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaIvaCompras.Location = New System.Drawing.Point(3, 44)
    Me.LblCtaIvaCompras.Name = "LblCtaIvaCompras"
    Me.LblCtaIvaCompras.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaIvaCompras.TabIndex = 10
    Me.LblCtaIvaCompras.Text = "IVA Soportado"
    Me.LblCtaIvaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaReqCompras
    '
    Me.LblCtaReqCompras.AutoSize = True
    Me.LblCtaReqCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaReqCompras.Location = New System.Drawing.Point(3, 88)
    Me.LblCtaReqCompras.Name = "LblCtaReqCompras"
    Me.LblCtaReqCompras.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaReqCompras.TabIndex = 20
    Me.LblCtaReqCompras.Text = "Recargo Soportado"
    Me.LblCtaReqCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaReqCompras
    '
    Me.LblNombreCtaReqCompras.AutoSize = True
    Me.LblNombreCtaReqCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaReqCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaReqCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaReqCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaReqCompras.Location = New System.Drawing.Point(147, 88)
    Me.LblNombreCtaReqCompras.Name = "LblNombreCtaReqCompras"
    Me.LblNombreCtaReqCompras.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreCtaReqCompras.TabIndex = 23
    Me.LblNombreCtaReqCompras.Text = "Descripción"
    Me.LblNombreCtaReqCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaIvaCompras
    '
    Me.LblNombreCtaIvaCompras.AutoSize = True
    Me.LblNombreCtaIvaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaIvaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaIvaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaIvaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaIvaCompras.Location = New System.Drawing.Point(147, 44)
    Me.LblNombreCtaIvaCompras.Name = "LblNombreCtaIvaCompras"
    Me.LblNombreCtaIvaCompras.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreCtaIvaCompras.TabIndex = 13
    Me.LblNombreCtaIvaCompras.Text = "Descripción"
    Me.LblNombreCtaIvaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaCompras
    '
    Me.LblNombreCtaCompras.AutoSize = True
    Me.LblNombreCtaCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaCompras.Location = New System.Drawing.Point(147, 0)
    Me.LblNombreCtaCompras.Name = "LblNombreCtaCompras"
    Me.LblNombreCtaCompras.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreCtaCompras.TabIndex = 3
    Me.LblNombreCtaCompras.Text = "Descripción"
    Me.LblNombreCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaVentas
    '
    Me.LblNombreCtaVentas.AutoSize = True
    Me.LblNombreCtaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaVentas.Location = New System.Drawing.Point(591, 0)
    Me.LblNombreCtaVentas.Name = "LblNombreCtaVentas"
    Me.LblNombreCtaVentas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaVentas.TabIndex = 8
    Me.LblNombreCtaVentas.Text = "Descripción"
    Me.LblNombreCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaIvaVentas
    '
    Me.LblNombreCtaIvaVentas.AutoSize = True
    Me.LblNombreCtaIvaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaIvaVentas.Location = New System.Drawing.Point(591, 44)
    Me.LblNombreCtaIvaVentas.Name = "LblNombreCtaIvaVentas"
    Me.LblNombreCtaIvaVentas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaIvaVentas.TabIndex = 18
    Me.LblNombreCtaIvaVentas.Text = "Descripción"
    Me.LblNombreCtaIvaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaReqVentas
    '
    Me.LblNombreCtaReqVentas.AutoSize = True
    Me.LblNombreCtaReqVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaReqVentas.Location = New System.Drawing.Point(591, 88)
    Me.LblNombreCtaReqVentas.Name = "LblNombreCtaReqVentas"
    Me.LblNombreCtaReqVentas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaReqVentas.TabIndex = 28
    Me.LblNombreCtaReqVentas.Text = "Descripción"
    Me.LblNombreCtaReqVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaVentas
    '
    Me.LblCtaVentas.AutoSize = True
    Me.LblCtaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaVentas.Location = New System.Drawing.Point(447, 0)
    Me.LblCtaVentas.Name = "LblCtaVentas"
    Me.LblCtaVentas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaVentas.TabIndex = 5
    Me.LblCtaVentas.Text = "Cuenta Ventas"
    Me.LblCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaIvaVentas
    '
    Me.LblCtaIvaVentas.AutoSize = True
    Me.LblCtaIvaVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaIvaVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaIvaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaIvaVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaIvaVentas.Location = New System.Drawing.Point(447, 44)
    Me.LblCtaIvaVentas.Name = "LblCtaIvaVentas"
    Me.LblCtaIvaVentas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaIvaVentas.TabIndex = 15
    Me.LblCtaIvaVentas.Text = "IVA Repercutido"
    Me.LblCtaIvaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaReqVentas
    '
    Me.LblCtaReqVentas.AutoSize = True
    Me.LblCtaReqVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaReqVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaReqVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaReqVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaReqVentas.Location = New System.Drawing.Point(447, 88)
    Me.LblCtaReqVentas.Name = "LblCtaReqVentas"
    Me.LblCtaReqVentas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaReqVentas.TabIndex = 25
    Me.LblCtaReqVentas.Text = "Recargo Repercutido"
    Me.LblCtaReqVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaIvaNoDed
    '
    Me.LblNombreCtaIvaNoDed.AutoSize = True
    Me.LblNombreCtaIvaNoDed.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaIvaNoDed.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaIvaNoDed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaIvaNoDed.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaIvaNoDed.Location = New System.Drawing.Point(147, 176)
    Me.LblNombreCtaIvaNoDed.Name = "LblNombreCtaIvaNoDed"
    Me.LblNombreCtaIvaNoDed.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreCtaIvaNoDed.TabIndex = 43
    Me.LblNombreCtaIvaNoDed.Text = "Descripción"
    Me.LblNombreCtaIvaNoDed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CmdCtaIvaNoDed
    '
    Me.CmdCtaIvaNoDed.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaIvaNoDed.Image = CType(resources.GetObject("CmdCtaIvaNoDed.Image"), System.Drawing.Image)
    Me.CmdCtaIvaNoDed.Location = New System.Drawing.Point(121, 199)
    Me.CmdCtaIvaNoDed.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaIvaNoDed.Name = "CmdCtaIvaNoDed"
    Me.CmdCtaIvaNoDed.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaIvaNoDed.TabIndex = 42
    Me.CmdCtaIvaNoDed.Text = "SearchButton1"
    Me.CmdCtaIvaNoDed.TextBox = Me.TxtCtaIvaNoDed
    '
    'TxtCtaIvaNoDed
    '
    Me.TxtCtaIvaNoDed.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaIvaNoDed.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaIvaNoDed.DataBaseField = "CtaNoDeducible"
    Me.TxtCtaIvaNoDed.DataBaseValue = ""
    Me.TxtCtaIvaNoDed.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaIvaNoDed.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaIvaNoDed.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaIvaNoDed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaIvaNoDed.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaIvaNoDed.Location = New System.Drawing.Point(3, 199)
    Me.TxtCtaIvaNoDed.MaxLength = 0
    Me.TxtCtaIvaNoDed.Name = "TxtCtaIvaNoDed"
    Me.TxtCtaIvaNoDed.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation251.FieldName = "Nombre"
    FieldRelation251.RelatedControl = Me.TxtNombreCtaIvaNoDed
    Me.TxtCtaIvaNoDed.RelatedFields.Add(FieldRelation251)
    Me.TxtCtaIvaNoDed.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaIvaNoDed.RelatedTable = Me.TPgc
    Me.TxtCtaIvaNoDed.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaIvaNoDed.TabIndex = 41
    Me.TxtCtaIvaNoDed.Tag = "6"
    '
    'LblCtaIvaNoDed
    '
    Me.LblCtaIvaNoDed.AutoSize = True
    Me.LblCtaIvaNoDed.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaIvaNoDed.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaIvaNoDed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaIvaNoDed.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaIvaNoDed.Location = New System.Drawing.Point(3, 176)
    Me.LblCtaIvaNoDed.Name = "LblCtaIvaNoDed"
    Me.LblCtaIvaNoDed.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaIvaNoDed.TabIndex = 40
    Me.LblCtaIvaNoDed.Text = "IVA no deducible"
    Me.LblCtaIvaNoDed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CmdCtaISPCompras
    '
    Me.CmdCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaISPCompras.Image = CType(resources.GetObject("CmdCtaISPCompras.Image"), System.Drawing.Image)
    Me.CmdCtaISPCompras.Location = New System.Drawing.Point(121, 155)
    Me.CmdCtaISPCompras.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaISPCompras.Name = "CmdCtaISPCompras"
    Me.CmdCtaISPCompras.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaISPCompras.TabIndex = 32
    Me.CmdCtaISPCompras.Text = "SearchButton1"
    Me.CmdCtaISPCompras.TextBox = Me.txtCtaISPCompras
    '
    'txtCtaISPCompras
    '
    Me.txtCtaISPCompras.BackColor = System.Drawing.SystemColors.Control
    Me.txtCtaISPCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtCtaISPCompras.DataBaseField = "CtaISPCompras"
    Me.txtCtaISPCompras.DataBaseValue = ""
    Me.txtCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtCtaISPCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.txtCtaISPCompras.FocusedBackColor = System.Drawing.Color.Azure
    Me.txtCtaISPCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCtaISPCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtCtaISPCompras.Location = New System.Drawing.Point(3, 155)
    Me.txtCtaISPCompras.MaxLength = 0
    Me.txtCtaISPCompras.Name = "txtCtaISPCompras"
    Me.txtCtaISPCompras.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation252.FieldName = "Nombre"
    FieldRelation252.RelatedControl = Me.TxtNombreCtaISPCompras
    Me.txtCtaISPCompras.RelatedFields.Add(FieldRelation252)
    Me.txtCtaISPCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
    Me.txtCtaISPCompras.RelatedTable = Me.TPgc
    Me.txtCtaISPCompras.Size = New System.Drawing.Size(114, 20)
    Me.txtCtaISPCompras.TabIndex = 31
    Me.txtCtaISPCompras.Tag = "472"
    '
    'CmdCtaISPVentas
    '
    Me.CmdCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaISPVentas.Image = CType(resources.GetObject("CmdCtaISPVentas.Image"), System.Drawing.Image)
    Me.CmdCtaISPVentas.Location = New System.Drawing.Point(565, 155)
    Me.CmdCtaISPVentas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
    Me.CmdCtaISPVentas.Name = "CmdCtaISPVentas"
    Me.CmdCtaISPVentas.Size = New System.Drawing.Size(20, 20)
    Me.CmdCtaISPVentas.TabIndex = 37
    Me.CmdCtaISPVentas.Text = "SearchButton1"
    Me.CmdCtaISPVentas.TextBox = Me.txtCtaISPVentas
    '
    'txtCtaISPVentas
    '
    Me.txtCtaISPVentas.BackColor = System.Drawing.SystemColors.Control
    Me.txtCtaISPVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtCtaISPVentas.DataBaseField = "CtaISPVentas"
    Me.txtCtaISPVentas.DataBaseValue = ""
    Me.txtCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtCtaISPVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.txtCtaISPVentas.FocusedBackColor = System.Drawing.Color.Azure
    Me.txtCtaISPVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCtaISPVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtCtaISPVentas.Location = New System.Drawing.Point(447, 155)
    Me.txtCtaISPVentas.MaxLength = 0
    Me.txtCtaISPVentas.Name = "txtCtaISPVentas"
    Me.txtCtaISPVentas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation253.FieldName = "Nombre"
    FieldRelation253.RelatedControl = Me.TxtNombreCtaISPVentas
    Me.txtCtaISPVentas.RelatedFields.Add(FieldRelation253)
    Me.txtCtaISPVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
    Me.txtCtaISPVentas.RelatedTable = Me.TPgc
    Me.txtCtaISPVentas.Size = New System.Drawing.Size(114, 20)
    Me.txtCtaISPVentas.TabIndex = 36
    Me.txtCtaISPVentas.Tag = "477"
    '
    'LblCtaISPCompras
    '
    Me.LblCtaISPCompras.AutoSize = True
    Me.LblCtaISPCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaISPCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaISPCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaISPCompras.Location = New System.Drawing.Point(3, 132)
    Me.LblCtaISPCompras.Name = "LblCtaISPCompras"
    Me.LblCtaISPCompras.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaISPCompras.TabIndex = 30
    Me.LblCtaISPCompras.Text = "IVA Soportado (ISP)"
    Me.LblCtaISPCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaISPCompras
    '
    Me.LblNombreCtaISPCompras.AutoSize = True
    Me.LblNombreCtaISPCompras.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaISPCompras.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaISPCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaISPCompras.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaISPCompras.Location = New System.Drawing.Point(147, 132)
    Me.LblNombreCtaISPCompras.Name = "LblNombreCtaISPCompras"
    Me.LblNombreCtaISPCompras.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreCtaISPCompras.TabIndex = 33
    Me.LblNombreCtaISPCompras.Text = "Descripción"
    Me.LblNombreCtaISPCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaISPVentas
    '
    Me.LblCtaISPVentas.AutoSize = True
    Me.LblCtaISPVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaISPVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaISPVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaISPVentas.Location = New System.Drawing.Point(447, 132)
    Me.LblCtaISPVentas.Name = "LblCtaISPVentas"
    Me.LblCtaISPVentas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaISPVentas.TabIndex = 35
    Me.LblCtaISPVentas.Text = "IVA Repecturido (ISP)"
    Me.LblCtaISPVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreCtaISPVentas
    '
    Me.LblNombreCtaISPVentas.AutoSize = True
    Me.LblNombreCtaISPVentas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaISPVentas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaISPVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaISPVentas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaISPVentas.Location = New System.Drawing.Point(591, 132)
    Me.LblNombreCtaISPVentas.Name = "LblNombreCtaISPVentas"
    Me.LblNombreCtaISPVentas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaISPVentas.TabIndex = 38
    Me.LblNombreCtaISPVentas.Text = "Descripción"
    Me.LblNombreCtaISPVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TbpBienesIntra
    '
    Me.TbpBienesIntra.BackColor = System.Drawing.SystemColors.Control
    Me.TbpBienesIntra.Controls.Add(Me.TlpCuentasBienesIntra)
    Me.TbpBienesIntra.Location = New System.Drawing.Point(4, 22)
    Me.TbpBienesIntra.Name = "TbpBienesIntra"
    Me.TbpBienesIntra.Padding = New System.Windows.Forms.Padding(3)
    Me.TbpBienesIntra.Size = New System.Drawing.Size(895, 228)
    Me.TbpBienesIntra.TabIndex = 1
    Me.TbpBienesIntra.Text = "Bienes Intracomunitarios"
    '
    'TlpCuentasBienesIntra
    '
    Me.TlpCuentasBienesIntra.ColumnCount = 6
    Me.TlpCuentasBienesIntra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
    Me.TlpCuentasBienesIntra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasBienesIntra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TlpCuentasBienesIntra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
    Me.TlpCuentasBienesIntra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasBienesIntra.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblNombreCtaVentasUeRectificativas, 5, 4)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtNombreCtaVentasUeRectificativas, 5, 5)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.CmdCtaVentasUeRectificativas, 4, 5)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblCtaVentasUeRectificativas, 3, 4)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtCtaVentasUeRectificativas, 3, 5)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtCtaComprasBI, 0, 1)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtNombreComprasBI, 2, 1)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.CmdComprasBI, 1, 1)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtCtaIvaSoportadoBI, 0, 3)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.CmdIvaSoportadoBI, 1, 3)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtNombreIvaSoportadoBI, 2, 3)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtNombreIvaRepercutidoBI, 5, 3)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtNombreVentasBI, 5, 1)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.CmdVentasBI, 4, 1)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.CmdIvaRepercutidoBI, 4, 3)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtCtaVentasBI, 3, 1)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.TxtCtaIvaRepercutidoBI, 3, 3)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblCtaComprasBI, 0, 0)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LlbCtalIvaSoportadoBI, 0, 2)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblNombreIvaSoportadoBI, 2, 2)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblNombreComprasBI, 2, 0)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblNombreVentasBI, 5, 0)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblNombreIvaRepercutidoBI, 5, 2)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblCtaVentasBI, 3, 0)
    Me.TlpCuentasBienesIntra.Controls.Add(Me.LblCtaIvaRepercutidoBI, 3, 2)
    Me.TlpCuentasBienesIntra.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TlpCuentasBienesIntra.Location = New System.Drawing.Point(3, 3)
    Me.TlpCuentasBienesIntra.Name = "TlpCuentasBienesIntra"
    Me.TlpCuentasBienesIntra.RowCount = 9
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasBienesIntra.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TlpCuentasBienesIntra.Size = New System.Drawing.Size(889, 222)
    Me.TlpCuentasBienesIntra.TabIndex = 1
    '
    'LblNombreCtaVentasUeRectificativas
    '
    Me.LblNombreCtaVentasUeRectificativas.AutoSize = True
    Me.LblNombreCtaVentasUeRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaVentasUeRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaVentasUeRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaVentasUeRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaVentasUeRectificativas.Location = New System.Drawing.Point(591, 88)
    Me.LblNombreCtaVentasUeRectificativas.Name = "LblNombreCtaVentasUeRectificativas"
    Me.LblNombreCtaVentasUeRectificativas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaVentasUeRectificativas.TabIndex = 23
    Me.LblNombreCtaVentasUeRectificativas.Text = "Descripción"
    Me.LblNombreCtaVentasUeRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CmdCtaVentasUeRectificativas
    '
    Me.CmdCtaVentasUeRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaVentasUeRectificativas.Image = CType(resources.GetObject("CmdCtaVentasUeRectificativas.Image"), System.Drawing.Image)
    Me.CmdCtaVentasUeRectificativas.Location = New System.Drawing.Point(565, 111)
    Me.CmdCtaVentasUeRectificativas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdCtaVentasUeRectificativas.Name = "CmdCtaVentasUeRectificativas"
    Me.CmdCtaVentasUeRectificativas.Size = New System.Drawing.Size(20, 18)
    Me.CmdCtaVentasUeRectificativas.TabIndex = 22
    Me.CmdCtaVentasUeRectificativas.Text = "SearchButton1"
    Me.CmdCtaVentasUeRectificativas.TextBox = Me.TxtCtaVentasUeRectificativas
    '
    'TxtCtaVentasUeRectificativas
    '
    Me.TxtCtaVentasUeRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaVentasUeRectificativas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaVentasUeRectificativas.DataBaseField = "CtaVentasUeRectificativas"
    Me.TxtCtaVentasUeRectificativas.DataBaseValue = ""
    Me.TxtCtaVentasUeRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaVentasUeRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaVentasUeRectificativas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaVentasUeRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaVentasUeRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaVentasUeRectificativas.Location = New System.Drawing.Point(447, 111)
    Me.TxtCtaVentasUeRectificativas.MaxLength = 0
    Me.TxtCtaVentasUeRectificativas.Name = "TxtCtaVentasUeRectificativas"
    Me.TxtCtaVentasUeRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation254.FieldName = "Nombre"
    FieldRelation254.RelatedControl = Me.TxtNombreCtaVentasUeRectificativas
    Me.TxtCtaVentasUeRectificativas.RelatedFields.Add(FieldRelation254)
    Me.TxtCtaVentasUeRectificativas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaVentasUeRectificativas.RelatedTable = Me.TPgc
    Me.TxtCtaVentasUeRectificativas.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaVentasUeRectificativas.TabIndex = 21
    Me.TxtCtaVentasUeRectificativas.Tag = "7"
    Me.MainToolTip.SetToolTip(Me.TxtCtaVentasUeRectificativas, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" & _
        "mitidas")
    '
    'LblCtaVentasUeRectificativas
    '
    Me.LblCtaVentasUeRectificativas.AutoSize = True
    Me.LblCtaVentasUeRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaVentasUeRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaVentasUeRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaVentasUeRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaVentasUeRectificativas.Location = New System.Drawing.Point(447, 88)
    Me.LblCtaVentasUeRectificativas.Name = "LblCtaVentasUeRectificativas"
    Me.LblCtaVentasUeRectificativas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaVentasUeRectificativas.TabIndex = 20
    Me.LblCtaVentasUeRectificativas.Text = "Cuenta Ventas Rect."
    Me.LblCtaVentasUeRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.MainToolTip.SetToolTip(Me.LblCtaVentasUeRectificativas, "Cuenta Ventas Rectificativas")
    '
    'TxtCtaComprasBI
    '
    Me.TxtCtaComprasBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaComprasBI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaComprasBI.DataBaseField = "CtaComprasUe"
    Me.TxtCtaComprasBI.DataBaseValue = ""
    Me.TxtCtaComprasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaComprasBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaComprasBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaComprasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaComprasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaComprasBI.Location = New System.Drawing.Point(3, 23)
    Me.TxtCtaComprasBI.MaxLength = 0
    Me.TxtCtaComprasBI.Name = "TxtCtaComprasBI"
    Me.TxtCtaComprasBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation255.FieldName = "Nombre"
    FieldRelation255.RelatedControl = Me.TxtNombreComprasBI
    Me.TxtCtaComprasBI.RelatedFields.Add(FieldRelation255)
    Me.TxtCtaComprasBI.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaComprasBI.RelatedTable = Me.TPgc
    Me.TxtCtaComprasBI.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaComprasBI.TabIndex = 1
    Me.TxtCtaComprasBI.Tag = "6"
    Me.MainToolTip.SetToolTip(Me.TxtCtaComprasBI, "Cuenta contable de compras que se usará para el registro de la base de facturas re" & _
        "cibidas")
    '
    'CmdComprasBI
    '
    Me.CmdComprasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdComprasBI.Image = CType(resources.GetObject("CmdComprasBI.Image"), System.Drawing.Image)
    Me.CmdComprasBI.Location = New System.Drawing.Point(121, 23)
    Me.CmdComprasBI.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdComprasBI.Name = "CmdComprasBI"
    Me.CmdComprasBI.Size = New System.Drawing.Size(20, 18)
    Me.CmdComprasBI.TabIndex = 2
    Me.CmdComprasBI.Text = "SearchButton1"
    Me.CmdComprasBI.TextBox = Me.TxtCtaComprasBI
    '
    'TxtCtaIvaSoportadoBI
    '
    Me.TxtCtaIvaSoportadoBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaIvaSoportadoBI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaIvaSoportadoBI.DataBaseField = "CtaIvaComprasUe"
    Me.TxtCtaIvaSoportadoBI.DataBaseValue = ""
    Me.TxtCtaIvaSoportadoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaIvaSoportadoBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaIvaSoportadoBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaIvaSoportadoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaIvaSoportadoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaIvaSoportadoBI.Location = New System.Drawing.Point(3, 67)
    Me.TxtCtaIvaSoportadoBI.MaxLength = 0
    Me.TxtCtaIvaSoportadoBI.Name = "TxtCtaIvaSoportadoBI"
    Me.TxtCtaIvaSoportadoBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation256.FieldName = "Nombre"
    FieldRelation256.RelatedControl = Me.TxtNombreIvaSoportadoBI
    Me.TxtCtaIvaSoportadoBI.RelatedFields.Add(FieldRelation256)
    Me.TxtCtaIvaSoportadoBI.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaIvaSoportadoBI.RelatedTable = Me.TPgc
    Me.TxtCtaIvaSoportadoBI.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaIvaSoportadoBI.TabIndex = 11
    Me.TxtCtaIvaSoportadoBI.Tag = "472"
    Me.MainToolTip.SetToolTip(Me.TxtCtaIvaSoportadoBI, "Cuenta contable de IVA Soportado  que se usará para el registro del IVA de factur" & _
        "as recibidas")
    '
    'CmdIvaSoportadoBI
    '
    Me.CmdIvaSoportadoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdIvaSoportadoBI.Image = CType(resources.GetObject("CmdIvaSoportadoBI.Image"), System.Drawing.Image)
    Me.CmdIvaSoportadoBI.Location = New System.Drawing.Point(121, 67)
    Me.CmdIvaSoportadoBI.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdIvaSoportadoBI.Name = "CmdIvaSoportadoBI"
    Me.CmdIvaSoportadoBI.Size = New System.Drawing.Size(20, 18)
    Me.CmdIvaSoportadoBI.TabIndex = 12
    Me.CmdIvaSoportadoBI.Text = "SearchButton1"
    Me.CmdIvaSoportadoBI.TextBox = Me.TxtCtaIvaSoportadoBI
    '
    'CmdVentasBI
    '
    Me.CmdVentasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdVentasBI.Image = CType(resources.GetObject("CmdVentasBI.Image"), System.Drawing.Image)
    Me.CmdVentasBI.Location = New System.Drawing.Point(565, 23)
    Me.CmdVentasBI.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdVentasBI.Name = "CmdVentasBI"
    Me.CmdVentasBI.Size = New System.Drawing.Size(20, 18)
    Me.CmdVentasBI.TabIndex = 7
    Me.CmdVentasBI.Text = "SearchButton1"
    Me.CmdVentasBI.TextBox = Me.TxtCtaVentasBI
    '
    'TxtCtaVentasBI
    '
    Me.TxtCtaVentasBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaVentasBI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaVentasBI.DataBaseField = "CtaVentasUe"
    Me.TxtCtaVentasBI.DataBaseValue = ""
    Me.TxtCtaVentasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaVentasBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaVentasBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaVentasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaVentasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaVentasBI.Location = New System.Drawing.Point(447, 23)
    Me.TxtCtaVentasBI.MaxLength = 0
    Me.TxtCtaVentasBI.Name = "TxtCtaVentasBI"
    Me.TxtCtaVentasBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation257.FieldName = "Nombre"
    FieldRelation257.RelatedControl = Me.TxtNombreVentasBI
    Me.TxtCtaVentasBI.RelatedFields.Add(FieldRelation257)
    Me.TxtCtaVentasBI.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaVentasBI.RelatedTable = Me.TPgc
    Me.TxtCtaVentasBI.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaVentasBI.TabIndex = 6
    Me.TxtCtaVentasBI.Tag = "7"
    Me.MainToolTip.SetToolTip(Me.TxtCtaVentasBI, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" & _
        "mitidas asociada con el tipo de IVA")
    '
    'CmdIvaRepercutidoBI
    '
    Me.CmdIvaRepercutidoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdIvaRepercutidoBI.Image = CType(resources.GetObject("CmdIvaRepercutidoBI.Image"), System.Drawing.Image)
    Me.CmdIvaRepercutidoBI.Location = New System.Drawing.Point(565, 67)
    Me.CmdIvaRepercutidoBI.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdIvaRepercutidoBI.Name = "CmdIvaRepercutidoBI"
    Me.CmdIvaRepercutidoBI.Size = New System.Drawing.Size(20, 18)
    Me.CmdIvaRepercutidoBI.TabIndex = 17
    Me.CmdIvaRepercutidoBI.Text = "SearchButton1"
    Me.CmdIvaRepercutidoBI.TextBox = Me.TxtCtaIvaRepercutidoBI
    '
    'TxtCtaIvaRepercutidoBI
    '
    Me.TxtCtaIvaRepercutidoBI.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaIvaRepercutidoBI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaIvaRepercutidoBI.DataBaseField = "CtaIvaVentasUe"
    Me.TxtCtaIvaRepercutidoBI.DataBaseValue = ""
    Me.TxtCtaIvaRepercutidoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaIvaRepercutidoBI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaIvaRepercutidoBI.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaIvaRepercutidoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaIvaRepercutidoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaIvaRepercutidoBI.Location = New System.Drawing.Point(447, 67)
    Me.TxtCtaIvaRepercutidoBI.MaxLength = 0
    Me.TxtCtaIvaRepercutidoBI.Name = "TxtCtaIvaRepercutidoBI"
    Me.TxtCtaIvaRepercutidoBI.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation258.FieldName = "Nombre"
    FieldRelation258.RelatedControl = Me.TxtNombreIvaRepercutidoBI
    Me.TxtCtaIvaRepercutidoBI.RelatedFields.Add(FieldRelation258)
    Me.TxtCtaIvaRepercutidoBI.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaIvaRepercutidoBI.RelatedTable = Me.TPgc
    Me.TxtCtaIvaRepercutidoBI.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaIvaRepercutidoBI.TabIndex = 16
    Me.TxtCtaIvaRepercutidoBI.Tag = "477"
    Me.MainToolTip.SetToolTip(Me.TxtCtaIvaRepercutidoBI, "Cuenta contable de IVA Repercutido que se usará para el registro del IVA de factur" & _
        "as recibidas (inversión del sujeto pasivo)")
    '
    'LblCtaComprasBI
    '
    Me.LblCtaComprasBI.AutoSize = True
    Me.LblCtaComprasBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaComprasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaComprasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaComprasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaComprasBI.Location = New System.Drawing.Point(3, 0)
    Me.LblCtaComprasBI.Name = "LblCtaComprasBI"
    Me.LblCtaComprasBI.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaComprasBI.TabIndex = 0
    Me.LblCtaComprasBI.Text = "Cuenta Compras"
    Me.LblCtaComprasBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LlbCtalIvaSoportadoBI
    '
    Me.LlbCtalIvaSoportadoBI.AutoSize = True
    Me.LlbCtalIvaSoportadoBI.BackColor = System.Drawing.SystemColors.Control
    Me.LlbCtalIvaSoportadoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LlbCtalIvaSoportadoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LlbCtalIvaSoportadoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LlbCtalIvaSoportadoBI.Location = New System.Drawing.Point(3, 44)
    Me.LlbCtalIvaSoportadoBI.Name = "LlbCtalIvaSoportadoBI"
    Me.LlbCtalIvaSoportadoBI.Size = New System.Drawing.Size(114, 20)
    Me.LlbCtalIvaSoportadoBI.TabIndex = 10
    Me.LlbCtalIvaSoportadoBI.Text = "IVA Soportado"
    Me.LlbCtalIvaSoportadoBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreIvaSoportadoBI
    '
    Me.LblNombreIvaSoportadoBI.AutoSize = True
    Me.LblNombreIvaSoportadoBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreIvaSoportadoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreIvaSoportadoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreIvaSoportadoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreIvaSoportadoBI.Location = New System.Drawing.Point(147, 44)
    Me.LblNombreIvaSoportadoBI.Name = "LblNombreIvaSoportadoBI"
    Me.LblNombreIvaSoportadoBI.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreIvaSoportadoBI.TabIndex = 13
    Me.LblNombreIvaSoportadoBI.Text = "Descripción"
    Me.LblNombreIvaSoportadoBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreComprasBI
    '
    Me.LblNombreComprasBI.AutoSize = True
    Me.LblNombreComprasBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreComprasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreComprasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreComprasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreComprasBI.Location = New System.Drawing.Point(147, 0)
    Me.LblNombreComprasBI.Name = "LblNombreComprasBI"
    Me.LblNombreComprasBI.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreComprasBI.TabIndex = 3
    Me.LblNombreComprasBI.Text = "Descripción"
    Me.LblNombreComprasBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreVentasBI
    '
    Me.LblNombreVentasBI.AutoSize = True
    Me.LblNombreVentasBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreVentasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreVentasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreVentasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreVentasBI.Location = New System.Drawing.Point(591, 0)
    Me.LblNombreVentasBI.Name = "LblNombreVentasBI"
    Me.LblNombreVentasBI.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreVentasBI.TabIndex = 8
    Me.LblNombreVentasBI.Text = "Descripción"
    Me.LblNombreVentasBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreIvaRepercutidoBI
    '
    Me.LblNombreIvaRepercutidoBI.AutoSize = True
    Me.LblNombreIvaRepercutidoBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreIvaRepercutidoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreIvaRepercutidoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreIvaRepercutidoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreIvaRepercutidoBI.Location = New System.Drawing.Point(591, 44)
    Me.LblNombreIvaRepercutidoBI.Name = "LblNombreIvaRepercutidoBI"
    Me.LblNombreIvaRepercutidoBI.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreIvaRepercutidoBI.TabIndex = 18
    Me.LblNombreIvaRepercutidoBI.Text = "Descripción"
    Me.LblNombreIvaRepercutidoBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaVentasBI
    '
    Me.LblCtaVentasBI.AutoSize = True
    Me.LblCtaVentasBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaVentasBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaVentasBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaVentasBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaVentasBI.Location = New System.Drawing.Point(447, 0)
    Me.LblCtaVentasBI.Name = "LblCtaVentasBI"
    Me.LblCtaVentasBI.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaVentasBI.TabIndex = 5
    Me.LblCtaVentasBI.Text = "Cuenta Ventas"
    Me.LblCtaVentasBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaIvaRepercutidoBI
    '
    Me.LblCtaIvaRepercutidoBI.AutoSize = True
    Me.LblCtaIvaRepercutidoBI.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaIvaRepercutidoBI.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaIvaRepercutidoBI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaIvaRepercutidoBI.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaIvaRepercutidoBI.Location = New System.Drawing.Point(447, 44)
    Me.LblCtaIvaRepercutidoBI.Name = "LblCtaIvaRepercutidoBI"
    Me.LblCtaIvaRepercutidoBI.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaIvaRepercutidoBI.TabIndex = 15
    Me.LblCtaIvaRepercutidoBI.Text = "IVA Repercutido"
    Me.LblCtaIvaRepercutidoBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TbpCuentasExtra
    '
    Me.TbpCuentasExtra.BackColor = System.Drawing.SystemColors.Control
    Me.TbpCuentasExtra.Controls.Add(Me.TlpCuentasExtracomunitarias)
    Me.TbpCuentasExtra.Location = New System.Drawing.Point(4, 22)
    Me.TbpCuentasExtra.Name = "TbpCuentasExtra"
    Me.TbpCuentasExtra.Padding = New System.Windows.Forms.Padding(3)
    Me.TbpCuentasExtra.Size = New System.Drawing.Size(895, 228)
    Me.TbpCuentasExtra.TabIndex = 2
    Me.TbpCuentasExtra.Text = "Cuentas Extracomunitarias"
    '
    'TlpCuentasExtracomunitarias
    '
    Me.TlpCuentasExtracomunitarias.ColumnCount = 6
    Me.TlpCuentasExtracomunitarias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
    Me.TlpCuentasExtracomunitarias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasExtracomunitarias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TlpCuentasExtracomunitarias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
    Me.TlpCuentasExtracomunitarias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasExtracomunitarias.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblNombreCtaVentasImportRectificativas, 5, 2)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtNombreCtaVentasImportRectificativas, 5, 3)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.CmdCtaVentasImportRectificativas, 4, 3)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblCtaVentasImportRectificativas, 3, 2)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtCtaVentasImportRectificativas, 3, 3)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtCtaComprasEx, 0, 1)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtNombreComprasEx, 2, 1)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.CmdComprasEx, 1, 1)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtCtaIvaSoportadoEx, 0, 3)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.CmdIvaSoportadoEx, 1, 3)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtNombreIvaSoportadoEx, 2, 3)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtNombreaVentasEx, 5, 1)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.CmdVentasEx, 4, 1)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.TxtCtaVentasEx, 3, 1)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblCtaComprasEx, 0, 0)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblCtaIvaSoportadoEx, 0, 2)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblNombreIvaSoportadoEx, 2, 2)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblNombreComprasEx, 2, 0)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblNombreaVentasEx, 5, 0)
    Me.TlpCuentasExtracomunitarias.Controls.Add(Me.LblCtaVentasEx, 3, 0)
    Me.TlpCuentasExtracomunitarias.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TlpCuentasExtracomunitarias.Location = New System.Drawing.Point(3, 3)
    Me.TlpCuentasExtracomunitarias.Name = "TlpCuentasExtracomunitarias"
    Me.TlpCuentasExtracomunitarias.RowCount = 9
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
    Me.TlpCuentasExtracomunitarias.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TlpCuentasExtracomunitarias.Size = New System.Drawing.Size(889, 222)
    Me.TlpCuentasExtracomunitarias.TabIndex = 2
    '
    'LblNombreCtaVentasImportRectificativas
    '
    Me.LblNombreCtaVentasImportRectificativas.AutoSize = True
    Me.LblNombreCtaVentasImportRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreCtaVentasImportRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreCtaVentasImportRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreCtaVentasImportRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreCtaVentasImportRectificativas.Location = New System.Drawing.Point(591, 44)
    Me.LblNombreCtaVentasImportRectificativas.Name = "LblNombreCtaVentasImportRectificativas"
    Me.LblNombreCtaVentasImportRectificativas.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreCtaVentasImportRectificativas.TabIndex = 18
    Me.LblNombreCtaVentasImportRectificativas.Text = "Descripción"
    Me.LblNombreCtaVentasImportRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'CmdCtaVentasImportRectificativas
    '
    Me.CmdCtaVentasImportRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdCtaVentasImportRectificativas.Image = CType(resources.GetObject("CmdCtaVentasImportRectificativas.Image"), System.Drawing.Image)
    Me.CmdCtaVentasImportRectificativas.Location = New System.Drawing.Point(565, 67)
    Me.CmdCtaVentasImportRectificativas.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdCtaVentasImportRectificativas.Name = "CmdCtaVentasImportRectificativas"
    Me.CmdCtaVentasImportRectificativas.Size = New System.Drawing.Size(20, 18)
    Me.CmdCtaVentasImportRectificativas.TabIndex = 17
    Me.CmdCtaVentasImportRectificativas.Text = "SearchButton1"
    Me.CmdCtaVentasImportRectificativas.TextBox = Me.TxtCtaVentasImportRectificativas
    '
    'TxtCtaVentasImportRectificativas
    '
    Me.TxtCtaVentasImportRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaVentasImportRectificativas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaVentasImportRectificativas.DataBaseField = "CtaVentasImportRectificativas"
    Me.TxtCtaVentasImportRectificativas.DataBaseValue = ""
    Me.TxtCtaVentasImportRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaVentasImportRectificativas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaVentasImportRectificativas.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaVentasImportRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaVentasImportRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaVentasImportRectificativas.Location = New System.Drawing.Point(447, 67)
    Me.TxtCtaVentasImportRectificativas.MaxLength = 0
    Me.TxtCtaVentasImportRectificativas.Name = "TxtCtaVentasImportRectificativas"
    Me.TxtCtaVentasImportRectificativas.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation259.FieldName = "Nombre"
    FieldRelation259.RelatedControl = Me.TxtNombreCtaVentasImportRectificativas
    Me.TxtCtaVentasImportRectificativas.RelatedFields.Add(FieldRelation259)
    Me.TxtCtaVentasImportRectificativas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaVentasImportRectificativas.RelatedTable = Me.TPgc
    Me.TxtCtaVentasImportRectificativas.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaVentasImportRectificativas.TabIndex = 16
    Me.TxtCtaVentasImportRectificativas.Tag = "7"
    Me.MainToolTip.SetToolTip(Me.TxtCtaVentasImportRectificativas, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" & _
        "mitidas")
    '
    'LblCtaVentasImportRectificativas
    '
    Me.LblCtaVentasImportRectificativas.AutoSize = True
    Me.LblCtaVentasImportRectificativas.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaVentasImportRectificativas.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaVentasImportRectificativas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaVentasImportRectificativas.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaVentasImportRectificativas.Location = New System.Drawing.Point(447, 44)
    Me.LblCtaVentasImportRectificativas.Name = "LblCtaVentasImportRectificativas"
    Me.LblCtaVentasImportRectificativas.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaVentasImportRectificativas.TabIndex = 15
    Me.LblCtaVentasImportRectificativas.Text = "Cuenta Ventas Rect."
    Me.LblCtaVentasImportRectificativas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.MainToolTip.SetToolTip(Me.LblCtaVentasImportRectificativas, "Cuenta Ventas Rectificativas")
    '
    'TxtCtaComprasEx
    '
    Me.TxtCtaComprasEx.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaComprasEx.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaComprasEx.DataBaseField = "CtaComprasImport"
    Me.TxtCtaComprasEx.DataBaseValue = ""
    Me.TxtCtaComprasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaComprasEx.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaComprasEx.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaComprasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaComprasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaComprasEx.Location = New System.Drawing.Point(3, 23)
    Me.TxtCtaComprasEx.MaxLength = 0
    Me.TxtCtaComprasEx.Name = "TxtCtaComprasEx"
    Me.TxtCtaComprasEx.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation260.FieldName = "Nombre"
    FieldRelation260.RelatedControl = Me.TxtNombreComprasEx
    Me.TxtCtaComprasEx.RelatedFields.Add(FieldRelation260)
    Me.TxtCtaComprasEx.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaComprasEx.RelatedTable = Me.TPgc
    Me.TxtCtaComprasEx.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaComprasEx.TabIndex = 1
    Me.TxtCtaComprasEx.Tag = "6"
    Me.MainToolTip.SetToolTip(Me.TxtCtaComprasEx, "Cuenta contable de compras que se usará para el registro de la base de facturas re" & _
        "cibidas")
    '
    'CmdComprasEx
    '
    Me.CmdComprasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdComprasEx.Image = CType(resources.GetObject("CmdComprasEx.Image"), System.Drawing.Image)
    Me.CmdComprasEx.Location = New System.Drawing.Point(121, 23)
    Me.CmdComprasEx.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdComprasEx.Name = "CmdComprasEx"
    Me.CmdComprasEx.Size = New System.Drawing.Size(20, 18)
    Me.CmdComprasEx.TabIndex = 2
    Me.CmdComprasEx.Text = "SearchButton9"
    Me.CmdComprasEx.TextBox = Me.TxtCtaComprasEx
    '
    'TxtCtaIvaSoportadoEx
    '
    Me.TxtCtaIvaSoportadoEx.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaIvaSoportadoEx.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaIvaSoportadoEx.DataBaseField = "CtaIvaDUA"
    Me.TxtCtaIvaSoportadoEx.DataBaseValue = ""
    Me.TxtCtaIvaSoportadoEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaIvaSoportadoEx.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaIvaSoportadoEx.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaIvaSoportadoEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaIvaSoportadoEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaIvaSoportadoEx.Location = New System.Drawing.Point(3, 67)
    Me.TxtCtaIvaSoportadoEx.MaxLength = 0
    Me.TxtCtaIvaSoportadoEx.Name = "TxtCtaIvaSoportadoEx"
    Me.TxtCtaIvaSoportadoEx.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation261.FieldName = "Nombre"
    FieldRelation261.RelatedControl = Me.TxtNombreIvaSoportadoEx
    Me.TxtCtaIvaSoportadoEx.RelatedFields.Add(FieldRelation261)
    Me.TxtCtaIvaSoportadoEx.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaIvaSoportadoEx.RelatedTable = Me.TPgc
    Me.TxtCtaIvaSoportadoEx.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaIvaSoportadoEx.TabIndex = 11
    Me.TxtCtaIvaSoportadoEx.Tag = "472"
    Me.MainToolTip.SetToolTip(Me.TxtCtaIvaSoportadoEx, "Cuenta contable del IVA Soportado que se usará para contabilizar el IVA del DUA.")
    '
    'CmdIvaSoportadoEx
    '
    Me.CmdIvaSoportadoEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdIvaSoportadoEx.Image = CType(resources.GetObject("CmdIvaSoportadoEx.Image"), System.Drawing.Image)
    Me.CmdIvaSoportadoEx.Location = New System.Drawing.Point(121, 67)
    Me.CmdIvaSoportadoEx.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdIvaSoportadoEx.Name = "CmdIvaSoportadoEx"
    Me.CmdIvaSoportadoEx.Size = New System.Drawing.Size(20, 18)
    Me.CmdIvaSoportadoEx.TabIndex = 12
    Me.CmdIvaSoportadoEx.Text = "SearchButton1"
    Me.CmdIvaSoportadoEx.TextBox = Me.TxtCtaIvaSoportadoEx
    '
    'CmdVentasEx
    '
    Me.CmdVentasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CmdVentasEx.Image = CType(resources.GetObject("CmdVentasEx.Image"), System.Drawing.Image)
    Me.CmdVentasEx.Location = New System.Drawing.Point(565, 23)
    Me.CmdVentasEx.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
    Me.CmdVentasEx.Name = "CmdVentasEx"
    Me.CmdVentasEx.Size = New System.Drawing.Size(20, 18)
    Me.CmdVentasEx.TabIndex = 7
    Me.CmdVentasEx.Text = "SearchButton1"
    Me.CmdVentasEx.TextBox = Me.TxtCtaVentasEx
    '
    'TxtCtaVentasEx
    '
    Me.TxtCtaVentasEx.BackColor = System.Drawing.SystemColors.Control
    Me.TxtCtaVentasEx.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtCtaVentasEx.DataBaseField = "CtaVentasImport"
    Me.TxtCtaVentasEx.DataBaseValue = ""
    Me.TxtCtaVentasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TxtCtaVentasEx.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    Me.TxtCtaVentasEx.FocusedBackColor = System.Drawing.Color.Azure
    Me.TxtCtaVentasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TxtCtaVentasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.TxtCtaVentasEx.Location = New System.Drawing.Point(447, 23)
    Me.TxtCtaVentasEx.MaxLength = 0
    Me.TxtCtaVentasEx.Name = "TxtCtaVentasEx"
    Me.TxtCtaVentasEx.ReadOnlyBackColor = System.Drawing.Color.Khaki
    FieldRelation262.FieldName = "Nombre"
    FieldRelation262.RelatedControl = Me.TxtNombreaVentasEx
    Me.TxtCtaVentasEx.RelatedFields.Add(FieldRelation262)
    Me.TxtCtaVentasEx.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
    Me.TxtCtaVentasEx.RelatedTable = Me.TPgc
    Me.TxtCtaVentasEx.Size = New System.Drawing.Size(114, 20)
    Me.TxtCtaVentasEx.TabIndex = 6
    Me.TxtCtaVentasEx.Tag = "7"
    Me.MainToolTip.SetToolTip(Me.TxtCtaVentasEx, "Cuenta contable de ventas  que se usará para el registro de la base de facturas e" & _
        "mitidas")
    '
    'LblCtaComprasEx
    '
    Me.LblCtaComprasEx.AutoSize = True
    Me.LblCtaComprasEx.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaComprasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaComprasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaComprasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaComprasEx.Location = New System.Drawing.Point(3, 0)
    Me.LblCtaComprasEx.Name = "LblCtaComprasEx"
    Me.LblCtaComprasEx.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaComprasEx.TabIndex = 0
    Me.LblCtaComprasEx.Text = "Cuenta Compras"
    Me.LblCtaComprasEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaIvaSoportadoEx
    '
    Me.LblCtaIvaSoportadoEx.AutoSize = True
    Me.LblCtaIvaSoportadoEx.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaIvaSoportadoEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaIvaSoportadoEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaIvaSoportadoEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaIvaSoportadoEx.Location = New System.Drawing.Point(3, 44)
    Me.LblCtaIvaSoportadoEx.Name = "LblCtaIvaSoportadoEx"
    Me.LblCtaIvaSoportadoEx.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaIvaSoportadoEx.TabIndex = 10
    Me.LblCtaIvaSoportadoEx.Text = "IVA Soportado (DUA)"
    Me.LblCtaIvaSoportadoEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreIvaSoportadoEx
    '
    Me.LblNombreIvaSoportadoEx.AutoSize = True
    Me.LblNombreIvaSoportadoEx.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreIvaSoportadoEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreIvaSoportadoEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreIvaSoportadoEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreIvaSoportadoEx.Location = New System.Drawing.Point(147, 44)
    Me.LblNombreIvaSoportadoEx.Name = "LblNombreIvaSoportadoEx"
    Me.LblNombreIvaSoportadoEx.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreIvaSoportadoEx.TabIndex = 13
    Me.LblNombreIvaSoportadoEx.Text = "Descripción"
    Me.LblNombreIvaSoportadoEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreComprasEx
    '
    Me.LblNombreComprasEx.AutoSize = True
    Me.LblNombreComprasEx.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreComprasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreComprasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreComprasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreComprasEx.Location = New System.Drawing.Point(147, 0)
    Me.LblNombreComprasEx.Name = "LblNombreComprasEx"
    Me.LblNombreComprasEx.Size = New System.Drawing.Size(294, 20)
    Me.LblNombreComprasEx.TabIndex = 3
    Me.LblNombreComprasEx.Text = "Descripción"
    Me.LblNombreComprasEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblNombreaVentasEx
    '
    Me.LblNombreaVentasEx.AutoSize = True
    Me.LblNombreaVentasEx.BackColor = System.Drawing.SystemColors.Control
    Me.LblNombreaVentasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblNombreaVentasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblNombreaVentasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblNombreaVentasEx.Location = New System.Drawing.Point(591, 0)
    Me.LblNombreaVentasEx.Name = "LblNombreaVentasEx"
    Me.LblNombreaVentasEx.Size = New System.Drawing.Size(295, 20)
    Me.LblNombreaVentasEx.TabIndex = 8
    Me.LblNombreaVentasEx.Text = "Descripción"
    Me.LblNombreaVentasEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LblCtaVentasEx
    '
    Me.LblCtaVentasEx.AutoSize = True
    Me.LblCtaVentasEx.BackColor = System.Drawing.SystemColors.Control
    Me.LblCtaVentasEx.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LblCtaVentasEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCtaVentasEx.ForeColor = System.Drawing.SystemColors.ControlText
    Me.LblCtaVentasEx.Location = New System.Drawing.Point(447, 0)
    Me.LblCtaVentasEx.Name = "LblCtaVentasEx"
    Me.LblCtaVentasEx.Size = New System.Drawing.Size(114, 20)
    Me.LblCtaVentasEx.TabIndex = 5
    Me.LblCtaVentasEx.Text = "Cuenta Ventas"
    Me.LblCtaVentasEx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'TImpuestos
    '
    Me.TImpuestos.EnsureUpdate = True
    Me.TImpuestos.MaxIdLenght = CType(2, Byte)
    Me.TImpuestos.QuickMaxRegisters = 30
    Me.TImpuestos.TableName = "Impuestos"
    '
    'FrmImpuestos
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScroll = True
    Me.AutoScrollMinSize = New System.Drawing.Size(800, 450)
    Me.ClientSize = New System.Drawing.Size(909, 479)
    Me.Controls.Add(Me.MainLayout)
    Me.DB = Me.TImpuestos
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.IDTextBox = Me.TxtCodigo
    Me.MinimumSize = New System.Drawing.Size(400, 300)
    Me.Name = "FrmImpuestos"
    Me.Text = "Definición de Impuestos"
    Me.Controls.SetChildIndex(Me.MainLayout, 0)
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.MainLayout.ResumeLayout(False)
    Me.MainLayout.PerformLayout()
    Me.Row01.ResumeLayout(False)
    Me.Row01.PerformLayout()
    CType(Me.DgvImpuestos, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabCuentasContables.ResumeLayout(False)
    Me.TbpCuentasNacionales.ResumeLayout(False)
    Me.TlpCuentasNacionales.ResumeLayout(False)
    Me.TlpCuentasNacionales.PerformLayout()
    Me.TbpBienesIntra.ResumeLayout(False)
    Me.TlpCuentasBienesIntra.ResumeLayout(False)
    Me.TlpCuentasBienesIntra.PerformLayout()
    Me.TbpCuentasExtra.ResumeLayout(False)
    Me.TlpCuentasExtracomunitarias.ResumeLayout(False)
    Me.TlpCuentasExtracomunitarias.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
End Namespace
