Imports Pribeza.WinForms
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.Language

Namespace Movimientos.Contabilidad
Partial Class FrmFacturasEmitidas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Forms Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasEmitidas))
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbTipoNif = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTelefonos = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.ClNombreIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.CmbPeriodo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpFactura = New System.Windows.Forms.TabPage()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFechaOperacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtFechaOperacion = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblComentario = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtComentario = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDesdeFra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDesdeFra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblHastaFra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtHastaFra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblRecuento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtRecuento = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.CmdSearchCliente = New Pribeza.WinForms.SearchButton()
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRegimenIVA = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoFactura = New FENLEREN.Windows.BaseControls.Label()
        Me.LblContabilizar = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbTipoFactura = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbContabilizar = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.DgvDetalle = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClIVA = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TIvas = New FENLEREN.Data.Maestros.Tesoreria.Impuestos()
        Me.ClBase = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImpIVA = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImpReq = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRetencion = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClIRPF = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClImpTotal = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPortes = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClDtoPp = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClRappel = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClCCoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
        Me.TDetallesFactura = New FENLEREN.Data.Movimientos.Contabilidad.DetalleFactEmi()
        Me.LblApuntes = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstApuntes = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClRecentNumEmi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentNumFra = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentFechaOpe = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentNombreFiscal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentBase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentIva = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentReq = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentAsiento = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClRecentComentario = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAsiento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdShowAsiento = New Pribeza.WinForms.SearchButton()
        Me.LblLiquidacion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtLiquidacion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TMod303Lite = New FENLEREN.Data.Movimientos.Contabilidad.Modelo303Lite()
        Me.LblSII = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSII = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTotal = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblTotal = New FENLEREN.Windows.BaseControls.Label()
        Me.TbpDatos = New System.Windows.Forms.TabPage()
        Me.Row20 = New System.Windows.Forms.TableLayoutPanel()
        Me.Row21 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTipoNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNif = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label()
        Me.Row22 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
        Me.Row23 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblPais = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDatosFiscales = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TFactEmi = New FENLEREN.Data.Movimientos.Contabilidad.FacturasEmitidas()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
        Me.TsBorraConta = New System.Windows.Forms.ToolStripButton()
        Me.TsbExtracto = New System.Windows.Forms.ToolStripButton()
        Me.ClDesglose = New Pribeza.WinForms.DGVComboBoxColumn()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpFactura.SuspendLayout()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row04.SuspendLayout()
        Me.TbpDatos.SuspendLayout()
        Me.Row20.SuspendLayout()
        Me.Row21.SuspendLayout()
        Me.Row22.SuspendLayout()
        Me.Row23.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNif
        '
        Me.TxtNif.BackColor = System.Drawing.Color.Empty
        Me.TxtNif.DataBaseField = "ClNif"
        Me.TxtNif.DataBaseValue = ""
        Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNif.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNif.Location = New System.Drawing.Point(3, 19)
        Me.TxtNif.MaxLength = 15
        Me.TxtNif.Name = "TxtNif"
        Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNif.RelatedForm = Nothing
        Me.TxtNif.RelatedTable = Nothing
        Me.TxtNif.Size = New System.Drawing.Size(114, 20)
        Me.TxtNif.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNif, "NIF o DNI del cliente")
        '
        'CmbTipoNif
        '
        Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNif.ContentType = Pribeza.WinForms.DbContentType.SortKey_ID
        Me.CmbTipoNif.DataBaseField = "ClTipoNIF"
        Me.CmbTipoNif.DataBaseValue = Nothing
        Me.CmbTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoNif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoNif.DropDownWidth = 410
        Me.CmbTipoNif.EnableClear = True
        Me.CmbTipoNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio de residencia", "Certificado de residencia", "Otro documento probatorio", "No censado"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(123, 19)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(114, 21)
        Me.CmbTipoNif.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "ClNombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(243, 19)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(341, 20)
        Me.TxtNombre.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila del cliente, o nombre fiscal si se trata de una entidad jurídica")
        '
        'TxtApellido1
        '
        Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.DataBaseField = "ClApellido1"
        Me.TxtApellido1.DataBaseValue = ""
        Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(590, 19)
        Me.TxtApellido1.MaxLength = 100
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(242, 20)
        Me.TxtApellido1.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer apellido del cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dejar en blanco en caso de entidades jurídicas.")
        '
        'TxtApellido2
        '
        Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.DataBaseField = "ClApellido2"
        Me.TxtApellido2.DataBaseValue = ""
        Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(838, 19)
        Me.TxtApellido2.MaxLength = 100
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(243, 20)
        Me.TxtApellido2.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo apellido del cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dejar en blanco en caso de entidades jurídicas.")
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreFiscal.DataBaseField = "ClNombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(127, 23)
        Me.TxtNombreFiscal.MaxLength = 200
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(436, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del cliente seleccionado")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "ClNombreComercial"
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(3, 19)
        Me.TxtNombreComercial.MaxLength = 200
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(427, 20)
        Me.TxtNombreComercial.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente")
        '
        'TxtTelefonos
        '
        Me.TxtTelefonos.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.DataBaseField = "ClTelfs"
        Me.TxtTelefonos.DataBaseValue = ""
        Me.TxtTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefonos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonos.Location = New System.Drawing.Point(436, 19)
        Me.TxtTelefonos.MaxLength = 25
        Me.TxtTelefonos.Name = "TxtTelefonos"
        Me.TxtTelefonos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.RelatedForm = Nothing
        Me.TxtTelefonos.RelatedTable = Nothing
        Me.TxtTelefonos.Size = New System.Drawing.Size(210, 20)
        Me.TxtTelefonos.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtTelefonos, "Principales teléfonos de contacto del cliente")
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "ClDomicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(652, 19)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(429, 20)
        Me.TxtDomicilio.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio fiscal del cliente")
        '
        'TxtCodPostal
        '
        Me.TxtCodPostal.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.DataBaseField = "ClCP"
        Me.TxtCodPostal.DataBaseValue = ""
        Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostal.Location = New System.Drawing.Point(3, 19)
        Me.TxtCodPostal.MaxLength = 10
        Me.TxtCodPostal.Name = "TxtCodPostal"
        Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostal.RelatedForm = Nothing
        Me.TxtCodPostal.RelatedTable = Nothing
        Me.TxtCodPostal.Size = New System.Drawing.Size(84, 20)
        Me.TxtCodPostal.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código postal del domicilio fiscal")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Numerical_ID
        Me.CmbPoblacion.DataBaseField = "ClPoblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(117, 19)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(430, 21)
        Me.CmbPoblacion.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población del domicilio fiscal")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Numerical_ID
        Me.CmbProvincia.DataBaseField = "ClProvincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(553, 19)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(285, 21)
        Me.CmbProvincia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del domicilio fiscal")
        '
        'CmbPais
        '
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.CustomSearch
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(844, 19)
        Me.CmbPais.MaxLength = 2
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(237, 21)
        Me.CmbPais.Sorted = True
        Me.CmbPais.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País del domicilio fiscal")
        '
        'ClNombreIVA
        '
        Me.ClNombreIVA.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClNombreIVA.ButtonImage = Nothing
        Me.ClNombreIVA.ColumnTitle = "Descripción IVA"
        Me.ClNombreIVA.DataBaseField = Nothing
        Me.ClNombreIVA.DataTable = Nothing
        Me.ClNombreIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.DefaultCellStyle.Font = Nothing
        Me.ClNombreIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.FillWeight = CType(50, Byte)
        Me.ClNombreIVA.Name = "ClNombreIVA"
        Me.ClNombreIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreIVA.ReadOnly = True
        Me.ClNombreIVA.RelatedForm = Nothing
        Me.ClNombreIVA.ShowSummaryCell = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClNombreIVA.SummaryCell = DGVTextBoxCell1
        Me.ClNombreIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.SummaryCellStyle.Font = Nothing
        Me.ClNombreIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreIVA.ToolTipText = "Descirpción del IVA seleccionado"
        Me.ClNombreIVA.Width = 12
        '
        'CmbPeriodo
        '
        Me.CmbPeriodo.BackColor = System.Drawing.Color.Empty
        Me.CmbPeriodo.ContentType = Pribeza.WinForms.DbContentType.StringList
        Me.CmbPeriodo.DataBaseField = Nothing
        Me.CmbPeriodo.DataBaseValue = -1
        Me.CmbPeriodo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPeriodo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPeriodo.Enabled = False
        Me.CmbPeriodo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPeriodo.Items.AddRange(New Object() {"Primer Trimestre", "Segundo Trimestre", "Tercer Trimestre", "Cuarto Trimestre", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbPeriodo.Location = New System.Drawing.Point(177, 26)
        Me.CmbPeriodo.Name = "CmbPeriodo"
        Me.CmbPeriodo.RelatedForm = Nothing
        Me.CmbPeriodo.Size = New System.Drawing.Size(154, 21)
        Me.CmbPeriodo.TabIndex = 5
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpFactura)
        Me.MainTabControl.Controls.Add(Me.TbpDatos)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1104, 553)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpFactura
        '
        Me.TbpFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFactura.Controls.Add(Me.MainLayout)
        Me.TbpFactura.Location = New System.Drawing.Point(4, 22)
        Me.TbpFactura.Name = "TbpFactura"
        Me.TbpFactura.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFactura.Size = New System.Drawing.Size(1096, 527)
        Me.TbpFactura.TabIndex = 0
        Me.TbpFactura.Text = "Factura Emitida"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.DgvDetalle, 0, 2)
        Me.MainLayout.Controls.Add(Me.LblApuntes, 0, 4)
        Me.MainLayout.Controls.Add(Me.LstApuntes, 0, 5)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 6
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1090, 521)
        Me.MainLayout.TabIndex = 0
        '
        'Row01
        '
        Me.Row01.ColumnCount = 9
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row01.Controls.Add(Me.LblCodigo, 1, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 1, 1)
        Me.Row01.Controls.Add(Me.LblEjercicio, 0, 0)
        Me.Row01.Controls.Add(Me.LblFecha, 3, 0)
        Me.Row01.Controls.Add(Me.TxtFactura, 2, 1)
        Me.Row01.Controls.Add(Me.LblFechaOperacion, 4, 0)
        Me.Row01.Controls.Add(Me.TxtEjercicio, 0, 1)
        Me.Row01.Controls.Add(Me.TxtFecha, 3, 1)
        Me.Row01.Controls.Add(Me.TxtFechaOperacion, 4, 1)
        Me.Row01.Controls.Add(Me.LblComentario, 5, 0)
        Me.Row01.Controls.Add(Me.TxtComentario, 5, 1)
        Me.Row01.Controls.Add(Me.LblFactura, 2, 0)
        Me.Row01.Controls.Add(Me.LblDesdeFra, 6, 0)
        Me.Row01.Controls.Add(Me.TxtDesdeFra, 6, 1)
        Me.Row01.Controls.Add(Me.LblHastaFra, 7, 0)
        Me.Row01.Controls.Add(Me.TxtHastaFra, 7, 1)
        Me.Row01.Controls.Add(Me.LblRecuento, 8, 0)
        Me.Row01.Controls.Add(Me.TxtRecuento, 8, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1090, 53)
        Me.Row01.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(73, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(94, 20)
        Me.LblCodigo.TabIndex = 2
        Me.LblCodigo.Text = "Nº Emisión"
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
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(73, 23)
        Me.TxtCodigo.MaxLength = 6
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, resources.GetString("TxtCodigo.ToolTip"))
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(3, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(64, 20)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(293, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(114, 20)
        Me.LblFecha.TabIndex = 6
        Me.LblFecha.Text = "Fecha Factura"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFactura
        '
        Me.TxtFactura.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactura.DataBaseField = "Nfra"
        Me.TxtFactura.DataBaseValue = ""
        Me.TxtFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactura.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactura.IsRequired = True
        Me.TxtFactura.Location = New System.Drawing.Point(173, 23)
        Me.TxtFactura.MaxLength = 10
        Me.TxtFactura.Name = "TxtFactura"
        Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactura.RelatedForm = Nothing
        Me.TxtFactura.RelatedTable = Nothing
        Me.TxtFactura.Size = New System.Drawing.Size(114, 20)
        Me.TxtFactura.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFactura, "Número de factura." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recuerde que los números de factura deben ser correlativos en serie y fecha.")
        '
        'LblFechaOperacion
        '
        Me.LblFechaOperacion.AutoSize = True
        Me.LblFechaOperacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaOperacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaOperacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaOperacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaOperacion.Location = New System.Drawing.Point(413, 0)
        Me.LblFechaOperacion.Name = "LblFechaOperacion"
        Me.LblFechaOperacion.Size = New System.Drawing.Size(114, 20)
        Me.LblFechaOperacion.TabIndex = 8
        Me.LblFechaOperacion.Text = "Fecha Valor IVA"
        Me.LblFechaOperacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = ""
        Me.TxtEjercicio.DataBaseValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(3, 23)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(64, 20)
        Me.TxtEjercicio.TabIndex = 1
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.Text = "1.900"
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, resources.GetString("TxtEjercicio.ToolTip"))
        Me.TxtEjercicio.Value = New Decimal(New Integer() {1900, 0, 0, 0})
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
        Me.TxtFecha.Location = New System.Drawing.Point(293, 23)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión de la factura." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A partir de esta fecha dispone de 4 días para registrar la factura e" & _
        "n el SII")
        '
        'TxtFechaOperacion
        '
        Me.TxtFechaOperacion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaOperacion.DataBaseField = "FechaOperacion"
        Me.TxtFechaOperacion.DateValue = Nothing
        Me.TxtFechaOperacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaOperacion.DropDownHeight = 1
        Me.TxtFechaOperacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaOperacion.IntegralHeight = False
        Me.TxtFechaOperacion.IsRequired = True
        Me.TxtFechaOperacion.Location = New System.Drawing.Point(413, 23)
        Me.TxtFechaOperacion.Name = "TxtFechaOperacion"
        Me.TxtFechaOperacion.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaOperacion.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtFechaOperacion, "Fecha de operación de la factura emitida." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta fecha es la que determina el período de presentació" & _
        "n del IVA." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Normalmente será la misma que Fecha Factura.")
        '
        'LblComentario
        '
        Me.LblComentario.AutoSize = True
        Me.LblComentario.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentario.Location = New System.Drawing.Point(533, 0)
        Me.LblComentario.Name = "LblComentario"
        Me.LblComentario.Size = New System.Drawing.Size(234, 20)
        Me.LblComentario.TabIndex = 10
        Me.LblComentario.Text = "Comentario"
        Me.LblComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComentario
        '
        Me.TxtComentario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtComentario.DataBaseField = "Comentario"
        Me.TxtComentario.DataBaseValue = ""
        Me.TxtComentario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComentario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentario.Location = New System.Drawing.Point(533, 23)
        Me.TxtComentario.MaxLength = 200
        Me.TxtComentario.Name = "TxtComentario"
        Me.TxtComentario.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtComentario.RelatedForm = Nothing
        Me.TxtComentario.RelatedTable = Nothing
        Me.TxtComentario.Size = New System.Drawing.Size(234, 20)
        Me.TxtComentario.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtComentario, resources.GetString("TxtComentario.ToolTip"))
        '
        'LblFactura
        '
        Me.LblFactura.AutoSize = True
        Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactura.Location = New System.Drawing.Point(173, 0)
        Me.LblFactura.Name = "LblFactura"
        Me.LblFactura.Size = New System.Drawing.Size(114, 20)
        Me.LblFactura.TabIndex = 4
        Me.LblFactura.Text = "Nº Factura"
        Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDesdeFra
        '
        Me.LblDesdeFra.AutoSize = True
        Me.LblDesdeFra.BackColor = System.Drawing.SystemColors.Control
        Me.LblDesdeFra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDesdeFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesdeFra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDesdeFra.Location = New System.Drawing.Point(773, 0)
        Me.LblDesdeFra.Name = "LblDesdeFra"
        Me.LblDesdeFra.Size = New System.Drawing.Size(114, 20)
        Me.LblDesdeFra.TabIndex = 12
        Me.LblDesdeFra.Text = "Desde Factura"
        Me.LblDesdeFra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDesdeFra.Visible = False
        '
        'TxtDesdeFra
        '
        Me.TxtDesdeFra.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDesdeFra.DataBaseField = "DesdeFra"
        Me.TxtDesdeFra.DataBaseValue = ""
        Me.TxtDesdeFra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDesdeFra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDesdeFra.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDesdeFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesdeFra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDesdeFra.Location = New System.Drawing.Point(773, 23)
        Me.TxtDesdeFra.MaxLength = 10
        Me.TxtDesdeFra.Name = "TxtDesdeFra"
        Me.TxtDesdeFra.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDesdeFra.RelatedForm = Nothing
        Me.TxtDesdeFra.RelatedTable = Nothing
        Me.TxtDesdeFra.Size = New System.Drawing.Size(114, 20)
        Me.TxtDesdeFra.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtDesdeFra, "En las facturas de tipo Resumen, indica la primera factura dentro del rango resum" & _
        "ido." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recuerde que no pueden existir saltos en la numeración d" & _
        "e las facturas.")
        Me.TxtDesdeFra.Visible = False
        '
        'LblHastaFra
        '
        Me.LblHastaFra.AutoSize = True
        Me.LblHastaFra.BackColor = System.Drawing.SystemColors.Control
        Me.LblHastaFra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblHastaFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHastaFra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHastaFra.Location = New System.Drawing.Point(893, 0)
        Me.LblHastaFra.Name = "LblHastaFra"
        Me.LblHastaFra.Size = New System.Drawing.Size(114, 20)
        Me.LblHastaFra.TabIndex = 14
        Me.LblHastaFra.Text = "Hasta Factura"
        Me.LblHastaFra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblHastaFra.Visible = False
        '
        'TxtHastaFra
        '
        Me.TxtHastaFra.BackColor = System.Drawing.SystemColors.Control
        Me.TxtHastaFra.DataBaseField = "HastaFra"
        Me.TxtHastaFra.DataBaseValue = ""
        Me.TxtHastaFra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtHastaFra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtHastaFra.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHastaFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHastaFra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtHastaFra.Location = New System.Drawing.Point(893, 23)
        Me.TxtHastaFra.MaxLength = 10
        Me.TxtHastaFra.Name = "TxtHastaFra"
        Me.TxtHastaFra.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtHastaFra.RelatedForm = Nothing
        Me.TxtHastaFra.RelatedTable = Nothing
        Me.TxtHastaFra.Size = New System.Drawing.Size(114, 20)
        Me.TxtHastaFra.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtHastaFra, "En las facturas de tipo Resumen, indica la última factura dentro del rango resumi" & _
        "do." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recuerde que no pueden existir saltos en la numeración de" & _
        " las facturas.")
        Me.TxtHastaFra.Visible = False
        '
        'LblRecuento
        '
        Me.LblRecuento.AutoSize = True
        Me.LblRecuento.BackColor = System.Drawing.SystemColors.Control
        Me.LblRecuento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRecuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRecuento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRecuento.Location = New System.Drawing.Point(1013, 0)
        Me.LblRecuento.Name = "LblRecuento"
        Me.LblRecuento.Size = New System.Drawing.Size(74, 20)
        Me.LblRecuento.TabIndex = 16
        Me.LblRecuento.Text = "Recuento"
        Me.LblRecuento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblRecuento.Visible = False
        '
        'TxtRecuento
        '
        Me.TxtRecuento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRecuento.DataBaseField = "NumeroFras"
        Me.TxtRecuento.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecuento.Decimals = CType(0, Byte)
        Me.TxtRecuento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRecuento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtRecuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRecuento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRecuento.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtRecuento.Location = New System.Drawing.Point(1013, 23)
        Me.TxtRecuento.MaxLength = 5
        Me.TxtRecuento.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtRecuento.Maxvalue = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.TxtRecuento.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecuento.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecuento.Name = "TxtRecuento"
        Me.TxtRecuento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtRecuento.Size = New System.Drawing.Size(74, 20)
        Me.TxtRecuento.TabIndex = 17
        Me.TxtRecuento.Text = "0"
        Me.TxtRecuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRecuento, "Indica el número total de facturas incluidas en una factura de tipo Resumen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recuerde que no pueden existir sal" & _
        "tos en la numeración de las facturas.")
        Me.TxtRecuento.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRecuento.Visible = False
        '
        'Row02
        '
        Me.Row02.ColumnCount = 6
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.CmdSearchCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Controls.Add(Me.LblRegimenIVA, 3, 0)
        Me.Row02.Controls.Add(Me.LblTipoFactura, 4, 0)
        Me.Row02.Controls.Add(Me.LblContabilizar, 5, 0)
        Me.Row02.Controls.Add(Me.CmbRegimenIva, 3, 1)
        Me.Row02.Controls.Add(Me.CmbTipoFactura, 4, 1)
        Me.Row02.Controls.Add(Me.CmbContabilizar, 5, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 56)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1090, 47)
        Me.Row02.TabIndex = 1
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
        Me.LblCliente.Size = New System.Drawing.Size(94, 20)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.IsRequired = True
        Me.TxtCliente.Location = New System.Drawing.Point(3, 23)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "NIF"
        FieldRelation1.RelatedControl = Me.TxtNif
        FieldRelation2.FieldName = "TipoNIF"
        FieldRelation2.RelatedControl = Me.CmbTipoNif
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombre
        FieldRelation4.FieldName = "Apellido1"
        FieldRelation4.RelatedControl = Me.TxtApellido1
        FieldRelation5.FieldName = "Apellido2"
        FieldRelation5.RelatedControl = Me.TxtApellido2
        FieldRelation6.FieldName = "NombreFiscal"
        FieldRelation6.RelatedControl = Me.TxtNombreFiscal
        FieldRelation7.FieldName = "NombreComercial"
        FieldRelation7.RelatedControl = Me.TxtNombreComercial
        FieldRelation8.FieldName = "Telfs"
        FieldRelation8.RelatedControl = Me.TxtTelefonos
        FieldRelation9.FieldName = "Domicilio"
        FieldRelation9.RelatedControl = Me.TxtDomicilio
        FieldRelation10.FieldName = "CP"
        FieldRelation10.RelatedControl = Me.TxtCodPostal
        FieldRelation11.FieldName = "Poblacion"
        FieldRelation11.RelatedControl = Me.CmbPoblacion
        FieldRelation12.FieldName = "Provincia"
        FieldRelation12.RelatedControl = Me.CmbProvincia
        FieldRelation13.FieldName = "Pais"
        FieldRelation13.RelatedControl = Me.CmbPais
        Me.TxtCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedFields.Add(FieldRelation3)
        Me.TxtCliente.RelatedFields.Add(FieldRelation4)
        Me.TxtCliente.RelatedFields.Add(FieldRelation5)
        Me.TxtCliente.RelatedFields.Add(FieldRelation6)
        Me.TxtCliente.RelatedFields.Add(FieldRelation7)
        Me.TxtCliente.RelatedFields.Add(FieldRelation8)
        Me.TxtCliente.RelatedFields.Add(FieldRelation9)
        Me.TxtCliente.RelatedFields.Add(FieldRelation10)
        Me.TxtCliente.RelatedFields.Add(FieldRelation11)
        Me.TxtCliente.RelatedFields.Add(FieldRelation12)
        Me.TxtCliente.RelatedFields.Add(FieldRelation13)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(94, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código del cliente con el que se vincula la factura")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'CmdSearchCliente
        '
        Me.CmdSearchCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCliente.Image = CType(resources.GetObject("CmdSearchCliente.Image"), System.Drawing.Image)
        Me.CmdSearchCliente.Location = New System.Drawing.Point(101, 23)
        Me.CmdSearchCliente.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchCliente.Name = "CmdSearchCliente"
        Me.CmdSearchCliente.Size = New System.Drawing.Size(20, 21)
        Me.CmdSearchCliente.TabIndex = 2
        Me.CmdSearchCliente.Text = "SearchButton1"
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
        Me.LblNombreFiscal.Size = New System.Drawing.Size(436, 20)
        Me.LblNombreFiscal.TabIndex = 3
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRegimenIVA
        '
        Me.LblRegimenIVA.AutoSize = True
        Me.LblRegimenIVA.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIVA.Location = New System.Drawing.Point(569, 0)
        Me.LblRegimenIVA.Name = "LblRegimenIVA"
        Me.LblRegimenIVA.Size = New System.Drawing.Size(215, 20)
        Me.LblRegimenIVA.TabIndex = 5
        Me.LblRegimenIVA.Text = "Régimen de IVA"
        Me.LblRegimenIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoFactura
        '
        Me.LblTipoFactura.AutoSize = True
        Me.LblTipoFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoFactura.Location = New System.Drawing.Point(790, 0)
        Me.LblTipoFactura.Name = "LblTipoFactura"
        Me.LblTipoFactura.Size = New System.Drawing.Size(215, 20)
        Me.LblTipoFactura.TabIndex = 7
        Me.LblTipoFactura.Text = "Tipo de Factura"
        Me.LblTipoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblContabilizar
        '
        Me.LblContabilizar.AutoSize = True
        Me.LblContabilizar.BackColor = System.Drawing.SystemColors.Control
        Me.LblContabilizar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContabilizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContabilizar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblContabilizar.Location = New System.Drawing.Point(1011, 0)
        Me.LblContabilizar.Name = "LblContabilizar"
        Me.LblContabilizar.Size = New System.Drawing.Size(76, 20)
        Me.LblContabilizar.TabIndex = 9
        Me.LblContabilizar.Text = "Contabilizar"
        Me.LblContabilizar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.StringList
        Me.CmbRegimenIva.DataBaseField = "TipoIva"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(569, 23)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(215, 21)
        Me.CmbRegimenIva.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIva, "Indica el régimen de IVA de la factura")
        '
        'CmbTipoFactura
        '
        Me.CmbTipoFactura.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoFactura.ContentType = Pribeza.WinForms.DbContentType.StringList
        Me.CmbTipoFactura.DataBaseField = "Tipo340"
        Me.CmbTipoFactura.DataBaseValue = -1
        Me.CmbTipoFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoFactura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoFactura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoFactura.Items.AddRange(New Object() {"Factura de Venta", "Resumen de Facturas", "Resumen de Tickets", "Inversión de Sujeto Pasivo", "Factura Rectificativa"})
        Me.CmbTipoFactura.Location = New System.Drawing.Point(790, 23)
        Me.CmbTipoFactura.Name = "CmbTipoFactura"
        Me.CmbTipoFactura.RelatedForm = Nothing
        Me.CmbTipoFactura.Size = New System.Drawing.Size(215, 21)
        Me.CmbTipoFactura.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbTipoFactura, "Indica el tipo de factura")
        '
        'CmbContabilizar
        '
        Me.CmbContabilizar.BackColor = System.Drawing.Color.Empty
        Me.CmbContabilizar.ContentType = Pribeza.WinForms.DbContentType.StringList
        Me.CmbContabilizar.DataBaseField = "Contabilizable"
        Me.CmbContabilizar.DataBaseValue = -1
        Me.CmbContabilizar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbContabilizar.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbContabilizar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContabilizar.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbContabilizar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbContabilizar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbContabilizar.Items.AddRange(New Object() {"NO", "SI"})
        Me.CmbContabilizar.Location = New System.Drawing.Point(1011, 23)
        Me.CmbContabilizar.Name = "CmbContabilizar"
        Me.CmbContabilizar.RelatedForm = Nothing
        Me.CmbContabilizar.Size = New System.Drawing.Size(76, 21)
        Me.CmbContabilizar.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbContabilizar, "Indica si se desea contabilizar la factura en el proceso de contabilización autom" & _
        "ático")
        '
        'DgvDetalle
        '
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalle.Columns.Add(Me.ClIVA)
        Me.DgvDetalle.Columns.Add(Me.ClNombreIVA)
        Me.DgvDetalle.Columns.Add(Me.ClBase)
        Me.DgvDetalle.Columns.Add(Me.ClImpIVA)
        Me.DgvDetalle.Columns.Add(Me.ClImpReq)
        Me.DgvDetalle.Columns.Add(Me.ClRetencion)
        Me.DgvDetalle.Columns.Add(Me.ClIRPF)
        Me.DgvDetalle.Columns.Add(Me.ClImpTotal)
        Me.DgvDetalle.Columns.Add(Me.ClPortes)
        Me.DgvDetalle.Columns.Add(Me.ClDtoPp)
        Me.DgvDetalle.Columns.Add(Me.ClRappel)
        Me.DgvDetalle.Columns.Add(Me.ClCCoste)
        Me.DgvDetalle.Columns.Add(Me.ClDesglose)
        Me.DgvDetalle.DataTable = Me.TDetallesFactura
        Me.DgvDetalle.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvDetalle.DefaultCellStyle.Font = Nothing
        Me.DgvDetalle.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetalle.EditorValue = Nothing
        Me.DgvDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.Location = New System.Drawing.Point(3, 109)
        Me.DgvDetalle.MarkFormAsModified = True
        Me.DgvDetalle.Name = "DgvDetalle"
        Me.DgvDetalle.ReadOnly = False
        Me.DgvDetalle.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalle.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalle.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.AutoColor
        Me.DgvDetalle.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalle.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalle.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalle.Size = New System.Drawing.Size(1084, 166)
        Me.DgvDetalle.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalle.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalle.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalle.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalle.TabIndex = 2
        '
        'ClIVA
        '
        Me.ClIVA.AutoFill = True
        Me.ClIVA.ButtonImage = My.Resources.Resources.Magnify
        Me.ClIVA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClIVA.ColumnTitle = "ID IVA"
        Me.ClIVA.DataBaseField = "IDIva"
        Me.ClIVA.DataTable = Me.TIvas
        Me.ClIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.Font = Nothing
        Me.ClIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.FillWeight = CType(100, Byte)
        Me.ClIVA.IsRequired = True
        Me.ClIVA.MaxLenght = 2
        Me.ClIVA.Name = "ClIVA"
        Me.ClIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreIVA
        Me.ClIVA.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClIVA.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
        Me.ClIVA.ShowButton = True
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClIVA.SummaryCell = DGVTextBoxCell2
        Me.ClIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.Font = Nothing
        Me.ClIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIVA.ToolTipText = "Código de IVA"
        Me.ClIVA.Width = 60
        '
        'TIvas
        '
        Me.TIvas.MaxIdLenght = CType(2, Byte)
        Me.TIvas.QuickMaxRegisters = CType(30, Short)
        Me.TIvas.TableName = "Impuestos"
        '
        'ClBase
        '
        Me.ClBase.ButtonImage = Nothing
        Me.ClBase.ColumnTitle = "Base Imponible"
        Me.ClBase.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClBase.DataBaseField = "BaseImponible"
        Me.ClBase.Decimals = CType(2, Byte)
        Me.ClBase.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClBase.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBase.DefaultCellStyle.Font = Nothing
        Me.ClBase.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBase.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBase.FillWeight = CType(100, Byte)
        Me.ClBase.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClBase.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClBase.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClBase.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClBase.Name = "ClBase"
        Me.ClBase.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(2, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell1.ShowButton = False
        Me.ClBase.SummaryCell = DgvNumericCell1
        Me.ClBase.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClBase.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClBase.SummaryCellStyle.Font = Nothing
        Me.ClBase.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClBase.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClBase.ToolTipText = "Importe de la base imponible"
        Me.ClBase.Width = 120
        '
        'ClImpIVA
        '
        Me.ClImpIVA.ButtonImage = Nothing
        Me.ClImpIVA.ColumnTitle = "Importe IVA"
        Me.ClImpIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpIVA.DataBaseField = "ImpIVA"
        Me.ClImpIVA.Decimals = CType(2, Byte)
        Me.ClImpIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.DefaultCellStyle.Font = Nothing
        Me.ClImpIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.FillWeight = CType(100, Byte)
        Me.ClImpIVA.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpIVA.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpIVA.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClImpIVA.Name = "ClImpIVA"
        Me.ClImpIVA.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(2, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell2.ShowButton = False
        Me.ClImpIVA.SummaryCell = DgvNumericCell2
        Me.ClImpIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.SummaryCellStyle.Font = Nothing
        Me.ClImpIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpIVA.ToolTipText = "Importe del IVA"
        '
        'ClImpReq
        '
        Me.ClImpReq.ButtonImage = Nothing
        Me.ClImpReq.ColumnTitle = "Importe Req."
        Me.ClImpReq.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpReq.DataBaseField = "ImpReq"
        Me.ClImpReq.Decimals = CType(2, Byte)
        Me.ClImpReq.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpReq.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpReq.DefaultCellStyle.Font = Nothing
        Me.ClImpReq.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpReq.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpReq.FillWeight = CType(100, Byte)
        Me.ClImpReq.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpReq.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpReq.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpReq.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClImpReq.Name = "ClImpReq"
        Me.ClImpReq.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(2, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.ClImpReq.SummaryCell = DgvNumericCell4
        Me.ClImpReq.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpReq.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpReq.SummaryCellStyle.Font = Nothing
        Me.ClImpReq.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpReq.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpReq.ToolTipText = "Importe del Recalgo de Equivalencia"
        '
        'ClRetencion
        '
        Me.ClRetencion.ButtonImage = Nothing
        Me.ClRetencion.ColumnTitle = "Retención"
        Me.ClRetencion.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClRetencion.DataBaseField = "Retencion"
        Me.ClRetencion.Decimals = CType(2, Byte)
        Me.ClRetencion.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRetencion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRetencion.DefaultCellStyle.Font = Nothing
        Me.ClRetencion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRetencion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRetencion.FillWeight = CType(100, Byte)
        Me.ClRetencion.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClRetencion.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClRetencion.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClRetencion.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClRetencion.Name = "ClRetencion"
        Me.ClRetencion.ShowSummaryCell = True
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(2, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell5.ShowButton = False
        Me.ClRetencion.SummaryCell = DgvNumericCell5
        Me.ClRetencion.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRetencion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRetencion.SummaryCellStyle.Font = Nothing
        Me.ClRetencion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRetencion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRetencion.ToolTipText = "Importe de la Retención en factura," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "según Ley de Ordena" & _
        "ción de la Edificación, artículo 17 1. b"
        Me.ClRetencion.Width = 80
        '
        'ClIRPF
        '
        Me.ClIRPF.ButtonImage = Nothing
        Me.ClIRPF.ColumnTitle = "IRPF"
        Me.ClIRPF.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClIRPF.DataBaseField = "IRPF"
        Me.ClIRPF.Decimals = CType(2, Byte)
        Me.ClIRPF.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClIRPF.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIRPF.DefaultCellStyle.Font = Nothing
        Me.ClIRPF.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIRPF.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIRPF.FillWeight = CType(100, Byte)
        Me.ClIRPF.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClIRPF.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClIRPF.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClIRPF.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClIRPF.Name = "ClIRPF"
        Me.ClIRPF.ShowSummaryCell = True
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(2, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell6.ShowButton = False
        Me.ClIRPF.SummaryCell = DgvNumericCell6
        Me.ClIRPF.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClIRPF.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIRPF.SummaryCellStyle.Font = Nothing
        Me.ClIRPF.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIRPF.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIRPF.ToolTipText = "Importe del IRPF (Impuesto de Retención sobre las Personas Físicas)"
        Me.ClIRPF.Width = 80
        '
        'ClImpTotal
        '
        Me.ClImpTotal.ButtonImage = Nothing
        Me.ClImpTotal.ColumnTitle = "Total Linea"
        Me.ClImpTotal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImpTotal.DataBaseField = "Total"
        Me.ClImpTotal.Decimals = CType(2, Byte)
        Me.ClImpTotal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpTotal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.DefaultCellStyle.Font = Nothing
        Me.ClImpTotal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpTotal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.FillWeight = CType(100, Byte)
        Me.ClImpTotal.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpTotal.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClImpTotal.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImpTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClImpTotal.Name = "ClImpTotal"
        Me.ClImpTotal.ReadOnly = True
        Me.ClImpTotal.ShowSummaryCell = True
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(2, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell7.ShowButton = False
        Me.ClImpTotal.SummaryCell = DgvNumericCell7
        Me.ClImpTotal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClImpTotal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.SummaryCellStyle.Font = Nothing
        Me.ClImpTotal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImpTotal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImpTotal.ToolTipText = "Importe total de la linea:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Base + IVA + Recargo - Retención - IRP" & _
        "F"
        Me.ClImpTotal.Width = 120
        '
        'ClPortes
        '
        Me.ClPortes.ButtonImage = Nothing
        Me.ClPortes.ColumnTitle = "Portes"
        Me.ClPortes.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPortes.DataBaseField = "Portes"
        Me.ClPortes.Decimals = CType(2, Byte)
        Me.ClPortes.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPortes.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClPortes.DefaultCellStyle.Font = Nothing
        Me.ClPortes.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPortes.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPortes.FillWeight = CType(100, Byte)
        Me.ClPortes.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClPortes.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClPortes.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPortes.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClPortes.Name = "ClPortes"
        Me.ClPortes.ShowSummaryCell = True
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(2, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell8.ShowButton = False
        Me.ClPortes.SummaryCell = DgvNumericCell8
        Me.ClPortes.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPortes.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPortes.SummaryCellStyle.Font = Nothing
        Me.ClPortes.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPortes.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPortes.ToolTipText = "Importe de los portes (coste del transporte)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe i" & _
        "ndicado en esta columna también debe estar contenido en la base imponible."
        Me.ClPortes.Width = 80
        '
        'ClDtoPp
        '
        Me.ClDtoPp.ButtonImage = Nothing
        Me.ClDtoPp.ColumnTitle = "Dto. P.p."
        Me.ClDtoPp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDtoPp.DataBaseField = "DtoPp"
        Me.ClDtoPp.Decimals = CType(2, Byte)
        Me.ClDtoPp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDtoPp.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClDtoPp.DefaultCellStyle.Font = Nothing
        Me.ClDtoPp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtoPp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtoPp.FillWeight = CType(100, Byte)
        Me.ClDtoPp.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDtoPp.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClDtoPp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDtoPp.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClDtoPp.Name = "ClDtoPp"
        Me.ClDtoPp.ShowSummaryCell = True
        DgvNumericCell10.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.Decimals = CType(2, Byte)
        DgvNumericCell10.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell10.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell10.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell10.ShowButton = False
        Me.ClDtoPp.SummaryCell = DgvNumericCell10
        Me.ClDtoPp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDtoPp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtoPp.SummaryCellStyle.Font = Nothing
        Me.ClDtoPp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtoPp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtoPp.ToolTipText = "Importe del descuento por pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en " & _
        "esta columna debe estar incluido también en la base imponible."
        Me.ClDtoPp.Width = 80
        '
        'ClRappel
        '
        Me.ClRappel.ButtonImage = Nothing
        Me.ClRappel.ColumnTitle = "Rappel"
        Me.ClRappel.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClRappel.DataBaseField = "Rappel"
        Me.ClRappel.Decimals = CType(2, Byte)
        Me.ClRappel.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRappel.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClRappel.DefaultCellStyle.Font = Nothing
        Me.ClRappel.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRappel.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRappel.FillWeight = CType(100, Byte)
        Me.ClRappel.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClRappel.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.ClRappel.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClRappel.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.ClRappel.Name = "ClRappel"
        Me.ClRappel.ShowSummaryCell = True
        DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.Decimals = CType(2, Byte)
        DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell11.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell11.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        DgvNumericCell11.ShowButton = False
        Me.ClRappel.SummaryCell = DgvNumericCell11
        Me.ClRappel.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRappel.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRappel.SummaryCellStyle.Font = Nothing
        Me.ClRappel.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRappel.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRappel.ToolTipText = "Importe del descuento por Rappel." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en est" & _
        "a columna también debe estar incluido en la base imponible."
        Me.ClRappel.Width = 80
        '
        'ClCCoste
        '
        Me.ClCCoste.AutoFill = True
        Me.ClCCoste.ButtonImage = My.Resources.Resources.Magnify
        Me.ClCCoste.ColumnTitle = "CCoste"
        Me.ClCCoste.DataBaseField = "CCoste"
        Me.ClCCoste.DataTable = Me.TCCoste
        Me.ClCCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.Font = Nothing
        Me.ClCCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.FillWeight = CType(100, Byte)
        Me.ClCCoste.MaxLenght = 4
        Me.ClCCoste.Name = "ClCCoste"
        Me.ClCCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.ClCCoste.ShowButton = True
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClCCoste.SummaryCell = DGVTextBoxCell3
        Me.ClCCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.Font = Nothing
        Me.ClCCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.ToolTipText = "Centro de coste que se aplicará en el asiento al contabilizar la factura."
        Me.ClCCoste.Width = 70
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.QuickMaxRegisters = CType(30, Short)
        Me.TCCoste.TableName = "CCoste"
        '
        'TDetallesFactura
        '
        Me.TDetallesFactura.MaxIdLenght = CType(10, Byte)
        Me.TDetallesFactura.QuickMaxRegisters = CType(30, Short)
        Me.TDetallesFactura.TableName = "DetalleFacturasEmitidas"
        '
        'LblApuntes
        '
        Me.LblApuntes.AutoSize = True
        Me.LblApuntes.BackColor = System.Drawing.Color.LightGreen
        Me.LblApuntes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblApuntes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApuntes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblApuntes.ForeColor = System.Drawing.Color.Navy
        Me.LblApuntes.Location = New System.Drawing.Point(3, 328)
        Me.LblApuntes.Name = "LblApuntes"
        Me.LblApuntes.Size = New System.Drawing.Size(1084, 20)
        Me.LblApuntes.TabIndex = 4
        Me.LblApuntes.Text = "Lista de los últimos apuntes realizados"
        Me.LblApuntes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstApuntes
        '
        Me.LstApuntes.AllowRemove = False
        Me.LstApuntes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRecentNumEmi, Me.ClRecentNumFra, Me.ClRecentFecha, Me.ClRecentFechaOpe, Me.ClRecentCliente, Me.ClRecentNombreFiscal, Me.ClRecentBase, Me.ClRecentIva, Me.ClRecentReq, Me.ClRecentTotal, Me.ClRecentAsiento, Me.ClRecentComentario})
        Me.LstApuntes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstApuntes.FullRowSelect = True
        Me.LstApuntes.HideSelection = False
        Me.LstApuntes.Location = New System.Drawing.Point(3, 351)
        Me.LstApuntes.Name = "LstApuntes"
        Me.LstApuntes.Size = New System.Drawing.Size(1084, 167)
        Me.LstApuntes.TabIndex = 5
        Me.LstApuntes.TabStop = False
        Me.LstApuntes.UseCompatibleStateImageBehavior = False
        Me.LstApuntes.View = System.Windows.Forms.View.Details
        Me.LstApuntes.VirtualMode = True
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNumEmi, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNumEmi, "String")
        Me.ClRecentNumEmi.Text = "Nº Emisión"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNumFra, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNumFra, "String")
        Me.ClRecentNumFra.Text = "Nº Factura"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentFecha, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentFecha, "DateTime")
        Me.ClRecentFecha.Text = "Fecha"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentFechaOpe, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentFechaOpe, "DateTime")
        Me.ClRecentFechaOpe.Text = "Fecha Operación"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentCliente, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentCliente, "String")
        Me.ClRecentCliente.Text = "Cliente"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentNombreFiscal, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentNombreFiscal, "String")
        Me.ClRecentNombreFiscal.Text = "Nombre Fiscal"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentBase, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentBase, "Decimal")
        Me.ClRecentBase.Text = "Base Imponible"
        Me.ClRecentBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentIva, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentIva, "Decimal")
        Me.ClRecentIva.Text = "Importe IVA"
        Me.ClRecentIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentReq, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentReq, "Decimal")
        Me.ClRecentReq.Text = "Importe Recargo"
        Me.ClRecentReq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentTotal, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentTotal, "Decimal")
        Me.ClRecentTotal.Text = "Importe Total"
        Me.ClRecentTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentAsiento, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentAsiento, "String")
        Me.ClRecentAsiento.Text = "Nº Asiento"
        Me.LstApuntes.SetHeaderToolTip(Me.ClRecentComentario, "")
        Me.LstApuntes.SetSortDataType(Me.ClRecentComentario, "String")
        Me.ClRecentComentario.Text = "Comentario"
        '
        'Row04
        '
        Me.Row04.ColumnCount = 7
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.Controls.Add(Me.CmbPeriodo, 3, 1)
        Me.Row04.Controls.Add(Me.LblAsiento, 0, 0)
        Me.Row04.Controls.Add(Me.TxtAsiento, 0, 1)
        Me.Row04.Controls.Add(Me.CmdShowAsiento, 1, 1)
        Me.Row04.Controls.Add(Me.LblLiquidacion, 2, 0)
        Me.Row04.Controls.Add(Me.TxtLiquidacion, 2, 1)
        Me.Row04.Controls.Add(Me.LblSII, 4, 0)
        Me.Row04.Controls.Add(Me.TxtSII, 4, 1)
        Me.Row04.Controls.Add(Me.TxtTotal, 6, 1)
        Me.Row04.Controls.Add(Me.LblTotal, 6, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 278)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.Size = New System.Drawing.Size(1090, 47)
        Me.Row04.TabIndex = 3
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsiento.Location = New System.Drawing.Point(3, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(94, 23)
        Me.LblAsiento.TabIndex = 0
        Me.LblAsiento.Text = "Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAsiento
        '
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAsiento.DataBaseField = "NumeroAsiento"
        Me.TxtAsiento.DataBaseValue = ""
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Location = New System.Drawing.Point(3, 26)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnly = True
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAsiento.RelatedForm = GetType(FENLEREN.Windows.Movimientos.Contabilidad.FrmAsientos)
        Me.TxtAsiento.RelatedTable = Nothing
        Me.TxtAsiento.Size = New System.Drawing.Size(94, 20)
        Me.TxtAsiento.TabIndex = 1
        Me.TxtAsiento.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Número de asiento en el que se ha contabilizado la factura")
        '
        'CmdShowAsiento
        '
        Me.CmdShowAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdShowAsiento.Image = My.Resources.Resources.FullView_16x16
        Me.CmdShowAsiento.Location = New System.Drawing.Point(101, 26)
        Me.CmdShowAsiento.Margin = New System.Windows.Forms.Padding(1, 3, 3, 1)
        Me.CmdShowAsiento.Name = "CmdShowAsiento"
        Me.CmdShowAsiento.Size = New System.Drawing.Size(20, 20)
        Me.CmdShowAsiento.TabIndex = 2
        Me.CmdShowAsiento.Text = "SearchButton1"
        Me.CmdShowAsiento.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdShowAsiento, "Muestra el asiento vinculado a la factura")
        '
        'LblLiquidacion
        '
        Me.LblLiquidacion.AutoSize = True
        Me.LblLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.Row04.SetColumnSpan(Me.LblLiquidacion, 2)
        Me.LblLiquidacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLiquidacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLiquidacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLiquidacion.Location = New System.Drawing.Point(127, 0)
        Me.LblLiquidacion.Name = "LblLiquidacion"
        Me.LblLiquidacion.Size = New System.Drawing.Size(204, 23)
        Me.LblLiquidacion.TabIndex = 3
        Me.LblLiquidacion.Text = "Liquidación"
        Me.LblLiquidacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtLiquidacion
        '
        Me.TxtLiquidacion.AutoFill = True
        Me.TxtLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtLiquidacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtLiquidacion.DataBaseField = "IdModelo303"
        Me.TxtLiquidacion.DataBaseValue = ""
        Me.TxtLiquidacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLiquidacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtLiquidacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLiquidacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLiquidacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLiquidacion.Location = New System.Drawing.Point(127, 26)
        Me.TxtLiquidacion.MaxLength = 4
        Me.TxtLiquidacion.Name = "TxtLiquidacion"
        Me.TxtLiquidacion.ReadOnly = True
        Me.TxtLiquidacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation14.FieldName = "Periodo"
        FieldRelation14.RelatedControl = Me.CmbPeriodo
        Me.TxtLiquidacion.RelatedFields.Add(FieldRelation14)
        Me.TxtLiquidacion.RelatedForm = Nothing
        Me.TxtLiquidacion.RelatedTable = Me.TMod303Lite
        Me.TxtLiquidacion.Size = New System.Drawing.Size(44, 20)
        Me.TxtLiquidacion.TabIndex = 4
        Me.TxtLiquidacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtLiquidacion, "Período de liquidación de la factura")
        '
        'TMod303Lite
        '
        Me.TMod303Lite.MaxIdLenght = CType(4, Byte)
        Me.TMod303Lite.QuickMaxRegisters = CType(30, Short)
        Me.TMod303Lite.TableName = "Modelo303"
        '
        'LblSII
        '
        Me.LblSII.AutoSize = True
        Me.LblSII.BackColor = System.Drawing.SystemColors.Control
        Me.LblSII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSII.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSII.Location = New System.Drawing.Point(337, 0)
        Me.LblSII.Name = "LblSII"
        Me.LblSII.Size = New System.Drawing.Size(94, 23)
        Me.LblSII.TabIndex = 6
        Me.LblSII.Text = "SII"
        Me.LblSII.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSII
        '
        Me.TxtSII.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSII.DataBaseField = Nothing
        Me.TxtSII.DataBaseValue = ""
        Me.TxtSII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSII.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSII.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSII.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSII.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSII.Location = New System.Drawing.Point(337, 26)
        Me.TxtSII.Name = "TxtSII"
        Me.TxtSII.ReadOnly = True
        Me.TxtSII.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSII.RelatedForm = Nothing
        Me.TxtSII.RelatedTable = Nothing
        Me.TxtSII.Size = New System.Drawing.Size(94, 20)
        Me.TxtSII.TabIndex = 7
        Me.TxtSII.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtSII, "Número de registro de la factura en el SII" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Suministro de Info" & _
        "rmación Inmediata)")
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTotal.DataBaseField = "ImporteTotal"
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.Location = New System.Drawing.Point(973, 26)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTotal.Size = New System.Drawing.Size(114, 20)
        Me.TxtTotal.TabIndex = 9
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.BackColor = System.Drawing.SystemColors.Control
        Me.LblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTotal.Location = New System.Drawing.Point(973, 0)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(114, 23)
        Me.LblTotal.TabIndex = 8
        Me.LblTotal.Text = "Importe Total"
        Me.LblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpDatos
        '
        Me.TbpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatos.Controls.Add(Me.Row20)
        Me.TbpDatos.Location = New System.Drawing.Point(4, 22)
        Me.TbpDatos.Name = "TbpDatos"
        Me.TbpDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDatos.Size = New System.Drawing.Size(1096, 527)
        Me.TbpDatos.TabIndex = 1
        Me.TbpDatos.Text = "Datos adicionales"
        '
        'Row20
        '
        Me.Row20.ColumnCount = 1
        Me.Row20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.Controls.Add(Me.Row21, 0, 1)
        Me.Row20.Controls.Add(Me.Row22, 0, 2)
        Me.Row20.Controls.Add(Me.Row23, 0, 3)
        Me.Row20.Controls.Add(Me.LblDatosFiscales, 0, 0)
        Me.Row20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row20.Location = New System.Drawing.Point(3, 3)
        Me.Row20.Margin = New System.Windows.Forms.Padding(0)
        Me.Row20.Name = "Row20"
        Me.Row20.RowCount = 5
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.Size = New System.Drawing.Size(1090, 521)
        Me.Row20.TabIndex = 2
        '
        'Row21
        '
        Me.Row21.ColumnCount = 5
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.17648!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.Controls.Add(Me.LblTipoNif, 1, 0)
        Me.Row21.Controls.Add(Me.CmbTipoNif, 1, 1)
        Me.Row21.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row21.Controls.Add(Me.TxtNombre, 2, 1)
        Me.Row21.Controls.Add(Me.TxtNif, 0, 1)
        Me.Row21.Controls.Add(Me.LblNif, 0, 0)
        Me.Row21.Controls.Add(Me.LblApellido1, 3, 0)
        Me.Row21.Controls.Add(Me.TxtApellido1, 3, 1)
        Me.Row21.Controls.Add(Me.LblApellido2, 4, 0)
        Me.Row21.Controls.Add(Me.TxtApellido2, 4, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(3, 20)
        Me.Row21.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row21.Size = New System.Drawing.Size(1084, 44)
        Me.Row21.TabIndex = 0
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(123, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(114, 16)
        Me.LblTipoNif.TabIndex = 2
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(243, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(341, 16)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(3, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(114, 16)
        Me.LblNif.TabIndex = 0
        Me.LblNif.Text = "NIF / DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido1
        '
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(590, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(242, 16)
        Me.LblApellido1.TabIndex = 6
        Me.LblApellido1.Text = "Apellido 1"
        Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido2
        '
        Me.LblApellido2.AutoSize = True
        Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido2.Location = New System.Drawing.Point(838, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(243, 16)
        Me.LblApellido2.TabIndex = 8
        Me.LblApellido2.Text = "Apellido 2"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row22
        '
        Me.Row22.ColumnCount = 3
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row22.Controls.Add(Me.LblDomicilio, 2, 0)
        Me.Row22.Controls.Add(Me.TxtDomicilio, 2, 1)
        Me.Row22.Controls.Add(Me.TxtTelefonos, 1, 1)
        Me.Row22.Controls.Add(Me.LblTelefonos, 1, 0)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(3, 64)
        Me.Row22.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.Size = New System.Drawing.Size(1084, 44)
        Me.Row22.TabIndex = 1
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(652, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(429, 16)
        Me.LblDomicilio.TabIndex = 4
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(436, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(210, 16)
        Me.LblTelefonos.TabIndex = 2
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(3, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(427, 16)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row23
        '
        Me.Row23.ColumnCount = 5
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row23.Controls.Add(Me.LblPais, 4, 0)
        Me.Row23.Controls.Add(Me.LblCodPostal, 0, 0)
        Me.Row23.Controls.Add(Me.TxtCodPostal, 0, 1)
        Me.Row23.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row23.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(3, 108)
        Me.Row23.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(1084, 44)
        Me.Row23.TabIndex = 2
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(844, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(237, 16)
        Me.LblPais.TabIndex = 7
        Me.LblPais.Text = "Pais"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(84, 16)
        Me.LblCodPostal.TabIndex = 0
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(91, 19)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 22)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Nothing
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(117, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(430, 16)
        Me.LblPoblacion.TabIndex = 3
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
        Me.LblProvincia.Location = New System.Drawing.Point(553, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(285, 16)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDatosFiscales
        '
        Me.LblDatosFiscales.AutoSize = True
        Me.LblDatosFiscales.BackColor = System.Drawing.Color.LightGreen
        Me.LblDatosFiscales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDatosFiscales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDatosFiscales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDatosFiscales.ForeColor = System.Drawing.Color.Navy
        Me.LblDatosFiscales.Location = New System.Drawing.Point(3, 0)
        Me.LblDatosFiscales.Name = "LblDatosFiscales"
        Me.LblDatosFiscales.Size = New System.Drawing.Size(1084, 20)
        Me.LblDatosFiscales.TabIndex = 3
        Me.LblDatosFiscales.Text = "Datos fiscales del cliente"
        Me.LblDatosFiscales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TFactEmi
        '
        Me.TFactEmi.ClTelefonos = ""
        Me.TFactEmi.EnsureUpdate = True
        Me.TFactEmi.MaxIdLenght = CType(6, Byte)
        Me.TFactEmi.QuickMaxRegisters = CType(30, Short)
        Me.TFactEmi.TableName = "FacturasEmitidas"
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.TsContabilizar, Me.TsBorraConta, Me.TsbExtracto})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1104, 31)
        Me.SecondaryStrip.TabIndex = 9
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizar.Image = My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(28, 28)
        Me.TsContabilizar.Text = "Generar asientos contables"
        '
        'TsBorraConta
        '
        Me.TsBorraConta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsBorraConta.Image = My.Resources.Resources.Contabilizar_Borra
        Me.TsBorraConta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBorraConta.Name = "TsBorraConta"
        Me.TsBorraConta.Size = New System.Drawing.Size(28, 28)
        Me.TsBorraConta.Text = "Borrar asientos"
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extrato"
        '
        'ClDesglose
        '
        Me.ClDesglose.ButtonImage = Nothing
        Me.ClDesglose.CanDelete = False
        Me.ClDesglose.ColumnTitle = "Desglose"
        Me.ClDesglose.ContentType = Pribeza.WinForms.DbContentType.StringList
        Me.ClDesglose.DataBaseField = "TipoDesglose"
        Me.ClDesglose.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDesglose.DefaultCellStyle.Font = Nothing
        Me.ClDesglose.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDesglose.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDesglose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClDesglose.FillWeight = CType(100, Byte)
        Me.ClDesglose.IsRequired = True
        Me.ClDesglose.Items.Add("Sin desglose")
        Me.ClDesglose.Items.Add("Bienes")
        Me.ClDesglose.Items.Add("Servicios")
        Me.ClDesglose.Name = "ClDesglose"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClDesglose.SummaryCell = DGVComboBoxCell1
        Me.ClDesglose.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDesglose.SummaryCellStyle.Font = Nothing
        Me.ClDesglose.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDesglose.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDesglose.ToolTipText = "Indica el tipo de desglose de la base imponible." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El" & _
    " campo será obligatorio cuando el pais del destinatario sea distinto de España"
        '
        'FrmFacturasEmitidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1000, 450)
        Me.ClientSize = New System.Drawing.Size(1104, 584)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TFactEmi
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmFacturasEmitidas"
        Me.Text = "Facturas Emitidas"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpFactura.ResumeLayout(False)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TbpDatos.ResumeLayout(False)
        Me.Row20.ResumeLayout(False)
        Me.Row20.PerformLayout()
        Me.Row21.ResumeLayout(False)
        Me.Row21.PerformLayout()
        Me.Row22.ResumeLayout(False)
        Me.Row22.PerformLayout()
        Me.Row23.ResumeLayout(False)
        Me.Row23.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
