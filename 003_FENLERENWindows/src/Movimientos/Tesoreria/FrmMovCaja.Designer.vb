Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMovCaja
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
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMovCaja))
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblObservaciones = New FENLEREN.Windows.BaseControls.Label()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.CmdBuscaVendedor = New Pribeza.WinForms.SearchButton()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblConcepto = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbConcepto = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LbLCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbCaja = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTipo = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Lblimporte = New FENLEREN.Windows.BaseControls.Label()
        Me.TMovsCaja = New FENLEREN.Data.Movimientos.Tesoreria.MovsCaja()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreVendedor
        '
        Me.TxtNombreVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.DataBaseField = Nothing
        Me.TxtNombreVendedor.DataBaseValue = ""
        Me.TxtNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(348, 23)
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(524, 20)
        Me.TxtNombreVendedor.TabIndex = 8
        Me.TxtNombreVendedor.TabStop = False
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.TxtObservaciones, 0, 3)
        Me.MainLayout.Controls.Add(Me.LblObservaciones, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(881, 505)
        Me.MainLayout.TabIndex = 1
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
        Me.TxtObservaciones.Location = New System.Drawing.Point(3, 123)
        Me.TxtObservaciones.MaxLength = 500
        Me.TxtObservaciones.Multiline = True
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservaciones.RelatedForm = Nothing
        Me.TxtObservaciones.RelatedTable = Nothing
        Me.TxtObservaciones.Size = New System.Drawing.Size(875, 379)
        Me.TxtObservaciones.TabIndex = 3
        '
        'LblObservaciones
        '
        Me.LblObservaciones.AutoSize = True
        Me.LblObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservaciones.Location = New System.Drawing.Point(3, 100)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(875, 20)
        Me.LblObservaciones.TabIndex = 2
        Me.LblObservaciones.Text = "Observaciones"
        Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.LblVendedor, 2, 0)
        Me.Row01.Controls.Add(Me.LblNombreVendedor, 4, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.TxtVendedor, 2, 1)
        Me.Row01.Controls.Add(Me.CmdBuscaVendedor, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreVendedor, 4, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row01.Size = New System.Drawing.Size(875, 46)
        Me.Row01.TabIndex = 0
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(114, 20)
        Me.TxtCodigo.TabIndex = 1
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
        Me.LblFecha.Location = New System.Drawing.Point(123, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 20)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(243, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(74, 20)
        Me.LblVendedor.TabIndex = 4
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(348, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(524, 20)
        Me.LblNombreVendedor.TabIndex = 7
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = "Vendedor"
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.IsRequired = True
        Me.TxtVendedor.Location = New System.Drawing.Point(243, 23)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation17.FieldName = "Nombre"
        FieldRelation17.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation17)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 5
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(321, 23)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaVendedor.TabIndex = 6
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.Row02.Controls.Add(Me.LblConcepto, 2, 0)
        Me.Row02.Controls.Add(Me.CmbConcepto, 2, 1)
        Me.Row02.Controls.Add(Me.LbLCaja, 0, 0)
        Me.Row02.Controls.Add(Me.CmbCaja, 0, 1)
        Me.Row02.Controls.Add(Me.LblTipo, 1, 0)
        Me.Row02.Controls.Add(Me.CmbTipo, 1, 1)
        Me.Row02.Controls.Add(Me.TxtImporte, 3, 1)
        Me.Row02.Controls.Add(Me.Lblimporte, 3, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 51)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row02.Size = New System.Drawing.Size(875, 48)
        Me.Row02.TabIndex = 1
        '
        'LblConcepto
        '
        Me.LblConcepto.AutoSize = True
        Me.LblConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.LblConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblConcepto.Location = New System.Drawing.Point(326, 0)
        Me.LblConcepto.Name = "LblConcepto"
        Me.LblConcepto.Size = New System.Drawing.Size(421, 20)
        Me.LblConcepto.TabIndex = 4
        Me.LblConcepto.Text = "Concepto"
        Me.LblConcepto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbConcepto
        '
        Me.CmbConcepto.BackColor = System.Drawing.Color.Empty
        Me.CmbConcepto.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.CmbConcepto.DataBaseField = "Concepto"
        Me.CmbConcepto.DataBaseValue = ""
        Me.CmbConcepto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbConcepto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbConcepto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbConcepto.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbConcepto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbConcepto.FormattingEnabled = True
        Me.CmbConcepto.Location = New System.Drawing.Point(326, 23)
        Me.CmbConcepto.Name = "CmbConcepto"
        Me.CmbConcepto.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmConceptos)
        Me.CmbConcepto.Size = New System.Drawing.Size(421, 21)
        Me.CmbConcepto.TabIndex = 5
        '
        'LbLCaja
        '
        Me.LbLCaja.AutoSize = True
        Me.LbLCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LbLCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbLCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbLCaja.Location = New System.Drawing.Point(3, 0)
        Me.LbLCaja.Name = "LbLCaja"
        Me.LbLCaja.Size = New System.Drawing.Size(177, 20)
        Me.LbLCaja.TabIndex = 0
        Me.LbLCaja.Text = "Caja"
        Me.LbLCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbCaja
        '
        Me.CmbCaja.BackColor = System.Drawing.Color.Empty
        Me.CmbCaja.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.CmbCaja.DataBaseField = "Caja"
        Me.CmbCaja.DataBaseValue = ""
        Me.CmbCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbCaja.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbCaja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbCaja.FormattingEnabled = True
        Me.CmbCaja.Items.AddRange(New Object() {"Ingreso", "Gasto"})
        Me.CmbCaja.Location = New System.Drawing.Point(3, 23)
        Me.CmbCaja.Name = "CmbCaja"
        Me.CmbCaja.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.CmbCaja.Size = New System.Drawing.Size(177, 21)
        Me.CmbCaja.TabIndex = 1
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipo.Location = New System.Drawing.Point(186, 0)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(134, 20)
        Me.LblTipo.TabIndex = 2
        Me.LblTipo.Text = "Tipo Movimiento"
        Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipo
        '
        Me.CmbTipo.BackColor = System.Drawing.Color.Empty
        Me.CmbTipo.ContentType = Pribeza.WinForms.DbContentType.Boolean
        Me.CmbTipo.DataBaseField = "TipoMovimiento"
        Me.CmbTipo.DataBaseValue = -1
        Me.CmbTipo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipo.FormattingEnabled = True
        Me.CmbTipo.Items.AddRange(New Object() {"Ingreso", "Salida"})
        Me.CmbTipo.Location = New System.Drawing.Point(186, 23)
        Me.CmbTipo.Name = "CmbTipo"
        Me.CmbTipo.RelatedForm = Nothing
        Me.CmbTipo.Size = New System.Drawing.Size(134, 21)
        Me.CmbTipo.TabIndex = 3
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
        Me.TxtImporte.Location = New System.Drawing.Point(753, 23)
        Me.TxtImporte.MaxLength = 10
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Size = New System.Drawing.Size(119, 20)
        Me.TxtImporte.TabIndex = 7
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Lblimporte
        '
        Me.Lblimporte.AutoSize = True
        Me.Lblimporte.BackColor = System.Drawing.SystemColors.Control
        Me.Lblimporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lblimporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblimporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblimporte.Location = New System.Drawing.Point(753, 0)
        Me.Lblimporte.Name = "Lblimporte"
        Me.Lblimporte.Size = New System.Drawing.Size(119, 20)
        Me.Lblimporte.TabIndex = 6
        Me.Lblimporte.Text = "Importe"
        Me.Lblimporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TMovsCaja
        '
        Me.TMovsCaja.Fecha = New Date(2021, 8, 5, 0, 0, 0, 0)
        Me.TMovsCaja.MaxIdLenght = CType(10, Byte)
        Me.TMovsCaja.QuickMaxRegisters = CType(30, Short)
        Me.TMovsCaja.TableName = "MovsCaja"
        '
        'FrmMovCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 536)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TMovsCaja
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmMovCaja"
        Me.Text = "Movimientos de Caja"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents LblCodigo As BaseControls.Label
    Friend WithEvents TxtCodigo As BaseControls.IDTextBox
    Friend WithEvents LblTipo As BaseControls.Label
    Friend WithEvents CmbTipo As BaseControls.ComboBox
    Friend WithEvents Lblimporte As BaseControls.Label
    Friend WithEvents TxtImporte As BaseControls.NumericTextBox
    Friend WithEvents LblConcepto As BaseControls.Label
    Friend WithEvents LblObservaciones As BaseControls.Label
    Friend WithEvents CmbConcepto As BaseControls.ComboBox
    Friend WithEvents TxtObservaciones As BaseControls.TextBox
    Friend WithEvents TMovsCaja As FENLEREN.Data.Movimientos.Tesoreria.MovsCaja
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents LblVendedor As BaseControls.Label
    Friend WithEvents LblNombreVendedor As BaseControls.Label
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents TxtVendedor As BaseControls.TextBox
    Friend WithEvents TxtNombreVendedor As BaseControls.TextBox
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Friend WithEvents CmdBuscaVendedor As Pribeza.WinForms.SearchButton
    Friend WithEvents Row02 As TableLayoutPanel
    Friend WithEvents LbLCaja As BaseControls.Label
    Friend WithEvents CmbCaja As BaseControls.ComboBox
End Class
End Namespace
