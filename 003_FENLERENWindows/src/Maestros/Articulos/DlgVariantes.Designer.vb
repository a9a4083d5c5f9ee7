Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgVariantes
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell28 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell29 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim RadioBoxGroupItem7 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim RadioBoxGroupItem8 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim RadioBoxGroupItem9 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgVariantes))
        Dim DGVColumnFieldRelation8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Me.TxtArticulo = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreArticulo = New FENLEREN.Windows.BaseControls.TextBox
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Me.ClTarifaNombre = New Pribeza.WinForms.DGVTextBoxColumn
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.LblVariante = New FENLEREN.Windows.BaseControls.Label
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblArticulo = New FENLEREN.Windows.BaseControls.Label
        Me.LblComision = New FENLEREN.Windows.BaseControls.Label
        Me.TxtVariante = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNombreArticulo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtComision = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtFechaCreacion = New FENLEREN.Windows.BaseControls.DatePicker
        Me.LblFechaCreacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblReferencia = New FENLEREN.Windows.BaseControls.Label
        Me.TxtReferencia = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblCodBarras = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.DgvCodBarras = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClCodBarras = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClCodBarrasUdMedida = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClCodBarrasUds = New Pribeza.WinForms.DGVNumericColumn
        Me.TCodBarras = New FENLEREN.Data.Maestros.Articulos.CodBarras
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChkNoStock = New Pribeza.WinForms.CheckBox
        Me.RbgObsoleto = New Pribeza.WinForms.RadioBoxGroup
        Me.LblTarifas = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.DgvTarifas = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClTarifa = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TTarifas = New FENLEREN.Data.Maestros.Articulos.Tarifas
        Me.ClUdMedida = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClCantidad = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPrecio = New Pribeza.WinForms.DGVNumericColumn
        Me.ClDto = New Pribeza.WinForms.DGVNumericColumn
        Me.ClNeto = New Pribeza.WinForms.DGVNumericColumn
        Me.ClMargenPV = New Pribeza.WinForms.DGVNumericColumn
        Me.ClMargenPM = New Pribeza.WinForms.DGVNumericColumn
        Me.ClFechaCambio = New Pribeza.WinForms.DGVDatePickerColumn
        Me.TTarifasArt = New FENLEREN.Data.Maestros.Articulos.TarifasArt
        Me.TextBox3 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TextBox1 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TextBox2 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TextBox4 = New FENLEREN.Windows.BaseControls.TextBox
        Me.TVariantes = New FENLEREN.Data.Maestros.Articulos.Variantes
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        CType(Me.DgvCodBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DgvTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.Color.Empty
        Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArticulo.DataBaseField = "Articulo"
        Me.TxtArticulo.DataBaseValue = ""
        Me.TxtArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtArticulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtArticulo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtArticulo.Location = New System.Drawing.Point(3, 21)
        Me.TxtArticulo.MaxLength = 0
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.ReadOnly = True
        Me.TxtArticulo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreArticulo
        Me.TxtArticulo.RelatedFields.Add(FieldRelation4)
        Me.TxtArticulo.RelatedForm = Nothing
        Me.TxtArticulo.RelatedTable = Me.TArticulos
        Me.TxtArticulo.Size = New System.Drawing.Size(114, 20)
        Me.TxtArticulo.TabIndex = 1
        Me.TxtArticulo.TabStop = False
        Me.TxtArticulo.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtArticulo, "Código del artículo")
        '
        'TxtNombreArticulo
        '
        Me.TxtNombreArticulo.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreArticulo.DataBaseField = Nothing
        Me.TxtNombreArticulo.DataBaseValue = ""
        Me.TxtNombreArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreArticulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreArticulo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreArticulo.Location = New System.Drawing.Point(123, 21)
        Me.TxtNombreArticulo.Name = "TxtNombreArticulo"
        Me.TxtNombreArticulo.ReadOnly = True
        Me.TxtNombreArticulo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtArticulo
        Me.TxtNombreArticulo.RelatedFields.Add(FieldRelation2)
        Me.TxtNombreArticulo.RelatedForm = Nothing
        Me.TxtNombreArticulo.RelatedTable = Nothing
        Me.TxtNombreArticulo.Size = New System.Drawing.Size(232, 20)
        Me.TxtNombreArticulo.TabIndex = 3
        Me.TxtNombreArticulo.TabStop = False
        Me.TxtNombreArticulo.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreArticulo, "Descripción del artículo")
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'ClTarifaNombre
        '
        Me.ClTarifaNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClTarifaNombre.ButtonImage = Nothing
        Me.ClTarifaNombre.ColumnTitle = "Descripción"
        Me.ClTarifaNombre.DataBaseField = Nothing
        Me.ClTarifaNombre.DataTable = Nothing
        Me.ClTarifaNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTarifaNombre.DefaultCellStyle.Font = Nothing
        Me.ClTarifaNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTarifaNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTarifaNombre.FillWeight = CType(100, Byte)
        Me.ClTarifaNombre.Name = "ClTarifaNombre"
        Me.ClTarifaNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClTarifaNombre.ReadOnly = True
        Me.ClTarifaNombre.RelatedForm = Nothing
        DGVTextBoxCell28.DataTable = Nothing
        DGVTextBoxCell28.DataValue = ""
        DGVTextBoxCell28.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell28.ShowButton = False
        Me.ClTarifaNombre.SummaryCell = DGVTextBoxCell28
        Me.ClTarifaNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTarifaNombre.SummaryCellStyle.Font = Nothing
        Me.ClTarifaNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTarifaNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTarifaNombre.ToolTipText = "Descripción de la tariga"
        Me.ClTarifaNombre.Width = 137
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.LblTarifas, 0, 2)
        Me.MainLayout.Controls.Add(Me.DgvTarifas, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1022, 414)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 7
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 2, 0)
        Me.Row01.Controls.Add(Me.LblVariante, 3, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 2, 1)
        Me.Row01.Controls.Add(Me.TxtArticulo, 0, 1)
        Me.Row01.Controls.Add(Me.LblArticulo, 0, 0)
        Me.Row01.Controls.Add(Me.LblComision, 4, 0)
        Me.Row01.Controls.Add(Me.TxtVariante, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreArticulo, 1, 1)
        Me.Row01.Controls.Add(Me.LblNombreArticulo, 1, 0)
        Me.Row01.Controls.Add(Me.TxtComision, 4, 1)
        Me.Row01.Controls.Add(Me.TxtFechaCreacion, 6, 1)
        Me.Row01.Controls.Add(Me.LblFechaCreacion, 6, 0)
        Me.Row01.Controls.Add(Me.LblReferencia, 5, 0)
        Me.Row01.Controls.Add(Me.TxtReferencia, 5, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1016, 45)
        Me.Row01.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(361, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(74, 15)
        Me.LblCodigo.TabIndex = 4
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVariante
        '
        Me.LblVariante.AutoSize = True
        Me.LblVariante.BackColor = System.Drawing.SystemColors.Control
        Me.LblVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVariante.Location = New System.Drawing.Point(441, 3)
        Me.LblVariante.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVariante.Name = "LblVariante"
        Me.LblVariante.Size = New System.Drawing.Size(232, 15)
        Me.LblVariante.TabIndex = 6
        Me.LblVariante.Text = "Descripción Variante"
        Me.LblVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = CType(False, Object)
        Me.IdTxt.AcceptsTab = CType(False, Object)
        Me.IdTxt.AutoCompleteCustomSource = CType(False, Object)
        Me.IdTxt.AutoCompleteMode = CType(False, Object)
        Me.IdTxt.AutoCompleteSource = CType(False, Object)
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = CType(False, Object)
        Me.IdTxt.Location = New System.Drawing.Point(361, 21)
        Me.IdTxt.MaxLength = 4
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = CType(False, Object)
        Me.IdTxt.Size = New System.Drawing.Size(74, 20)
        Me.IdTxt.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de la Variante")
        '
        'LblArticulo
        '
        Me.LblArticulo.AutoSize = True
        Me.LblArticulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblArticulo.Location = New System.Drawing.Point(3, 3)
        Me.LblArticulo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblArticulo.Name = "LblArticulo"
        Me.LblArticulo.Size = New System.Drawing.Size(114, 15)
        Me.LblArticulo.TabIndex = 0
        Me.LblArticulo.Text = "Artículo"
        Me.LblArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblComision
        '
        Me.LblComision.AutoSize = True
        Me.LblComision.BackColor = System.Drawing.SystemColors.Control
        Me.LblComision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComision.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComision.Location = New System.Drawing.Point(679, 3)
        Me.LblComision.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblComision.Name = "LblComision"
        Me.LblComision.Size = New System.Drawing.Size(94, 15)
        Me.LblComision.TabIndex = 8
        Me.LblComision.Text = "% Comisión "
        Me.LblComision.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVariante
        '
        Me.TxtVariante.BackColor = System.Drawing.Color.Empty
        Me.TxtVariante.DataBaseField = "Nombre"
        Me.TxtVariante.DataBaseValue = ""
        Me.TxtVariante.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVariante.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVariante.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVariante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVariante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVariante.IsRequired = True
        Me.TxtVariante.Location = New System.Drawing.Point(441, 21)
        Me.TxtVariante.MaxLength = 200
        Me.TxtVariante.Name = "TxtVariante"
        Me.TxtVariante.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVariante.RelatedForm = Nothing
        Me.TxtVariante.RelatedTable = Nothing
        Me.TxtVariante.Size = New System.Drawing.Size(232, 20)
        Me.TxtVariante.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtVariante, "Descripción de la Variante")
        '
        'LblNombreArticulo
        '
        Me.LblNombreArticulo.AutoSize = True
        Me.LblNombreArticulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreArticulo.Location = New System.Drawing.Point(123, 3)
        Me.LblNombreArticulo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreArticulo.Name = "LblNombreArticulo"
        Me.LblNombreArticulo.Size = New System.Drawing.Size(232, 15)
        Me.LblNombreArticulo.TabIndex = 2
        Me.LblNombreArticulo.Text = "Descripción Artículo"
        Me.LblNombreArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComision
        '
        Me.TxtComision.BackColor = System.Drawing.Color.Empty
        Me.TxtComision.DataBaseField = "Comision"
        Me.TxtComision.DataBaseValue = Nothing
        Me.TxtComision.Decimals = CType(2, Byte)
        Me.TxtComision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComision.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComision.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComision.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtComision.Location = New System.Drawing.Point(679, 21)
        Me.TxtComision.MaxRecommendedValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtComision.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtComision.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtComision.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtComision.Name = "TxtComision"
        Me.TxtComision.Nullable = True
        Me.TxtComision.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComision.Size = New System.Drawing.Size(94, 20)
        Me.TxtComision.TabIndex = 9
        Me.TxtComision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtComision.Value = Nothing
        '
        'TxtFechaCreacion
        '
        Me.TxtFechaCreacion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaCreacion.DataBaseField = "CreationDate"
        Me.TxtFechaCreacion.DateValue = Nothing
        Me.TxtFechaCreacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaCreacion.DropDownHeight = 1
        Me.TxtFechaCreacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaCreacion.IntegralHeight = False
        Me.TxtFechaCreacion.Location = New System.Drawing.Point(899, 21)
        Me.TxtFechaCreacion.Name = "TxtFechaCreacion"
        Me.TxtFechaCreacion.ReadOnly = True
        Me.TxtFechaCreacion.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaCreacion.TabIndex = 13
        Me.TxtFechaCreacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFechaCreacion, "Fecha en la que se da de alta la variante del artículo")
        '
        'LblFechaCreacion
        '
        Me.LblFechaCreacion.AutoSize = True
        Me.LblFechaCreacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaCreacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaCreacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaCreacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaCreacion.Location = New System.Drawing.Point(899, 0)
        Me.LblFechaCreacion.Name = "LblFechaCreacion"
        Me.LblFechaCreacion.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaCreacion.TabIndex = 12
        Me.LblFechaCreacion.Text = "Fecha de Creación"
        Me.LblFechaCreacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblReferencia
        '
        Me.LblReferencia.AutoSize = True
        Me.LblReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.LblReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblReferencia.Location = New System.Drawing.Point(779, 0)
        Me.LblReferencia.Name = "LblReferencia"
        Me.LblReferencia.Size = New System.Drawing.Size(114, 18)
        Me.LblReferencia.TabIndex = 10
        Me.LblReferencia.Text = "Referencia"
        Me.LblReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtReferencia
        '
        Me.TxtReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.TxtReferencia.DataBaseField = "Referencia"
        Me.TxtReferencia.DataBaseValue = ""
        Me.TxtReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReferencia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtReferencia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReferencia.Location = New System.Drawing.Point(779, 21)
        Me.TxtReferencia.MaxLength = 50
        Me.TxtReferencia.Name = "TxtReferencia"
        Me.TxtReferencia.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReferencia.RelatedForm = Nothing
        Me.TxtReferencia.RelatedTable = Nothing
        Me.TxtReferencia.Size = New System.Drawing.Size(114, 20)
        Me.TxtReferencia.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtReferencia, "Referencia de proveedor para la variante." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sirve " & _
                "como sinónimo en los documentos de almacén.")
        '
        'Row02
        '
        Me.Row02.ColumnCount = 2
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.Row02.Controls.Add(Me.LblCodBarras, 0, 0)
        Me.Row02.Controls.Add(Me.DgvCodBarras, 0, 1)
        Me.Row02.Controls.Add(Me.Panel1, 1, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 51)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1016, 154)
        Me.Row02.TabIndex = 1
        '
        'LblCodBarras
        '
        Me.LblCodBarras.AutoSize = True
        Me.LblCodBarras.BackColor = System.Drawing.Color.LightGreen
        Me.LblCodBarras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCodBarras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblCodBarras.ForeColor = System.Drawing.Color.Navy
        Me.LblCodBarras.Location = New System.Drawing.Point(3, 0)
        Me.LblCodBarras.Name = "LblCodBarras"
        Me.LblCodBarras.Size = New System.Drawing.Size(850, 18)
        Me.LblCodBarras.TabIndex = 0
        Me.LblCodBarras.Text = "Códigos de barras"
        Me.LblCodBarras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvCodBarras
        '
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Line
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCodBarras.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCodBarras.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvCodBarras.Columns.Add(Me.ClCodBarras)
        Me.DgvCodBarras.Columns.Add(Me.ClCodBarrasUdMedida)
        Me.DgvCodBarras.Columns.Add(Me.ClCodBarrasUds)
        Me.DgvCodBarras.DataTable = Me.TCodBarras
        Me.DgvCodBarras.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCodBarras.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Line
        Me.DgvCodBarras.DefaultCellStyle.Font = Nothing
        Me.DgvCodBarras.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCodBarras.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCodBarras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCodBarras.EditorValue = Nothing
        Me.DgvCodBarras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvCodBarras.Location = New System.Drawing.Point(3, 21)
        Me.DgvCodBarras.MarkFormAsModified = True
        Me.DgvCodBarras.Name = "DgvCodBarras"
        Me.DgvCodBarras.ReadOnly = False
        Me.DgvCodBarras.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.RowsDefaultCellStyle.Font = Nothing
        Me.DgvCodBarras.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCodBarras.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Raised
        Me.DgvCodBarras.RowsEditingCellStyle.Font = Nothing
        Me.DgvCodBarras.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCodBarras.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCodBarras.Size = New System.Drawing.Size(850, 130)
        Me.DgvCodBarras.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvCodBarras.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvCodBarras.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvCodBarras.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvCodBarras.TabIndex = 1
        '
        'ClCodBarras
        '
        Me.ClCodBarras.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClCodBarras.ButtonImage = Nothing
        Me.ClCodBarras.ColumnTitle = "Código de Barras"
        Me.ClCodBarras.DataBaseField = "CodBarras"
        Me.ClCodBarras.DataTable = Nothing
        Me.ClCodBarras.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.DefaultCellStyle.Font = Nothing
        Me.ClCodBarras.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarras.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.FillWeight = CType(100, Byte)
        Me.ClCodBarras.IsRequired = True
        Me.ClCodBarras.MaxLenght = 40
        Me.ClCodBarras.Name = "ClCodBarras"
        Me.ClCodBarras.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCodBarras.RelatedForm = Nothing
        DGVTextBoxCell29.DataTable = Nothing
        DGVTextBoxCell29.DataValue = ""
        DGVTextBoxCell29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell29.ShowButton = False
        Me.ClCodBarras.SummaryCell = DGVTextBoxCell29
        Me.ClCodBarras.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.SummaryCellStyle.Font = Nothing
        Me.ClCodBarras.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarras.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarras.ToolTipText = Nothing
        Me.ClCodBarras.Width = 374
        '
        'ClCodBarrasUdMedida
        '
        Me.ClCodBarrasUdMedida.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClCodBarrasUdMedida.ButtonImage = Nothing
        Me.ClCodBarrasUdMedida.ColumnTitle = "Unidad de Medida"
        Me.ClCodBarrasUdMedida.ContentType = Pribeza.WinForms.DbContentType.LiteralString
        Me.ClCodBarrasUdMedida.DataBaseField = "UdMedida"
        Me.ClCodBarrasUdMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.DefaultCellStyle.Font = Nothing
        Me.ClCodBarrasUdMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClCodBarrasUdMedida.FillWeight = CType(100, Byte)
        Me.ClCodBarrasUdMedida.IsRequired = True
        Me.ClCodBarrasUdMedida.Name = "ClCodBarrasUdMedida"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClCodBarrasUdMedida.SummaryCell = DGVComboBoxCell1
        Me.ClCodBarrasUdMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.SummaryCellStyle.Font = Nothing
        Me.ClCodBarrasUdMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUdMedida.ToolTipText = Nothing
        Me.ClCodBarrasUdMedida.Width = 374
        '
        'ClCodBarrasUds
        '
        Me.ClCodBarrasUds.ButtonImage = Nothing
        Me.ClCodBarrasUds.ColumnTitle = "Unidades"
        Me.ClCodBarrasUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCodBarrasUds.DataBaseField = "Unidades"
        Me.ClCodBarrasUds.Decimals = CType(0, Byte)
        Me.ClCodBarrasUds.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCodBarrasUds.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.DefaultCellStyle.Font = Nothing
        Me.ClCodBarrasUds.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.FillWeight = CType(100, Byte)
        Me.ClCodBarrasUds.MaxRangeValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.ClCodBarrasUds.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.ClCodBarrasUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCodBarrasUds.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCodBarrasUds.Name = "ClCodBarrasUds"
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClCodBarrasUds.SummaryCell = DgvNumericCell2
        Me.ClCodBarrasUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCodBarrasUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.SummaryCellStyle.Font = Nothing
        Me.ClCodBarrasUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodBarrasUds.ToolTipText = Nothing
        '
        'TCodBarras
        '
        Me.TCodBarras.MaxIdLenght = CType(8, Byte)
        Me.TCodBarras.QuickMaxRegisters = CType(30, Short)
        Me.TCodBarras.TableName = "CodBarras"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkNoStock)
        Me.Panel1.Controls.Add(Me.RbgObsoleto)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(859, 3)
        Me.Panel1.Name = "Panel1"
        Me.Row02.SetRowSpan(Me.Panel1, 2)
        Me.Panel1.Size = New System.Drawing.Size(154, 148)
        Me.Panel1.TabIndex = 2
        '
        'ChkNoStock
        '
        Me.ChkNoStock.AutoSize = True
        Me.ChkNoStock.DataBaseField = "NoControlStock"
        Me.ChkNoStock.DataBaseValue = False
        Me.ChkNoStock.Location = New System.Drawing.Point(10, 21)
        Me.ChkNoStock.Name = "ChkNoStock"
        Me.ChkNoStock.Size = New System.Drawing.Size(134, 17)
        Me.ChkNoStock.TabIndex = 0
        Me.ChkNoStock.TabStop = False
        Me.ChkNoStock.Text = "No controlar existencia"
        Me.MainToolTip.SetToolTip(Me.ChkNoStock, "Si se marca esta casilla se controlaran las existencias ")
        Me.ChkNoStock.UseVisualStyleBackColor = True
        '
        'RbgObsoleto
        '
        Me.RbgObsoleto.DataBaseField = "Obsoleto"
        RadioBoxGroupItem7.Enabled = True
        RadioBoxGroupItem7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem7.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem7.Text = "NO"
        RadioBoxGroupItem8.Enabled = True
        RadioBoxGroupItem8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem8.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem8.Text = "Descatalogado"
        RadioBoxGroupItem9.Enabled = True
        RadioBoxGroupItem9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem9.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem9.Text = "Obsoleto"
        Me.RbgObsoleto.Items.Add(RadioBoxGroupItem7)
        Me.RbgObsoleto.Items.Add(RadioBoxGroupItem8)
        Me.RbgObsoleto.Items.Add(RadioBoxGroupItem9)
        Me.RbgObsoleto.Location = New System.Drawing.Point(10, 44)
        Me.RbgObsoleto.Name = "RbgObsoleto"
        Me.RbgObsoleto.SelectedIndex = -1
        Me.RbgObsoleto.Size = New System.Drawing.Size(134, 98)
        Me.RbgObsoleto.TabIndex = 1
        Me.RbgObsoleto.TabStop = False
        Me.RbgObsoleto.Text = "Bloqueo Variante"
        Me.MainToolTip.SetToolTip(Me.RbgObsoleto, resources.GetString("RbgObsoleto.ToolTip"))
        '
        'LblTarifas
        '
        Me.LblTarifas.AutoSize = True
        Me.LblTarifas.BackColor = System.Drawing.Color.LightGreen
        Me.LblTarifas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTarifas.ForeColor = System.Drawing.Color.Navy
        Me.LblTarifas.Location = New System.Drawing.Point(3, 208)
        Me.LblTarifas.Name = "LblTarifas"
        Me.LblTarifas.Size = New System.Drawing.Size(1016, 18)
        Me.LblTarifas.TabIndex = 2
        Me.LblTarifas.Text = "Tarifas de venta"
        Me.LblTarifas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvTarifas
        '
        Me.DgvTarifas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvTarifas.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Line
        Me.DgvTarifas.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvTarifas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvTarifas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvTarifas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvTarifas.Columns.Add(Me.ClTarifa)
        Me.DgvTarifas.Columns.Add(Me.ClTarifaNombre)
        Me.DgvTarifas.Columns.Add(Me.ClUdMedida)
        Me.DgvTarifas.Columns.Add(Me.ClCantidad)
        Me.DgvTarifas.Columns.Add(Me.ClPrecio)
        Me.DgvTarifas.Columns.Add(Me.ClDto)
        Me.DgvTarifas.Columns.Add(Me.ClNeto)
        Me.DgvTarifas.Columns.Add(Me.ClMargenPV)
        Me.DgvTarifas.Columns.Add(Me.ClMargenPM)
        Me.DgvTarifas.Columns.Add(Me.ClFechaCambio)
        Me.DgvTarifas.DataTable = Me.TTarifasArt
        Me.DgvTarifas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvTarifas.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Line
        Me.DgvTarifas.DefaultCellStyle.Font = Nothing
        Me.DgvTarifas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvTarifas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTarifas.EditorValue = Nothing
        Me.DgvTarifas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvTarifas.Location = New System.Drawing.Point(3, 229)
        Me.DgvTarifas.MarkFormAsModified = True
        Me.DgvTarifas.Name = "DgvTarifas"
        Me.DgvTarifas.ReadOnly = False
        Me.DgvTarifas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvTarifas.RowsDefaultCellStyle.Font = Nothing
        Me.DgvTarifas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvTarifas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTarifas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvTarifas.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Raised
        Me.DgvTarifas.RowsEditingCellStyle.Font = Nothing
        Me.DgvTarifas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvTarifas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvTarifas.Size = New System.Drawing.Size(1016, 182)
        Me.DgvTarifas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvTarifas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvTarifas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvTarifas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvTarifas.TabIndex = 3
        '
        'ClTarifa
        '
        Me.ClTarifa.AutoFill = True
        Me.ClTarifa.ButtonImage = My.Resources.Resources.Magnify
        Me.ClTarifa.ColumnTitle = "Tarifa"
        Me.ClTarifa.DataBaseField = "Tarifa"
        Me.ClTarifa.DataTable = Me.TTarifas
        Me.ClTarifa.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTarifa.DefaultCellStyle.Font = Nothing
        Me.ClTarifa.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTarifa.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTarifa.FillWeight = CType(100, Byte)
        Me.ClTarifa.IsRequired = True
        Me.ClTarifa.MaxLenght = 2
        Me.ClTarifa.Name = "ClTarifa"
        Me.ClTarifa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation8.FieldName = "Nombre"
        DGVColumnFieldRelation8.RelatedColumn = Me.ClTarifaNombre
        Me.ClTarifa.RelatedFields.Add(DGVColumnFieldRelation8)
        Me.ClTarifa.RelatedForm = GetType(FrmTarifas)
        Me.ClTarifa.ShowButton = True
        DGVTextBoxCell7.DataTable = Nothing
        DGVTextBoxCell7.DataValue = ""
        DGVTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell7.ShowButton = False
        Me.ClTarifa.SummaryCell = DGVTextBoxCell7
        Me.ClTarifa.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTarifa.SummaryCellStyle.Font = Nothing
        Me.ClTarifa.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTarifa.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTarifa.ToolTipText = "Código de tarifa"
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'ClUdMedida
        '
        Me.ClUdMedida.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClUdMedida.ButtonImage = Nothing
        Me.ClUdMedida.ColumnTitle = "Unidad de Medida"
        Me.ClUdMedida.ContentType = Pribeza.WinForms.DbContentType.LiteralString
        Me.ClUdMedida.DataBaseField = "UdMedida"
        Me.ClUdMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DefaultCellStyle.Font = Nothing
        Me.ClUdMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUdMedida.FillWeight = CType(100, Byte)
        Me.ClUdMedida.IsRequired = True
        Me.ClUdMedida.Name = "ClUdMedida"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        Me.ClUdMedida.SummaryCell = DGVComboBoxCell2
        Me.ClUdMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.SummaryCellStyle.Font = Nothing
        Me.ClUdMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdMedida.ToolTipText = "Unidad de medida a la que se aplica la tarifa"
        Me.ClUdMedida.Width = 137
        '
        'ClCantidad
        '
        Me.ClCantidad.ButtonImage = Nothing
        Me.ClCantidad.ColumnTitle = "Unidades"
        Me.ClCantidad.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClCantidad.DataBaseField = "UdsMin"
        Me.ClCantidad.Decimals = CType(0, Byte)
        Me.ClCantidad.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCantidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCantidad.DefaultCellStyle.Font = Nothing
        Me.ClCantidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCantidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCantidad.FillWeight = CType(100, Byte)
        Me.ClCantidad.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClCantidad.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClCantidad.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCantidad.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClCantidad.Name = "ClCantidad"
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        Me.ClCantidad.SummaryCell = DgvNumericCell6
        Me.ClCantidad.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClCantidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCantidad.SummaryCellStyle.Font = Nothing
        Me.ClCantidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCantidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCantidad.ToolTipText = "Unidades mínimas para acceder a la tarifa"
        '
        'ClPrecio
        '
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "PVP"
        Me.ClPrecio.Decimals = CType(0, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell7
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de venta / compra que se aplica a la tarifa"
        '
        'ClDto
        '
        Me.ClDto.ButtonImage = Nothing
        Me.ClDto.ColumnTitle = "Descuento"
        Me.ClDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto.DataBaseField = "DTO"
        Me.ClDto.Decimals = CType(2, Byte)
        Me.ClDto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto.DefaultCellStyle.Font = Nothing
        Me.ClDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto.FillWeight = CType(100, Byte)
        Me.ClDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto.Name = "ClDto"
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(0, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.ShowButton = False
        Me.ClDto.SummaryCell = DgvNumericCell8
        Me.ClDto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto.SummaryCellStyle.Font = Nothing
        Me.ClDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto.ToolTipText = "Descuento que se aplica a la tarifa"
        Me.ClDto.Width = 80
        '
        'ClNeto
        '
        Me.ClNeto.ButtonImage = Nothing
        Me.ClNeto.ColumnTitle = "Precio Neto"
        Me.ClNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClNeto.DataBaseField = Nothing
        Me.ClNeto.Decimals = CType(0, Byte)
        Me.ClNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.Font = Nothing
        Me.ClNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.FillWeight = CType(100, Byte)
        Me.ClNeto.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClNeto.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClNeto.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClNeto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClNeto.Name = "ClNeto"
        Me.ClNeto.ReadOnly = True
        DgvNumericCell9.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.Decimals = CType(0, Byte)
        DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell9.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell9.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell9
        Me.ClNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Precio de venta / compra neto (precio - dto)"
        '
        'ClMargenPV
        '
        Me.ClMargenPV.ButtonImage = Nothing
        Me.ClMargenPV.ColumnTitle = "%Margen PV"
        Me.ClMargenPV.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMargenPV.DataBaseField = Nothing
        Me.ClMargenPV.Decimals = CType(2, Byte)
        Me.ClMargenPV.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMargenPV.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMargenPV.DefaultCellStyle.Font = Nothing
        Me.ClMargenPV.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMargenPV.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMargenPV.FillWeight = CType(100, Byte)
        Me.ClMargenPV.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClMargenPV.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClMargenPV.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClMargenPV.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClMargenPV.Name = "ClMargenPV"
        Me.ClMargenPV.ReadOnly = True
        DgvNumericCell10.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.Decimals = CType(0, Byte)
        DgvNumericCell10.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell10.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.ShowButton = False
        Me.ClMargenPV.SummaryCell = DgvNumericCell10
        Me.ClMargenPV.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMargenPV.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMargenPV.SummaryCellStyle.Font = Nothing
        Me.ClMargenPV.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMargenPV.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMargenPV.ToolTipText = "Margen sobre precio de coste calculado sobre el precio de venta"
        Me.ClMargenPV.Width = 80
        '
        'ClMargenPM
        '
        Me.ClMargenPM.ButtonImage = Nothing
        Me.ClMargenPM.ColumnTitle = "%Margen PM"
        Me.ClMargenPM.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMargenPM.DataBaseField = Nothing
        Me.ClMargenPM.Decimals = CType(2, Byte)
        Me.ClMargenPM.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMargenPM.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMargenPM.DefaultCellStyle.Font = Nothing
        Me.ClMargenPM.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMargenPM.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMargenPM.FillWeight = CType(100, Byte)
        Me.ClMargenPM.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClMargenPM.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClMargenPM.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClMargenPM.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClMargenPM.Name = "ClMargenPM"
        Me.ClMargenPM.ReadOnly = True
        DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.Decimals = CType(0, Byte)
        DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell11.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.ShowButton = False
        Me.ClMargenPM.SummaryCell = DgvNumericCell11
        Me.ClMargenPM.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClMargenPM.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMargenPM.SummaryCellStyle.Font = Nothing
        Me.ClMargenPM.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMargenPM.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMargenPM.ToolTipText = "Margen sobre precio de coste calculado sobre el precio medio de compra"
        Me.ClMargenPM.Width = 80
        '
        'ClFechaCambio
        '
        Me.ClFechaCambio.ButtonImage = Nothing
        Me.ClFechaCambio.ColumnTitle = "Fecha Cambio"
        Me.ClFechaCambio.DataBaseField = "FechaUltimoCambio"
        Me.ClFechaCambio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaCambio.DefaultCellStyle.Font = Nothing
        Me.ClFechaCambio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaCambio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaCambio.FillWeight = CType(100, Byte)
        Me.ClFechaCambio.Name = "ClFechaCambio"
        Me.ClFechaCambio.ReadOnly = True
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClFechaCambio.SummaryCell = DGVDatePickerCell1
        Me.ClFechaCambio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaCambio.SummaryCellStyle.Font = Nothing
        Me.ClFechaCambio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaCambio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaCambio.ToolTipText = "Fecha en la que se ha modificado la tarifa por última vez." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En caso de tarifas nuevas, " & _
            "fecha de creación de la misma."
        '
        'TTarifasArt
        '
        Me.TTarifasArt.MaxIdLenght = CType(10, Byte)
        Me.TTarifasArt.QuickMaxRegisters = CType(30, Short)
        Me.TTarifasArt.TableName = "TarifasArt"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Empty
        Me.TextBox3.DataBaseField = Nothing
        Me.TextBox3.DataBaseValue = ""
        Me.TextBox3.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextBox3.FocusedBackColor = System.Drawing.Color.Empty
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox3.Location = New System.Drawing.Point(182, 26)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TextBox3.RelatedForm = Nothing
        Me.TextBox3.RelatedTable = Nothing
        Me.TextBox3.Size = New System.Drawing.Size(87, 20)
        Me.TextBox3.TabIndex = 10
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Empty
        Me.TextBox1.DataBaseField = Nothing
        Me.TextBox1.DataBaseValue = ""
        Me.TextBox1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextBox1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox1.Location = New System.Drawing.Point(77, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TextBox1.RelatedForm = Nothing
        Me.TextBox1.RelatedTable = Nothing
        Me.TextBox1.Size = New System.Drawing.Size(45, 20)
        Me.TextBox1.TabIndex = 10
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Empty
        Me.TextBox2.DataBaseField = Nothing
        Me.TextBox2.DataBaseValue = ""
        Me.TextBox2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextBox2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox2.Location = New System.Drawing.Point(220, 22)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TextBox2.RelatedForm = Nothing
        Me.TextBox2.RelatedTable = Nothing
        Me.TextBox2.Size = New System.Drawing.Size(85, 20)
        Me.TextBox2.TabIndex = 11
        '
        'TextBox4
        '
        Me.TextBox4.AutoFill = True
        Me.TextBox4.BackColor = System.Drawing.Color.Empty
        Me.TextBox4.DataBaseField = Nothing
        Me.TextBox4.DataBaseValue = ""
        Me.TextBox4.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextBox4.FocusedBackColor = System.Drawing.Color.Empty
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox4.Location = New System.Drawing.Point(62, 23)
        Me.TextBox4.MaxLength = 3
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TextBox4.RelatedForm = Nothing
        Me.TextBox4.RelatedTable = Nothing
        Me.TextBox4.Size = New System.Drawing.Size(83, 20)
        Me.TextBox4.TabIndex = 10
        '
        'TVariantes
        '
        Me.TVariantes.EnsureUpdate = True
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        '
        'DlgVariantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1022, 445)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TVariantes
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "DlgVariantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Variantes de artículo"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        CType(Me.DgvCodBarras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DgvTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblArticulo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtArticulo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblComision As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombreArticulo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TextBox3 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TextBox1 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TextBox2 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TextBox4 As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblVariante As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtVariante As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblNombreArticulo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Friend WithEvents TVariantes As FENLEREN.Data.Maestros.Articulos.Variantes
    Friend WithEvents TCodBarras As FENLEREN.Data.Maestros.Articulos.CodBarras
    Friend WithEvents TTarifas As FENLEREN.Data.Maestros.Articulos.Tarifas
    Friend WithEvents TTarifasArt As FENLEREN.Data.Maestros.Articulos.TarifasArt
    Friend WithEvents TxtComision As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodBarras As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvCodBarras As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RbgObsoleto As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents ChkNoStock As Pribeza.WinForms.CheckBox
    Friend WithEvents LblTarifas As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvTarifas As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClCodBarras As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCodBarrasUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClCodBarrasUds As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClTarifa As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClTarifaNombre As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClUdMedida As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClCantidad As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPrecio As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClDto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClNeto As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMargenPV As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClMargenPM As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClFechaCambio As Pribeza.WinForms.DGVDatePickerColumn
    Friend WithEvents TxtFechaCreacion As FENLEREN.Windows.BaseControls.DatePicker
    Friend WithEvents LblFechaCreacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblReferencia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtReferencia As FENLEREN.Windows.BaseControls.TextBox

End Class
End Namespace
