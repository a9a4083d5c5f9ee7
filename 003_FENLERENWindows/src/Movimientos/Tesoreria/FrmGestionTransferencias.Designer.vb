Imports FENLEREN.Data.Movimientos.Tesoreria

Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGestionTransferencias
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell8 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGestionTransferencias))
        Me.TxtNombreBanco = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCuentaBanco = New FENLEREN.Windows.BaseControls.TextBox()
        Me.ClNombreBanco = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.lnlNombreBanco = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBanco = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtBanco = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TBancos = New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos()
        Me.Label5 = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchBanco = New Pribeza.WinForms.SearchButton()
        Me.CmbTipo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipoOp = New FENLEREN.Windows.BaseControls.Label()
        Me.LblGastos = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbGastos = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblFichero = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbFichero = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbConcepto = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblConcepto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAsiento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchAsiento = New Pribeza.WinForms.SearchButton()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblBeneficiarios = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DGVBenef = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClReferencia = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClNif = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClConcepto = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClIban = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClBanco = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TBancoSwift = New FENLEREN.Data.Maestros.Tesoreria.Bancos()
        Me.ClCuentaContable = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TDetalleTransferencias = New FENLEREN.Data.Movimientos.Tesoreria.DetalleTransferencias()
        Me.TTransferencias = New FENLEREN.Data.Movimientos.Tesoreria.Transferencias()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdPrintPreview = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdExportPDF = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdSendMail = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CmdPrintMany = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsSEPA = New System.Windows.Forms.ToolStripButton()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row01.SuspendLayout()
        CType(Me.DGVBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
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
        Me.TxtNombreBanco.Location = New System.Drawing.Point(147, 23)
        Me.TxtNombreBanco.Name = "TxtNombreBanco"
        Me.TxtNombreBanco.ReadOnly = True
        Me.TxtNombreBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreBanco.RelatedForm = Nothing
        Me.TxtNombreBanco.RelatedTable = Nothing
        Me.TxtNombreBanco.Size = New System.Drawing.Size(236, 20)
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
        Me.TxtCuentaBanco.Location = New System.Drawing.Point(389, 23)
        Me.TxtCuentaBanco.Name = "TxtCuentaBanco"
        Me.TxtCuentaBanco.ReadOnly = True
        Me.TxtCuentaBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCuentaBanco.RelatedForm = Nothing
        Me.TxtCuentaBanco.RelatedTable = Nothing
        Me.TxtCuentaBanco.Size = New System.Drawing.Size(236, 20)
        Me.TxtCuentaBanco.TabIndex = 10
        Me.TxtCuentaBanco.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCuentaBanco, "Cuenta bancaria en el banco seleccionado")
        '
        'ClNombreBanco
        '
        Me.ClNombreBanco.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClNombreBanco.ButtonImage = Nothing
        Me.ClNombreBanco.ColumnTitle = "Nombre Banco"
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
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClNombreBanco.SummaryCell = DgvTextBoxCell1
        Me.ClNombreBanco.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.SummaryCellStyle.Font = Nothing
        Me.ClNombreBanco.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreBanco.ToolTipText = Nothing
        Me.ClNombreBanco.Width = 103
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblBeneficiarios, 0, 2)
        Me.MainLayout.Controls.Add(Me.DGVBenef, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(965, 477)
        Me.MainLayout.TabIndex = 0
        '
        'Row02
        '
        Me.Row02.ColumnCount = 6
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 171.0!))
        Me.Row02.Controls.Add(Me.TxtNombreBanco, 2, 1)
        Me.Row02.Controls.Add(Me.lnlNombreBanco, 2, 0)
        Me.Row02.Controls.Add(Me.TxtCuentaBanco, 3, 1)
        Me.Row02.Controls.Add(Me.LblBanco, 0, 0)
        Me.Row02.Controls.Add(Me.TxtBanco, 0, 1)
        Me.Row02.Controls.Add(Me.Label5, 3, 0)
        Me.Row02.Controls.Add(Me.CmdSearchBanco, 1, 1)
        Me.Row02.Controls.Add(Me.CmbTipo, 4, 1)
        Me.Row02.Controls.Add(Me.LblTipoOp, 4, 0)
        Me.Row02.Controls.Add(Me.LblGastos, 5, 0)
        Me.Row02.Controls.Add(Me.CmbGastos, 5, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 55)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(959, 46)
        Me.Row02.TabIndex = 1
        '
        'lnlNombreBanco
        '
        Me.lnlNombreBanco.AutoSize = True
        Me.lnlNombreBanco.BackColor = System.Drawing.SystemColors.Control
        Me.lnlNombreBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnlNombreBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnlNombreBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lnlNombreBanco.Location = New System.Drawing.Point(147, 0)
        Me.lnlNombreBanco.Name = "lnlNombreBanco"
        Me.lnlNombreBanco.Size = New System.Drawing.Size(236, 20)
        Me.lnlNombreBanco.TabIndex = 7
        Me.lnlNombreBanco.Text = "Nombre"
        Me.lnlNombreBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBanco.Location = New System.Drawing.Point(3, 0)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(114, 20)
        Me.LblBanco.TabIndex = 1
        Me.LblBanco.Text = "Banco"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtBanco.Location = New System.Drawing.Point(3, 23)
        Me.TxtBanco.MaxLength = 4
        Me.TxtBanco.Name = "TxtBanco"
        Me.TxtBanco.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreBanco
        FieldRelation2.FieldName = "IBAN"
        FieldRelation2.RelatedControl = Me.TxtCuentaBanco
        Me.TxtBanco.RelatedFields.Add(FieldRelation1)
        Me.TxtBanco.RelatedFields.Add(FieldRelation2)
        Me.TxtBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmNuestrosBancos)
        Me.TxtBanco.RelatedTable = Me.TBancos
        Me.TxtBanco.Size = New System.Drawing.Size(114, 20)
        Me.TxtBanco.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.TxtBanco, "Código del banco del  que se pagarán las transferencias")
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.TableName = "Bancos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(389, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(236, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Cuenta Bancaria"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchBanco
        '
        Me.CmdSearchBanco.Image = My.Resources.Resources.Magnify
        Me.CmdSearchBanco.Location = New System.Drawing.Point(121, 23)
        Me.CmdSearchBanco.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchBanco.Name = "CmdSearchBanco"
        Me.CmdSearchBanco.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchBanco.TabIndex = 1
        Me.CmdSearchBanco.Text = "SearchButton1"
        Me.CmdSearchBanco.TextBox = Me.TxtBanco
        '
        'CmbTipo
        '
        Me.CmbTipo.BackColor = System.Drawing.Color.Empty
        Me.CmbTipo.ContentType = Pribeza.WinForms.DbContentType.Filtrado
        Me.CmbTipo.DataBaseField = "TipoOperacion"
        Me.CmbTipo.DataBaseValue = CType(-1, Object)
        Me.CmbTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipo.Items.AddRange(New Object() {"Transferencia", "Cheque/Nómina Bancario"})
        Me.CmbTipo.Location = New System.Drawing.Point(631, 23)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.RelatedForm = Nothing
        Me.CmbTipo.Size = New System.Drawing.Size(154, 21)
        Me.CmbTipo.TabIndex = 2
        '
        'LblTipoOp
        '
        Me.LblTipoOp.AutoSize = True
        Me.LblTipoOp.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoOp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoOp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoOp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoOp.Location = New System.Drawing.Point(631, 0)
        Me.LblTipoOp.Name = "LblTipoOp"
        Me.LblTipoOp.Size = New System.Drawing.Size(154, 20)
        Me.LblTipoOp.TabIndex = 12
        Me.LblTipoOp.Text = "Tipo Operacion"
        Me.LblTipoOp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGastos
        '
        Me.LblGastos.AutoSize = True
        Me.LblGastos.BackColor = System.Drawing.SystemColors.Control
        Me.LblGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGastos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGastos.Location = New System.Drawing.Point(791, 0)
        Me.LblGastos.Name = "LblGastos"
        Me.LblGastos.Size = New System.Drawing.Size(165, 20)
        Me.LblGastos.TabIndex = 13
        Me.LblGastos.Text = "Gastos"
        Me.LblGastos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbGastos
        '
        Me.CmbGastos.BackColor = System.Drawing.Color.Empty
        Me.CmbGastos.ContentType = Pribeza.WinForms.DbContentType.Filtrado
        Me.CmbGastos.DataBaseField = "Gastos"
        Me.CmbGastos.DataBaseValue = CType(-1, Object)
        Me.CmbGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbGastos.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbGastos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGastos.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbGastos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbGastos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbGastos.Items.AddRange(New Object() {"Por cuenta del ordenante", "Por cuenta del beneficiario"})
        Me.CmbGastos.Location = New System.Drawing.Point(791, 23)
        Me.CmbGastos.Name = "CmbGastos"
        Me.CmbGastos.RelatedForm = Nothing
        Me.CmbGastos.Size = New System.Drawing.Size(165, 21)
        Me.CmbGastos.TabIndex = 3
        '
        'Row01
        '
        Me.Row01.ColumnCount = 8
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblFichero, 4, 0)
        Me.Row01.Controls.Add(Me.CmbFichero, 4, 1)
        Me.Row01.Controls.Add(Me.LblDescripcion, 2, 0)
        Me.Row01.Controls.Add(Me.TxtDescripcion, 2, 1)
        Me.Row01.Controls.Add(Me.CmbConcepto, 3, 1)
        Me.Row01.Controls.Add(Me.LblConcepto, 3, 0)
        Me.Row01.Controls.Add(Me.LblAsiento, 6, 0)
        Me.Row01.Controls.Add(Me.TxtAsiento, 6, 1)
        Me.Row01.Controls.Add(Me.LblEjercicio, 5, 0)
        Me.Row01.Controls.Add(Me.CmdSearchAsiento, 7, 1)
        Me.Row01.Controls.Add(Me.TxtEjercicio, 5, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(959, 46)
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
        Me.LblCodigo.Size = New System.Drawing.Size(94, 20)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Nº"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
        Me.TxtCodigo.MaxLength = 8
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Número de la transferencia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este número será proporcionado" & _
        " al banco al emitir el fichero para futuras referencias.")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(103, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(94, 20)
        Me.LblFecha.TabIndex = 1
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtFecha.Location = New System.Drawing.Point(103, 23)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(94, 21)
        Me.TxtFecha.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de las transferencias")
        '
        'LblFichero
        '
        Me.LblFichero.AutoSize = True
        Me.LblFichero.BackColor = System.Drawing.SystemColors.Control
        Me.LblFichero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFichero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFichero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFichero.Location = New System.Drawing.Point(617, 0)
        Me.LblFichero.Name = "LblFichero"
        Me.LblFichero.Size = New System.Drawing.Size(74, 20)
        Me.LblFichero.TabIndex = 9
        Me.LblFichero.Text = "Fichero"
        Me.LblFichero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbFichero
        '
        Me.CmbFichero.BackColor = System.Drawing.Color.Empty
        Me.CmbFichero.ContentType = Pribeza.WinForms.DbContentType.Filtrado
        Me.CmbFichero.DataBaseField = "Fichero"
        Me.CmbFichero.DataBaseValue = CType(-1, Object)
        Me.CmbFichero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbFichero.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbFichero.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFichero.Enabled = False
        Me.CmbFichero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbFichero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFichero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbFichero.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbFichero.Location = New System.Drawing.Point(617, 23)
        Me.CmbFichero.Name = "CmbFichero"
        Me.CmbFichero.RelatedForm = Nothing
        Me.CmbFichero.Size = New System.Drawing.Size(74, 21)
        Me.CmbFichero.TabIndex = 5
        Me.CmbFichero.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbFichero, "Indica si se ha generado el fichero")
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(203, 0)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(298, 20)
        Me.LblDescripcion.TabIndex = 7
        Me.LblDescripcion.Text = "Descripcion"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripcion.DataBaseField = "Descripcion"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.IsRequired = True
        Me.TxtDescripcion.Location = New System.Drawing.Point(203, 23)
        Me.TxtDescripcion.MaxLength = 250
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(298, 20)
        Me.TxtDescripcion.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción de las órdenes")
        '
        'CmbConcepto
        '
        Me.CmbConcepto.BackColor = System.Drawing.Color.Empty
        Me.CmbConcepto.ContentType = Pribeza.WinForms.DbContentType.Filtrado
        Me.CmbConcepto.DataBaseField = "Concepto"
        Me.CmbConcepto.DataBaseValue = CType(-1, Object)
        Me.CmbConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbConcepto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbConcepto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbConcepto.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbConcepto.Items.AddRange(New Object() {"Pago Nómina", "Pago Proveedores", "Pago Pensiones"})
        Me.CmbConcepto.Location = New System.Drawing.Point(507, 23)
        Me.CmbConcepto.Name = "CmbConcepto"
        Me.CmbConcepto.RelatedForm = Nothing
        Me.CmbConcepto.Size = New System.Drawing.Size(104, 21)
        Me.CmbConcepto.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.CmbConcepto, "Tipo de Concepto")
        '
        'LblConcepto
        '
        Me.LblConcepto.AutoSize = True
        Me.LblConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.LblConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblConcepto.Location = New System.Drawing.Point(507, 0)
        Me.LblConcepto.Name = "LblConcepto"
        Me.LblConcepto.Size = New System.Drawing.Size(104, 20)
        Me.LblConcepto.TabIndex = 15
        Me.LblConcepto.Text = "Concepto"
        Me.LblConcepto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsiento.Location = New System.Drawing.Point(817, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(114, 20)
        Me.LblAsiento.TabIndex = 17
        Me.LblAsiento.Text = "Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento
        '
        Me.TxtAsiento.AutoFill = True
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAsiento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAsiento.DataBaseField = "Asiento"
        Me.TxtAsiento.DataBaseValue = ""
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Location = New System.Drawing.Point(817, 23)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnly = True
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Nothing
        FieldRelation4.FieldName = "IBAN"
        FieldRelation4.RelatedControl = Nothing
        Me.TxtAsiento.RelatedFields.Add(FieldRelation3)
        Me.TxtAsiento.RelatedFields.Add(FieldRelation4)
        Me.TxtAsiento.RelatedForm = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmAsientos)
        Me.TxtAsiento.RelatedTable = Nothing
        Me.TxtAsiento.Size = New System.Drawing.Size(114, 20)
        Me.TxtAsiento.TabIndex = 16
        Me.TxtAsiento.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Asiento asociado en contabilidad")
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(697, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(114, 20)
        Me.LblEjercicio.TabIndex = 18
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchAsiento
        '
        Me.CmdSearchAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAsiento.Image = My.Resources.Resources.FullView
        Me.CmdSearchAsiento.Location = New System.Drawing.Point(935, 22)
        Me.CmdSearchAsiento.Margin = New System.Windows.Forms.Padding(1, 2, 3, 1)
        Me.CmdSearchAsiento.Name = "CmdSearchAsiento"
        Me.CmdSearchAsiento.Size = New System.Drawing.Size(21, 23)
        Me.CmdSearchAsiento.TabIndex = 20
        Me.CmdSearchAsiento.Text = "SearchButton1"
        Me.CmdSearchAsiento.TextBox = Nothing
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
        Me.TxtEjercicio.Location = New System.Drawing.Point(697, 23)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Nullable = True
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(114, 20)
        Me.TxtEjercicio.TabIndex = 21
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, "Ejercicio en el cuál se encuentra el asiento")
        Me.TxtEjercicio.Value = Nothing
        '
        'LblBeneficiarios
        '
        Me.LblBeneficiarios.AutoSize = True
        Me.LblBeneficiarios.BackColor = System.Drawing.Color.LightGreen
        Me.LblBeneficiarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBeneficiarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBeneficiarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblBeneficiarios.ForeColor = System.Drawing.Color.Navy
        Me.LblBeneficiarios.Location = New System.Drawing.Point(3, 104)
        Me.LblBeneficiarios.Name = "LblBeneficiarios"
        Me.LblBeneficiarios.Size = New System.Drawing.Size(959, 22)
        Me.LblBeneficiarios.TabIndex = 3
        Me.LblBeneficiarios.Text = "Lista Beneficiarios"
        Me.LblBeneficiarios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGVBenef
        '
        Me.DGVBenef.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVBenef.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.FullControl
        Me.DGVBenef.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVBenef.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVBenef.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVBenef.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVBenef.Columns.Add(Me.ClReferencia)
        Me.DGVBenef.Columns.Add(Me.ClNombre)
        Me.DGVBenef.Columns.Add(Me.ClNif)
        Me.DGVBenef.Columns.Add(Me.ClConcepto)
        Me.DGVBenef.Columns.Add(Me.ClImporte)
        Me.DGVBenef.Columns.Add(Me.ClIban)
        Me.DGVBenef.Columns.Add(Me.ClBanco)
        Me.DGVBenef.Columns.Add(Me.ClNombreBanco)
        Me.DGVBenef.Columns.Add(Me.ClCuentaContable)
        Me.DGVBenef.DataTable = Me.TDetalleTransferencias
        Me.DGVBenef.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVBenef.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.FullControl
        Me.DGVBenef.DefaultCellStyle.Font = Nothing
        Me.DGVBenef.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVBenef.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVBenef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVBenef.EditorValue = Nothing
        Me.DGVBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVBenef.Location = New System.Drawing.Point(3, 129)
        Me.DGVBenef.MarkFormAsModified = True
        Me.DGVBenef.Name = "DGVBenef"
        Me.DGVBenef.ReadOnly = False
        Me.DGVBenef.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVBenef.RowsDefaultCellStyle.Font = Nothing
        Me.DGVBenef.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVBenef.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVBenef.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVBenef.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.UserControl
        Me.DGVBenef.RowsEditingCellStyle.Font = Nothing
        Me.DGVBenef.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVBenef.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVBenef.Size = New System.Drawing.Size(959, 345)
        Me.DGVBenef.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVBenef.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVBenef.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVBenef.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVBenef.TabIndex = 2
        '
        'ClReferencia
        '
        Me.ClReferencia.AutoFill = True
        Me.ClReferencia.ButtonImage = Nothing
        Me.ClReferencia.ColumnTitle = "Referencia"
        Me.ClReferencia.DataBaseField = "Referencia"
        Me.ClReferencia.DataTable = Nothing
        Me.ClReferencia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReferencia.DefaultCellStyle.Font = Nothing
        Me.ClReferencia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReferencia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReferencia.FillWeight = CType(100, Byte)
        Me.ClReferencia.IsRequired = True
        Me.ClReferencia.MaxLenght = 9
        Me.ClReferencia.Name = "ClReferencia"
        Me.ClReferencia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClReferencia.RelatedForm = Nothing
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClReferencia.SummaryCell = DgvTextBoxCell2
        Me.ClReferencia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClReferencia.SummaryCellStyle.Font = Nothing
        Me.ClReferencia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClReferencia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClReferencia.ToolTipText = "Referencia del Beneficiario: Código de identificación fijado por el ordenante, di" & _
    "stinto para cada beneficiario, que será el mismo para todas sus nóminas, pensiones o pagos sucesivos"
        '
        'ClNombre
        '
        Me.ClNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClNombre.ButtonImage = Nothing
        Me.ClNombre.ColumnTitle = "Nombre"
        Me.ClNombre.DataBaseField = "Nombre"
        Me.ClNombre.DataTable = Nothing
        Me.ClNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombre.DefaultCellStyle.Font = Nothing
        Me.ClNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombre.FillWeight = CType(100, Byte)
        Me.ClNombre.IsRequired = True
        Me.ClNombre.MaxLenght = 70
        Me.ClNombre.Name = "ClNombre"
        Me.ClNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombre.RelatedForm = Nothing
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClNombre.SummaryCell = DgvTextBoxCell3
        Me.ClNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombre.SummaryCellStyle.Font = Nothing
        Me.ClNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombre.ToolTipText = "Nombre del Beneficiario"
        Me.ClNombre.Width = 102
        '
        'ClNif
        '
        Me.ClNif.ButtonImage = Nothing
        Me.ClNif.ColumnTitle = "Nif"
        Me.ClNif.DataBaseField = "Nif"
        Me.ClNif.DataTable = Nothing
        Me.ClNif.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNif.DefaultCellStyle.Font = Nothing
        Me.ClNif.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNif.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNif.FillWeight = CType(100, Byte)
        Me.ClNif.IsRequired = True
        Me.ClNif.MaxLenght = 15
        Me.ClNif.Name = "ClNif"
        Me.ClNif.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNif.RelatedForm = Nothing
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClNif.SummaryCell = DgvTextBoxCell4
        Me.ClNif.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNif.SummaryCellStyle.Font = Nothing
        Me.ClNif.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNif.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNif.ToolTipText = "Nif del Beneficiario"
        Me.ClNif.Width = 90
        '
        'ClConcepto
        '
        Me.ClConcepto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClConcepto.ButtonImage = Nothing
        Me.ClConcepto.ColumnTitle = "Concepto"
        Me.ClConcepto.DataBaseField = "Concepto"
        Me.ClConcepto.DataTable = Nothing
        Me.ClConcepto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConcepto.DefaultCellStyle.Font = Nothing
        Me.ClConcepto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConcepto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConcepto.FillWeight = CType(100, Byte)
        Me.ClConcepto.IsRequired = True
        Me.ClConcepto.MaxLenght = 140
        Me.ClConcepto.Name = "ClConcepto"
        Me.ClConcepto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClConcepto.RelatedForm = Nothing
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClConcepto.SummaryCell = DgvTextBoxCell5
        Me.ClConcepto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.Font = Nothing
        Me.ClConcepto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConcepto.ToolTipText = "Concepto por el que se efectua la transferencia"
        Me.ClConcepto.Width = 102
        '
        'ClImporte
        '
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.Right
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.IsRequired = True
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(2, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell1.ReadOnly = True
        DgvNumericCell1.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell1
        Me.ClImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.Right
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe"
        '
        'ClIban
        '
        Me.ClIban.ButtonImage = My.Resources.Resources.FullView_16x16
        Me.ClIban.ColumnTitle = "IBAN"
        Me.ClIban.DataBaseField = "Iban"
        Me.ClIban.DataTable = Nothing
        Me.ClIban.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIban.DefaultCellStyle.Font = Nothing
        Me.ClIban.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIban.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIban.FillWeight = CType(100, Byte)
        Me.ClIban.MaxLenght = 40
        Me.ClIban.Name = "ClIban"
        Me.ClIban.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIban.RelatedForm = Nothing
        Me.ClIban.ShowButton = True
        DgvTextBoxCell6.DataTable = Nothing
        DgvTextBoxCell6.DataValue = ""
        DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell6.ShowButton = False
        Me.ClIban.SummaryCell = DgvTextBoxCell6
        Me.ClIban.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIban.SummaryCellStyle.Font = Nothing
        Me.ClIban.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIban.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIban.ToolTipText = Nothing
        Me.ClIban.Width = 180
        '
        'ClBanco
        '
        Me.ClBanco.AutoFill = True
        Me.ClBanco.ButtonImage = My.Resources.Resources.Magnify
        Me.ClBanco.ColumnTitle = "Banco"
        Me.ClBanco.DataBaseField = "Banco"
        Me.ClBanco.DataTable = Me.TBancoSwift
        Me.ClBanco.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBanco.DefaultCellStyle.Font = Nothing
        Me.ClBanco.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBanco.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBanco.FillWeight = CType(100, Byte)
        Me.ClBanco.MaxLenght = 4
        Me.ClBanco.Name = "ClBanco"
        Me.ClBanco.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreBanco
        Me.ClBanco.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.ClBanco.ShowButton = True
        DgvTextBoxCell7.DataTable = Nothing
        DgvTextBoxCell7.DataValue = ""
        DgvTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell7.ShowButton = False
        Me.ClBanco.SummaryCell = DgvTextBoxCell7
        Me.ClBanco.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBanco.SummaryCellStyle.Font = Nothing
        Me.ClBanco.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBanco.ToolTipText = "Digitos del Banco del Beneficiario"
        Me.ClBanco.Width = 80
        '
        'TBancoSwift
        '
        Me.TBancoSwift.MaxIdLenght = CType(4, Byte)
        Me.TBancoSwift.TableName = "Bancos"
        '
        'ClCuentaContable
        '
        Me.ClCuentaContable.AutoFill = True
        Me.ClCuentaContable.ButtonImage = Nothing
        Me.ClCuentaContable.ColumnTitle = "CuentaContable"
        Me.ClCuentaContable.DataBaseField = "CuentaContable"
        Me.ClCuentaContable.DataTable = Nothing
        Me.ClCuentaContable.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuentaContable.DefaultCellStyle.Font = Nothing
        Me.ClCuentaContable.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuentaContable.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuentaContable.FillWeight = CType(100, Byte)
        Me.ClCuentaContable.MaxLenght = 12
        Me.ClCuentaContable.Name = "ClCuentaContable"
        Me.ClCuentaContable.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCuentaContable.RelatedForm = Nothing
        DgvTextBoxCell8.DataTable = Nothing
        DgvTextBoxCell8.DataValue = ""
        DgvTextBoxCell8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell8.ShowButton = False
        Me.ClCuentaContable.SummaryCell = DgvTextBoxCell8
        Me.ClCuentaContable.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuentaContable.SummaryCellStyle.Font = Nothing
        Me.ClCuentaContable.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuentaContable.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuentaContable.ToolTipText = Nothing
        '
        'TDetalleTransferencias
        '
        Me.TDetalleTransferencias.MaxIdLenght = CType(10, Byte)
        Me.TDetalleTransferencias.TableName = "DetalleTransferencias"
        '
        'TTransferencias
        '
        Me.TTransferencias.EnsureUpdate = True
        Me.TTransferencias.MaxIdLenght = CType(8, Byte)
        Me.TTransferencias.TableName = "Transferencias"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.CmdPrint, Me.CmdPrintPreview, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.ToolStripSeparator2, Me.TsSEPA, Me.TsContabilizar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(965, 31)
        Me.SecondaryStrip.TabIndex = 10
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(37, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(37, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(37, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = My.Resources.Resources.mail_send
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsSEPA
        '
        Me.TsSEPA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSEPA.Image = My.Resources.Resources.Save_as
        Me.TsSEPA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSEPA.Name = "TsSEPA"
        Me.TsSEPA.Size = New System.Drawing.Size(28, 28)
        Me.TsSEPA.Text = "Exportar Fichero"
        Me.TsSEPA.ToolTipText = "Exportar fichero para intercambio de información con el banco"
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizar.Image = My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(28, 28)
        Me.TsContabilizar.Text = "Contabilizar"
        Me.TsContabilizar.ToolTipText = "Contabiliza la remesa actual"
        '
        'FrmGestionTransferencias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 508)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TTransferencias
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmGestionTransferencias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion de Transferencias"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        CType(Me.DGVBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lnlNombreBanco As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBanco As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Label5 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFichero As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBeneficiarios As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DGVBenef As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents LblTipoOp As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblGastos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbFichero As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbConcepto As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents LblConcepto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtAsiento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblAsiento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TTransferencias As FENLEREN.Data.Movimientos.Tesoreria.Transferencias
    Friend WithEvents TDetalleTransferencias As FENLEREN.Data.Movimientos.Tesoreria.DetalleTransferencias
    Friend WithEvents ClReferencia As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNif As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClConcepto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClIban As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClBanco As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreBanco As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TBancoSwift As FENLEREN.Data.Maestros.Tesoreria.Bancos
    Friend WithEvents ClCuentaContable As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TxtNombreBanco As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCuentaBanco As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtBanco As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TBancos As FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
    Friend WithEvents CmdSearchBanco As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbTipo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbGastos As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdPrint As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdPrintPreview As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdExportPDF As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdSendMail As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CmdPrintMany As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsSEPA As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents LblEjercicio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdSearchAsiento As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox

End Class
End Namespace
