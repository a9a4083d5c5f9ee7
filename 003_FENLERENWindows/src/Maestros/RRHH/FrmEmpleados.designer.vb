Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls

Namespace Maestros.RRHH
Partial Class FrmEmpleados
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEmpleados))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVDatePickerCell2 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVDatePickerCell3 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Me.TxtNombreCategoria = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombrePuesto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreVehiculo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDNI = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDNI = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpGeneral = New System.Windows.Forms.TabPage()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.DGVContactos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.CLContactosNombre = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CLContactoCargo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClContactoTelefono = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClContactoMovil = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClContactoMail = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClContactosNotas = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TContactos = New FENLEREN.Data.Maestros.Clientes.Contactos()
        Me.LblContactos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCodPostal = New Pribeza.WinForms.SearchButton()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNacionalidad = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbNacionalidad = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdEmail = New Pribeza.WinForms.SearchButton()
        Me.CmdSearchCategoria = New Pribeza.WinForms.SearchButton()
        Me.TxtCategoria = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCategorias = New FENLEREN.Data.Maestros.RRHH.CategoriasLaborales()
        Me.CmdSearchPuesto = New Pribeza.WinForms.SearchButton()
        Me.TxtPuesto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPuestos = New FENLEREN.Data.Maestros.RRHH.PuestosTrabajo()
        Me.LblCategoria = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCategoria = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPuesto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombrePuesto = New FENLEREN.Windows.BaseControls.Label()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNombreCentro = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCentro = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVehiculo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreVehiculo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSegSocial = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFechaNacimiento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCentro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCentros = New FENLEREN.Data.Maestros.Produccion.CentrosTrabajo()
        Me.TxtNombreCentro = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtVehiculo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVehiculos = New FENLEREN.Data.Maestros.RRHH.Vehiculos()
        Me.TxtSegSocial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFechaNacimiento = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.CmdSearchCentro = New Pribeza.WinForms.SearchButton()
        Me.CmdSearchVehiculo = New Pribeza.WinForms.SearchButton()
        Me.LblEdad = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEdad = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblImporteNomina = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteComplementos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporteLiquido = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCuentaIBAN = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBancoSwift = New FENLEREN.Windows.BaseControls.Label()
        Me.LblEstadoCivil = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNumHijos = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdCuentaIBAN = New Pribeza.WinForms.SearchButton()
        Me.TxtCuentaIBAN = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtImporteNomina = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteComplementos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporteLiquido = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.CmbBancoSwift = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbEstadoCivil = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNumHijos = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row06 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblContratos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblCarnets = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblOpciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvContratos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClTipoContrato = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClContratoAlta = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClContratoBaja = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.TContratos = New FENLEREN.Data.Maestros.RRHH.Empleados_Contratos()
        Me.DgvCarnets = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClTipoCarnet = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClValidezCarnet = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.TCarnets = New FENLEREN.Data.Maestros.RRHH.Empleados_Carnet()
        Me.PnOpciones = New System.Windows.Forms.Panel()
        Me.ChkTeletrabaja = New Pribeza.WinForms.CheckBox()
        Me.ChkTransferencia = New Pribeza.WinForms.CheckBox()
        Me.ChkSueldoVariable = New Pribeza.WinForms.CheckBox()
        Me.ChkCochePropio = New Pribeza.WinForms.CheckBox()
        Me.TbpObservaciones = New System.Windows.Forms.TabPage()
        Me.TxtObservaciones = New Pribeza.WinForms.RichTextBox()
        Me.TbpDocumentacion = New System.Windows.Forms.TabPage()
        Me.DocEmpleados = New FENLEREN.Windows.BaseControls.DocumentControl()
        Me.TbpAusencias = New System.Windows.Forms.TabPage()
        Me.LstAusencias = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClAusencias_DesdeFecha = New System.Windows.Forms.ColumnHeader()
        Me.ClAusencias_HastaFecha = New System.Windows.Forms.ColumnHeader()
        Me.ClAusencias_Dias = New System.Windows.Forms.ColumnHeader()
        Me.ClAusencias_Notas = New System.Windows.Forms.ColumnHeader()
        Me.ToolStripAusencias = New System.Windows.Forms.ToolStrip()
        Me.TsRemoveAusencia = New System.Windows.Forms.ToolStripButton()
        Me.TsSeparatorAusencia = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEditAusencia = New System.Windows.Forms.ToolStripButton()
        Me.TsAddAusencia = New System.Windows.Forms.ToolStripButton()
        Me.TEmpleados = New FENLEREN.Data.Maestros.RRHH.Empleados()
        Me.TAusencias = New FENLEREN.Data.Maestros.RRHH.Empleados_Ausencias()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row01.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpGeneral.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row05.SuspendLayout()
        Me.Row06.SuspendLayout()
        CType(Me.DgvContratos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvCarnets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnOpciones.SuspendLayout()
        Me.TbpObservaciones.SuspendLayout()
        Me.TbpDocumentacion.SuspendLayout()
        CType(Me.DocEmpleados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpAusencias.SuspendLayout()
        Me.ToolStripAusencias.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreCategoria
        '
        Me.TxtNombreCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCategoria.DataBaseField = Nothing
        Me.TxtNombreCategoria.DataBaseValue = ""
        Me.TxtNombreCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCategoria.FillCharacter = "0"c
        Me.TxtNombreCategoria.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCategoria.Location = New System.Drawing.Point(374, 21)
        Me.TxtNombreCategoria.Name = "TxtNombreCategoria"
        Me.TxtNombreCategoria.ReadOnly = True
        Me.TxtNombreCategoria.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCategoria.RelatedForm = Nothing
        Me.TxtNombreCategoria.RelatedTable = Nothing
        Me.TxtNombreCategoria.Size = New System.Drawing.Size(227, 20)
        Me.TxtNombreCategoria.TabIndex = 7
        Me.TxtNombreCategoria.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCategoria, "Descripción de la categoría laboral seleccionada")
        '
        'TxtNombrePuesto
        '
        Me.TxtNombrePuesto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombrePuesto.DataBaseField = Nothing
        Me.TxtNombrePuesto.DataBaseValue = ""
        Me.TxtNombrePuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombrePuesto.FillCharacter = "0"c
        Me.TxtNombrePuesto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombrePuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombrePuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombrePuesto.Location = New System.Drawing.Point(721, 21)
        Me.TxtNombrePuesto.Name = "TxtNombrePuesto"
        Me.TxtNombrePuesto.ReadOnly = True
        Me.TxtNombrePuesto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombrePuesto.RelatedForm = Nothing
        Me.TxtNombrePuesto.RelatedTable = Nothing
        Me.TxtNombrePuesto.Size = New System.Drawing.Size(227, 20)
        Me.TxtNombrePuesto.TabIndex = 12
        Me.TxtNombrePuesto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombrePuesto, "Descripción del puesto de trabajo seleccionado")
        '
        'TxtNombreVehiculo
        '
        Me.TxtNombreVehiculo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreVehiculo.DataBaseField = Nothing
        Me.TxtNombreVehiculo.DataBaseValue = ""
        Me.TxtNombreVehiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVehiculo.FillCharacter = "0"c
        Me.TxtNombreVehiculo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVehiculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVehiculo.Location = New System.Drawing.Point(437, 21)
        Me.TxtNombreVehiculo.Name = "TxtNombreVehiculo"
        Me.TxtNombreVehiculo.ReadOnly = True
        Me.TxtNombreVehiculo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreVehiculo.RelatedForm = Nothing
        Me.TxtNombreVehiculo.RelatedTable = Nothing
        Me.TxtNombreVehiculo.Size = New System.Drawing.Size(200, 20)
        Me.TxtNombreVehiculo.TabIndex = 9
        Me.TxtNombreVehiculo.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVehiculo, "Descripción del vehículo seleccionado")
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.TxtNombre, 2, 1)
        Me.Row01.Controls.Add(Me.LblDNI, 1, 0)
        Me.Row01.Controls.Add(Me.TxtDNI, 1, 1)
        Me.Row01.Controls.Add(Me.LblTelefono, 3, 0)
        Me.Row01.Controls.Add(Me.LblMovil, 4, 0)
        Me.Row01.Controls.Add(Me.TxtTelefono, 3, 1)
        Me.Row01.Controls.Add(Me.TxtMovil, 4, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(951, 48)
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
        Me.LblCodigo.Size = New System.Drawing.Size(94, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(233, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(354, 18)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre completo"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.FillCharacter = "0"c
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 6
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código del Empleado")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = "0"c
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(233, 21)
        Me.TxtNombre.MaxLength = 100
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(354, 20)
        Me.TxtNombre.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre completo del empleado")
        '
        'LblDNI
        '
        Me.LblDNI.AutoSize = True
        Me.LblDNI.BackColor = System.Drawing.SystemColors.Control
        Me.LblDNI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDNI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDNI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDNI.Location = New System.Drawing.Point(103, 0)
        Me.LblDNI.Name = "LblDNI"
        Me.LblDNI.Size = New System.Drawing.Size(124, 18)
        Me.LblDNI.TabIndex = 2
        Me.LblDNI.Text = "DNI o Similar"
        Me.LblDNI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDNI
        '
        Me.TxtDNI.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDNI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDNI.DataBaseField = "DNI"
        Me.TxtDNI.DataBaseValue = ""
        Me.TxtDNI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDNI.FillCharacter = "0"c
        Me.TxtDNI.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDNI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDNI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDNI.IsRequired = True
        Me.TxtDNI.Location = New System.Drawing.Point(103, 21)
        Me.TxtDNI.MaxLength = 20
        Me.TxtDNI.Name = "TxtDNI"
        Me.TxtDNI.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDNI.RelatedForm = Nothing
        Me.TxtDNI.RelatedTable = Nothing
        Me.TxtDNI.Size = New System.Drawing.Size(124, 20)
        Me.TxtDNI.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDNI, "DNI o documento similar (pasaporte, tarteja de residente, etc.) que permita idenf" & _
        "iciar al empleado")
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(593, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(174, 18)
        Me.LblTelefono.TabIndex = 6
        Me.LblTelefono.Text = "Teléfono fijo"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(773, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(175, 18)
        Me.LblMovil.TabIndex = 8
        Me.LblMovil.Text = "Teléfono Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTelefono.DataBaseField = "Telefono"
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefono.FillCharacter = "0"c
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(593, 21)
        Me.TxtTelefono.MaxLength = 25
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(174, 20)
        Me.TxtTelefono.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono fijo")
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.SystemColors.Control
        Me.TxtMovil.DataBaseField = "Movil"
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = "0"c
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(773, 21)
        Me.TxtMovil.MaxLength = 25
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(175, 20)
        Me.TxtMovil.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono móvil")
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpGeneral)
        Me.MainTabControl.Controls.Add(Me.TbpObservaciones)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Controls.Add(Me.TbpAusencias)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(965, 594)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpGeneral
        '
        Me.TbpGeneral.AutoScroll = True
        Me.TbpGeneral.AutoScrollMinSize = New System.Drawing.Size(850, 460)
        Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.TbpGeneral.Controls.Add(Me.MainLayout)
        Me.TbpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TbpGeneral.Name = "TbpGeneral"
        Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpGeneral.Size = New System.Drawing.Size(957, 568)
        Me.TbpGeneral.TabIndex = 0
        Me.TbpGeneral.Text = "Datos generales"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.DGVContactos, 0, 7)
        Me.MainLayout.Controls.Add(Me.LblContactos, 0, 6)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Controls.Add(Me.Row05, 0, 4)
        Me.MainLayout.Controls.Add(Me.Row06, 0, 5)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 8
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.MainLayout.Size = New System.Drawing.Size(951, 562)
        Me.MainLayout.TabIndex = 0
        '
        'DGVContactos
        '
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVContactos.Columns.Add(Me.CLContactosNombre)
        Me.DGVContactos.Columns.Add(Me.CLContactoCargo)
        Me.DGVContactos.Columns.Add(Me.ClContactoTelefono)
        Me.DGVContactos.Columns.Add(Me.ClContactoMovil)
        Me.DGVContactos.Columns.Add(Me.ClContactoMail)
        Me.DGVContactos.Columns.Add(Me.ClContactosNotas)
        Me.DGVContactos.DataTable = Me.TContactos
        Me.DGVContactos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
        Me.DGVContactos.DefaultCellStyle.Font = Nothing
        Me.DGVContactos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVContactos.EditorValue = Nothing
        Me.DGVContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.Location = New System.Drawing.Point(0, 414)
        Me.DGVContactos.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.DGVContactos.MarkFormAsModified = True
        Me.DGVContactos.Name = "DGVContactos"
        Me.DGVContactos.ReadOnly = False
        Me.DGVContactos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleHorizontal
        Me.DGVContactos.RowsEditingCellStyle.Font = Nothing
        Me.DGVContactos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Size = New System.Drawing.Size(951, 145)
        Me.DGVContactos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVContactos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVContactos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.DGVContactos, "Contactos de Cliente")
        '
        'CLContactosNombre
        '
        Me.CLContactosNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.CLContactosNombre.ButtonImage = Nothing
        Me.CLContactosNombre.ColumnTitle = "Nombre"
        Me.CLContactosNombre.DataBaseField = "Nombre"
        Me.CLContactosNombre.DataTable = Nothing
        Me.CLContactosNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.DefaultCellStyle.Font = Nothing
        Me.CLContactosNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.FillWeight = CType(30, Byte)
        Me.CLContactosNombre.IsRequired = True
        Me.CLContactosNombre.MaxLenght = 45
        Me.CLContactosNombre.Name = "CLContactosNombre"
        Me.CLContactosNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CLContactosNombre.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.CLContactosNombre.SummaryCell = DGVTextBoxCell1
        Me.CLContactosNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.SummaryCellStyle.Font = Nothing
        Me.CLContactosNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.ToolTipText = "Nombre del Contacto"
        Me.CLContactosNombre.Width = 228
        '
        'CLContactoCargo
        '
        Me.CLContactoCargo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.CLContactoCargo.ButtonImage = Nothing
        Me.CLContactoCargo.ColumnTitle = "Parentesco"
        Me.CLContactoCargo.DataBaseField = "Cargo"
        Me.CLContactoCargo.DataTable = Nothing
        Me.CLContactoCargo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.DefaultCellStyle.Font = Nothing
        Me.CLContactoCargo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.FillWeight = CType(15, Byte)
        Me.CLContactoCargo.MaxLenght = 20
        Me.CLContactoCargo.Name = "CLContactoCargo"
        Me.CLContactoCargo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CLContactoCargo.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.CLContactoCargo.SummaryCell = DGVTextBoxCell2
        Me.CLContactoCargo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.SummaryCellStyle.Font = Nothing
        Me.CLContactoCargo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.ToolTipText = "Parentesco del Contacto"
        Me.CLContactoCargo.Width = 114
        '
        'ClContactoTelefono
        '
        Me.ClContactoTelefono.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactoTelefono.ButtonImage = Nothing
        Me.ClContactoTelefono.ColumnTitle = "Teléfono Fijo"
        Me.ClContactoTelefono.DataBaseField = "Tlf"
        Me.ClContactoTelefono.DataTable = Nothing
        Me.ClContactoTelefono.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.DefaultCellStyle.Font = Nothing
        Me.ClContactoTelefono.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.FillWeight = CType(15, Byte)
        Me.ClContactoTelefono.MaxLenght = 15
        Me.ClContactoTelefono.Name = "ClContactoTelefono"
        Me.ClContactoTelefono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactoTelefono.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClContactoTelefono.SummaryCell = DGVTextBoxCell3
        Me.ClContactoTelefono.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.SummaryCellStyle.Font = Nothing
        Me.ClContactoTelefono.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.ToolTipText = "Teléfono Fijo del Contacto"
        Me.ClContactoTelefono.Width = 114
        '
        'ClContactoMovil
        '
        Me.ClContactoMovil.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactoMovil.ButtonImage = Nothing
        Me.ClContactoMovil.ColumnTitle = "Móvil"
        Me.ClContactoMovil.DataBaseField = "Movil"
        Me.ClContactoMovil.DataTable = Nothing
        Me.ClContactoMovil.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.DefaultCellStyle.Font = Nothing
        Me.ClContactoMovil.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.FillWeight = CType(15, Byte)
        Me.ClContactoMovil.MaxLenght = 15
        Me.ClContactoMovil.Name = "ClContactoMovil"
        Me.ClContactoMovil.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactoMovil.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClContactoMovil.SummaryCell = DGVTextBoxCell4
        Me.ClContactoMovil.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.SummaryCellStyle.Font = Nothing
        Me.ClContactoMovil.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.ToolTipText = "Teléfono Móvil del Contacto"
        Me.ClContactoMovil.Width = 114
        '
        'ClContactoMail
        '
        Me.ClContactoMail.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactoMail.ButtonImage = Nothing
        Me.ClContactoMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.ClContactoMail.ColumnTitle = "E-Mail"
        Me.ClContactoMail.DataBaseField = "Email"
        Me.ClContactoMail.DataTable = Nothing
        Me.ClContactoMail.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.DefaultCellStyle.Font = Nothing
        Me.ClContactoMail.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMail.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.FillWeight = CType(25, Byte)
        Me.ClContactoMail.MaxLenght = 50
        Me.ClContactoMail.Name = "ClContactoMail"
        Me.ClContactoMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactoMail.RelatedForm = Nothing
        Me.ClContactoMail.ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClContactoMail.SummaryCell = DGVTextBoxCell5
        Me.ClContactoMail.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.SummaryCellStyle.Font = Nothing
        Me.ClContactoMail.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMail.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.ToolTipText = "E-Mail del Contacto"
        Me.ClContactoMail.Width = 190
        '
        'ClContactosNotas
        '
        Me.ClContactosNotas.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactosNotas.ButtonImage = Nothing
        Me.ClContactosNotas.ColumnTitle = "Notas"
        Me.ClContactosNotas.DataBaseField = "Notas"
        Me.ClContactosNotas.DataTable = Nothing
        Me.ClContactosNotas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.DefaultCellStyle.Font = Nothing
        Me.ClContactosNotas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.FillWeight = CType(25, Byte)
        Me.ClContactosNotas.MaxLenght = 200
        Me.ClContactosNotas.Name = "ClContactosNotas"
        Me.ClContactosNotas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactosNotas.RelatedForm = Nothing
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClContactosNotas.SummaryCell = DGVTextBoxCell6
        Me.ClContactosNotas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.SummaryCellStyle.Font = Nothing
        Me.ClContactosNotas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.ToolTipText = "Notas internas acerca del contacto"
        Me.ClContactosNotas.Width = 189
        '
        'TContactos
        '
        Me.TContactos.MaxIdLenght = CType(6, Byte)
        Me.TContactos.QuickMaxRegisters = CType(30, Short)
        Me.TContactos.TableName = "Contactos"
        '
        'LblContactos
        '
        Me.LblContactos.AutoSize = True
        Me.LblContactos.BackColor = System.Drawing.Color.LightGreen
        Me.LblContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblContactos.ForeColor = System.Drawing.Color.Navy
        Me.LblContactos.Location = New System.Drawing.Point(0, 391)
        Me.LblContactos.Margin = New System.Windows.Forms.Padding(0)
        Me.LblContactos.Name = "LblContactos"
        Me.LblContactos.Size = New System.Drawing.Size(951, 20)
        Me.LblContactos.TabIndex = 6
        Me.LblContactos.Text = "Lista de contactos"
        Me.LblContactos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row02
        '
        Me.Row02.ColumnCount = 6
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.Row02.Controls.Add(Me.LblDomicilio, 0, 0)
        Me.Row02.Controls.Add(Me.LblCodPostal, 1, 0)
        Me.Row02.Controls.Add(Me.CmdSearchCodPostal, 2, 1)
        Me.Row02.Controls.Add(Me.LblPoblacion, 3, 0)
        Me.Row02.Controls.Add(Me.LblProvincia, 4, 0)
        Me.Row02.Controls.Add(Me.LblNacionalidad, 5, 0)
        Me.Row02.Controls.Add(Me.TxtDomicilio, 0, 1)
        Me.Row02.Controls.Add(Me.TxtCodPostal, 1, 1)
        Me.Row02.Controls.Add(Me.CmbPoblacion, 3, 1)
        Me.Row02.Controls.Add(Me.CmbProvincia, 4, 1)
        Me.Row02.Controls.Add(Me.CmbNacionalidad, 5, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 48)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(951, 48)
        Me.Row02.TabIndex = 1
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(3, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(248, 18)
        Me.LblDomicilio.TabIndex = 0
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(257, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(74, 18)
        Me.LblCodPostal.TabIndex = 2
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCodPostal
        '
        Me.CmdSearchCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSearchCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSearchCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSearchCodPostal.Image = CType(resources.GetObject("CmdSearchCodPostal.Image"), System.Drawing.Image)
        Me.CmdSearchCodPostal.Location = New System.Drawing.Point(335, 21)
        Me.CmdSearchCodPostal.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdSearchCodPostal.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdSearchCodPostal.Name = "CmdSearchCodPostal"
        Me.CmdSearchCodPostal.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCodPostal.TabIndex = 4
        Me.CmdSearchCodPostal.Text = "Label9"
        Me.CmdSearchCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSearchCodPostal.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchCodPostal, "Pulse para buscar un código portal por nombre de población o provincia (F3)")
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(361, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(197, 18)
        Me.LblPoblacion.TabIndex = 5
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(564, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(188, 18)
        Me.LblProvincia.TabIndex = 7
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNacionalidad
        '
        Me.LblNacionalidad.AutoSize = True
        Me.LblNacionalidad.BackColor = System.Drawing.SystemColors.Control
        Me.LblNacionalidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNacionalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNacionalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNacionalidad.Location = New System.Drawing.Point(758, 0)
        Me.LblNacionalidad.Name = "LblNacionalidad"
        Me.LblNacionalidad.Size = New System.Drawing.Size(190, 18)
        Me.LblNacionalidad.TabIndex = 9
        Me.LblNacionalidad.Text = "Nacionalidad"
        Me.LblNacionalidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDomicilio.DataBaseField = "Domicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = "0"c
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(3, 21)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(248, 20)
        Me.TxtDomicilio.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio donde reside el empleado")
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCodPostal.DataBaseField = "CP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = "0"c
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(257, 21)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostal.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código postal donde reside el empleado")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.Location = New System.Drawing.Point(361, 21)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(197, 21)
        Me.CmbPoblacion.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población en la que reside el empleado")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbProvincia.DataBaseField = "Provincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(564, 21)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(188, 21)
        Me.CmbProvincia.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia en la que reside el empleado")
        '
        'CmbNacionalidad
        '
        Me.CmbNacionalidad.BackColor = System.Drawing.Color.Empty
        Me.CmbNacionalidad.ContentType = Pribeza.WinForms.DbContentType.EmployeeName
        Me.CmbNacionalidad.DataBaseField = "Nacionalidad"
        Me.CmbNacionalidad.DataBaseValue = Nothing
        Me.CmbNacionalidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbNacionalidad.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbNacionalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNacionalidad.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbNacionalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNacionalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbNacionalidad.Location = New System.Drawing.Point(758, 21)
        Me.CmbNacionalidad.MaxLength = 2
        Me.CmbNacionalidad.Name = "CmbNacionalidad"
        Me.CmbNacionalidad.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbNacionalidad.Size = New System.Drawing.Size(190, 21)
        Me.CmbNacionalidad.Sorted = True
        Me.CmbNacionalidad.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbNacionalidad, "Nacionalidad del empleado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ojo, no es donde reside, sin" & _
        "o su nacionalidad.")
        '
        'Row03
        '
        Me.Row03.ColumnCount = 8
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row03.Controls.Add(Me.TxtEmail, 0, 1)
        Me.Row03.Controls.Add(Me.LblEmail, 0, 0)
        Me.Row03.Controls.Add(Me.CmdEmail, 1, 1)
        Me.Row03.Controls.Add(Me.CmdSearchCategoria, 3, 1)
        Me.Row03.Controls.Add(Me.CmdSearchPuesto, 6, 1)
        Me.Row03.Controls.Add(Me.LblCategoria, 2, 0)
        Me.Row03.Controls.Add(Me.LblNombreCategoria, 4, 0)
        Me.Row03.Controls.Add(Me.LblPuesto, 5, 0)
        Me.Row03.Controls.Add(Me.LblNombrePuesto, 7, 0)
        Me.Row03.Controls.Add(Me.TxtCategoria, 2, 1)
        Me.Row03.Controls.Add(Me.TxtNombreCategoria, 4, 1)
        Me.Row03.Controls.Add(Me.TxtPuesto, 5, 1)
        Me.Row03.Controls.Add(Me.TxtNombrePuesto, 7, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 96)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(951, 48)
        Me.Row03.TabIndex = 2
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = "0"c
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(3, 21)
        Me.TxtEmail.MaxLength = 200
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(227, 20)
        Me.TxtEmail.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de correo electrónico del empleado")
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(3, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(227, 18)
        Me.LblEmail.TabIndex = 0
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdEmail
        '
        Me.CmdEmail.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEmail.Image = My.Resources.Resources.mail_send
        Me.CmdEmail.Location = New System.Drawing.Point(234, 21)
        Me.CmdEmail.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdEmail.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdEmail.Name = "CmdEmail"
        Me.CmdEmail.Size = New System.Drawing.Size(20, 20)
        Me.CmdEmail.TabIndex = 2
        Me.CmdEmail.Text = "SearchButton1"
        Me.CmdEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdEmail.TextBox = Me.TxtEmail
        Me.MainToolTip.SetToolTip(Me.CmdEmail, "Pulse para enviar un correo electrónico a la direción indicada (F2)")
        '
        'CmdSearchCategoria
        '
        Me.CmdSearchCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSearchCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSearchCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSearchCategoria.Image = CType(resources.GetObject("CmdSearchCategoria.Image"), System.Drawing.Image)
        Me.CmdSearchCategoria.Location = New System.Drawing.Point(348, 21)
        Me.CmdSearchCategoria.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdSearchCategoria.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdSearchCategoria.Name = "CmdSearchCategoria"
        Me.CmdSearchCategoria.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCategoria.TabIndex = 5
        Me.CmdSearchCategoria.Text = "SearchButton1"
        Me.CmdSearchCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSearchCategoria.TextBox = Me.TxtCategoria
        Me.MainToolTip.SetToolTip(Me.CmdSearchCategoria, "Pulse para mostrar un diálogo de búsqueda (F3)")
        '
        'TxtCategoria
        '
        Me.TxtCategoria.AutoFill = True
        Me.TxtCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCategoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCategoria.DataBaseField = "Categoria"
        Me.TxtCategoria.DataBaseValue = ""
        Me.TxtCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCategoria.FillCharacter = "0"c
        Me.TxtCategoria.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCategoria.Location = New System.Drawing.Point(260, 21)
        Me.TxtCategoria.MaxLength = 4
        Me.TxtCategoria.Name = "TxtCategoria"
        Me.TxtCategoria.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCategoria
        Me.TxtCategoria.RelatedFields.Add(FieldRelation1)
        Me.TxtCategoria.RelatedForm = GetType(FENLEREN.Windows.Maestros.CRM.FrmCategorias)
        Me.TxtCategoria.RelatedTable = Me.TCategorias
        Me.TxtCategoria.Size = New System.Drawing.Size(84, 20)
        Me.TxtCategoria.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtCategoria, "Código de la categoría laboral a la que pertenece el empleado")
        '
        'TCategorias
        '
        Me.TCategorias.MaxIdLenght = CType(4, Byte)
        Me.TCategorias.QuickMaxRegisters = CType(30, Short)
        Me.TCategorias.TableName = "CategoriasLaborales"
        '
        'CmdSearchPuesto
        '
        Me.CmdSearchPuesto.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSearchPuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSearchPuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSearchPuesto.Image = CType(resources.GetObject("CmdSearchPuesto.Image"), System.Drawing.Image)
        Me.CmdSearchPuesto.Location = New System.Drawing.Point(695, 21)
        Me.CmdSearchPuesto.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdSearchPuesto.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdSearchPuesto.Name = "CmdSearchPuesto"
        Me.CmdSearchPuesto.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchPuesto.TabIndex = 10
        Me.CmdSearchPuesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSearchPuesto.TextBox = Me.TxtPuesto
        Me.MainToolTip.SetToolTip(Me.CmdSearchPuesto, "Pulse para mostrar un diálogo de búsqueda")
        '
        'TxtPuesto
        '
        Me.TxtPuesto.AutoFill = True
        Me.TxtPuesto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuesto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtPuesto.DataBaseField = "Puesto"
        Me.TxtPuesto.DataBaseValue = ""
        Me.TxtPuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuesto.FillCharacter = "0"c
        Me.TxtPuesto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuesto.Location = New System.Drawing.Point(607, 21)
        Me.TxtPuesto.MaxLength = 4
        Me.TxtPuesto.Name = "TxtPuesto"
        Me.TxtPuesto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombrePuesto
        Me.TxtPuesto.RelatedFields.Add(FieldRelation2)
        Me.TxtPuesto.RelatedForm = GetType(FENLEREN.Windows.Maestros.RRHH.FrmPuestosTrabajo)
        Me.TxtPuesto.RelatedTable = Me.TPuestos
        Me.TxtPuesto.Size = New System.Drawing.Size(84, 20)
        Me.TxtPuesto.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtPuesto, "Código del puesto en el que presta sus servicios el empleado")
        '
        'TPuestos
        '
        Me.TPuestos.MaxIdLenght = CType(4, Byte)
        Me.TPuestos.QuickMaxRegisters = CType(30, Short)
        Me.TPuestos.TableName = "PuestosTrabajo"
        '
        'LblCategoria
        '
        Me.LblCategoria.AutoSize = True
        Me.LblCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.LblCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCategoria.Location = New System.Drawing.Point(260, 0)
        Me.LblCategoria.Name = "LblCategoria"
        Me.LblCategoria.Size = New System.Drawing.Size(84, 18)
        Me.LblCategoria.TabIndex = 3
        Me.LblCategoria.Text = "Categoría"
        Me.LblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCategoria
        '
        Me.LblNombreCategoria.AutoSize = True
        Me.LblNombreCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCategoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCategoria.Location = New System.Drawing.Point(374, 0)
        Me.LblNombreCategoria.Name = "LblNombreCategoria"
        Me.LblNombreCategoria.Size = New System.Drawing.Size(227, 18)
        Me.LblNombreCategoria.TabIndex = 6
        Me.LblNombreCategoria.Text = "Descripción de la categoría laboral"
        Me.LblNombreCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPuesto
        '
        Me.LblPuesto.AutoSize = True
        Me.LblPuesto.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuesto.Location = New System.Drawing.Point(607, 0)
        Me.LblPuesto.Name = "LblPuesto"
        Me.LblPuesto.Size = New System.Drawing.Size(84, 18)
        Me.LblPuesto.TabIndex = 8
        Me.LblPuesto.Text = "Puesto"
        Me.LblPuesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombrePuesto
        '
        Me.LblNombrePuesto.AutoSize = True
        Me.LblNombrePuesto.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombrePuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombrePuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombrePuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombrePuesto.Location = New System.Drawing.Point(721, 0)
        Me.LblNombrePuesto.Name = "LblNombrePuesto"
        Me.LblNombrePuesto.Size = New System.Drawing.Size(227, 18)
        Me.LblNombrePuesto.TabIndex = 11
        Me.LblNombrePuesto.Text = "Descripción del puesto de trabajo"
        Me.LblNombrePuesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 9
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.Row04.Controls.Add(Me.LblNombreCentro, 2, 0)
        Me.Row04.Controls.Add(Me.LblCentro, 0, 0)
        Me.Row04.Controls.Add(Me.LblVehiculo, 3, 0)
        Me.Row04.Controls.Add(Me.LblNombreVehiculo, 5, 0)
        Me.Row04.Controls.Add(Me.LblSegSocial, 6, 0)
        Me.Row04.Controls.Add(Me.LblFechaNacimiento, 7, 0)
        Me.Row04.Controls.Add(Me.TxtCentro, 0, 1)
        Me.Row04.Controls.Add(Me.TxtNombreCentro, 2, 1)
        Me.Row04.Controls.Add(Me.TxtVehiculo, 3, 1)
        Me.Row04.Controls.Add(Me.TxtNombreVehiculo, 5, 1)
        Me.Row04.Controls.Add(Me.TxtSegSocial, 6, 1)
        Me.Row04.Controls.Add(Me.TxtFechaNacimiento, 7, 1)
        Me.Row04.Controls.Add(Me.CmdSearchCentro, 1, 1)
        Me.Row04.Controls.Add(Me.CmdSearchVehiculo, 4, 1)
        Me.Row04.Controls.Add(Me.LblEdad, 8, 0)
        Me.Row04.Controls.Add(Me.TxtEdad, 8, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 144)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(951, 48)
        Me.Row04.TabIndex = 3
        '
        'LblNombreCentro
        '
        Me.LblNombreCentro.AutoSize = True
        Me.LblNombreCentro.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCentro.Location = New System.Drawing.Point(117, 0)
        Me.LblNombreCentro.Name = "LblNombreCentro"
        Me.LblNombreCentro.Size = New System.Drawing.Size(200, 18)
        Me.LblNombreCentro.TabIndex = 3
        Me.LblNombreCentro.Text = "Descripción del centro de trabajo"
        Me.LblNombreCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCentro
        '
        Me.LblCentro.AutoSize = True
        Me.LblCentro.BackColor = System.Drawing.SystemColors.Control
        Me.LblCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCentro.Location = New System.Drawing.Point(3, 0)
        Me.LblCentro.Name = "LblCentro"
        Me.LblCentro.Size = New System.Drawing.Size(84, 18)
        Me.LblCentro.TabIndex = 0
        Me.LblCentro.Text = "Centro Trabajo"
        Me.LblCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVehiculo
        '
        Me.LblVehiculo.AutoSize = True
        Me.LblVehiculo.BackColor = System.Drawing.SystemColors.Control
        Me.LblVehiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVehiculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVehiculo.Location = New System.Drawing.Point(323, 0)
        Me.LblVehiculo.Name = "LblVehiculo"
        Me.LblVehiculo.Size = New System.Drawing.Size(84, 18)
        Me.LblVehiculo.TabIndex = 5
        Me.LblVehiculo.Text = "Vehículo"
        Me.LblVehiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreVehiculo
        '
        Me.LblNombreVehiculo.AutoSize = True
        Me.LblNombreVehiculo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVehiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVehiculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVehiculo.Location = New System.Drawing.Point(437, 0)
        Me.LblNombreVehiculo.Name = "LblNombreVehiculo"
        Me.LblNombreVehiculo.Size = New System.Drawing.Size(200, 18)
        Me.LblNombreVehiculo.TabIndex = 8
        Me.LblNombreVehiculo.Text = "Descripción del vehículo"
        Me.LblNombreVehiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSegSocial
        '
        Me.LblSegSocial.AutoSize = True
        Me.LblSegSocial.BackColor = System.Drawing.SystemColors.Control
        Me.LblSegSocial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSegSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSegSocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSegSocial.Location = New System.Drawing.Point(643, 0)
        Me.LblSegSocial.Name = "LblSegSocial"
        Me.LblSegSocial.Size = New System.Drawing.Size(134, 18)
        Me.LblSegSocial.TabIndex = 10
        Me.LblSegSocial.Text = "Número Seguridad Social"
        Me.LblSegSocial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFechaNacimiento
        '
        Me.LblFechaNacimiento.AutoSize = True
        Me.LblFechaNacimiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaNacimiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaNacimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaNacimiento.Location = New System.Drawing.Point(783, 0)
        Me.LblFechaNacimiento.Name = "LblFechaNacimiento"
        Me.LblFechaNacimiento.Size = New System.Drawing.Size(115, 18)
        Me.LblFechaNacimiento.TabIndex = 12
        Me.LblFechaNacimiento.Text = "Fecha Nacimiento"
        Me.LblFechaNacimiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCentro
        '
        Me.TxtCentro.AutoFill = True
        Me.TxtCentro.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCentro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCentro.DataBaseField = "Centro"
        Me.TxtCentro.DataBaseValue = ""
        Me.TxtCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCentro.FillCharacter = "0"c
        Me.TxtCentro.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCentro.Location = New System.Drawing.Point(3, 21)
        Me.TxtCentro.MaxLength = 4
        Me.TxtCentro.Name = "TxtCentro"
        Me.TxtCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreCentro
        Me.TxtCentro.RelatedFields.Add(FieldRelation3)
        Me.TxtCentro.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmCentrosTrabajo)
        Me.TxtCentro.RelatedTable = Me.TCentros
        Me.TxtCentro.Size = New System.Drawing.Size(84, 20)
        Me.TxtCentro.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCentro, "Código del centro de trabajo en el que se encuentra el empleado")
        '
        'TCentros
        '
        Me.TCentros.MaxIdLenght = CType(4, Byte)
        Me.TCentros.QuickMaxRegisters = CType(30, Short)
        Me.TCentros.TableName = "CentrosTrabajo"
        '
        'TxtNombreCentro
        '
        Me.TxtNombreCentro.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCentro.DataBaseField = Nothing
        Me.TxtNombreCentro.DataBaseValue = ""
        Me.TxtNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCentro.FillCharacter = "0"c
        Me.TxtNombreCentro.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCentro.Location = New System.Drawing.Point(117, 21)
        Me.TxtNombreCentro.Name = "TxtNombreCentro"
        Me.TxtNombreCentro.ReadOnly = True
        Me.TxtNombreCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCentro.RelatedForm = Nothing
        Me.TxtNombreCentro.RelatedTable = Nothing
        Me.TxtNombreCentro.Size = New System.Drawing.Size(200, 20)
        Me.TxtNombreCentro.TabIndex = 4
        Me.TxtNombreCentro.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCentro, "Descripción del centro de trabajo seleccionado")
        '
        'TxtVehiculo
        '
        Me.TxtVehiculo.AutoFill = True
        Me.TxtVehiculo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtVehiculo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVehiculo.DataBaseField = "Vehiculo"
        Me.TxtVehiculo.DataBaseValue = ""
        Me.TxtVehiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVehiculo.FillCharacter = "0"c
        Me.TxtVehiculo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVehiculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVehiculo.Location = New System.Drawing.Point(323, 21)
        Me.TxtVehiculo.MaxLength = 6
        Me.TxtVehiculo.Name = "TxtVehiculo"
        Me.TxtVehiculo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreVehiculo
        Me.TxtVehiculo.RelatedFields.Add(FieldRelation4)
        Me.TxtVehiculo.RelatedForm = GetType(FENLEREN.Windows.Maestros.RRHH.FrmVehiculos)
        Me.TxtVehiculo.RelatedTable = Me.TVehiculos
        Me.TxtVehiculo.Size = New System.Drawing.Size(84, 20)
        Me.TxtVehiculo.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtVehiculo, "Código del vehículo de empresa asignado al empleado")
        '
        'TVehiculos
        '
        Me.TVehiculos.MaxIdLenght = CType(6, Byte)
        Me.TVehiculos.QuickMaxRegisters = CType(30, Short)
        Me.TVehiculos.TableName = "Vehiculos"
        '
        'TxtSegSocial
        '
        Me.TxtSegSocial.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSegSocial.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSegSocial.DataBaseField = "NumSegSocial"
        Me.TxtSegSocial.DataBaseValue = ""
        Me.TxtSegSocial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSegSocial.FillCharacter = "0"c
        Me.TxtSegSocial.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSegSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSegSocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSegSocial.Location = New System.Drawing.Point(643, 21)
        Me.TxtSegSocial.MaxLength = 20
        Me.TxtSegSocial.Name = "TxtSegSocial"
        Me.TxtSegSocial.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSegSocial.RelatedForm = Nothing
        Me.TxtSegSocial.RelatedTable = Nothing
        Me.TxtSegSocial.Size = New System.Drawing.Size(134, 20)
        Me.TxtSegSocial.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtSegSocial, "Número de la seguridad social del empleado")
        '
        'TxtFechaNacimiento
        '
        Me.TxtFechaNacimiento.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaNacimiento.DataBaseField = "FechaNacimiento"
        Me.TxtFechaNacimiento.DateValue = Nothing
        Me.TxtFechaNacimiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaNacimiento.DropDownHeight = 1
        Me.TxtFechaNacimiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaNacimiento.IntegralHeight = False
        Me.TxtFechaNacimiento.Location = New System.Drawing.Point(783, 21)
        Me.TxtFechaNacimiento.Name = "TxtFechaNacimiento"
        Me.TxtFechaNacimiento.Size = New System.Drawing.Size(115, 21)
        Me.TxtFechaNacimiento.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtFechaNacimiento, "Fecha de nacimiento del empleado")
        '
        'CmdSearchCentro
        '
        Me.CmdSearchCentro.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSearchCentro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSearchCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSearchCentro.Image = CType(resources.GetObject("CmdSearchCentro.Image"), System.Drawing.Image)
        Me.CmdSearchCentro.Location = New System.Drawing.Point(91, 21)
        Me.CmdSearchCentro.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdSearchCentro.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdSearchCentro.Name = "CmdSearchCentro"
        Me.CmdSearchCentro.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCentro.TabIndex = 2
        Me.CmdSearchCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSearchCentro.TextBox = Me.TxtCentro
        Me.MainToolTip.SetToolTip(Me.CmdSearchCentro, "Pulse para mostrar un diálogo de búsqueda")
        '
        'CmdSearchVehiculo
        '
        Me.CmdSearchVehiculo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSearchVehiculo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSearchVehiculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSearchVehiculo.Image = CType(resources.GetObject("CmdSearchVehiculo.Image"), System.Drawing.Image)
        Me.CmdSearchVehiculo.Location = New System.Drawing.Point(411, 21)
        Me.CmdSearchVehiculo.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdSearchVehiculo.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdSearchVehiculo.Name = "CmdSearchVehiculo"
        Me.CmdSearchVehiculo.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchVehiculo.TabIndex = 7
        Me.CmdSearchVehiculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSearchVehiculo.TextBox = Me.TxtVehiculo
        Me.MainToolTip.SetToolTip(Me.CmdSearchVehiculo, "Pulse para mostrar un diálogo de búsqueda")
        '
        'LblEdad
        '
        Me.LblEdad.AutoSize = True
        Me.LblEdad.BackColor = System.Drawing.SystemColors.Control
        Me.LblEdad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEdad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEdad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEdad.Location = New System.Drawing.Point(904, 0)
        Me.LblEdad.Name = "LblEdad"
        Me.LblEdad.Size = New System.Drawing.Size(44, 18)
        Me.LblEdad.TabIndex = 14
        Me.LblEdad.Text = "Edad"
        Me.LblEdad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEdad
        '
        Me.TxtEdad.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEdad.DataBaseField = ""
        Me.TxtEdad.DataBaseValue = Nothing
        Me.TxtEdad.Decimals = CType(0, Byte)
        Me.TxtEdad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEdad.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEdad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEdad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEdad.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEdad.Location = New System.Drawing.Point(904, 21)
        Me.TxtEdad.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEdad.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEdad.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEdad.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEdad.Name = "TxtEdad"
        Me.TxtEdad.Nullable = True
        Me.TxtEdad.ReadOnly = True
        Me.TxtEdad.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEdad.Size = New System.Drawing.Size(44, 20)
        Me.TxtEdad.TabIndex = 15
        Me.TxtEdad.TabStop = False
        Me.TxtEdad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEdad, "Edad del empleado (según la fecha de nacimiento)")
        Me.TxtEdad.Value = Nothing
        '
        'Row05
        '
        Me.Row05.ColumnCount = 8
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.Row05.Controls.Add(Me.LblImporteNomina, 0, 0)
        Me.Row05.Controls.Add(Me.LblImporteComplementos, 1, 0)
        Me.Row05.Controls.Add(Me.LblImporteLiquido, 2, 0)
        Me.Row05.Controls.Add(Me.LblCuentaIBAN, 3, 0)
        Me.Row05.Controls.Add(Me.LblBancoSwift, 5, 0)
        Me.Row05.Controls.Add(Me.LblEstadoCivil, 6, 0)
        Me.Row05.Controls.Add(Me.LblNumHijos, 7, 0)
        Me.Row05.Controls.Add(Me.CmdCuentaIBAN, 4, 1)
        Me.Row05.Controls.Add(Me.TxtImporteNomina, 0, 1)
        Me.Row05.Controls.Add(Me.TxtImporteComplementos, 1, 1)
        Me.Row05.Controls.Add(Me.TxtImporteLiquido, 2, 1)
        Me.Row05.Controls.Add(Me.TxtCuentaIBAN, 3, 1)
        Me.Row05.Controls.Add(Me.CmbBancoSwift, 5, 1)
        Me.Row05.Controls.Add(Me.CmbEstadoCivil, 6, 1)
        Me.Row05.Controls.Add(Me.TxtNumHijos, 7, 1)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(0, 192)
        Me.Row05.Margin = New System.Windows.Forms.Padding(0)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(951, 48)
        Me.Row05.TabIndex = 4
        '
        'LblImporteNomina
        '
        Me.LblImporteNomina.AutoSize = True
        Me.LblImporteNomina.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteNomina.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteNomina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteNomina.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteNomina.Location = New System.Drawing.Point(3, 0)
        Me.LblImporteNomina.Name = "LblImporteNomina"
        Me.LblImporteNomina.Size = New System.Drawing.Size(114, 18)
        Me.LblImporteNomina.TabIndex = 0
        Me.LblImporteNomina.Text = "Importe Nómina"
        Me.LblImporteNomina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporteComplementos
        '
        Me.LblImporteComplementos.AutoSize = True
        Me.LblImporteComplementos.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteComplementos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteComplementos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteComplementos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteComplementos.Location = New System.Drawing.Point(123, 0)
        Me.LblImporteComplementos.Name = "LblImporteComplementos"
        Me.LblImporteComplementos.Size = New System.Drawing.Size(114, 18)
        Me.LblImporteComplementos.TabIndex = 2
        Me.LblImporteComplementos.Text = "Importe Complementos"
        Me.LblImporteComplementos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporteLiquido
        '
        Me.LblImporteLiquido.AutoSize = True
        Me.LblImporteLiquido.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporteLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporteLiquido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporteLiquido.Location = New System.Drawing.Point(243, 0)
        Me.LblImporteLiquido.Name = "LblImporteLiquido"
        Me.LblImporteLiquido.Size = New System.Drawing.Size(114, 18)
        Me.LblImporteLiquido.TabIndex = 4
        Me.LblImporteLiquido.Text = "Importe Líquido"
        Me.LblImporteLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCuentaIBAN
        '
        Me.LblCuentaIBAN.AutoSize = True
        Me.LblCuentaIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuentaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentaIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuentaIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuentaIBAN.Location = New System.Drawing.Point(363, 0)
        Me.LblCuentaIBAN.Name = "LblCuentaIBAN"
        Me.LblCuentaIBAN.Size = New System.Drawing.Size(182, 18)
        Me.LblCuentaIBAN.TabIndex = 6
        Me.LblCuentaIBAN.Text = "Código cuenta IBAN"
        Me.LblCuentaIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBancoSwift
        '
        Me.LblBancoSwift.AutoSize = True
        Me.LblBancoSwift.BackColor = System.Drawing.SystemColors.Control
        Me.LblBancoSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBancoSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBancoSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBancoSwift.Location = New System.Drawing.Point(575, 0)
        Me.LblBancoSwift.Name = "LblBancoSwift"
        Me.LblBancoSwift.Size = New System.Drawing.Size(182, 18)
        Me.LblBancoSwift.TabIndex = 9
        Me.LblBancoSwift.Text = "Banco/Swift"
        Me.LblBancoSwift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEstadoCivil
        '
        Me.LblEstadoCivil.AutoSize = True
        Me.LblEstadoCivil.BackColor = System.Drawing.SystemColors.Control
        Me.LblEstadoCivil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstadoCivil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEstadoCivil.Location = New System.Drawing.Point(763, 0)
        Me.LblEstadoCivil.Name = "LblEstadoCivil"
        Me.LblEstadoCivil.Size = New System.Drawing.Size(114, 18)
        Me.LblEstadoCivil.TabIndex = 11
        Me.LblEstadoCivil.Text = "Estado Civil"
        Me.LblEstadoCivil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNumHijos
        '
        Me.LblNumHijos.AutoSize = True
        Me.LblNumHijos.BackColor = System.Drawing.SystemColors.Control
        Me.LblNumHijos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumHijos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNumHijos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNumHijos.Location = New System.Drawing.Point(883, 0)
        Me.LblNumHijos.Name = "LblNumHijos"
        Me.LblNumHijos.Size = New System.Drawing.Size(65, 18)
        Me.LblNumHijos.TabIndex = 13
        Me.LblNumHijos.Text = "Nº Hijos"
        Me.LblNumHijos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdCuentaIBAN
        '
        Me.CmdCuentaIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCuentaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdCuentaIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCuentaIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCuentaIBAN.Image = My.Resources.Resources.Tools
        Me.CmdCuentaIBAN.Location = New System.Drawing.Point(549, 21)
        Me.CmdCuentaIBAN.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.CmdCuentaIBAN.MaximumSize = New System.Drawing.Size(20, 20)
        Me.CmdCuentaIBAN.Name = "CmdCuentaIBAN"
        Me.CmdCuentaIBAN.Size = New System.Drawing.Size(20, 20)
        Me.CmdCuentaIBAN.TabIndex = 8
        Me.CmdCuentaIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdCuentaIBAN.TextBox = Me.TxtCuentaIBAN
        Me.MainToolTip.SetToolTip(Me.CmdCuentaIBAN, "Muestra un diálogo para introducir un CCC en lugar de un IBAN (F2)")
        '
        'TxtCuentaIBAN
        '
        Me.TxtCuentaIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuentaIBAN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuentaIBAN.DataBaseField = "IBAN"
        Me.TxtCuentaIBAN.DataBaseValue = ""
        Me.TxtCuentaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCuentaIBAN.FillCharacter = "0"c
        Me.TxtCuentaIBAN.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuentaIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuentaIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuentaIBAN.Location = New System.Drawing.Point(363, 21)
        Me.TxtCuentaIBAN.MaxLength = 40
        Me.TxtCuentaIBAN.Name = "TxtCuentaIBAN"
        Me.TxtCuentaIBAN.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCuentaIBAN.RelatedForm = Nothing
        Me.TxtCuentaIBAN.RelatedTable = Nothing
        Me.TxtCuentaIBAN.Size = New System.Drawing.Size(182, 20)
        Me.TxtCuentaIBAN.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtCuentaIBAN, "Número de cuenta bancaria IBAN donde se pagará la nómina al empleado")
        '
        'TxtImporteNomina
        '
        Me.TxtImporteNomina.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporteNomina.DataBaseField = "ImporteNomina"
        Me.TxtImporteNomina.DataBaseValue = Nothing
        Me.TxtImporteNomina.Decimals = CType(2, Byte)
        Me.TxtImporteNomina.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteNomina.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteNomina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteNomina.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteNomina.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporteNomina.Location = New System.Drawing.Point(3, 21)
        Me.TxtImporteNomina.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporteNomina.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteNomina.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteNomina.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteNomina.Name = "TxtImporteNomina"
        Me.TxtImporteNomina.Nullable = True
        Me.TxtImporteNomina.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporteNomina.Size = New System.Drawing.Size(114, 20)
        Me.TxtImporteNomina.TabIndex = 1
        Me.TxtImporteNomina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteNomina, "Importe de la nómina del empleado")
        Me.TxtImporteNomina.Value = Nothing
        '
        'TxtImporteComplementos
        '
        Me.TxtImporteComplementos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporteComplementos.DataBaseField = "ComplementosNomina"
        Me.TxtImporteComplementos.DataBaseValue = Nothing
        Me.TxtImporteComplementos.Decimals = CType(2, Byte)
        Me.TxtImporteComplementos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteComplementos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteComplementos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteComplementos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteComplementos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporteComplementos.Location = New System.Drawing.Point(123, 21)
        Me.TxtImporteComplementos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporteComplementos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteComplementos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteComplementos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteComplementos.Name = "TxtImporteComplementos"
        Me.TxtImporteComplementos.Nullable = True
        Me.TxtImporteComplementos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporteComplementos.Size = New System.Drawing.Size(114, 20)
        Me.TxtImporteComplementos.TabIndex = 3
        Me.TxtImporteComplementos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteComplementos, "Importe complementario a la nómina que percibe el empleado")
        Me.TxtImporteComplementos.Value = Nothing
        '
        'TxtImporteLiquido
        '
        Me.TxtImporteLiquido.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporteLiquido.DataBaseField = ""
        Me.TxtImporteLiquido.DataBaseValue = Nothing
        Me.TxtImporteLiquido.Decimals = CType(2, Byte)
        Me.TxtImporteLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteLiquido.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporteLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteLiquido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteLiquido.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporteLiquido.Location = New System.Drawing.Point(243, 21)
        Me.TxtImporteLiquido.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImporteLiquido.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteLiquido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteLiquido.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteLiquido.Name = "TxtImporteLiquido"
        Me.TxtImporteLiquido.Nullable = True
        Me.TxtImporteLiquido.ReadOnly = True
        Me.TxtImporteLiquido.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporteLiquido.Size = New System.Drawing.Size(114, 20)
        Me.TxtImporteLiquido.TabIndex = 5
        Me.TxtImporteLiquido.TabStop = False
        Me.TxtImporteLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteLiquido, "Importe líquido a percibir en la nómina." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Importe Nómina + Im" & _
        "porte Complementos)")
        Me.TxtImporteLiquido.Value = Nothing
        '
        'CmbBancoSwift
        '
        Me.CmbBancoSwift.BackColor = System.Drawing.Color.Empty
        Me.CmbBancoSwift.ContentType = Pribeza.WinForms.DbContentType.EmployeeName
        Me.CmbBancoSwift.DataBaseField = "BancoSwift"
        Me.CmbBancoSwift.DataBaseValue = Nothing
        Me.CmbBancoSwift.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbBancoSwift.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.CmbBancoSwift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBancoSwift.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbBancoSwift.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBancoSwift.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbBancoSwift.Location = New System.Drawing.Point(575, 21)
        Me.CmbBancoSwift.MaxLength = 40
        Me.CmbBancoSwift.Name = "CmbBancoSwift"
        Me.CmbBancoSwift.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.CmbBancoSwift.Size = New System.Drawing.Size(182, 21)
        Me.CmbBancoSwift.Sorted = True
        Me.CmbBancoSwift.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbBancoSwift, "Seleccione el Banco/Swift donde se ingresará la nómina del empleado")
        '
        'CmbEstadoCivil
        '
        Me.CmbEstadoCivil.BackColor = System.Drawing.Color.Empty
        Me.CmbEstadoCivil.ContentType = Pribeza.WinForms.DbContentType.Index ' the position in its list, as its -1 value says
        Me.CmbEstadoCivil.DataBaseField = "EstadoCivil"
        Me.CmbEstadoCivil.DataBaseValue = -1
        Me.CmbEstadoCivil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbEstadoCivil.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.CmbEstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstadoCivil.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstadoCivil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEstadoCivil.Items.AddRange(New Object() {"Soltero", "Casado", "Separado", "Divorciado", "Viudo"})
        Me.CmbEstadoCivil.Location = New System.Drawing.Point(763, 21)
        Me.CmbEstadoCivil.Name = "CmbEstadoCivil"
        Me.CmbEstadoCivil.RelatedForm = Nothing
        Me.CmbEstadoCivil.Size = New System.Drawing.Size(114, 21)
        Me.CmbEstadoCivil.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.CmbEstadoCivil, "Estado civil del empleado")
        '
        'TxtNumHijos
        '
        Me.TxtNumHijos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNumHijos.DataBaseField = "NumeroHijos"
        Me.TxtNumHijos.DataBaseValue = CType(0, Decimal)
        Me.TxtNumHijos.Decimals = CType(0, Byte)
        Me.TxtNumHijos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNumHijos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNumHijos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumHijos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNumHijos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtNumHijos.Location = New System.Drawing.Point(883, 21)
        Me.TxtNumHijos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtNumHijos.Maxvalue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.TxtNumHijos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNumHijos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNumHijos.Name = "TxtNumHijos"
        Me.TxtNumHijos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNumHijos.Size = New System.Drawing.Size(65, 20)
        Me.TxtNumHijos.TabIndex = 14
        Me.TxtNumHijos.Text = "0"
        Me.TxtNumHijos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtNumHijos, "Número de hijos que tiene el empleado")
        Me.TxtNumHijos.Value = CType(0, Decimal)
        '
        'Row06
        '
        Me.Row06.ColumnCount = 3
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.Row06.Controls.Add(Me.LblContratos, 0, 0)
        Me.Row06.Controls.Add(Me.LblCarnets, 1, 0)
        Me.Row06.Controls.Add(Me.LblOpciones, 2, 0)
        Me.Row06.Controls.Add(Me.DgvContratos, 0, 1)
        Me.Row06.Controls.Add(Me.DgvCarnets, 1, 1)
        Me.Row06.Controls.Add(Me.PnOpciones, 2, 1)
        Me.Row06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row06.Location = New System.Drawing.Point(0, 240)
        Me.Row06.Margin = New System.Windows.Forms.Padding(0)
        Me.Row06.Name = "Row06"
        Me.Row06.RowCount = 2
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row06.Size = New System.Drawing.Size(951, 151)
        Me.Row06.TabIndex = 5
        '
        'LblContratos
        '
        Me.LblContratos.AutoSize = True
        Me.LblContratos.BackColor = System.Drawing.Color.LightGreen
        Me.LblContratos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblContratos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContratos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblContratos.ForeColor = System.Drawing.Color.Navy
        Me.LblContratos.Location = New System.Drawing.Point(0, 0)
        Me.LblContratos.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.LblContratos.Name = "LblContratos"
        Me.LblContratos.Size = New System.Drawing.Size(471, 20)
        Me.LblContratos.TabIndex = 0
        Me.LblContratos.Text = "Contratos"
        Me.LblContratos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCarnets
        '
        Me.LblCarnets.AutoSize = True
        Me.LblCarnets.BackColor = System.Drawing.Color.LightGreen
        Me.LblCarnets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCarnets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCarnets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblCarnets.ForeColor = System.Drawing.Color.Navy
        Me.LblCarnets.Location = New System.Drawing.Point(477, 0)
        Me.LblCarnets.Name = "LblCarnets"
        Me.LblCarnets.Size = New System.Drawing.Size(310, 20)
        Me.LblCarnets.TabIndex = 2
        Me.LblCarnets.Text = "Carnets de conducir"
        Me.LblCarnets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblOpciones
        '
        Me.LblOpciones.AutoSize = True
        Me.LblOpciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblOpciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblOpciones.ForeColor = System.Drawing.Color.Navy
        Me.LblOpciones.Location = New System.Drawing.Point(793, 0)
        Me.LblOpciones.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LblOpciones.Name = "LblOpciones"
        Me.LblOpciones.Size = New System.Drawing.Size(158, 20)
        Me.LblOpciones.TabIndex = 4
        Me.LblOpciones.Text = "Opciones"
        Me.LblOpciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvContratos
        '
        Me.DgvContratos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvContratos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
        Me.DgvContratos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvContratos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvContratos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvContratos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvContratos.Columns.Add(Me.ClTipoContrato)
        Me.DgvContratos.Columns.Add(Me.ClContratoAlta)
        Me.DgvContratos.Columns.Add(Me.ClContratoBaja)
        Me.DgvContratos.DataTable = Me.TContratos
        Me.DgvContratos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvContratos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
        Me.DgvContratos.DefaultCellStyle.Font = Nothing
        Me.DgvContratos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvContratos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvContratos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvContratos.EditorValue = Nothing
        Me.DgvContratos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvContratos.Location = New System.Drawing.Point(3, 23)
        Me.DgvContratos.MarkFormAsModified = True
        Me.DgvContratos.Name = "DgvContratos"
        Me.DgvContratos.ReadOnly = False
        Me.DgvContratos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvContratos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvContratos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvContratos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvContratos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvContratos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleHorizontal
        Me.DgvContratos.RowsEditingCellStyle.Font = Nothing
        Me.DgvContratos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvContratos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvContratos.Size = New System.Drawing.Size(468, 125)
        Me.DgvContratos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvContratos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvContratos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvContratos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvContratos.TabIndex = 1
        '
        'ClTipoContrato
        '
        Me.ClTipoContrato.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClTipoContrato.ButtonImage = Nothing
        Me.ClTipoContrato.CanDelete = False
        Me.ClTipoContrato.ColumnTitle = "Tipo de Contrato"
        Me.ClTipoContrato.ContentType = Pribeza.WinForms.DbContentType.EmployeeName
        Me.ClTipoContrato.DataBaseField = "TipoContrato"
        Me.ClTipoContrato.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoContrato.DefaultCellStyle.Font = Nothing
        Me.ClTipoContrato.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoContrato.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoContrato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClTipoContrato.FillWeight = CType(100, Byte)
        Me.ClTipoContrato.IsRequired = True
        Me.ClTipoContrato.Name = "ClTipoContrato"
        Me.ClTipoContrato.Sorted = True
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClTipoContrato.SummaryCell = DGVComboBoxCell1
        Me.ClTipoContrato.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoContrato.SummaryCellStyle.Font = Nothing
        Me.ClTipoContrato.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoContrato.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoContrato.ToolTipText = "Tipo de Contrato"
        Me.ClTipoContrato.Width = 246
        '
        'ClContratoAlta
        '
        Me.ClContratoAlta.ButtonImage = Nothing
        Me.ClContratoAlta.ColumnTitle = "Fecha Alta"
        Me.ClContratoAlta.DataBaseField = "FechaAlta"
        Me.ClContratoAlta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContratoAlta.DefaultCellStyle.Font = Nothing
        Me.ClContratoAlta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContratoAlta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContratoAlta.FillWeight = CType(100, Byte)
        Me.ClContratoAlta.IsRequired = True
        Me.ClContratoAlta.Name = "ClContratoAlta"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClContratoAlta.SummaryCell = DGVDatePickerCell1
        Me.ClContratoAlta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContratoAlta.SummaryCellStyle.Font = Nothing
        Me.ClContratoAlta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContratoAlta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContratoAlta.ToolTipText = "Fecha de alta del contrato"
        Me.ClContratoAlta.Width = 110
        '
        'ClContratoBaja
        '
        Me.ClContratoBaja.ButtonImage = Nothing
        Me.ClContratoBaja.ColumnTitle = "Fecha Baja"
        Me.ClContratoBaja.DataBaseField = "FechaBaja"
        Me.ClContratoBaja.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContratoBaja.DefaultCellStyle.Font = Nothing
        Me.ClContratoBaja.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContratoBaja.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContratoBaja.FillWeight = CType(100, Byte)
        Me.ClContratoBaja.Name = "ClContratoBaja"
        DGVDatePickerCell2.DataValue = Nothing
        DGVDatePickerCell2.ShowButton = False
        Me.ClContratoBaja.SummaryCell = DGVDatePickerCell2
        Me.ClContratoBaja.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContratoBaja.SummaryCellStyle.Font = Nothing
        Me.ClContratoBaja.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContratoBaja.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContratoBaja.ToolTipText = "Fecha de baja del contrato"
        Me.ClContratoBaja.Width = 110
        '
        'TContratos
        '
        Me.TContratos.MaxIdLenght = CType(6, Byte)
        Me.TContratos.QuickMaxRegisters = CType(30, Short)
        Me.TContratos.TableName = "Empleados_Contratos"
        '
        'DgvCarnets
        '
        Me.DgvCarnets.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCarnets.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
        Me.DgvCarnets.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvCarnets.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCarnets.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCarnets.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvCarnets.Columns.Add(Me.ClTipoCarnet)
        Me.DgvCarnets.Columns.Add(Me.ClValidezCarnet)
        Me.DgvCarnets.DataTable = Me.TCarnets
        Me.DgvCarnets.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCarnets.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleVertical
        Me.DgvCarnets.DefaultCellStyle.Font = Nothing
        Me.DgvCarnets.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCarnets.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCarnets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvCarnets.EditorValue = Nothing
        Me.DgvCarnets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvCarnets.Location = New System.Drawing.Point(477, 23)
        Me.DgvCarnets.MarkFormAsModified = True
        Me.DgvCarnets.Name = "DgvCarnets"
        Me.DgvCarnets.ReadOnly = False
        Me.DgvCarnets.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvCarnets.RowsDefaultCellStyle.Font = Nothing
        Me.DgvCarnets.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvCarnets.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvCarnets.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvCarnets.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleHorizontal
        Me.DgvCarnets.RowsEditingCellStyle.Font = Nothing
        Me.DgvCarnets.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvCarnets.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvCarnets.Size = New System.Drawing.Size(310, 125)
        Me.DgvCarnets.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvCarnets.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvCarnets.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvCarnets.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvCarnets.TabIndex = 3
        '
        'ClTipoCarnet
        '
        Me.ClTipoCarnet.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClTipoCarnet.ButtonImage = Nothing
        Me.ClTipoCarnet.CanDelete = False
        Me.ClTipoCarnet.ColumnTitle = "Tipo de Carnet"
        Me.ClTipoCarnet.ContentType = Pribeza.WinForms.DbContentType.LongText
        Me.ClTipoCarnet.DataBaseField = "Tipo"
        Me.ClTipoCarnet.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoCarnet.DefaultCellStyle.Font = Nothing
        Me.ClTipoCarnet.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoCarnet.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoCarnet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClTipoCarnet.FillWeight = CType(100, Byte)
        Me.ClTipoCarnet.IsRequired = True
        Me.ClTipoCarnet.Items.Add("AM")
        Me.ClTipoCarnet.Items.Add("A1")
        Me.ClTipoCarnet.Items.Add("A2")
        Me.ClTipoCarnet.Items.Add("A")
        Me.ClTipoCarnet.Items.Add("B")
        Me.ClTipoCarnet.Items.Add("B+E")
        Me.ClTipoCarnet.Items.Add("C1")
        Me.ClTipoCarnet.Items.Add("C1+E")
        Me.ClTipoCarnet.Items.Add("D1")
        Me.ClTipoCarnet.Items.Add("D1+E")
        Me.ClTipoCarnet.Items.Add("D")
        Me.ClTipoCarnet.Items.Add("D+E")
        Me.ClTipoCarnet.Name = "ClTipoCarnet"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        Me.ClTipoCarnet.SummaryCell = DGVComboBoxCell2
        Me.ClTipoCarnet.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoCarnet.SummaryCellStyle.Font = Nothing
        Me.ClTipoCarnet.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoCarnet.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoCarnet.ToolTipText = "Tipo de carnet"
        Me.ClTipoCarnet.Width = 198
        '
        'ClValidezCarnet
        '
        Me.ClValidezCarnet.ButtonImage = Nothing
        Me.ClValidezCarnet.ColumnTitle = "Válido hasta el"
        Me.ClValidezCarnet.DataBaseField = "ValidoHasta"
        Me.ClValidezCarnet.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClValidezCarnet.DefaultCellStyle.Font = Nothing
        Me.ClValidezCarnet.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClValidezCarnet.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClValidezCarnet.FillWeight = CType(100, Byte)
        Me.ClValidezCarnet.Name = "ClValidezCarnet"
        DGVDatePickerCell3.DataValue = Nothing
        DGVDatePickerCell3.ShowButton = False
        Me.ClValidezCarnet.SummaryCell = DGVDatePickerCell3
        Me.ClValidezCarnet.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClValidezCarnet.SummaryCellStyle.Font = Nothing
        Me.ClValidezCarnet.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClValidezCarnet.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClValidezCarnet.ToolTipText = "Fecha en al que caduca el carnet de conducir"
        Me.ClValidezCarnet.Width = 110
        '
        'TCarnets
        '
        Me.TCarnets.MaxIdLenght = CType(6, Byte)
        Me.TCarnets.QuickMaxRegisters = CType(30, Short)
        Me.TCarnets.TableName = "Empleados_Carnet"
        '
        'PnOpciones
        '
        Me.PnOpciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnOpciones.Controls.Add(Me.ChkTeletrabaja)
        Me.PnOpciones.Controls.Add(Me.ChkTransferencia)
        Me.PnOpciones.Controls.Add(Me.ChkSueldoVariable)
        Me.PnOpciones.Controls.Add(Me.ChkCochePropio)
        Me.PnOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnOpciones.Location = New System.Drawing.Point(793, 23)
        Me.PnOpciones.Name = "PnOpciones"
        Me.PnOpciones.Size = New System.Drawing.Size(155, 125)
        Me.PnOpciones.TabIndex = 5
        '
        'ChkTeletrabaja
        '
        Me.ChkTeletrabaja.AutoSize = True
        Me.ChkTeletrabaja.BackColor = System.Drawing.SystemColors.Control
        Me.ChkTeletrabaja.DataBaseField = "Teletrabaja"
        Me.ChkTeletrabaja.DataBaseValue = False
        Me.ChkTeletrabaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTeletrabaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkTeletrabaja.Location = New System.Drawing.Point(8, 76)
        Me.ChkTeletrabaja.Name = "ChkTeletrabaja"
        Me.ChkTeletrabaja.Size = New System.Drawing.Size(79, 17)
        Me.ChkTeletrabaja.TabIndex = 3
        Me.ChkTeletrabaja.TabStop = False
        Me.ChkTeletrabaja.Text = "&Teletrabaja"
        Me.MainToolTip.SetToolTip(Me.ChkTeletrabaja, "Indica que el empleado realiza sus tareas de forma remota desde su propia casa")
        Me.ChkTeletrabaja.UseVisualStyleBackColor = False
        '
        'ChkTransferencia
        '
        Me.ChkTransferencia.AutoSize = True
        Me.ChkTransferencia.BackColor = System.Drawing.SystemColors.Control
        Me.ChkTransferencia.DataBaseField = "PagoTransferencia"
        Me.ChkTransferencia.DataBaseValue = False
        Me.ChkTransferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTransferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkTransferencia.Location = New System.Drawing.Point(8, 53)
        Me.ChkTransferencia.Name = "ChkTransferencia"
        Me.ChkTransferencia.Size = New System.Drawing.Size(133, 17)
        Me.ChkTransferencia.TabIndex = 2
        Me.ChkTransferencia.TabStop = False
        Me.ChkTransferencia.Text = "&Pago por transferencia"
        Me.MainToolTip.SetToolTip(Me.ChkTransferencia, "Indica si al empleado se le pagará la nómina por transferencia")
        Me.ChkTransferencia.UseVisualStyleBackColor = False
        '
        'ChkSueldoVariable
        '
        Me.ChkSueldoVariable.AutoSize = True
        Me.ChkSueldoVariable.BackColor = System.Drawing.SystemColors.Control
        Me.ChkSueldoVariable.DataBaseField = "SueldoVariable"
        Me.ChkSueldoVariable.DataBaseValue = False
        Me.ChkSueldoVariable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSueldoVariable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkSueldoVariable.Location = New System.Drawing.Point(8, 30)
        Me.ChkSueldoVariable.Name = "ChkSueldoVariable"
        Me.ChkSueldoVariable.Size = New System.Drawing.Size(99, 17)
        Me.ChkSueldoVariable.TabIndex = 1
        Me.ChkSueldoVariable.TabStop = False
        Me.ChkSueldoVariable.Text = "&Sueldo variable"
        Me.MainToolTip.SetToolTip(Me.ChkSueldoVariable, "Indica si el sueldo del empleado está complementado por variables (comisiones)")
        Me.ChkSueldoVariable.UseVisualStyleBackColor = False
        '
        'ChkCochePropio
        '
        Me.ChkCochePropio.AutoSize = True
        Me.ChkCochePropio.BackColor = System.Drawing.SystemColors.Control
        Me.ChkCochePropio.DataBaseField = "CochePropio"
        Me.ChkCochePropio.DataBaseValue = False
        Me.ChkCochePropio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCochePropio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkCochePropio.Location = New System.Drawing.Point(8, 7)
        Me.ChkCochePropio.Name = "ChkCochePropio"
        Me.ChkCochePropio.Size = New System.Drawing.Size(89, 17)
        Me.ChkCochePropio.TabIndex = 0
        Me.ChkCochePropio.TabStop = False
        Me.ChkCochePropio.Text = "&Coche propio"
        Me.MainToolTip.SetToolTip(Me.ChkCochePropio, "Indica si el empleado dispone de coche propio")
        Me.ChkCochePropio.UseVisualStyleBackColor = False
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.TxtObservaciones)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpObservaciones.Size = New System.Drawing.Size(957, 568)
        Me.TbpObservaciones.TabIndex = 1
        Me.TbpObservaciones.Text = "Observaciones"
        '
        'TxtObservaciones
        '
        Me.TxtObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObservaciones.ContextMenu = Nothing
        Me.TxtObservaciones.ContextMenuStrip = Nothing
        Me.TxtObservaciones.CustomColors = New Integer(-1) {}
        Me.TxtObservaciones.DataBaseField = "Observaciones"
        Me.TxtObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
    "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.TxtObservaciones.Name = "TxtObservaciones"
        Me.TxtObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft S" & _
    "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TxtObservaciones.ShowAddObjectButton = False
        Me.TxtObservaciones.Size = New System.Drawing.Size(951, 562)
        Me.TxtObservaciones.TabIndex = 0
        Me.TxtObservaciones.TabStop = False
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDocumentacion.Controls.Add(Me.DocEmpleados)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(957, 568)
        Me.TbpDocumentacion.TabIndex = 2
        Me.TbpDocumentacion.Text = "Documentación"
        '
        'DocEmpleados
        '
        Me.DocEmpleados.DataBaseField = "Empleado"
        Me.DocEmpleados.DataBaseKey = Nothing
        Me.DocEmpleados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocEmpleados.Location = New System.Drawing.Point(3, 3)
        Me.DocEmpleados.Name = "DocEmpleados"
        Me.DocEmpleados.Size = New System.Drawing.Size(951, 562)
        Me.DocEmpleados.TabIndex = 0
        '
        'TbpAusencias
        '
        Me.TbpAusencias.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAusencias.Controls.Add(Me.LstAusencias)
        Me.TbpAusencias.Controls.Add(Me.ToolStripAusencias)
        Me.TbpAusencias.Location = New System.Drawing.Point(4, 22)
        Me.TbpAusencias.Name = "TbpAusencias"
        Me.TbpAusencias.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAusencias.Size = New System.Drawing.Size(957, 568)
        Me.TbpAusencias.TabIndex = 3
        Me.TbpAusencias.Text = "Ausencias/Vacaciones"
        '
        'LstAusencias
        '
        Me.LstAusencias.AllowRemove = False
        Me.LstAusencias.AllowSort = False
        Me.LstAusencias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClAusencias_DesdeFecha, Me.ClAusencias_HastaFecha, Me.ClAusencias_Dias, Me.ClAusencias_Notas})
        Me.LstAusencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstAusencias.FullRowSelect = True
        Me.LstAusencias.HideSelection = False
        Me.LstAusencias.Location = New System.Drawing.Point(3, 28)
        Me.LstAusencias.Name = "LstAusencias"
        Me.LstAusencias.Size = New System.Drawing.Size(951, 537)
        Me.LstAusencias.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstAusencias.TabIndex = 1
        Me.LstAusencias.UseCompatibleStateImageBehavior = False
        Me.LstAusencias.View = System.Windows.Forms.View.Details
        '
        'ClAusencias_DesdeFecha
        '
        Me.LstAusencias.SetHeaderToolTip(Me.ClAusencias_DesdeFecha, "")
        Me.LstAusencias.SetSortDataType(Me.ClAusencias_DesdeFecha, "String")
        Me.ClAusencias_DesdeFecha.Text = "Desde Fecha"
        Me.ClAusencias_DesdeFecha.Width = 96
        '
        'ClAusencias_HastaFecha
        '
        Me.LstAusencias.SetHeaderToolTip(Me.ClAusencias_HastaFecha, "")
        Me.LstAusencias.SetSortDataType(Me.ClAusencias_HastaFecha, "String")
        Me.ClAusencias_HastaFecha.Text = "Hasta Fecha"
        Me.ClAusencias_HastaFecha.Width = 90
        '
        'ClAusencias_Dias
        '
        Me.LstAusencias.SetHeaderToolTip(Me.ClAusencias_Dias, "")
        Me.LstAusencias.SetSortDataType(Me.ClAusencias_Dias, "String")
        Me.ClAusencias_Dias.Text = "Días Ausencia"
        Me.ClAusencias_Dias.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClAusencias_Dias.Width = 110
        '
        'ClAusencias_Notas
        '
        Me.LstAusencias.SetHeaderToolTip(Me.ClAusencias_Notas, "")
        Me.LstAusencias.SetSortDataType(Me.ClAusencias_Notas, "String")
        Me.ClAusencias_Notas.Text = "Notas"
        Me.ClAusencias_Notas.Width = 635
        '
        'ToolStripAusencias
        '
        Me.ToolStripAusencias.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripAusencias.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsRemoveAusencia, Me.TsSeparatorAusencia, Me.TsEditAusencia, Me.TsAddAusencia})
        Me.ToolStripAusencias.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripAusencias.Name = "ToolStripAusencias"
        Me.ToolStripAusencias.Size = New System.Drawing.Size(951, 25)
        Me.ToolStripAusencias.TabIndex = 0
        Me.ToolStripAusencias.Text = "ToolStrip1"
        '
        'TsRemoveAusencia
        '
        Me.TsRemoveAusencia.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsRemoveAusencia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRemoveAusencia.Enabled = False
        Me.TsRemoveAusencia.Image = My.Resources.Resources.delete
        Me.TsRemoveAusencia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRemoveAusencia.Name = "TsRemoveAusencia"
        Me.TsRemoveAusencia.Size = New System.Drawing.Size(23, 22)
        Me.TsRemoveAusencia.Text = "ToolStripButton1"
        '
        'TsSeparatorAusencia
        '
        Me.TsSeparatorAusencia.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsSeparatorAusencia.Name = "TsSeparatorAusencia"
        Me.TsSeparatorAusencia.Size = New System.Drawing.Size(6, 25)
        '
        'TsEditAusencia
        '
        Me.TsEditAusencia.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsEditAusencia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEditAusencia.Enabled = False
        Me.TsEditAusencia.Image = My.Resources.Resources.Edit
        Me.TsEditAusencia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEditAusencia.Name = "TsEditAusencia"
        Me.TsEditAusencia.Size = New System.Drawing.Size(23, 22)
        Me.TsEditAusencia.Text = "ToolStripButton2"
        '
        'TsAddAusencia
        '
        Me.TsAddAusencia.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsAddAusencia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAddAusencia.Image = My.Resources.Resources.Edit_Add
        Me.TsAddAusencia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAddAusencia.Name = "TsAddAusencia"
        Me.TsAddAusencia.Size = New System.Drawing.Size(23, 22)
        Me.TsAddAusencia.Text = "ToolStripButton3"
        '
        'TEmpleados
        '
        Me.TEmpleados.EnsureUpdate = True
        Me.TEmpleados.MaxIdLenght = CType(6, Byte)
        Me.TEmpleados.QuickMaxRegisters = CType(30, Short)
        Me.TEmpleados.TableName = "Empleados"
        '
        'TAusencias
        '
        Me.TAusencias.MaxIdLenght = CType(6, Byte)
        Me.TAusencias.QuickMaxRegisters = CType(30, Short)
        Me.TAusencias.TableName = "Empleados_Ausencias"
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'FrmEmpleados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(965, 625)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TEmpleados
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmEmpleados"
        Me.Text = "Gestión de empleados"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpGeneral.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        CType(Me.DGVContactos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        Me.Row06.ResumeLayout(False)
        Me.Row06.PerformLayout()
        CType(Me.DgvContratos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvCarnets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnOpciones.ResumeLayout(False)
        Me.PnOpciones.PerformLayout()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DocEmpleados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpAusencias.ResumeLayout(False)
        Me.TbpAusencias.PerformLayout()
        Me.ToolStripAusencias.ResumeLayout(False)
        Me.ToolStripAusencias.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

End Namespace
