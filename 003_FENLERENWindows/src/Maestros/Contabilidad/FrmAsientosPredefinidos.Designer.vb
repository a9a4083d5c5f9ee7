Imports System.ComponentModel
Imports Pribeza.Language
Imports System.Drawing
Imports FENLEREN.Data
Imports FENLEREN.Windows.Components

Namespace Maestros.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<BlockableForm("Maestros Contables", "Asientos Predefinidos")> _
Partial Class FrmAsientosPredefinidos
    Inherits BaseWindow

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
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DGVTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAsientosPredefinidos))
        Me.ClNombreCuenta = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClNombreCcoste = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TCuentas = New FENLEREN.Data.Maestros.Contabilidad.PGC
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste
        Me.TLineasAsientosPredefinidos = New FENLEREN.Data.Movimientos.Contabilidad.LineasAsientosPredefinidos
        Me.TAsientosPredefinidos = New FENLEREN.Data.Maestros.Contabilidad.AsientosPredefinidos
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox
        Me.lblObservaciones = New FENLEREN.Windows.BaseControls.Label
        Me.Row00 = New System.Windows.Forms.TableLayoutPanel
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox
        Me.DgvLAsientoPredefinido = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClIdl = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClConcepto = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClCboPrefijo = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClCuenta = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClCentroCoste = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClDebeHaber = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClFormula = New Pribeza.WinForms.DGVTextBoxColumn
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row00.SuspendLayout()
        Me.Row01.SuspendLayout()
        CType(Me.DgvLAsientoPredefinido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClNombreCuenta
        '
        Me.ClNombreCuenta.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWeight
        Me.ClNombreCuenta.ButtonImage = Nothing
        Me.ClNombreCuenta.ColumnTitle = "Descripción Cuenta"
        Me.ClNombreCuenta.DataBaseField = Nothing
        Me.ClNombreCuenta.DataTable = Nothing
        Me.ClNombreCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.DefaultCellStyle.Font = Nothing
        Me.ClNombreCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.FillWeight = CType(100, Byte)
        Me.ClNombreCuenta.IsRequired = True
        Me.ClNombreCuenta.Name = "ClNombreCuenta"
        Me.ClNombreCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCuenta.ReadOnly = True
        Me.ClNombreCuenta.RelatedForm = Nothing
        Me.ClNombreCuenta.ShowSummaryCell = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClNombreCuenta.SummaryCell = DGVTextBoxCell1
        Me.ClNombreCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.SummaryCellStyle.Font = Nothing
        Me.ClNombreCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCuenta.ToolTipText = "Nombre de la cuenta contable"
        Me.ClNombreCuenta.Width = 81
        '
        'ClNombreCcoste
        '
        Me.ClNombreCcoste.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWeight
        Me.ClNombreCcoste.ButtonImage = Nothing
        Me.ClNombreCcoste.ColumnTitle = "Descripción Centro Coste"
        Me.ClNombreCcoste.DataBaseField = Nothing
        Me.ClNombreCcoste.DataTable = Nothing
        Me.ClNombreCcoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.DefaultCellStyle.Font = Nothing
        Me.ClNombreCcoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.FillWeight = CType(100, Byte)
        Me.ClNombreCcoste.Name = "ClNombreCcoste"
        Me.ClNombreCcoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreCcoste.ReadOnly = True
        Me.ClNombreCcoste.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClNombreCcoste.SummaryCell = DGVTextBoxCell2
        Me.ClNombreCcoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.SummaryCellStyle.Font = Nothing
        Me.ClNombreCcoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreCcoste.ToolTipText = "Descripción del Centro de coste"
        Me.ClNombreCcoste.Width = 82
        '
        'TCuentas
        '
        Me.TCuentas.FixedLenght = False
        Me.TCuentas.MaxIdLenght = CType(0, Byte)
        Me.TCuentas.TableName = "PGC"
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.TableName = "CCoste"
        '
        'TLineasAsientosPredefinidos
        '
        Me.TLineasAsientosPredefinidos.MaxIdLenght = CType(10, Byte)
        Me.TLineasAsientosPredefinidos.TableName = "LineasAsientosPredefinidos"
        '
        'TAsientosPredefinidos
        '
        Me.TAsientosPredefinidos.EnsureUpdate = True
        Me.TAsientosPredefinidos.MaxIdLenght = CType(6, Byte)
        Me.TAsientosPredefinidos.TableName = "AsientosPredefinidos"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row02, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row00, 0, 0)
        Me.MainLayout.Controls.Add(Me.DgvLAsientoPredefinido, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.Padding = New System.Windows.Forms.Padding(5)
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.Size = New System.Drawing.Size(680, 331)
        Me.MainLayout.TabIndex = 1
        '
        'Row02
        '
        Me.Row02.ColumnCount = 1
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.Controls.Add(Me.TxtObservaciones, 0, 1)
        Me.Row02.Controls.Add(Me.lblObservaciones, 0, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(8, 246)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(664, 80)
        Me.Row02.TabIndex = 2
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = ""
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservaciones.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservaciones.Location = New System.Drawing.Point(3, 21)
        Me.TxtObservaciones.MaxLength = 0
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(658, 56)
        Me.TxtObservaciones.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Observaciones del asiento predefinido")
        '
        'lblObservaciones
        '
        Me.lblObservaciones.AutoSize = True
        Me.lblObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.lblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.lblObservaciones.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(658, 15)
        Me.lblObservaciones.TabIndex = 0
        Me.lblObservaciones.Text = "Observaciones"
        Me.lblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row00
        '
        Me.Row00.ColumnCount = 1
        Me.Row00.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row00.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row00.Controls.Add(Me.Row01, 0, 0)
        Me.Row00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row00.Location = New System.Drawing.Point(5, 9)
        Me.Row00.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Row00.Name = "Row00"
        Me.Row00.RowCount = 1
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.Row00.Size = New System.Drawing.Size(670, 46)
        Me.Row00.TabIndex = 0
        '
        'Row01
        '
        Me.Row01.ColumnCount = 2
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblDescripcion, 1, 0)
        Me.Row01.Controls.Add(Me.TxtDescripcion, 1, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(664, 46)
        Me.Row01.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(104, 15)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Codigo"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = False
        Me.IdTxt.AcceptsTab = False
        Me.IdTxt.AutoCompleteCustomSource = False
        Me.IdTxt.AutoCompleteMode = False
        Me.IdTxt.AutoCompleteSource = False
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = False
        Me.IdTxt.Location = New System.Drawing.Point(3, 21)
        Me.IdTxt.MaxLength = 6
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(104, 20)
        Me.IdTxt.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Número de Asiento Predefinido")
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(113, 3)
        Me.LblDescripcion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(548, 15)
        Me.LblDescripcion.TabIndex = 2
        Me.LblDescripcion.Text = "Descripcion"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDescripcion.DataBaseField = "Descripcion"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.Location = New System.Drawing.Point(113, 21)
        Me.TxtDescripcion.MaxLength = 200
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(548, 20)
        Me.TxtDescripcion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción del asiento predefinido")
        '
        'DgvLAsientoPredefinido
        '
        Me.DgvLAsientoPredefinido.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvLAsientoPredefinido.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvLAsientoPredefinido.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvLAsientoPredefinido.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvLAsientoPredefinido.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvLAsientoPredefinido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClIdl)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClConcepto)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClCboPrefijo)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClCuenta)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClNombreCuenta)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClCentroCoste)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClNombreCcoste)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClDebeHaber)
        Me.DgvLAsientoPredefinido.Columns.Add(Me.ClFormula)
        Me.DgvLAsientoPredefinido.DataTable = Me.TLineasAsientosPredefinidos
        Me.DgvLAsientoPredefinido.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvLAsientoPredefinido.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvLAsientoPredefinido.DefaultCellStyle.Font = Nothing
        Me.DgvLAsientoPredefinido.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvLAsientoPredefinido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvLAsientoPredefinido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvLAsientoPredefinido.EditorValue = Nothing
        Me.DgvLAsientoPredefinido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvLAsientoPredefinido.Location = New System.Drawing.Point(11, 58)
        Me.DgvLAsientoPredefinido.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.DgvLAsientoPredefinido.MarkFormAsModified = True
        Me.DgvLAsientoPredefinido.Name = "DgvLAsientoPredefinido"
        Me.DgvLAsientoPredefinido.ReadOnly = False
        Me.DgvLAsientoPredefinido.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvLAsientoPredefinido.RowsDefaultCellStyle.Font = Nothing
        Me.DgvLAsientoPredefinido.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvLAsientoPredefinido.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvLAsientoPredefinido.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvLAsientoPredefinido.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Dotted
        Me.DgvLAsientoPredefinido.RowsEditingCellStyle.Font = Nothing
        Me.DgvLAsientoPredefinido.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvLAsientoPredefinido.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvLAsientoPredefinido.Size = New System.Drawing.Size(658, 185)
        Me.DgvLAsientoPredefinido.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvLAsientoPredefinido.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvLAsientoPredefinido.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvLAsientoPredefinido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvLAsientoPredefinido.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.DgvLAsientoPredefinido, "Líneas del movimiento")
        '
        'ClIdl
        '
        Me.ClIdl.AutoFill = True
        Me.ClIdl.ButtonImage = Nothing
        Me.ClIdl.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClIdl.ColumnTitle = "ID"
        Me.ClIdl.DataBaseField = "IDL"
        Me.ClIdl.DataTable = Nothing
        Me.ClIdl.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIdl.DefaultCellStyle.Font = Nothing
        Me.ClIdl.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIdl.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIdl.FillWeight = CType(100, Byte)
        Me.ClIdl.IsRequired = True
        Me.ClIdl.MaxLenght = 2
        Me.ClIdl.Name = "ClIdl"
        Me.ClIdl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIdl.RelatedForm = Nothing
        Me.ClIdl.ShowSummaryCell = True
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClIdl.SummaryCell = DGVTextBoxCell3
        Me.ClIdl.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIdl.SummaryCellStyle.Font = Nothing
        Me.ClIdl.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIdl.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIdl.ToolTipText = " Identificador de línea (ID)"
        Me.ClIdl.Width = 45
        '
        'ClConcepto
        '
        Me.ClConcepto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWeight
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
        Me.ClConcepto.MaxLenght = 200
        Me.ClConcepto.Name = "ClConcepto"
        Me.ClConcepto.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = Nothing
        DGVColumnFieldRelation1.RelatedColumn = Nothing
        Me.ClConcepto.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClConcepto.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClConcepto.SummaryCell = DGVTextBoxCell4
        Me.ClConcepto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.Font = Nothing
        Me.ClConcepto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClConcepto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClConcepto.ToolTipText = "Comentario a usar en el asiento"
        Me.ClConcepto.Width = 82
        '
        'ClCboPrefijo
        '
        Me.ClCboPrefijo.ButtonImage = Nothing
        Me.ClCboPrefijo.CanDelete = False
        Me.ClCboPrefijo.ColumnTitle = "Prefijo"
        Me.ClCboPrefijo.ContentType = Pribeza.WinForms.DbContentType.Boolean
        Me.ClCboPrefijo.DataBaseField = "Prefijo"
        Me.ClCboPrefijo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCboPrefijo.DefaultCellStyle.Font = Nothing
        Me.ClCboPrefijo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCboPrefijo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCboPrefijo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClCboPrefijo.FillWeight = CType(100, Byte)
        Me.ClCboPrefijo.IsRequired = True
        Me.ClCboPrefijo.Items.Add("NO")
        Me.ClCboPrefijo.Items.Add("SI")
        Me.ClCboPrefijo.Name = "ClCboPrefijo"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClCboPrefijo.SummaryCell = DGVComboBoxCell1
        Me.ClCboPrefijo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCboPrefijo.SummaryCellStyle.Font = Nothing
        Me.ClCboPrefijo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCboPrefijo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCboPrefijo.ToolTipText = "¿La cuenta contable se usará como prefijo?"
        Me.ClCboPrefijo.Width = 45
        '
        'ClCuenta
        '
        Me.ClCuenta.AutoFill = True
        Me.ClCuenta.ButtonImage = My.Resources.Resources.Magnify
        Me.ClCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCuenta.ColumnTitle = "Cuenta"
        Me.ClCuenta.DataBaseField = "Cuenta"
        Me.ClCuenta.DataTable = Me.TCuentas
        Me.ClCuenta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.Font = Nothing
        Me.ClCuenta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.FillWeight = CType(100, Byte)
        Me.ClCuenta.IsRequired = True
        Me.ClCuenta.MaxLenght = 12
        Me.ClCuenta.Name = "ClCuenta"
        Me.ClCuenta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClNombreCuenta
        Me.ClCuenta.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.ClCuenta.ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClCuenta.SummaryCell = DGVTextBoxCell5
        Me.ClCuenta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.Font = Nothing
        Me.ClCuenta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCuenta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCuenta.ToolTipText = "Nº de Cuenta Contable a utilizar"
        Me.ClCuenta.Width = 110
        '
        'ClCentroCoste
        '
        Me.ClCentroCoste.ButtonImage = My.Resources.Resources.Magnify
        Me.ClCentroCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClCentroCoste.ColumnTitle = "C.C."
        Me.ClCentroCoste.DataBaseField = "CCoste"
        Me.ClCentroCoste.DataTable = Me.TCCoste
        Me.ClCentroCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCentroCoste.DefaultCellStyle.Font = Nothing
        Me.ClCentroCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCentroCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCentroCoste.FillWeight = CType(100, Byte)
        Me.ClCentroCoste.MaxLenght = 4
        Me.ClCentroCoste.Name = "ClCentroCoste"
        Me.ClCentroCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation3.FieldName = "Nombre"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClNombreCcoste
        Me.ClCentroCoste.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClCentroCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.ClCentroCoste.ShowButton = True
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClCentroCoste.SummaryCell = DGVTextBoxCell6
        Me.ClCentroCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCentroCoste.SummaryCellStyle.Font = Nothing
        Me.ClCentroCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCentroCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCentroCoste.ToolTipText = "Centro de coste a usar en el asiento"
        Me.ClCentroCoste.Width = 70
        '
        'ClDebeHaber
        '
        Me.ClDebeHaber.ButtonImage = Nothing
        Me.ClDebeHaber.CanDelete = False
        Me.ClDebeHaber.ColumnTitle = "D/H"
        Me.ClDebeHaber.ContentType = Pribeza.WinForms.DbContentType.Boolean
        Me.ClDebeHaber.DataBaseField = "DebeHaber"
        Me.ClDebeHaber.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebeHaber.DefaultCellStyle.Font = Nothing
        Me.ClDebeHaber.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebeHaber.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebeHaber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClDebeHaber.FillWeight = CType(100, Byte)
        Me.ClDebeHaber.IsRequired = True
        Me.ClDebeHaber.Items.Add("Debe")
        Me.ClDebeHaber.Items.Add("Haber")
        Me.ClDebeHaber.Name = "ClDebeHaber"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        Me.ClDebeHaber.SummaryCell = DGVComboBoxCell2
        Me.ClDebeHaber.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebeHaber.SummaryCellStyle.Font = Nothing
        Me.ClDebeHaber.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebeHaber.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebeHaber.ToolTipText = "¿El importe va al debe o al haber?"
        Me.ClDebeHaber.Width = 60
        '
        'ClFormula
        '
        Me.ClFormula.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWeight
        Me.ClFormula.ButtonImage = Nothing
        Me.ClFormula.ColumnTitle = "Formula"
        Me.ClFormula.DataBaseField = "Formula"
        Me.ClFormula.DataTable = Nothing
        Me.ClFormula.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFormula.DefaultCellStyle.Font = Nothing
        Me.ClFormula.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFormula.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFormula.FillWeight = CType(100, Byte)
        Me.ClFormula.MaxLenght = 200
        Me.ClFormula.Name = "ClFormula"
        Me.ClFormula.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFormula.RelatedForm = Nothing
        DGVTextBoxCell7.DataTable = Nothing
        DGVTextBoxCell7.DataValue = ""
        DGVTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell7.ShowButton = False
        Me.ClFormula.SummaryCell = DGVTextBoxCell7
        Me.ClFormula.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFormula.SummaryCellStyle.Font = Nothing
        Me.ClFormula.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFormula.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFormula.ToolTipText = "Fórmula de cálculo"
        Me.ClFormula.Width = 81
        '
        'FrmAsientosPredefinidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(680, 362)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TAsientosPredefinidos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.MinimumSize = New System.Drawing.Size(696, 401)
        Me.Name = "FrmAsientosPredefinidos"
        Me.Text = "Asientos Predefinidos"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row00.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        CType(Me.DgvLAsientoPredefinido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TAsientosPredefinidos As FENLEREN.Data.Maestros.Contabilidad.AsientosPredefinidos
    Friend WithEvents TLineasAsientosPredefinidos As FENLEREN.Data.Movimientos.Contabilidad.LineasAsientosPredefinidos
    Friend WithEvents TCuentas As FENLEREN.Data.Maestros.Contabilidad.PGC
    Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblObservaciones As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Row00 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents DgvLAsientoPredefinido As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClIdl As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClConcepto As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCboPrefijo As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreCuenta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClCentroCoste As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreCcoste As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClDebeHaber As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents ClFormula As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TxtObservaciones As FENLEREN.Windows.BaseControls.TextBox

End Class
End Namespace
