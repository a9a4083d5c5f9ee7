Namespace Maestros.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInmuebles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInmuebles))
        Me.TInmuebles = New FENLEREN.Data.Maestros.Contabilidad.Inmuebles()
        Me.LayoutGeneral = New System.Windows.Forms.TableLayoutPanel()
        Me.Layout_1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label()
        Me.txtID = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.Label3 = New FENLEREN.Windows.BaseControls.Label()
        Me.Label4 = New FENLEREN.Windows.BaseControls.Label()
        Me.txtReferencia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.cboTipo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Layout_2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label()
        Me.txtCP = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.cboProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.cboPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Layout_3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtNombreVia = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNum = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTipoNum = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNum = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoVia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreVia = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoVia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbTipoNumero = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Layout_4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtPlanta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtPortal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtPuerta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtEscalera = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblEscalera = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPuerta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblBloque = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPortal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtBloque = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblPlanta = New FENLEREN.Windows.BaseControls.Label()
        Me.Layout_5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtComplemento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblComplemento = New FENLEREN.Windows.BaseControls.Label()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutGeneral.SuspendLayout()
        Me.Layout_1.SuspendLayout()
        Me.Layout_2.SuspendLayout()
        Me.Layout_3.SuspendLayout()
        Me.Layout_4.SuspendLayout()
        Me.Layout_5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TInmuebles
        '
        Me.TInmuebles.MaxIdLenght = CType(6, Byte)
        Me.TInmuebles.TableName = "Inmuebles"
        '
        'LayoutGeneral
        '
        Me.LayoutGeneral.ColumnCount = 1
        Me.LayoutGeneral.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutGeneral.Controls.Add(Me.Layout_1, 0, 0)
        Me.LayoutGeneral.Controls.Add(Me.Layout_2, 0, 1)
        Me.LayoutGeneral.Controls.Add(Me.Layout_3, 0, 2)
        Me.LayoutGeneral.Controls.Add(Me.Layout_4, 0, 3)
        Me.LayoutGeneral.Controls.Add(Me.Layout_5, 0, 4)
        Me.LayoutGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutGeneral.Location = New System.Drawing.Point(0, 31)
        Me.LayoutGeneral.Name = "LayoutGeneral"
        Me.LayoutGeneral.RowCount = 6
        Me.LayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayoutGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutGeneral.Size = New System.Drawing.Size(864, 285)
        Me.LayoutGeneral.TabIndex = 1
        '
        'Layout_1
        '
        Me.Layout_1.ColumnCount = 4
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.66667!))
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Layout_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Layout_1.Controls.Add(Me.txtNombre, 1, 1)
        Me.Layout_1.Controls.Add(Me.Label2, 1, 0)
        Me.Layout_1.Controls.Add(Me.txtID, 0, 1)
        Me.Layout_1.Controls.Add(Me.Label1, 0, 0)
        Me.Layout_1.Controls.Add(Me.Label3, 2, 0)
        Me.Layout_1.Controls.Add(Me.Label4, 3, 0)
        Me.Layout_1.Controls.Add(Me.txtReferencia, 2, 1)
        Me.Layout_1.Controls.Add(Me.cboTipo, 3, 1)
        Me.Layout_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_1.Location = New System.Drawing.Point(0, 0)
        Me.Layout_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_1.Name = "Layout_1"
        Me.Layout_1.RowCount = 2
        Me.Layout_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Layout_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_1.Size = New System.Drawing.Size(864, 45)
        Me.Layout_1.TabIndex = 0
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.Empty
        Me.txtNombre.DataBaseField = "Nombre"
        Me.txtNombre.DataBaseValue = CType("", Object)
        Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Location = New System.Drawing.Point(103, 21)
        Me.txtNombre.MaxLength = 60
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtNombre.RelatedForm = Nothing
        Me.txtNombre.RelatedTable = Nothing
        Me.txtNombre.Size = New System.Drawing.Size(197, 20)
        Me.txtNombre.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.txtNombre, "Nombre del bien inmueble")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(103, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = CType(False, Object)
        Me.txtID.AcceptsTab = CType(False, Object)
        Me.txtID.AutoCompleteCustomSource = CType(False, Object)
        Me.txtID.AutoCompleteMode = CType(False, Object)
        Me.txtID.AutoCompleteSource = CType(False, Object)
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.txtID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtID.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtID.Lines = CType(False, Object)
        Me.txtID.Location = New System.Drawing.Point(3, 21)
        Me.txtID.MaxLength = 6
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtID.ScrollBars = CType(False, Object)
        Me.txtID.Size = New System.Drawing.Size(94, 20)
        Me.txtID.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtID, "Código del bien inmueble. Numérico de 6 dígitos.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(306, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(248, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Referencia Catastral"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(560, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(301, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Tipo de Inmueble"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReferencia
        '
        Me.txtReferencia.BackColor = System.Drawing.Color.Empty
        Me.txtReferencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferencia.DataBaseField = "Referencia"
        Me.txtReferencia.DataBaseValue = CType("", Object)
        Me.txtReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReferencia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtReferencia.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtReferencia.IsRequired = True
        Me.txtReferencia.Location = New System.Drawing.Point(306, 21)
        Me.txtReferencia.MaxLength = 25
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtReferencia.RelatedForm = Nothing
        Me.txtReferencia.RelatedTable = Nothing
        Me.txtReferencia.Size = New System.Drawing.Size(248, 20)
        Me.txtReferencia.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.txtReferencia, "Referencia catastral del bien inmueble")
        '
        'cboTipo
        '
        Me.cboTipo.BackColor = System.Drawing.Color.Empty
        Me.cboTipo.ContentType = Pribeza.WinForms.DbContentType.IntegerNumber
        Me.cboTipo.DataBaseField = "Tipo"
        Me.cboTipo.DataBaseValue = CType(-1, Object)
        Me.cboTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboTipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.cboTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboTipo.Items.AddRange(New Object() {"Inmueble con Referencia Catastral situado en cualquier punto del territorio español, excepto País Vasco y Navarra", "Inmueble situado en la Comunidad Autónoma del País Vasco o en la Comunidad Foral d" & _
            "e Navarra", "Inmueble en cualquiera de las situaciones anteriores pero sin Referencia Catastral", "Inmueble situado en el extranjero"})
        Me.cboTipo.Location = New System.Drawing.Point(560, 21)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.RelatedForm = Nothing
        Me.cboTipo.Size = New System.Drawing.Size(301, 21)
        Me.cboTipo.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.cboTipo, resources.GetString("cboTipo.ToolTip"))
        '
        'Layout_2
        '
        Me.Layout_2.ColumnCount = 4
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.46!))
        Me.Layout_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.77!))
        Me.Layout_2.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Layout_2.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Layout_2.Controls.Add(Me.LblCP, 0, 0)
        Me.Layout_2.Controls.Add(Me.txtCP, 0, 1)
        Me.Layout_2.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Layout_2.Controls.Add(Me.cboProvincia, 3, 1)
        Me.Layout_2.Controls.Add(Me.cboPoblacion, 2, 1)
        Me.Layout_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_2.Location = New System.Drawing.Point(0, 45)
        Me.Layout_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_2.Name = "Layout_2"
        Me.Layout_2.RowCount = 2
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Layout_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_2.Size = New System.Drawing.Size(864, 45)
        Me.Layout_2.TabIndex = 1
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(524, 3)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(337, 15)
        Me.LblProvincia.TabIndex = 3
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
        Me.LblPoblacion.Size = New System.Drawing.Size(421, 15)
        Me.LblPoblacion.TabIndex = 1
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
        Me.LblCP.TabIndex = 0
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCP
        '
        Me.txtCP.BackColor = System.Drawing.Color.Empty
        Me.txtCP.DataBaseField = "CP"
        Me.txtCP.DataBaseValue = CType("", Object)
        Me.txtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtCP.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCP.Location = New System.Drawing.Point(3, 21)
        Me.txtCP.MaxLength = 10
        Me.txtCP.Name = "txtCP"
        Me.txtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtCP.RelatedForm = Nothing
        Me.txtCP.RelatedTable = Nothing
        Me.txtCP.Size = New System.Drawing.Size(64, 20)
        Me.txtCP.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.txtCP, "Código Postal de la dirección del bien inmueble")
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
        Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 7
        Me.CmdSearchPobla.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        '
        'cboProvincia
        '
        Me.cboProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboProvincia.BackColor = System.Drawing.Color.Empty
        Me.cboProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.cboProvincia.DataBaseField = "Provincia"
        Me.cboProvincia.DataBaseValue = CType("", Object)
        Me.cboProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.cboProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboProvincia.FormattingEnabled = True
        Me.cboProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.cboProvincia.Location = New System.Drawing.Point(524, 21)
        Me.cboProvincia.MaxLength = 40
        Me.cboProvincia.Name = "cboProvincia"
        Me.cboProvincia.RelatedForm = Nothing
        Me.cboProvincia.Size = New System.Drawing.Size(337, 21)
        Me.cboProvincia.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.cboProvincia, "Provincia de la dirección del bien inmueble")
        '
        'cboPoblacion
        '
        Me.cboPoblacion.BackColor = System.Drawing.Color.Empty
        Me.cboPoblacion.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.cboPoblacion.DataBaseField = "Poblacion"
        Me.cboPoblacion.DataBaseValue = CType("", Object)
        Me.cboPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.cboPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPoblacion.FormattingEnabled = True
        Me.cboPoblacion.Location = New System.Drawing.Point(97, 21)
        Me.cboPoblacion.MaxLength = 40
        Me.cboPoblacion.Name = "cboPoblacion"
        Me.cboPoblacion.RelatedForm = Nothing
        Me.cboPoblacion.Size = New System.Drawing.Size(421, 21)
        Me.cboPoblacion.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.cboPoblacion, "Población de la dirección del bien inmueble")
        '
        'Layout_3
        '
        Me.Layout_3.ColumnCount = 4
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Layout_3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_3.Controls.Add(Me.TxtNombreVia, 1, 1)
        Me.Layout_3.Controls.Add(Me.TxtNum, 3, 1)
        Me.Layout_3.Controls.Add(Me.LblTipoNum, 2, 0)
        Me.Layout_3.Controls.Add(Me.LblNum, 3, 0)
        Me.Layout_3.Controls.Add(Me.LblTipoVia, 0, 0)
        Me.Layout_3.Controls.Add(Me.LblNombreVia, 1, 0)
        Me.Layout_3.Controls.Add(Me.CmbTipoVia, 0, 1)
        Me.Layout_3.Controls.Add(Me.CmbTipoNumero, 2, 1)
        Me.Layout_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_3.Location = New System.Drawing.Point(0, 90)
        Me.Layout_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_3.Name = "Layout_3"
        Me.Layout_3.RowCount = 2
        Me.Layout_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Layout_3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_3.Size = New System.Drawing.Size(864, 45)
        Me.Layout_3.TabIndex = 2
        '
        'TxtNombreVia
        '
        Me.TxtNombreVia.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreVia.DataBaseField = "NombreVia"
        Me.TxtNombreVia.DataBaseValue = CType("", Object)
        Me.TxtNombreVia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVia.Location = New System.Drawing.Point(103, 21)
        Me.TxtNombreVia.MaxLength = 50
        Me.TxtNombreVia.Name = "TxtNombreVia"
        Me.TxtNombreVia.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVia.RelatedForm = Nothing
        Me.TxtNombreVia.RelatedTable = Nothing
        Me.TxtNombreVia.Size = New System.Drawing.Size(525, 20)
        Me.TxtNombreVia.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtNombreVia, resources.GetString("TxtNombreVia.ToolTip"))
        '
        'TxtNum
        '
        Me.TxtNum.BackColor = System.Drawing.Color.Empty
        Me.TxtNum.DataBaseField = "Numero"
        Me.TxtNum.DataBaseValue = CType("", Object)
        Me.TxtNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNum.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNum.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNum.Location = New System.Drawing.Point(734, 21)
        Me.TxtNum.MaxLength = 4
        Me.TxtNum.Name = "TxtNum"
        Me.TxtNum.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNum.RelatedForm = Nothing
        Me.TxtNum.RelatedTable = Nothing
        Me.TxtNum.Size = New System.Drawing.Size(127, 20)
        Me.TxtNum.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtNum, "Se consignará el número de casa o punto kilométrico")
        '
        'LblTipoNum
        '
        Me.LblTipoNum.AutoSize = True
        Me.LblTipoNum.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNum.Location = New System.Drawing.Point(634, 3)
        Me.LblTipoNum.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoNum.Name = "LblTipoNum"
        Me.LblTipoNum.Size = New System.Drawing.Size(68, 13)
        Me.LblTipoNum.TabIndex = 4
        Me.LblTipoNum.Text = "Tipo Número"
        Me.LblTipoNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNum
        '
        Me.LblNum.AutoSize = True
        Me.LblNum.BackColor = System.Drawing.SystemColors.Control
        Me.LblNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNum.Location = New System.Drawing.Point(734, 3)
        Me.LblNum.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNum.Name = "LblNum"
        Me.LblNum.Size = New System.Drawing.Size(44, 13)
        Me.LblNum.TabIndex = 3
        Me.LblNum.Text = "Número"
        Me.LblNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoVia
        '
        Me.LblTipoVia.AutoSize = True
        Me.LblTipoVia.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoVia.Location = New System.Drawing.Point(3, 3)
        Me.LblTipoVia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoVia.Name = "LblTipoVia"
        Me.LblTipoVia.Size = New System.Drawing.Size(46, 13)
        Me.LblTipoVia.TabIndex = 2
        Me.LblTipoVia.Text = "Tipo Via"
        Me.LblTipoVia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreVia
        '
        Me.LblNombreVia.AutoSize = True
        Me.LblNombreVia.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVia.Location = New System.Drawing.Point(103, 3)
        Me.LblNombreVia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreVia.Name = "LblNombreVia"
        Me.LblNombreVia.Size = New System.Drawing.Size(62, 13)
        Me.LblNombreVia.TabIndex = 1
        Me.LblNombreVia.Text = "Nombre Via"
        Me.LblNombreVia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoVia
        '
        Me.CmbTipoVia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTipoVia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTipoVia.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoVia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbTipoVia.DataBaseField = "TipoVia"
        Me.CmbTipoVia.DataBaseValue = CType("", Object)
        Me.CmbTipoVia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoVia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoVia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoVia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoVia.Location = New System.Drawing.Point(3, 21)
        Me.CmbTipoVia.MaxLength = 5
        Me.CmbTipoVia.Name = "CmbTipoVia"
        Me.CmbTipoVia.RelatedForm = Nothing
        Me.CmbTipoVia.Size = New System.Drawing.Size(94, 21)
        Me.CmbTipoVia.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbTipoVia, "Se   consignará   el   código   alfabético   de   tipo   de   vía,   normalizado según " & _
                "Instituto Nacional de Estadística (INE).")
        '
        'CmbTipoNumero
        '
        Me.CmbTipoNumero.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTipoNumero.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTipoNumero.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNumero.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbTipoNumero.DataBaseField = "TipoNum"
        Me.CmbTipoNumero.DataBaseValue = CType("", Object)
        Me.CmbTipoNumero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNumero.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNumero.Location = New System.Drawing.Point(634, 21)
        Me.CmbTipoNumero.MaxLength = 3
        Me.CmbTipoNumero.Name = "CmbTipoNumero"
        Me.CmbTipoNumero.RelatedForm = Nothing
        Me.CmbTipoNumero.Size = New System.Drawing.Size(94, 21)
        Me.CmbTipoNumero.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbTipoNumero, "Se consignará el tipo de numeración (Valores: NÚM ; KM. ; S/N; etc.).")
        '
        'Layout_4
        '
        Me.Layout_4.ColumnCount = 5
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Layout_4.Controls.Add(Me.TxtPlanta, 3, 1)
        Me.Layout_4.Controls.Add(Me.TxtPortal, 1, 1)
        Me.Layout_4.Controls.Add(Me.TxtPuerta, 4, 1)
        Me.Layout_4.Controls.Add(Me.TxtEscalera, 2, 1)
        Me.Layout_4.Controls.Add(Me.LblEscalera, 2, 0)
        Me.Layout_4.Controls.Add(Me.LblPuerta, 4, 0)
        Me.Layout_4.Controls.Add(Me.LblBloque, 0, 0)
        Me.Layout_4.Controls.Add(Me.LblPortal, 0, 0)
        Me.Layout_4.Controls.Add(Me.TxtBloque, 0, 1)
        Me.Layout_4.Controls.Add(Me.LblPlanta, 3, 0)
        Me.Layout_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_4.Location = New System.Drawing.Point(0, 135)
        Me.Layout_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_4.Name = "Layout_4"
        Me.Layout_4.RowCount = 2
        Me.Layout_4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Layout_4.Size = New System.Drawing.Size(864, 45)
        Me.Layout_4.TabIndex = 3
        '
        'TxtPlanta
        '
        Me.TxtPlanta.BackColor = System.Drawing.Color.Empty
        Me.TxtPlanta.DataBaseField = "Planta"
        Me.TxtPlanta.DataBaseValue = CType("", Object)
        Me.TxtPlanta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPlanta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPlanta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPlanta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlanta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPlanta.Location = New System.Drawing.Point(519, 25)
        Me.TxtPlanta.MaxLength = 3
        Me.TxtPlanta.Name = "TxtPlanta"
        Me.TxtPlanta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPlanta.RelatedForm = Nothing
        Me.TxtPlanta.RelatedTable = Nothing
        Me.TxtPlanta.Size = New System.Drawing.Size(166, 20)
        Me.TxtPlanta.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtPlanta, "Se consignará la planta o el piso (número o letras).")
        '
        'TxtPortal
        '
        Me.TxtPortal.BackColor = System.Drawing.Color.Empty
        Me.TxtPortal.DataBaseField = "Portal"
        Me.TxtPortal.DataBaseValue = CType("", Object)
        Me.TxtPortal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPortal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPortal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPortal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPortal.Location = New System.Drawing.Point(175, 25)
        Me.TxtPortal.MaxLength = 3
        Me.TxtPortal.Name = "TxtPortal"
        Me.TxtPortal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortal.RelatedForm = Nothing
        Me.TxtPortal.RelatedTable = Nothing
        Me.TxtPortal.Size = New System.Drawing.Size(166, 20)
        Me.TxtPortal.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtPortal, "Se consignará el portal (número o letras).")
        '
        'TxtPuerta
        '
        Me.TxtPuerta.BackColor = System.Drawing.Color.Empty
        Me.TxtPuerta.DataBaseField = "Puerta"
        Me.TxtPuerta.DataBaseValue = CType("", Object)
        Me.TxtPuerta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuerta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPuerta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPuerta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuerta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuerta.Location = New System.Drawing.Point(691, 25)
        Me.TxtPuerta.MaxLength = 3
        Me.TxtPuerta.Name = "TxtPuerta"
        Me.TxtPuerta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPuerta.RelatedForm = Nothing
        Me.TxtPuerta.RelatedTable = Nothing
        Me.TxtPuerta.Size = New System.Drawing.Size(170, 20)
        Me.TxtPuerta.TabIndex = 16
        Me.MainToolTip.SetToolTip(Me.TxtPuerta, "Se consignará la puerta (número o letras).")
        '
        'TxtEscalera
        '
        Me.TxtEscalera.BackColor = System.Drawing.Color.Empty
        Me.TxtEscalera.DataBaseField = "Escalera"
        Me.TxtEscalera.DataBaseValue = CType("", Object)
        Me.TxtEscalera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEscalera.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEscalera.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEscalera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEscalera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEscalera.Location = New System.Drawing.Point(347, 25)
        Me.TxtEscalera.MaxLength = 3
        Me.TxtEscalera.Name = "TxtEscalera"
        Me.TxtEscalera.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEscalera.RelatedForm = Nothing
        Me.TxtEscalera.RelatedTable = Nothing
        Me.TxtEscalera.Size = New System.Drawing.Size(166, 20)
        Me.TxtEscalera.TabIndex = 14
        Me.MainToolTip.SetToolTip(Me.TxtEscalera, "Se consignará la escalera  (número o letras). ")
        '
        'LblEscalera
        '
        Me.LblEscalera.AutoSize = True
        Me.LblEscalera.BackColor = System.Drawing.SystemColors.Control
        Me.LblEscalera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEscalera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEscalera.Location = New System.Drawing.Point(347, 3)
        Me.LblEscalera.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEscalera.Name = "LblEscalera"
        Me.LblEscalera.Size = New System.Drawing.Size(48, 13)
        Me.LblEscalera.TabIndex = 13
        Me.LblEscalera.Text = "Escalera"
        Me.LblEscalera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPuerta
        '
        Me.LblPuerta.AutoSize = True
        Me.LblPuerta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuerta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuerta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuerta.Location = New System.Drawing.Point(691, 3)
        Me.LblPuerta.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPuerta.Name = "LblPuerta"
        Me.LblPuerta.Size = New System.Drawing.Size(38, 13)
        Me.LblPuerta.TabIndex = 12
        Me.LblPuerta.Text = "Puerta"
        Me.LblPuerta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBloque
        '
        Me.LblBloque.AutoSize = True
        Me.LblBloque.BackColor = System.Drawing.SystemColors.Control
        Me.LblBloque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBloque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBloque.Location = New System.Drawing.Point(3, 3)
        Me.LblBloque.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblBloque.Name = "LblBloque"
        Me.LblBloque.Size = New System.Drawing.Size(40, 13)
        Me.LblBloque.TabIndex = 11
        Me.LblBloque.Text = "Bloque"
        Me.LblBloque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPortal
        '
        Me.LblPortal.AutoSize = True
        Me.LblPortal.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortal.Location = New System.Drawing.Point(175, 3)
        Me.LblPortal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPortal.Name = "LblPortal"
        Me.LblPortal.Size = New System.Drawing.Size(34, 13)
        Me.LblPortal.TabIndex = 10
        Me.LblPortal.Text = "Portal"
        Me.LblPortal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBloque
        '
        Me.TxtBloque.BackColor = System.Drawing.Color.Empty
        Me.TxtBloque.DataBaseField = "Bloque"
        Me.TxtBloque.DataBaseValue = CType("", Object)
        Me.TxtBloque.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBloque.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtBloque.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBloque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBloque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBloque.Location = New System.Drawing.Point(3, 25)
        Me.TxtBloque.MaxLength = 3
        Me.TxtBloque.Name = "TxtBloque"
        Me.TxtBloque.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBloque.RelatedForm = Nothing
        Me.TxtBloque.RelatedTable = Nothing
        Me.TxtBloque.Size = New System.Drawing.Size(166, 20)
        Me.TxtBloque.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.TxtBloque, "Se consignará el bloque (número o letras)")
        '
        'LblPlanta
        '
        Me.LblPlanta.AutoSize = True
        Me.LblPlanta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlanta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlanta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlanta.Location = New System.Drawing.Point(519, 3)
        Me.LblPlanta.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPlanta.Name = "LblPlanta"
        Me.LblPlanta.Size = New System.Drawing.Size(37, 13)
        Me.LblPlanta.TabIndex = 3
        Me.LblPlanta.Text = "Planta"
        Me.LblPlanta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Layout_5
        '
        Me.Layout_5.ColumnCount = 1
        Me.Layout_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_5.Controls.Add(Me.TxtComplemento, 0, 1)
        Me.Layout_5.Controls.Add(Me.LblComplemento, 0, 0)
        Me.Layout_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_5.Location = New System.Drawing.Point(0, 180)
        Me.Layout_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Layout_5.Name = "Layout_5"
        Me.Layout_5.RowCount = 2
        Me.Layout_5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Layout_5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_5.Size = New System.Drawing.Size(864, 45)
        Me.Layout_5.TabIndex = 4
        '
        'TxtComplemento
        '
        Me.TxtComplemento.BackColor = System.Drawing.Color.Empty
        Me.TxtComplemento.DataBaseField = "Complemento"
        Me.TxtComplemento.DataBaseValue = CType("", Object)
        Me.TxtComplemento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComplemento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComplemento.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComplemento.Location = New System.Drawing.Point(3, 23)
        Me.TxtComplemento.MaxLength = 40
        Me.TxtComplemento.Name = "TxtComplemento"
        Me.TxtComplemento.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComplemento.RelatedForm = Nothing
        Me.TxtComplemento.RelatedTable = Nothing
        Me.TxtComplemento.Size = New System.Drawing.Size(858, 20)
        Me.TxtComplemento.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtComplemento, resources.GetString("TxtComplemento.ToolTip"))
        '
        'LblComplemento
        '
        Me.LblComplemento.AutoSize = True
        Me.LblComplemento.BackColor = System.Drawing.SystemColors.Control
        Me.LblComplemento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComplemento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComplemento.Location = New System.Drawing.Point(3, 3)
        Me.LblComplemento.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblComplemento.Name = "LblComplemento"
        Me.LblComplemento.Size = New System.Drawing.Size(71, 13)
        Me.LblComplemento.TabIndex = 12
        Me.LblComplemento.Text = "Complemento"
        Me.LblComplemento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'FrmInmuebles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(864, 316)
        Me.Controls.Add(Me.LayoutGeneral)
        Me.DB = Me.TInmuebles
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.txtID
        Me.Name = "FrmInmuebles"
        Me.Text = "Bienes inmuebles"
        Me.Controls.SetChildIndex(Me.LayoutGeneral, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutGeneral.ResumeLayout(False)
        Me.Layout_1.ResumeLayout(False)
        Me.Layout_1.PerformLayout()
        Me.Layout_2.ResumeLayout(False)
        Me.Layout_2.PerformLayout()
        Me.Layout_3.ResumeLayout(False)
        Me.Layout_3.PerformLayout()
        Me.Layout_4.ResumeLayout(False)
        Me.Layout_4.PerformLayout()
        Me.Layout_5.ResumeLayout(False)
        Me.Layout_5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TInmuebles As FENLEREN.Data.Maestros.Contabilidad.Inmuebles
    Friend WithEvents LayoutGeneral As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Layout_1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Label2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtID As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Layout_2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtCP As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents cboProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents cboPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents Label3 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Label4 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtReferencia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents cboTipo As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents Layout_3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtNum As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTipoNum As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNum As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTipoVia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreVia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Layout_4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Layout_5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtPlanta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPortal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPuerta As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtEscalera As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblEscalera As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPuerta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblBloque As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPortal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtBloque As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblPlanta As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtComplemento As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblComplemento As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtNombreVia As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmbTipoVia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbTipoNumero As FENLEREN.Windows.BaseControls.ComboBox

End Class
End Namespace
