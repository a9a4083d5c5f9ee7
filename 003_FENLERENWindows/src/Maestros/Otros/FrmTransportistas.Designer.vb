Namespace Maestros.Otros
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTransportistas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTransportistas))
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Me.TTransportistas = New FENLEREN.Data.Maestros.Otros.Transportistas
        Me.TMatriculas = New FENLEREN.Data.Maestros.Otros.Matriculas
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.MainLayOut = New System.Windows.Forms.TableLayoutPanel
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.lblID = New FENLEREN.Windows.BaseControls.Label
        Me.lblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.txtID = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.txtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.lblNIF = New FENLEREN.Windows.BaseControls.Label
        Me.txtNIF = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtWeb = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTelfs = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblWeb = New FENLEREN.Windows.BaseControls.Label
        Me.LblFax = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label
        Me.dgvTitleMatriculas = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.dgvMatriculas = New FENLEREN.Windows.BaseControls.DataGridView
        Me.clMatricula = New Pribeza.WinForms.DGVTextBoxColumn
        Me.clConductor = New Pribeza.WinForms.DGVTextBoxColumn
        Me.clTelefono = New Pribeza.WinForms.DGVTextBoxColumn
        Me.DgvTitle1 = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.DataGridView1 = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClPesoMinimo = New Pribeza.WinForms.DGVNumericColumn
        Me.ClPrecioTarifa = New Pribeza.WinForms.DGVNumericColumn
        Me.ClTipoTarifa = New Pribeza.WinForms.DGVComboBoxColumn
        Me.TTarifaTranportes = New FENLEREN.Data.Maestros.Otros.TarifaTranportes
        Me.tabObservaciones = New System.Windows.Forms.TabPage
        Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox
        Me.tabDocumentación = New System.Windows.Forms.TabPage
        Me.DocumentControl1 = New FENLEREN.Windows.BaseControls.DocumentControl
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.MainLayOut.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        CType(Me.dgvMatriculas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabObservaciones.SuspendLayout()
        Me.tabDocumentación.SuspendLayout()
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TTransportistas
        '
        Me.TTransportistas.EnsureUpdate = True
        Me.TTransportistas.MaxIdLenght = CType(6, Byte)
        Me.TTransportistas.TableName = "Transportistas"
        '
        'TMatriculas
        '
        Me.TMatriculas.MaxIdLenght = CType(6, Byte)
        Me.TMatriculas.TableName = "Matriculas"
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabGeneral)
        Me.tabControl.Controls.Add(Me.tabObservaciones)
        Me.tabControl.Controls.Add(Me.tabDocumentación)
        Me.tabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl.Location = New System.Drawing.Point(0, 31)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(820, 397)
        Me.tabControl.TabIndex = 2
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.tabGeneral.Controls.Add(Me.MainLayOut)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(812, 371)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        '
        'MainLayOut
        '
        Me.MainLayOut.ColumnCount = 2
        Me.MainLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayOut.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayOut.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayOut.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayOut.Controls.Add(Me.dgvTitleMatriculas, 0, 3)
        Me.MainLayOut.Controls.Add(Me.dgvMatriculas, 0, 4)
        Me.MainLayOut.Controls.Add(Me.DgvTitle1, 1, 3)
        Me.MainLayOut.Controls.Add(Me.DataGridView1, 1, 4)
        Me.MainLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayOut.Location = New System.Drawing.Point(3, 3)
        Me.MainLayOut.Name = "MainLayOut"
        Me.MainLayOut.RowCount = 5
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayOut.Size = New System.Drawing.Size(806, 365)
        Me.MainLayOut.TabIndex = 0
        '
        'Row01
        '
        Me.Row01.ColumnCount = 3
        Me.MainLayOut.SetColumnSpan(Me.Row01, 2)
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row01.Controls.Add(Me.lblID, 0, 0)
        Me.Row01.Controls.Add(Me.lblNombre, 1, 0)
        Me.Row01.Controls.Add(Me.txtID, 0, 1)
        Me.Row01.Controls.Add(Me.txtNombre, 1, 1)
        Me.Row01.Controls.Add(Me.lblNIF, 2, 0)
        Me.Row01.Controls.Add(Me.txtNIF, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Size = New System.Drawing.Size(806, 45)
        Me.Row01.TabIndex = 2
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.BackColor = System.Drawing.SystemColors.Control
        Me.lblID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblID.Location = New System.Drawing.Point(3, 0)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(84, 18)
        Me.lblID.TabIndex = 0
        Me.lblID.Text = "Código"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombre.Location = New System.Drawing.Point(93, 0)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(560, 18)
        Me.lblNombre.TabIndex = 1
        Me.lblNombre.Text = "Nombre"
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = False
        Me.txtID.AcceptsTab = False
        Me.txtID.AutoCompleteCustomSource = False
        Me.txtID.AutoCompleteMode = False
        Me.txtID.AutoCompleteSource = False
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.CharacterCasing = CType(CharacterCasing.Upper, Object)
        Me.txtID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID.FillCharacter = CType("0", Char)
        Me.txtID.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtID.Lines = False
        Me.txtID.Location = New System.Drawing.Point(3, 21)
        Me.txtID.MaxLength = 6
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtID.ScrollBars = False
        Me.txtID.Size = New System.Drawing.Size(84, 20)
        Me.txtID.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.txtID, "Código de transportista")
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.Empty
        Me.txtNombre.DataBaseField = "Nombre"
        Me.txtNombre.DataBaseValue = CType("", Object)
        Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombre.FillCharacter = CType("0", Char)
        Me.txtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Location = New System.Drawing.Point(93, 21)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtNombre.RelatedForm = Nothing
        Me.txtNombre.RelatedTable = Nothing
        Me.txtNombre.Size = New System.Drawing.Size(560, 20)
        Me.txtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.txtNombre, "Nombre del transportista")
        '
        'lblNIF
        '
        Me.lblNIF.AutoSize = True
        Me.lblNIF.BackColor = System.Drawing.SystemColors.Control
        Me.lblNIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNIF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNIF.Location = New System.Drawing.Point(659, 0)
        Me.lblNIF.Name = "lblNIF"
        Me.lblNIF.Size = New System.Drawing.Size(144, 18)
        Me.lblNIF.TabIndex = 4
        Me.lblNIF.Text = "NIF"
        Me.lblNIF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNIF
        '
        Me.txtNIF.BackColor = System.Drawing.Color.Empty
        Me.txtNIF.DataBaseField = "NIF"
        Me.txtNIF.DataBaseValue = CType("", Object)
        Me.txtNIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNIF.FillCharacter = CType("0", Char)
        Me.txtNIF.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNIF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNIF.Location = New System.Drawing.Point(659, 21)
        Me.txtNIF.MaxLength = 15
        Me.txtNIF.Name = "txtNIF"
        Me.txtNIF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtNIF.RelatedForm = Nothing
        Me.txtNIF.RelatedTable = Nothing
        Me.txtNIF.Size = New System.Drawing.Size(144, 20)
        Me.txtNIF.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.txtNIF, "NIF del transportista")
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.MainLayOut.SetColumnSpan(Me.Row02, 2)
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.46!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.77!))
        Me.Row02.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row02.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row02.Controls.Add(Me.LblCP, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCP, 0, 1)
        Me.Row02.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row02.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row02.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 45)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(806, 45)
        Me.Row02.TabIndex = 3
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(492, 3)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(311, 15)
        Me.LblProvincia.TabIndex = 21
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(97, 3)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(389, 15)
        Me.LblPoblacion.TabIndex = 19
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(3, 3)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(21, 13)
        Me.LblCP.TabIndex = 16
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCP
        '
        Me.TxtCP.AutoFill = True
        Me.TxtCP.BackColor = System.Drawing.Color.Empty
        Me.TxtCP.DataBaseField = "CP"
        Me.TxtCP.DataBaseValue = CType("", Object)
        Me.TxtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TxtCP.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCP.Location = New System.Drawing.Point(3, 21)
        Me.TxtCP.MaxLength = 10
        Me.TxtCP.Name = "TxtCP"
        Me.TxtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCP.RelatedForm = Nothing
        Me.TxtCP.RelatedTable = Nothing
        Me.TxtCP.Size = New System.Drawing.Size(64, 20)
        Me.TxtCP.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtCP, "Código postal del transportista")
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
        Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 18
        Me.CmdSearchPobla.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = CType(0, Global.Pribeza.WinForms.DbContentType)
        Me.CmbProvincia.DataBaseField = "Provincia"
        Me.CmbProvincia.DataBaseValue = CType("", Object)
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(492, 21)
        Me.CmbProvincia.MaxLength = 40
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(311, 21)
        Me.CmbProvincia.TabIndex = 22
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del transportista")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = CType(0, Global.Pribeza.WinForms.DbContentType)
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = CType("", Object)
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(97, 21)
        Me.CmbPoblacion.MaxLength = 40
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(389, 21)
        Me.CmbPoblacion.TabIndex = 20
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población del transportista")
        '
        'Row03
        '
        Me.Row03.ColumnCount = 5
        Me.MainLayOut.SetColumnSpan(Me.Row03, 2)
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.69554!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.12224!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.12224!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.52999!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.52999!))
        Me.Row03.Controls.Add(Me.TxtWeb, 4, 1)
        Me.Row03.Controls.Add(Me.TxtEmail, 3, 1)
        Me.Row03.Controls.Add(Me.LblTelefonos, 0, 0)
        Me.Row03.Controls.Add(Me.TxtTelfs, 0, 1)
        Me.Row03.Controls.Add(Me.LblWeb, 4, 0)
        Me.Row03.Controls.Add(Me.LblFax, 1, 0)
        Me.Row03.Controls.Add(Me.TxtFax, 1, 1)
        Me.Row03.Controls.Add(Me.LblMovil, 2, 0)
        Me.Row03.Controls.Add(Me.TxtMovil, 2, 1)
        Me.Row03.Controls.Add(Me.LblEmail, 3, 0)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 90)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(806, 45)
        Me.Row03.TabIndex = 4
        '
        'TxtWeb
        '
        Me.TxtWeb.AutoFill = True
        Me.TxtWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtWeb.DataBaseField = "Web"
        Me.TxtWeb.DataBaseValue = CType("", Object)
        Me.TxtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtWeb.FillCharacter = CType("0", Char)
        Me.TxtWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtWeb.Location = New System.Drawing.Point(625, 21)
        Me.TxtWeb.MaxLength = 200
        Me.TxtWeb.Name = "TxtWeb"
        Me.TxtWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.RelatedForm = Nothing
        Me.TxtWeb.RelatedTable = Nothing
        Me.TxtWeb.Size = New System.Drawing.Size(178, 20)
        Me.TxtWeb.TabIndex = 34
        Me.MainToolTip.SetToolTip(Me.TxtWeb, "Dirección web del transportista")
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = CType("", Object)
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = CType("0", Char)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(444, 21)
        Me.TxtEmail.MaxLength = 200
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(175, 20)
        Me.TxtEmail.TabIndex = 32
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de correo electrónico del transportista")
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(3, 3)
        Me.LblTelefonos.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(209, 15)
        Me.LblTelefonos.TabIndex = 25
        Me.LblTelefonos.Text = "Teléfono(s)"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelfs
        '
        Me.TxtTelfs.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.DataBaseField = "Telfs"
        Me.TxtTelfs.DataBaseValue = CType("", Object)
        Me.TxtTelfs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfs.FillCharacter = CType("0", Char)
        Me.TxtTelfs.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfs.Location = New System.Drawing.Point(3, 21)
        Me.TxtTelfs.MaxLength = 25
        Me.TxtTelfs.Name = "TxtTelfs"
        Me.TxtTelfs.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.RelatedForm = Nothing
        Me.TxtTelfs.RelatedTable = Nothing
        Me.TxtTelfs.Size = New System.Drawing.Size(209, 20)
        Me.TxtTelfs.TabIndex = 26
        Me.MainToolTip.SetToolTip(Me.TxtTelfs, "Número/s del teléfono/s de Transportista")
        '
        'LblWeb
        '
        Me.LblWeb.AutoSize = True
        Me.LblWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeb.Location = New System.Drawing.Point(625, 3)
        Me.LblWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblWeb.Name = "LblWeb"
        Me.LblWeb.Size = New System.Drawing.Size(178, 15)
        Me.LblWeb.TabIndex = 33
        Me.LblWeb.Text = "Web"
        Me.LblWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFax
        '
        Me.LblFax.AutoSize = True
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(218, 3)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(107, 15)
        Me.LblFax.TabIndex = 27
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFax
        '
        Me.TxtFax.AutoFill = True
        Me.TxtFax.BackColor = System.Drawing.Color.Empty
        Me.TxtFax.DataBaseField = "Fax"
        Me.TxtFax.DataBaseValue = CType("", Object)
        Me.TxtFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFax.FillCharacter = CType("0", Char)
        Me.TxtFax.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFax.Location = New System.Drawing.Point(218, 21)
        Me.TxtFax.MaxLength = 25
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(107, 20)
        Me.TxtFax.TabIndex = 28
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Número de Fax del transportista")
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(331, 3)
        Me.LblMovil.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(107, 15)
        Me.LblMovil.TabIndex = 29
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtMovil
        '
        Me.TxtMovil.AutoFill = True
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = "Movil"
        Me.TxtMovil.DataBaseValue = CType("", Object)
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = CType("0", Char)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(331, 21)
        Me.TxtMovil.MaxLength = 25
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(107, 20)
        Me.TxtMovil.TabIndex = 30
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Número de teléfono móvil del transportista")
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(444, 3)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(175, 15)
        Me.LblEmail.TabIndex = 31
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvTitleMatriculas
        '
        Me.dgvTitleMatriculas.AutoSize = True
        Me.dgvTitleMatriculas.BackColor = System.Drawing.Color.LightGreen
        Me.dgvTitleMatriculas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgvTitleMatriculas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTitleMatriculas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dgvTitleMatriculas.ForeColor = System.Drawing.Color.Navy
        Me.dgvTitleMatriculas.Location = New System.Drawing.Point(3, 135)
        Me.dgvTitleMatriculas.Name = "dgvTitleMatriculas"
        Me.dgvTitleMatriculas.Size = New System.Drawing.Size(397, 18)
        Me.dgvTitleMatriculas.TabIndex = 5
        Me.dgvTitleMatriculas.Text = "Matrículas"
        Me.dgvTitleMatriculas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvMatriculas
        '
        Me.dgvMatriculas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgvMatriculas.AlternatingRowsDefaultCellStyle.BorderStyle = Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.dgvMatriculas.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.dgvMatriculas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvMatriculas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.dgvMatriculas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.dgvMatriculas.Columns.Add(Me.clMatricula)
        Me.dgvMatriculas.Columns.Add(Me.clConductor)
        Me.dgvMatriculas.Columns.Add(Me.clTelefono)
        Me.dgvMatriculas.DataTable = Me.TMatriculas
        Me.dgvMatriculas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgvMatriculas.DefaultCellStyle.BorderStyle = Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.dgvMatriculas.DefaultCellStyle.Font = Nothing
        Me.dgvMatriculas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvMatriculas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.dgvMatriculas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMatriculas.EditorValue = Nothing
        Me.dgvMatriculas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvMatriculas.Location = New System.Drawing.Point(3, 156)
        Me.dgvMatriculas.MarkFormAsModified = True
        Me.dgvMatriculas.Name = "dgvMatriculas"
        Me.dgvMatriculas.ReadOnly = False
        Me.dgvMatriculas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.dgvMatriculas.RowsDefaultCellStyle.Font = Nothing
        Me.dgvMatriculas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvMatriculas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.dgvMatriculas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dgvMatriculas.RowsEditingCellStyle.BorderStyle = Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Etched
        Me.dgvMatriculas.RowsEditingCellStyle.Font = Nothing
        Me.dgvMatriculas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvMatriculas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.dgvMatriculas.Size = New System.Drawing.Size(397, 206)
        Me.dgvMatriculas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.dgvMatriculas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvMatriculas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.dgvMatriculas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.dgvMatriculas.TabIndex = 6
        '
        'clMatricula
        '
        Me.clMatricula.AutoSizeColumn = Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.clMatricula.ButtonImage = Nothing
        Me.clMatricula.ColumnTitle = "Matrícula"
        Me.clMatricula.DataBaseField = "Matricula"
        Me.clMatricula.DataTable = Nothing
        Me.clMatricula.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clMatricula.DefaultCellStyle.Font = Nothing
        Me.clMatricula.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clMatricula.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clMatricula.FillWeight = CType(100, Byte)
        Me.clMatricula.MaxLenght = 10
        Me.clMatricula.Name = "clMatricula"
        Me.clMatricula.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.clMatricula.RelatedForm = Nothing
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.clMatricula.SummaryCell = DgvTextBoxCell4
        Me.clMatricula.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clMatricula.SummaryCellStyle.Font = Nothing
        Me.clMatricula.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clMatricula.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clMatricula.ToolTipText = "Matrícula del vehículo"
        Me.clMatricula.Width = 132
        '
        'clConductor
        '
        Me.clConductor.AutoSizeColumn = Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.clConductor.ButtonImage = Nothing
        Me.clConductor.ColumnTitle = "Conductor"
        Me.clConductor.DataBaseField = "Conductor"
        Me.clConductor.DataTable = Nothing
        Me.clConductor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clConductor.DefaultCellStyle.Font = Nothing
        Me.clConductor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clConductor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clConductor.FillWeight = CType(100, Byte)
        Me.clConductor.MaxLenght = 60
        Me.clConductor.Name = "clConductor"
        Me.clConductor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.clConductor.RelatedForm = Nothing
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.clConductor.SummaryCell = DgvTextBoxCell5
        Me.clConductor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clConductor.SummaryCellStyle.Font = Nothing
        Me.clConductor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clConductor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clConductor.ToolTipText = "Nombre del conductor"
        Me.clConductor.Width = 132
        '
        'clTelefono
        '
        Me.clTelefono.AutoSizeColumn = Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.clTelefono.ButtonImage = Nothing
        Me.clTelefono.ColumnTitle = "Teléfono"
        Me.clTelefono.DataBaseField = "Telefono"
        Me.clTelefono.DataTable = Nothing
        Me.clTelefono.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clTelefono.DefaultCellStyle.Font = Nothing
        Me.clTelefono.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clTelefono.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clTelefono.FillWeight = CType(100, Byte)
        Me.clTelefono.MaxLenght = 25
        Me.clTelefono.Name = "clTelefono"
        Me.clTelefono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.clTelefono.RelatedForm = Nothing
        DgvTextBoxCell6.DataTable = Nothing
        DgvTextBoxCell6.DataValue = ""
        DgvTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell6.ShowButton = False
        Me.clTelefono.SummaryCell = DgvTextBoxCell6
        Me.clTelefono.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.clTelefono.SummaryCellStyle.Font = Nothing
        Me.clTelefono.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.clTelefono.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.clTelefono.ToolTipText = "Teléfono del conductor"
        Me.clTelefono.Width = 131
        '
        'DgvTitle1
        '
        Me.DgvTitle1.AutoSize = True
        Me.DgvTitle1.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitle1.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitle1.Location = New System.Drawing.Point(406, 135)
        Me.DgvTitle1.Name = "DgvTitle1"
        Me.DgvTitle1.Size = New System.Drawing.Size(397, 18)
        Me.DgvTitle1.TabIndex = 7
        Me.DgvTitle1.Text = "Tarifas por peso"
        Me.DgvTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DataGridView1.AlternatingRowsDefaultCellStyle.BorderStyle = Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DataGridView1.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DataGridView1.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView1.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DataGridView1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DataGridView1.Columns.Add(Me.ClPesoMinimo)
        Me.DataGridView1.Columns.Add(Me.ClPrecioTarifa)
        Me.DataGridView1.Columns.Add(Me.ClTipoTarifa)
        Me.DataGridView1.DataTable = Me.TTarifaTranportes
        Me.DataGridView1.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DataGridView1.DefaultCellStyle.BorderStyle = Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DataGridView1.DefaultCellStyle.Font = Nothing
        Me.DataGridView1.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditorValue = Nothing
        Me.DataGridView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.Location = New System.Drawing.Point(406, 156)
        Me.DataGridView1.MarkFormAsModified = True
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = False
        Me.DataGridView1.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DataGridView1.RowsDefaultCellStyle.Font = Nothing
        Me.DataGridView1.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DataGridView1.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DataGridView1.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DataGridView1.RowsEditingCellStyle.BorderStyle = Global.Pribeza.WinForms.DGVCellStyle.BorderStyles.Etched
        Me.DataGridView1.RowsEditingCellStyle.Font = Nothing
        Me.DataGridView1.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridView1.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DataGridView1.Size = New System.Drawing.Size(397, 206)
        Me.DataGridView1.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DataGridView1.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DataGridView1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DataGridView1.TabIndex = 8
        '
        'ClPesoMinimo
        '
        Me.ClPesoMinimo.AutoSizeColumn = Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClPesoMinimo.ButtonImage = Nothing
        Me.ClPesoMinimo.ColumnTitle = "Peso Mínimo"
        Me.ClPesoMinimo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPesoMinimo.DataBaseField = "Peso"
        Me.ClPesoMinimo.Decimals = CType(3, Byte)
        Me.ClPesoMinimo.DefaultCellStyle.Align = Global.Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPesoMinimo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPesoMinimo.DefaultCellStyle.Font = Nothing
        Me.ClPesoMinimo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPesoMinimo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPesoMinimo.FillWeight = CType(100, Byte)
        Me.ClPesoMinimo.MaxRangeValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.ClPesoMinimo.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.ClPesoMinimo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPesoMinimo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPesoMinimo.Name = "ClPesoMinimo"
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClPesoMinimo.SummaryCell = DgvNumericCell1
        Me.ClPesoMinimo.SummaryCellStyle.Align = Global.Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPesoMinimo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPesoMinimo.SummaryCellStyle.Font = Nothing
        Me.ClPesoMinimo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPesoMinimo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPesoMinimo.ToolTipText = "Peso a partir del cuál se aplica la tarifa de transporte"
        Me.ClPesoMinimo.Width = 113
        '
        'ClPrecioTarifa
        '
        Me.ClPrecioTarifa.AutoSizeColumn = Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClPrecioTarifa.ButtonImage = Nothing
        Me.ClPrecioTarifa.ColumnTitle = "Precio Tarifa"
        Me.ClPrecioTarifa.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecioTarifa.DataBaseField = "Precio"
        Me.ClPrecioTarifa.Decimals = CType(3, Byte)
        Me.ClPrecioTarifa.DefaultCellStyle.Align = Global.Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecioTarifa.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecioTarifa.DefaultCellStyle.Font = Nothing
        Me.ClPrecioTarifa.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecioTarifa.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecioTarifa.FillWeight = CType(100, Byte)
        Me.ClPrecioTarifa.MaxRangeValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.ClPrecioTarifa.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.ClPrecioTarifa.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecioTarifa.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecioTarifa.Name = "ClPrecioTarifa"
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClPrecioTarifa.SummaryCell = DgvNumericCell2
        Me.ClPrecioTarifa.SummaryCellStyle.Align = Global.Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrecioTarifa.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecioTarifa.SummaryCellStyle.Font = Nothing
        Me.ClPrecioTarifa.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecioTarifa.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecioTarifa.ToolTipText = "Precio de tarifa que se aplica a partir del peso indicado"
        Me.ClPrecioTarifa.Width = 113
        '
        'ClTipoTarifa
        '
        Me.ClTipoTarifa.AutoSizeColumn = Global.Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClTipoTarifa.ButtonImage = Nothing
        Me.ClTipoTarifa.CanDelete = False
        Me.ClTipoTarifa.ColumnTitle = "TipoTarifa"
        Me.ClTipoTarifa.ContentType = Global.Pribeza.WinForms.DbContentType.Selection
        Me.ClTipoTarifa.DataBaseField = "TipoPrecio"
        Me.ClTipoTarifa.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoTarifa.DefaultCellStyle.Font = Nothing
        Me.ClTipoTarifa.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoTarifa.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClTipoTarifa.FillWeight = CType(150, Byte)
        Me.ClTipoTarifa.IsRequired = True
        Me.ClTipoTarifa.Items.Add("Precio fijo")
        Me.ClTipoTarifa.Items.Add("Precio por kilo")
        Me.ClTipoTarifa.Name = "ClTipoTarifa"
        DgvComboBoxCell1.DataValue = ""
        DgvComboBoxCell1.ShowButton = False
        Me.ClTipoTarifa.SummaryCell = DgvComboBoxCell1
        Me.ClTipoTarifa.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoTarifa.SummaryCellStyle.Font = Nothing
        Me.ClTipoTarifa.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoTarifa.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoTarifa.ToolTipText = resources.GetString("ClTipoTarifa.ToolTipText")
        Me.ClTipoTarifa.Width = 169
        '
        'TTarifaTranportes
        '
        Me.TTarifaTranportes.MaxIdLenght = CType(6, Byte)
        Me.TTarifaTranportes.Peso = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TTarifaTranportes.TableName = "TarifaTranportes"
        '
        'tabObservaciones
        '
        Me.tabObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.tabObservaciones.Controls.Add(Me.RtbObservaciones)
        Me.tabObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.tabObservaciones.Name = "tabObservaciones"
        Me.tabObservaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.tabObservaciones.Size = New System.Drawing.Size(812, 371)
        Me.tabObservaciones.TabIndex = 2
        Me.tabObservaciones.Text = "Observaciones"
        '
        'RtbObservaciones
        '
        Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbObservaciones.ContextMenu = Nothing
        Me.RtbObservaciones.ContextMenuStrip = Nothing
        Me.RtbObservaciones.CustomColors = New Integer(-1) {}
        Me.RtbObservaciones.DataBaseField = "Observaciones"
        Me.RtbObservaciones.DataBaseValue = CType("{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
            "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), Object)
        Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.RtbObservaciones.Name = "RtbObservaciones"
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
            "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(806, 365)
        Me.RtbObservaciones.TabIndex = 2
        Me.RtbObservaciones.TabStop = False
        '
        'tabDocumentación
        '
        Me.tabDocumentación.BackColor = System.Drawing.SystemColors.Control
        Me.tabDocumentación.Controls.Add(Me.DocumentControl1)
        Me.tabDocumentación.Location = New System.Drawing.Point(4, 22)
        Me.tabDocumentación.Name = "tabDocumentación"
        Me.tabDocumentación.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDocumentación.Size = New System.Drawing.Size(812, 371)
        Me.tabDocumentación.TabIndex = 1
        Me.tabDocumentación.Text = "Documentación"
        '
        'DocumentControl1
        '
        Me.DocumentControl1.DataBaseField = "Transportista"
        Me.DocumentControl1.DataBaseKey = Nothing
        Me.DocumentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl1.Location = New System.Drawing.Point(3, 3)
        Me.DocumentControl1.Name = "DocumentControl1"
        Me.DocumentControl1.Size = New System.Drawing.Size(806, 365)
        Me.DocumentControl1.TabIndex = 0
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'FrmTransportistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(820, 428)
        Me.Controls.Add(Me.tabControl)
        Me.DB = Me.TTransportistas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.txtID
        Me.Name = "FrmTransportistas"
        Me.Text = "Transportistas"
        Me.Controls.SetChildIndex(Me.tabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.MainLayOut.ResumeLayout(False)
        Me.MainLayOut.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        CType(Me.dgvMatriculas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabObservaciones.ResumeLayout(False)
        Me.tabDocumentación.ResumeLayout(False)
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TTransportistas As FENLEREN.Data.Maestros.Otros.Transportistas
    Friend WithEvents TMatriculas As FENLEREN.Data.Maestros.Otros.Matriculas
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents MainLayOut As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblID As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtID As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents txtNombre As FENLEREN.Windows.BaseControls.TextBox
    Private WithEvents tabDocumentación As System.Windows.Forms.TabPage
    Friend WithEvents DocumentControl1 As FENLEREN.Windows.BaseControls.DocumentControl
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCP As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtWeb As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtEmail As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTelefonos As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTelfs As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblWeb As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblFax As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFax As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblEmail As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents tabObservaciones As System.Windows.Forms.TabPage
    Friend WithEvents dgvTitleMatriculas As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents dgvMatriculas As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents clMatricula As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents lblNIF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtNIF As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Friend WithEvents clConductor As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents clTelefono As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents DgvTitle1 As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DataGridView1 As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClPesoMinimo As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClPrecioTarifa As Pribeza.WinForms.DGVNumericColumn
    Friend WithEvents ClTipoTarifa As Pribeza.WinForms.DGVComboBoxColumn
    Friend WithEvents TTarifaTranportes As FENLEREN.Data.Maestros.Otros.TarifaTranportes
End Class
End Namespace
