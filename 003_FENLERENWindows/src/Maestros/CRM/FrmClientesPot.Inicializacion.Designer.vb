Namespace Maestros.CRM

     Partial Class FrmClientesPot
        Inherits FENLEREN.Windows.Components.BaseWindow

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell8 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientesPot))
            Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
            Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
            Dim DGVTextBoxCell9 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
            Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
            Dim DGVComboBoxCell3 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
            Dim DGVTextBoxCell11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
            Me.TxtNombVendedor = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtNombreZona = New FENLEREN.Windows.BaseControls.TextBox()
            Me.txtNombreSector = New FENLEREN.Windows.BaseControls.TextBox()
            Me.txtNombreSubsector = New FENLEREN.Windows.BaseControls.TextBox()
            Me.ClNombreVendedor = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.LayOutGenereal = New System.Windows.Forms.TableLayoutPanel()
            Me.DgvPersonas = New FENLEREN.Windows.BaseControls.DataGridView()
            Me.CLContactosNombre = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.CLContactoCargo = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClContactoTelefono = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClContactoMovil = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClContactoMail = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClContactosNotas = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.TPersonas = New FENLEREN.Data.Maestros.Clientes.Contactos()
            Me.LblContactos = New FENLEREN.Windows.BaseControls.DgvTitle()
            Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
            Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
            Me.CmdSearchZona = New Pribeza.WinForms.SearchButton()
            Me.TxtCdZona = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TZonas = New FENLEREN.Data.Maestros.Clientes.Zonas()
            Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
            Me.LblCDZona = New FENLEREN.Windows.BaseControls.Label()
            Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
            Me.lblNombVendedor = New FENLEREN.Windows.BaseControls.Label()
            Me.BtnBuscarVendedor = New Pribeza.WinForms.SearchButton()
            Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
            Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
            Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
            Me.LblPais = New FENLEREN.Windows.BaseControls.Label()
            Me.LblCP = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox()
            Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
            Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
            Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
            Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox()
            Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
            Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
            Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
            Me.LblNIF = New FENLEREN.Windows.BaseControls.Label()
            Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
            Me.LblApellido1 = New FENLEREN.Windows.BaseControls.Label()
            Me.LblApellido2 = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtApellido1 = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtApellido2 = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtNif = New FENLEREN.Windows.BaseControls.TextBox()
            Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
            Me.Lbldomicilio = New FENLEREN.Windows.BaseControls.Label()
            Me.LblFiscal = New FENLEREN.Windows.BaseControls.Label()
            Me.LblComercial = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
            Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
            Me.TxtWeb = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
            Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtTelfs = New FENLEREN.Windows.BaseControls.TextBox()
            Me.LblWeb = New FENLEREN.Windows.BaseControls.Label()
            Me.LblFax = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox()
            Me.LblMovil = New FENLEREN.Windows.BaseControls.Label()
            Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox()
            Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
            Me.Row06 = New System.Windows.Forms.TableLayoutPanel()
            Me.Label3 = New FENLEREN.Windows.BaseControls.Label()
            Me.LblSectorActiv = New FENLEREN.Windows.BaseControls.Label()
            Me.txtCdSector = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TSectores = New FENLEREN.Data.Maestros.Clientes.Sectores()
            Me.txtCdSubsector = New FENLEREN.Windows.BaseControls.TextBox()
            Me.TSubSectores = New FENLEREN.Data.Maestros.Clientes.SubSectores()
            Me.Label4 = New FENLEREN.Windows.BaseControls.Label()
            Me.cmdSearchSubSector = New Pribeza.WinForms.SearchButton()
            Me.Label5 = New FENLEREN.Windows.BaseControls.Label()
            Me.cmdSearchSector = New Pribeza.WinForms.SearchButton()
            Me.DatePicker2 = New FENLEREN.Windows.BaseControls.DatePicker()
            Me.Label7 = New FENLEREN.Windows.BaseControls.Label()
            Me.DgvTitle1 = New FENLEREN.Windows.BaseControls.DgvTitle()
            Me.DgvContactos = New FENLEREN.Windows.BaseControls.DataGridView()
            Me.ClFecha = New Pribeza.WinForms.DGVDatePickerColumn()
            Me.ClVendedor = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClInterlocutor = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.ClCategoria = New Pribeza.WinForms.DGVComboBoxColumn()
            Me.ClContacto = New Pribeza.WinForms.DGVComboBoxColumn()
            Me.ClResultado = New Pribeza.WinForms.DGVComboBoxColumn()
            Me.ClObservaciones = New Pribeza.WinForms.DGVTextBoxColumn()
            Me.TContactos = New FENLEREN.Data.Maestros.CRM.CrmCliPotContacto()
            Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
            Me.TClientesPotenciales = New FENLEREN.Data.Maestros.CRM.ClientesPotenciales()
            Me.TcPrincipal = New System.Windows.Forms.TabControl()
            Me.TpDatos = New System.Windows.Forms.TabPage()
            Me.TpObservaciones = New System.Windows.Forms.TabPage()
            Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox()
            Me.TpDocumentacion = New System.Windows.Forms.TabPage()
            Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl()
            Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
            Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
            Me.TsConvertirCliente = New System.Windows.Forms.ToolStripButton()
            Me.CmdTools = New System.Windows.Forms.ToolStripDropDownButton()
            Me.CmdNuevoPresupuesto = New System.Windows.Forms.ToolStripMenuItem()
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.LayOutGenereal.SuspendLayout()
            CType(Me.DgvPersonas, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.Row05.SuspendLayout()
            Me.Row03.SuspendLayout()
            Me.Row01.SuspendLayout()
            Me.Row02.SuspendLayout()
            Me.Row04.SuspendLayout()
            Me.Row06.SuspendLayout()
            CType(Me.DgvContactos, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TcPrincipal.SuspendLayout()
            Me.TpDatos.SuspendLayout()
            Me.TpObservaciones.SuspendLayout()
            Me.TpDocumentacion.SuspendLayout()
            CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SecondaryStrip.SuspendLayout()
            Me.SuspendLayout()
            '
            'TxtNombVendedor
            '
            Me.TxtNombVendedor.BackColor = System.Drawing.Color.Empty
            Me.TxtNombVendedor.DataBaseField = Nothing
            Me.TxtNombVendedor.DataBaseValue = ""
            Me.TxtNombVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombVendedor.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombVendedor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombVendedor.Location = New System.Drawing.Point(97, 21)
            Me.TxtNombVendedor.Name = "TxtNombVendedor"
            Me.TxtNombVendedor.ReadOnly = True
            Me.TxtNombVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNombVendedor.RelatedForm = Nothing
            Me.TxtNombVendedor.RelatedTable = Nothing
            Me.TxtNombVendedor.Size = New System.Drawing.Size(436, 20)
            Me.TxtNombVendedor.TabIndex = 4
            Me.TxtNombVendedor.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombVendedor, "Nombre del agente comercial")
            '
            'TxtNombreZona
            '
            Me.TxtNombreZona.BackColor = System.Drawing.Color.Empty
            Me.TxtNombreZona.DataBaseField = Nothing
            Me.TxtNombreZona.DataBaseValue = ""
            Me.TxtNombreZona.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreZona.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreZona.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombreZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreZona.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreZona.Location = New System.Drawing.Point(633, 21)
            Me.TxtNombreZona.Name = "TxtNombreZona"
            Me.TxtNombreZona.ReadOnly = True
            Me.TxtNombreZona.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNombreZona.RelatedForm = Nothing
            Me.TxtNombreZona.RelatedTable = Nothing
            Me.TxtNombreZona.Size = New System.Drawing.Size(437, 20)
            Me.TxtNombreZona.TabIndex = 9
            Me.TxtNombreZona.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreZona, "Descripción de la Zona")
            '
            'txtNombreSector
            '
            Me.txtNombreSector.BackColor = System.Drawing.Color.Empty
            Me.txtNombreSector.DataBaseField = Nothing
            Me.txtNombreSector.DataBaseValue = ""
            Me.txtNombreSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtNombreSector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.txtNombreSector.FocusedBackColor = System.Drawing.Color.Empty
            Me.txtNombreSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtNombreSector.ForeColor = System.Drawing.SystemColors.ControlText
            Me.txtNombreSector.Location = New System.Drawing.Point(97, 21)
            Me.txtNombreSector.Name = "txtNombreSector"
            Me.txtNombreSector.ReadOnly = True
            Me.txtNombreSector.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.txtNombreSector.RelatedForm = Nothing
            Me.txtNombreSector.RelatedTable = Nothing
            Me.txtNombreSector.Size = New System.Drawing.Size(380, 20)
            Me.txtNombreSector.TabIndex = 4
            Me.txtNombreSector.TabStop = False
            Me.MainToolTip.SetToolTip(Me.txtNombreSector, "Descripción del Sector de actividad")
            '
            'txtNombreSubsector
            '
            Me.txtNombreSubsector.BackColor = System.Drawing.Color.Empty
            Me.txtNombreSubsector.DataBaseField = Nothing
            Me.txtNombreSubsector.DataBaseValue = ""
            Me.txtNombreSubsector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtNombreSubsector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.txtNombreSubsector.FocusedBackColor = System.Drawing.Color.Empty
            Me.txtNombreSubsector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtNombreSubsector.ForeColor = System.Drawing.SystemColors.ControlText
            Me.txtNombreSubsector.Location = New System.Drawing.Point(577, 21)
            Me.txtNombreSubsector.Name = "txtNombreSubsector"
            Me.txtNombreSubsector.ReadOnly = True
            Me.txtNombreSubsector.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.txtNombreSubsector.RelatedForm = Nothing
            Me.txtNombreSubsector.RelatedTable = Nothing
            Me.txtNombreSubsector.Size = New System.Drawing.Size(380, 20)
            Me.txtNombreSubsector.TabIndex = 9
            Me.txtNombreSubsector.TabStop = False
            Me.MainToolTip.SetToolTip(Me.txtNombreSubsector, "Descripción del sub-sector de actividad")
            '
            'ClNombreVendedor
            '
            Me.ClNombreVendedor.ButtonImage = Nothing
            Me.ClNombreVendedor.ColumnTitle = "Nombre Vendedor"
            Me.ClNombreVendedor.DataBaseField = Nothing
            Me.ClNombreVendedor.DataTable = Nothing
            Me.ClNombreVendedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNombreVendedor.DefaultCellStyle.Font = Nothing
            Me.ClNombreVendedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNombreVendedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNombreVendedor.FillWeight = CType(100, Byte)
            Me.ClNombreVendedor.Name = "ClNombreVendedor"
            Me.ClNombreVendedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClNombreVendedor.ReadOnly = True
            Me.ClNombreVendedor.RelatedForm = Nothing
            DGVTextBoxCell2.DataTable = Nothing
            DGVTextBoxCell2.DataValue = ""
            DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell2.ShowButton = False
            Me.ClNombreVendedor.SummaryCell = DGVTextBoxCell2
            Me.ClNombreVendedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClNombreVendedor.SummaryCellStyle.Font = Nothing
            Me.ClNombreVendedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClNombreVendedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClNombreVendedor.ToolTipText = "Nombre del agente comercial"
            Me.ClNombreVendedor.Width = 180
            '
            'LayOutGenereal
            '
            Me.LayOutGenereal.ColumnCount = 1
            Me.LayOutGenereal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.LayOutGenereal.Controls.Add(Me.DgvPersonas, 0, 7)
            Me.LayOutGenereal.Controls.Add(Me.LblContactos, 0, 6)
            Me.LayOutGenereal.Controls.Add(Me.Row05, 0, 4)
            Me.LayOutGenereal.Controls.Add(Me.Row03, 0, 2)
            Me.LayOutGenereal.Controls.Add(Me.Row01, 0, 0)
            Me.LayOutGenereal.Controls.Add(Me.Row02, 0, 1)
            Me.LayOutGenereal.Controls.Add(Me.Row04, 0, 3)
            Me.LayOutGenereal.Controls.Add(Me.Row06, 0, 5)
            Me.LayOutGenereal.Controls.Add(Me.DgvTitle1, 0, 8)
            Me.LayOutGenereal.Controls.Add(Me.DgvContactos, 0, 9)
            Me.LayOutGenereal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LayOutGenereal.Location = New System.Drawing.Point(3, 3)
            Me.LayOutGenereal.Name = "LayOutGenereal"
            Me.LayOutGenereal.RowCount = 10
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.LayOutGenereal.Size = New System.Drawing.Size(1073, 490)
            Me.LayOutGenereal.TabIndex = 2
            '
            'DgvPersonas
            '
            Me.DgvPersonas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvPersonas.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
            Me.DgvPersonas.AlternatingRowsDefaultCellStyle.Font = Nothing
            Me.DgvPersonas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvPersonas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvPersonas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.DgvPersonas.Columns.Add(Me.CLContactosNombre)
            Me.DgvPersonas.Columns.Add(Me.CLContactoCargo)
            Me.DgvPersonas.Columns.Add(Me.ClContactoTelefono)
            Me.DgvPersonas.Columns.Add(Me.ClContactoMovil)
            Me.DgvPersonas.Columns.Add(Me.ClContactoMail)
            Me.DgvPersonas.Columns.Add(Me.ClContactosNotas)
            Me.DgvPersonas.DataTable = Me.TPersonas
            Me.DgvPersonas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvPersonas.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
            Me.DgvPersonas.DefaultCellStyle.Font = Nothing
            Me.DgvPersonas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvPersonas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvPersonas.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvPersonas.EditorValue = Nothing
            Me.DgvPersonas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvPersonas.Location = New System.Drawing.Point(3, 291)
            Me.DgvPersonas.MarkFormAsModified = True
            Me.DgvPersonas.Name = "DgvPersonas"
            Me.DgvPersonas.ReadOnly = False
            Me.DgvPersonas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.DgvPersonas.RowsDefaultCellStyle.Font = Nothing
            Me.DgvPersonas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.DgvPersonas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvPersonas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvPersonas.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.All
            Me.DgvPersonas.RowsEditingCellStyle.Font = Nothing
            Me.DgvPersonas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvPersonas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvPersonas.Size = New System.Drawing.Size(1067, 86)
            Me.DgvPersonas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DgvPersonas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvPersonas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DgvPersonas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvPersonas.TabIndex = 7
            Me.MainToolTip.SetToolTip(Me.DgvPersonas, "Contactos de Cliente")
            '
            'CLContactosNombre
            '
            Me.CLContactosNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
            Me.CLContactosNombre.ButtonImage = Nothing
            Me.CLContactosNombre.ColumnTitle = "Nombre del contacto"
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
            DGVTextBoxCell3.DataTable = Nothing
            DGVTextBoxCell3.DataValue = ""
            DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell3.ShowButton = False
            Me.CLContactosNombre.SummaryCell = DGVTextBoxCell3
            Me.CLContactosNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.CLContactosNombre.SummaryCellStyle.Font = Nothing
            Me.CLContactosNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.CLContactosNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.CLContactosNombre.ToolTipText = "Nombre del Contacto"
            Me.CLContactosNombre.Width = 256
            '
            'CLContactoCargo
            '
            Me.CLContactoCargo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
            Me.CLContactoCargo.ButtonImage = Nothing
            Me.CLContactoCargo.ColumnTitle = "Cargo"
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
            DGVTextBoxCell4.DataTable = Nothing
            DGVTextBoxCell4.DataValue = ""
            DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell4.ShowButton = False
            Me.CLContactoCargo.SummaryCell = DGVTextBoxCell4
            Me.CLContactoCargo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.CLContactoCargo.SummaryCellStyle.Font = Nothing
            Me.CLContactoCargo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.CLContactoCargo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.CLContactoCargo.ToolTipText = "Cargo del Contacto"
            Me.CLContactoCargo.Width = 128
            '
            'ClContactoTelefono
            '
            Me.ClContactoTelefono.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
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
            DGVTextBoxCell5.DataTable = Nothing
            DGVTextBoxCell5.DataValue = ""
            DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell5.ShowButton = False
            Me.ClContactoTelefono.SummaryCell = DGVTextBoxCell5
            Me.ClContactoTelefono.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClContactoTelefono.SummaryCellStyle.Font = Nothing
            Me.ClContactoTelefono.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClContactoTelefono.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClContactoTelefono.ToolTipText = "Teléfono Fijo del Contacto"
            Me.ClContactoTelefono.Width = 128
            '
            'ClContactoMovil
            '
            Me.ClContactoMovil.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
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
            DGVTextBoxCell6.DataTable = Nothing
            DGVTextBoxCell6.DataValue = ""
            DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell6.ShowButton = False
            Me.ClContactoMovil.SummaryCell = DGVTextBoxCell6
            Me.ClContactoMovil.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClContactoMovil.SummaryCellStyle.Font = Nothing
            Me.ClContactoMovil.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClContactoMovil.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClContactoMovil.ToolTipText = "Teléfono Móvil del Contacto"
            Me.ClContactoMovil.Width = 128
            '
            'ClContactoMail
            '
            Me.ClContactoMail.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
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
            DGVTextBoxCell7.DataTable = Nothing
            DGVTextBoxCell7.DataValue = ""
            DGVTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell7.ShowButton = False
            Me.ClContactoMail.SummaryCell = DGVTextBoxCell7
            Me.ClContactoMail.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClContactoMail.SummaryCellStyle.Font = Nothing
            Me.ClContactoMail.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClContactoMail.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClContactoMail.ToolTipText = "E-Mail del Contacto"
            Me.ClContactoMail.Width = 212
            '
            'ClContactosNotas
            '
            Me.ClContactosNotas.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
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
            DGVTextBoxCell8.DataTable = Nothing
            DGVTextBoxCell8.DataValue = ""
            DGVTextBoxCell8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell8.ShowButton = False
            Me.ClContactosNotas.SummaryCell = DGVTextBoxCell8
            Me.ClContactosNotas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClContactosNotas.SummaryCellStyle.Font = Nothing
            Me.ClContactosNotas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClContactosNotas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClContactosNotas.ToolTipText = "Notas internas acerca del contacto"
            Me.ClContactosNotas.Width = 213
            '
            'TPersonas
            '
            Me.TPersonas.MaxIdLenght = CType(6, Byte)
            Me.TPersonas.QuickMaxRegisters = CType(30, Short)
            Me.TPersonas.TableName = "Contactos"
            '
            'LblContactos
            '
            Me.LblContactos.AutoSize = True
            Me.LblContactos.BackColor = System.Drawing.Color.LightGreen
            Me.LblContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblContactos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.LblContactos.ForeColor = System.Drawing.Color.Navy
            Me.LblContactos.Location = New System.Drawing.Point(3, 270)
            Me.LblContactos.Name = "LblContactos"
            Me.LblContactos.Size = New System.Drawing.Size(1067, 18)
            Me.LblContactos.TabIndex = 6
            Me.LblContactos.Text = "Personas de contacto"
            Me.LblContactos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Row05
            '
            Me.Row05.ColumnCount = 6
            Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row05.Controls.Add(Me.TxtVendedor, 0, 1)
            Me.Row05.Controls.Add(Me.TxtNombreZona, 5, 1)
            Me.Row05.Controls.Add(Me.CmdSearchZona, 4, 1)
            Me.Row05.Controls.Add(Me.TxtCdZona, 3, 1)
            Me.Row05.Controls.Add(Me.Label1, 5, 0)
            Me.Row05.Controls.Add(Me.LblCDZona, 3, 0)
            Me.Row05.Controls.Add(Me.LblVendedor, 0, 0)
            Me.Row05.Controls.Add(Me.lblNombVendedor, 2, 0)
            Me.Row05.Controls.Add(Me.TxtNombVendedor, 2, 1)
            Me.Row05.Controls.Add(Me.BtnBuscarVendedor, 1, 1)
            Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row05.Location = New System.Drawing.Point(0, 180)
            Me.Row05.Margin = New System.Windows.Forms.Padding(0)
            Me.Row05.Name = "Row05"
            Me.Row05.RowCount = 2
            Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row05.Size = New System.Drawing.Size(1073, 45)
            Me.Row05.TabIndex = 4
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
            Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
            Me.TxtVendedor.MaxLength = 3
            Me.TxtVendedor.Name = "TxtVendedor"
            Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation1.FieldName = "Nombre"
            FieldRelation1.RelatedControl = Me.TxtNombVendedor
            Me.TxtVendedor.RelatedFields.Add(FieldRelation1)
            Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
            Me.TxtVendedor.RelatedTable = Me.TVendedores
            Me.TxtVendedor.Size = New System.Drawing.Size(64, 20)
            Me.TxtVendedor.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código del agente comercial que atiende al Cliente")
            '
            'TVendedores
            '
            Me.TVendedores.MaxIdLenght = CType(3, Byte)
            Me.TVendedores.QuickMaxRegisters = CType(30, Short)
            Me.TVendedores.TableName = "Vendedores"
            '
            'CmdSearchZona
            '
            Me.CmdSearchZona.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchZona.Image = CType(resources.GetObject("CmdSearchZona.Image"), System.Drawing.Image)
            Me.CmdSearchZona.Location = New System.Drawing.Point(607, 21)
            Me.CmdSearchZona.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchZona.Name = "CmdSearchZona"
            Me.CmdSearchZona.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchZona.TabIndex = 7
            Me.CmdSearchZona.TextBox = Me.TxtCdZona
            Me.MainToolTip.SetToolTip(Me.CmdSearchZona, "Seleccione el Código de Zona de Cliente")
            '
            'TxtCdZona
            '
            Me.TxtCdZona.AutoFill = True
            Me.TxtCdZona.BackColor = System.Drawing.Color.Empty
            Me.TxtCdZona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCdZona.DataBaseField = "Zona"
            Me.TxtCdZona.DataBaseValue = ""
            Me.TxtCdZona.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCdZona.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtCdZona.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCdZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCdZona.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCdZona.Location = New System.Drawing.Point(539, 21)
            Me.TxtCdZona.MaxLength = 4
            Me.TxtCdZona.Name = "TxtCdZona"
            Me.TxtCdZona.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation2.FieldName = "Nombre"
            FieldRelation2.RelatedControl = Me.TxtNombreZona
            Me.TxtCdZona.RelatedFields.Add(FieldRelation2)
            Me.TxtCdZona.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmZonas)
            Me.TxtCdZona.RelatedTable = Me.TZonas
            Me.TxtCdZona.Size = New System.Drawing.Size(64, 20)
            Me.TxtCdZona.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.TxtCdZona, "Código de Zona del Cliente")
            '
            'TZonas
            '
            Me.TZonas.MaxIdLenght = CType(4, Byte)
            Me.TZonas.QuickMaxRegisters = CType(30, Short)
            Me.TZonas.TableName = "Zonas"
            '
            'Label1
            '
            Me.Label1.AutoSize = True
            Me.Label1.BackColor = System.Drawing.SystemColors.Control
            Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label1.Location = New System.Drawing.Point(633, 3)
            Me.Label1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(437, 15)
            Me.Label1.TabIndex = 8
            Me.Label1.Text = "Descripción"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblCDZona
            '
            Me.LblCDZona.AutoSize = True
            Me.LblCDZona.BackColor = System.Drawing.SystemColors.Control
            Me.LblCDZona.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCDZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCDZona.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCDZona.Location = New System.Drawing.Point(539, 3)
            Me.LblCDZona.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblCDZona.Name = "LblCDZona"
            Me.LblCDZona.Size = New System.Drawing.Size(64, 15)
            Me.LblCDZona.TabIndex = 5
            Me.LblCDZona.Text = "Zona"
            Me.LblCDZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblVendedor
            '
            Me.LblVendedor.AutoSize = True
            Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
            Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVendedor.Location = New System.Drawing.Point(3, 3)
            Me.LblVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVendedor.Name = "LblVendedor"
            Me.LblVendedor.Size = New System.Drawing.Size(64, 15)
            Me.LblVendedor.TabIndex = 0
            Me.LblVendedor.Text = "Vendedor"
            Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lblNombVendedor
            '
            Me.lblNombVendedor.AutoSize = True
            Me.lblNombVendedor.BackColor = System.Drawing.SystemColors.Control
            Me.lblNombVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.lblNombVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblNombVendedor.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblNombVendedor.Location = New System.Drawing.Point(97, 3)
            Me.lblNombVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.lblNombVendedor.Name = "lblNombVendedor"
            Me.lblNombVendedor.Size = New System.Drawing.Size(436, 15)
            Me.lblNombVendedor.TabIndex = 3
            Me.lblNombVendedor.Text = "Nombre"
            Me.lblNombVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'BtnBuscarVendedor
            '
            Me.BtnBuscarVendedor.Dock = System.Windows.Forms.DockStyle.Fill
            Me.BtnBuscarVendedor.Image = CType(resources.GetObject("BtnBuscarVendedor.Image"), System.Drawing.Image)
            Me.BtnBuscarVendedor.Location = New System.Drawing.Point(71, 21)
            Me.BtnBuscarVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.BtnBuscarVendedor.Name = "BtnBuscarVendedor"
            Me.BtnBuscarVendedor.Size = New System.Drawing.Size(21, 21)
            Me.BtnBuscarVendedor.TabIndex = 2
            Me.BtnBuscarVendedor.TextBox = Me.TxtVendedor
            Me.MainToolTip.SetToolTip(Me.BtnBuscarVendedor, "Seleccione el Código de vendedor")
            '
            'Row03
            '
            Me.Row03.ColumnCount = 5
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.46!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.77!))
            Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.77!))
            Me.Row03.Controls.Add(Me.LblProvincia, 3, 0)
            Me.Row03.Controls.Add(Me.LblPoblacion, 2, 0)
            Me.Row03.Controls.Add(Me.LblPais, 4, 0)
            Me.Row03.Controls.Add(Me.LblCP, 0, 0)
            Me.Row03.Controls.Add(Me.TxtCP, 0, 1)
            Me.Row03.Controls.Add(Me.CmdSearchPobla, 1, 1)
            Me.Row03.Controls.Add(Me.CmbProvincia, 3, 1)
            Me.Row03.Controls.Add(Me.CmbPoblacion, 2, 1)
            Me.Row03.Controls.Add(Me.CmbPais, 4, 1)
            Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row03.Location = New System.Drawing.Point(0, 90)
            Me.Row03.Margin = New System.Windows.Forms.Padding(0)
            Me.Row03.Name = "Row03"
            Me.Row03.RowCount = 2
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row03.Size = New System.Drawing.Size(1073, 45)
            Me.Row03.TabIndex = 2
            '
            'LblProvincia
            '
            Me.LblProvincia.AutoSize = True
            Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
            Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblProvincia.Location = New System.Drawing.Point(473, 3)
            Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblProvincia.Name = "LblProvincia"
            Me.LblProvincia.Size = New System.Drawing.Size(295, 15)
            Me.LblProvincia.TabIndex = 5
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
            Me.LblPoblacion.Size = New System.Drawing.Size(370, 15)
            Me.LblPoblacion.TabIndex = 2
            Me.LblPoblacion.Text = "Población"
            Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPais
            '
            Me.LblPais.AutoSize = True
            Me.LblPais.BackColor = System.Drawing.SystemColors.Control
            Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPais.Location = New System.Drawing.Point(774, 3)
            Me.LblPais.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblPais.Name = "LblPais"
            Me.LblPais.Size = New System.Drawing.Size(296, 15)
            Me.LblPais.TabIndex = 7
            Me.LblPais.Text = "País"
            Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
            Me.TxtCP.BackColor = System.Drawing.Color.Empty
            Me.TxtCP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtCP.DataBaseField = "CP"
            Me.TxtCP.DataBaseValue = ""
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
            Me.TxtCP.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtCP, "Código Postal de la dirección fiscal")
            '
            'CmdSearchPobla
            '
            Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
            Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
            Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchPobla.Name = "CmdSearchPobla"
            Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchPobla.TabIndex = 3
            Me.CmdSearchPobla.TextBox = Nothing
            Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
            '
            'CmbProvincia
            '
            Me.CmbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
            Me.CmbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
            Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
            Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
            Me.CmbProvincia.DataBaseField = "Provincia"
            Me.CmbProvincia.DataBaseValue = ""
            Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbProvincia.FormattingEnabled = True
            Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
            Me.CmbProvincia.Location = New System.Drawing.Point(473, 21)
            Me.CmbProvincia.MaxLength = 40
            Me.CmbProvincia.Name = "CmbProvincia"
            Me.CmbProvincia.RelatedForm = Nothing
            Me.CmbProvincia.Size = New System.Drawing.Size(295, 21)
            Me.CmbProvincia.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia de la dirección fiscal")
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
            Me.CmbPoblacion.FormattingEnabled = True
            Me.CmbPoblacion.Location = New System.Drawing.Point(97, 21)
            Me.CmbPoblacion.MaxLength = 40
            Me.CmbPoblacion.Name = "CmbPoblacion"
            Me.CmbPoblacion.RelatedForm = Nothing
            Me.CmbPoblacion.Size = New System.Drawing.Size(370, 21)
            Me.CmbPoblacion.TabIndex = 4
            Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población de la dirección fiscal")
            '
            'CmbPais
            '
            Me.CmbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
            Me.CmbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
            Me.CmbPais.BackColor = System.Drawing.Color.Empty
            Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.NullForeignKey ' the code of a Paises row or none (LoadTable in Load), as its Nothing value says
            Me.CmbPais.DataBaseField = "Pais"
            Me.CmbPais.DataBaseValue = Nothing
            Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPais.FormattingEnabled = True
            Me.CmbPais.Location = New System.Drawing.Point(774, 21)
            Me.CmbPais.MaxLength = 2
            Me.CmbPais.Name = "CmbPais"
            Me.CmbPais.RelatedForm = Nothing
            Me.CmbPais.Size = New System.Drawing.Size(296, 21)
            Me.CmbPais.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.CmbPais, "País de la dirección fiscal")
            '
            'Row01
            '
            Me.Row01.ColumnCount = 5
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
            Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
            Me.Row01.Controls.Add(Me.LblNIF, 1, 0)
            Me.Row01.Controls.Add(Me.LblNombre, 2, 0)
            Me.Row01.Controls.Add(Me.LblApellido1, 3, 0)
            Me.Row01.Controls.Add(Me.LblApellido2, 4, 0)
            Me.Row01.Controls.Add(Me.TxtNombre, 2, 1)
            Me.Row01.Controls.Add(Me.TxtApellido1, 3, 1)
            Me.Row01.Controls.Add(Me.TxtApellido2, 4, 1)
            Me.Row01.Controls.Add(Me.TxtNif, 1, 1)
            Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row01.Location = New System.Drawing.Point(0, 0)
            Me.Row01.Margin = New System.Windows.Forms.Padding(0)
            Me.Row01.Name = "Row01"
            Me.Row01.RowCount = 2
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row01.Size = New System.Drawing.Size(1073, 45)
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
            Me.LblCodigo.Size = New System.Drawing.Size(74, 15)
            Me.LblCodigo.TabIndex = 0
            Me.LblCodigo.Text = "Código"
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
            Me.IdTxt.Size = New System.Drawing.Size(74, 20)
            Me.IdTxt.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de Cliente")
            '
            'LblNIF
            '
            Me.LblNIF.AutoSize = True
            Me.LblNIF.BackColor = System.Drawing.SystemColors.Control
            Me.LblNIF.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNIF.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNIF.Location = New System.Drawing.Point(83, 3)
            Me.LblNIF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNIF.Name = "LblNIF"
            Me.LblNIF.Size = New System.Drawing.Size(115, 15)
            Me.LblNIF.TabIndex = 2
            Me.LblNIF.Text = "NIF / DNI"
            Me.LblNIF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblNombre
            '
            Me.LblNombre.AutoSize = True
            Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombre.Location = New System.Drawing.Point(204, 3)
            Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombre.Name = "LblNombre"
            Me.LblNombre.Size = New System.Drawing.Size(284, 15)
            Me.LblNombre.TabIndex = 4
            Me.LblNombre.Text = "Nombre"
            Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblApellido1
            '
            Me.LblApellido1.AutoSize = True
            Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
            Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblApellido1.Location = New System.Drawing.Point(494, 3)
            Me.LblApellido1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblApellido1.Name = "LblApellido1"
            Me.LblApellido1.Size = New System.Drawing.Size(284, 15)
            Me.LblApellido1.TabIndex = 6
            Me.LblApellido1.Text = "Primer Apellido"
            Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblApellido2
            '
            Me.LblApellido2.AutoSize = True
            Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
            Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblApellido2.Location = New System.Drawing.Point(784, 3)
            Me.LblApellido2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblApellido2.Name = "LblApellido2"
            Me.LblApellido2.Size = New System.Drawing.Size(286, 15)
            Me.LblApellido2.TabIndex = 8
            Me.LblApellido2.Text = "Segundo Apellido"
            Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
            Me.TxtNombre.Location = New System.Drawing.Point(204, 21)
            Me.TxtNombre.MaxLength = 50
            Me.TxtNombre.Name = "TxtNombre"
            Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtNombre.RelatedForm = Nothing
            Me.TxtNombre.RelatedTable = Nothing
            Me.TxtNombre.Size = New System.Drawing.Size(284, 20)
            Me.TxtNombre.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila cuando se trata de una persona física." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nombre fiscal cuando se trata de una entidad" & _
        " o empresa.")
            '
            'TxtApellido1
            '
            Me.TxtApellido1.BackColor = System.Drawing.SystemColors.Control
            Me.TxtApellido1.DataBaseField = "Apellido1"
            Me.TxtApellido1.DataBaseValue = ""
            Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtApellido1.Location = New System.Drawing.Point(494, 21)
            Me.TxtApellido1.MaxLength = 40
            Me.TxtApellido1.Name = "TxtApellido1"
            Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtApellido1.RelatedForm = Nothing
            Me.TxtApellido1.RelatedTable = Nothing
            Me.TxtApellido1.Size = New System.Drawing.Size(284, 20)
            Me.TxtApellido1.TabIndex = 7
            Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer apellido. Rellenar solo cuando se trate de personas físicas.")
            '
            'TxtApellido2
            '
            Me.TxtApellido2.BackColor = System.Drawing.SystemColors.Control
            Me.TxtApellido2.DataBaseField = "Apellido2"
            Me.TxtApellido2.DataBaseValue = ""
            Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtApellido2.Location = New System.Drawing.Point(784, 21)
            Me.TxtApellido2.MaxLength = 40
            Me.TxtApellido2.Name = "TxtApellido2"
            Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtApellido2.RelatedForm = Nothing
            Me.TxtApellido2.RelatedTable = Nothing
            Me.TxtApellido2.Size = New System.Drawing.Size(286, 20)
            Me.TxtApellido2.TabIndex = 9
            Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo apellido. Rellenar solo cuando se trate de personas físicas.")
            '
            'TxtNif
            '
            Me.TxtNif.BackColor = System.Drawing.SystemColors.Control
            Me.TxtNif.DataBaseField = "NIF"
            Me.TxtNif.DataBaseValue = ""
            Me.TxtNif.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNif.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNif.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNif.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNif.Location = New System.Drawing.Point(83, 21)
            Me.TxtNif.MaxLength = 15
            Me.TxtNif.Name = "TxtNif"
            Me.TxtNif.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtNif.RelatedForm = Nothing
            Me.TxtNif.RelatedTable = Nothing
            Me.TxtNif.Size = New System.Drawing.Size(115, 20)
            Me.TxtNif.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtNif, "NIF o DNI del cliente potencial")
            '
            'Row02
            '
            Me.Row02.ColumnCount = 3
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row02.Controls.Add(Me.Lbldomicilio, 2, 0)
            Me.Row02.Controls.Add(Me.LblFiscal, 0, 0)
            Me.Row02.Controls.Add(Me.LblComercial, 1, 0)
            Me.Row02.Controls.Add(Me.TxtNombreFiscal, 0, 1)
            Me.Row02.Controls.Add(Me.TxtNombreComercial, 1, 1)
            Me.Row02.Controls.Add(Me.TxtDomicilio, 2, 1)
            Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row02.Location = New System.Drawing.Point(0, 45)
            Me.Row02.Margin = New System.Windows.Forms.Padding(0)
            Me.Row02.Name = "Row02"
            Me.Row02.RowCount = 2
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row02.Size = New System.Drawing.Size(1073, 45)
            Me.Row02.TabIndex = 1
            '
            'Lbldomicilio
            '
            Me.Lbldomicilio.AutoSize = True
            Me.Lbldomicilio.BackColor = System.Drawing.SystemColors.Control
            Me.Lbldomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Lbldomicilio.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Lbldomicilio.Location = New System.Drawing.Point(717, 3)
            Me.Lbldomicilio.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Lbldomicilio.Name = "Lbldomicilio"
            Me.Lbldomicilio.Size = New System.Drawing.Size(49, 13)
            Me.Lbldomicilio.TabIndex = 14
            Me.Lbldomicilio.Text = "Domicilio"
            Me.Lbldomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblFiscal
            '
            Me.LblFiscal.AutoSize = True
            Me.LblFiscal.BackColor = System.Drawing.SystemColors.Control
            Me.LblFiscal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblFiscal.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblFiscal.Location = New System.Drawing.Point(3, 3)
            Me.LblFiscal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblFiscal.Name = "LblFiscal"
            Me.LblFiscal.Size = New System.Drawing.Size(351, 15)
            Me.LblFiscal.TabIndex = 0
            Me.LblFiscal.Text = "Nombre Fiscal"
            Me.LblFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblComercial
            '
            Me.LblComercial.AutoSize = True
            Me.LblComercial.BackColor = System.Drawing.SystemColors.Control
            Me.LblComercial.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblComercial.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblComercial.Location = New System.Drawing.Point(360, 3)
            Me.LblComercial.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblComercial.Name = "LblComercial"
            Me.LblComercial.Size = New System.Drawing.Size(351, 15)
            Me.LblComercial.TabIndex = 2
            Me.LblComercial.Text = "Nombre Comercial"
            Me.LblComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtNombreFiscal
            '
            Me.TxtNombreFiscal.BackColor = System.Drawing.SystemColors.Control
            Me.TxtNombreFiscal.DataBaseField = "NombreFiscal"
            Me.TxtNombreFiscal.DataBaseValue = ""
            Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreFiscal.Location = New System.Drawing.Point(3, 21)
            Me.TxtNombreFiscal.MaxLength = 100
            Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
            Me.TxtNombreFiscal.ReadOnly = True
            Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtNombreFiscal.RelatedForm = Nothing
            Me.TxtNombreFiscal.RelatedTable = Nothing
            Me.TxtNombreFiscal.Size = New System.Drawing.Size(351, 20)
            Me.TxtNombreFiscal.TabIndex = 1
            Me.TxtNombreFiscal.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del cliente")
            '
            'TxtNombreComercial
            '
            Me.TxtNombreComercial.BackColor = System.Drawing.SystemColors.Control
            Me.TxtNombreComercial.DataBaseField = "NombreComercial"
            Me.TxtNombreComercial.DataBaseValue = ""
            Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreComercial.Location = New System.Drawing.Point(360, 21)
            Me.TxtNombreComercial.MaxLength = 100
            Me.TxtNombreComercial.Name = "TxtNombreComercial"
            Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtNombreComercial.RelatedForm = Nothing
            Me.TxtNombreComercial.RelatedTable = Nothing
            Me.TxtNombreComercial.Size = New System.Drawing.Size(351, 20)
            Me.TxtNombreComercial.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente")
            '
            'TxtDomicilio
            '
            Me.TxtDomicilio.BackColor = System.Drawing.SystemColors.Control
            Me.TxtDomicilio.DataBaseField = "Domicilio"
            Me.TxtDomicilio.DataBaseValue = ""
            Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDomicilio.Location = New System.Drawing.Point(717, 21)
            Me.TxtDomicilio.MaxLength = 100
            Me.TxtDomicilio.Name = "TxtDomicilio"
            Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtDomicilio.RelatedForm = Nothing
            Me.TxtDomicilio.RelatedTable = Nothing
            Me.TxtDomicilio.Size = New System.Drawing.Size(353, 20)
            Me.TxtDomicilio.TabIndex = 4
            Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio fiscal")
            '
            'Row04
            '
            Me.Row04.ColumnCount = 5
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.69554!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.12224!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.12224!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.52999!))
            Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.52999!))
            Me.Row04.Controls.Add(Me.TxtWeb, 4, 1)
            Me.Row04.Controls.Add(Me.TxtEmail, 3, 1)
            Me.Row04.Controls.Add(Me.LblTelefonos, 0, 0)
            Me.Row04.Controls.Add(Me.TxtTelfs, 0, 1)
            Me.Row04.Controls.Add(Me.LblWeb, 4, 0)
            Me.Row04.Controls.Add(Me.LblFax, 1, 0)
            Me.Row04.Controls.Add(Me.TxtFax, 1, 1)
            Me.Row04.Controls.Add(Me.LblMovil, 2, 0)
            Me.Row04.Controls.Add(Me.TxtMovil, 2, 1)
            Me.Row04.Controls.Add(Me.LblEmail, 3, 0)
            Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row04.Location = New System.Drawing.Point(0, 135)
            Me.Row04.Margin = New System.Windows.Forms.Padding(0)
            Me.Row04.Name = "Row04"
            Me.Row04.RowCount = 2
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row04.Size = New System.Drawing.Size(1073, 45)
            Me.Row04.TabIndex = 3
            '
            'TxtWeb
            '
            Me.TxtWeb.BackColor = System.Drawing.Color.Empty
            Me.TxtWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
            Me.TxtWeb.DataBaseField = "Web"
            Me.TxtWeb.DataBaseValue = ""
            Me.TxtWeb.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtWeb.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtWeb.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtWeb.Location = New System.Drawing.Point(832, 21)
            Me.TxtWeb.MaxLength = 50
            Me.TxtWeb.Name = "TxtWeb"
            Me.TxtWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtWeb.RelatedForm = Nothing
            Me.TxtWeb.RelatedTable = Nothing
            Me.TxtWeb.Size = New System.Drawing.Size(238, 20)
            Me.TxtWeb.TabIndex = 9
            Me.MainToolTip.SetToolTip(Me.TxtWeb, "Dirección Web de Cliente")
            '
            'TxtEmail
            '
            Me.TxtEmail.BackColor = System.Drawing.Color.Empty
            Me.TxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
            Me.TxtEmail.DataBaseField = "Email"
            Me.TxtEmail.DataBaseValue = ""
            Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtEmail.Location = New System.Drawing.Point(591, 21)
            Me.TxtEmail.MaxLength = 50
            Me.TxtEmail.Name = "TxtEmail"
            Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtEmail.RelatedForm = Nothing
            Me.TxtEmail.RelatedTable = Nothing
            Me.TxtEmail.Size = New System.Drawing.Size(235, 20)
            Me.TxtEmail.TabIndex = 7
            Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de E-Mail de Cliente")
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
            Me.LblTelefonos.Size = New System.Drawing.Size(280, 15)
            Me.LblTelefonos.TabIndex = 0
            Me.LblTelefonos.Text = "Teléfono(s)"
            Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTelfs
            '
            Me.TxtTelfs.BackColor = System.Drawing.Color.Empty
            Me.TxtTelfs.DataBaseField = "Telfs"
            Me.TxtTelfs.DataBaseValue = ""
            Me.TxtTelfs.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTelfs.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtTelfs.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTelfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTelfs.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtTelfs.Location = New System.Drawing.Point(3, 21)
            Me.TxtTelfs.MaxLength = 25
            Me.TxtTelfs.Name = "TxtTelfs"
            Me.TxtTelfs.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtTelfs.RelatedForm = Nothing
            Me.TxtTelfs.RelatedTable = Nothing
            Me.TxtTelfs.Size = New System.Drawing.Size(280, 20)
            Me.TxtTelfs.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtTelfs, "Número/s de Teléfono/s de Cliente")
            '
            'LblWeb
            '
            Me.LblWeb.AutoSize = True
            Me.LblWeb.BackColor = System.Drawing.SystemColors.Control
            Me.LblWeb.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblWeb.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblWeb.Location = New System.Drawing.Point(832, 3)
            Me.LblWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblWeb.Name = "LblWeb"
            Me.LblWeb.Size = New System.Drawing.Size(238, 15)
            Me.LblWeb.TabIndex = 8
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
            Me.LblFax.Location = New System.Drawing.Point(289, 3)
            Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblFax.Name = "LblFax"
            Me.LblFax.Size = New System.Drawing.Size(145, 15)
            Me.LblFax.TabIndex = 2
            Me.LblFax.Text = "Fax"
            Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtFax
            '
            Me.TxtFax.BackColor = System.Drawing.Color.Empty
            Me.TxtFax.DataBaseField = "Fax"
            Me.TxtFax.DataBaseValue = ""
            Me.TxtFax.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFax.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtFax.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtFax.Location = New System.Drawing.Point(289, 21)
            Me.TxtFax.MaxLength = 25
            Me.TxtFax.Name = "TxtFax"
            Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtFax.RelatedForm = Nothing
            Me.TxtFax.RelatedTable = Nothing
            Me.TxtFax.Size = New System.Drawing.Size(145, 20)
            Me.TxtFax.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtFax, "Número de Fax de Cliente")
            '
            'LblMovil
            '
            Me.LblMovil.AutoSize = True
            Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
            Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblMovil.Location = New System.Drawing.Point(440, 3)
            Me.LblMovil.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblMovil.Name = "LblMovil"
            Me.LblMovil.Size = New System.Drawing.Size(145, 15)
            Me.LblMovil.TabIndex = 4
            Me.LblMovil.Text = "Móvil"
            Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtMovil
            '
            Me.TxtMovil.BackColor = System.Drawing.Color.Empty
            Me.TxtMovil.DataBaseField = "Movil"
            Me.TxtMovil.DataBaseValue = ""
            Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtMovil.Location = New System.Drawing.Point(440, 21)
            Me.TxtMovil.MaxLength = 25
            Me.TxtMovil.Name = "TxtMovil"
            Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtMovil.RelatedForm = Nothing
            Me.TxtMovil.RelatedTable = Nothing
            Me.TxtMovil.Size = New System.Drawing.Size(145, 20)
            Me.TxtMovil.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.TxtMovil, "Número de Teléfono Móvil de Cliente")
            '
            'LblEmail
            '
            Me.LblEmail.AutoSize = True
            Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
            Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblEmail.Location = New System.Drawing.Point(591, 3)
            Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblEmail.Name = "LblEmail"
            Me.LblEmail.Size = New System.Drawing.Size(235, 15)
            Me.LblEmail.TabIndex = 6
            Me.LblEmail.Text = "E-Mail"
            Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row06
            '
            Me.Row06.ColumnCount = 7
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
            Me.Row06.Controls.Add(Me.txtNombreSector, 2, 1)
            Me.Row06.Controls.Add(Me.Label3, 2, 0)
            Me.Row06.Controls.Add(Me.LblSectorActiv, 0, 0)
            Me.Row06.Controls.Add(Me.txtCdSector, 0, 1)
            Me.Row06.Controls.Add(Me.txtCdSubsector, 3, 1)
            Me.Row06.Controls.Add(Me.Label4, 3, 0)
            Me.Row06.Controls.Add(Me.cmdSearchSubSector, 4, 1)
            Me.Row06.Controls.Add(Me.Label5, 5, 0)
            Me.Row06.Controls.Add(Me.txtNombreSubsector, 5, 1)
            Me.Row06.Controls.Add(Me.cmdSearchSector, 1, 1)
            Me.Row06.Controls.Add(Me.DatePicker2, 6, 1)
            Me.Row06.Controls.Add(Me.Label7, 6, 0)
            Me.Row06.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row06.Location = New System.Drawing.Point(0, 225)
            Me.Row06.Margin = New System.Windows.Forms.Padding(0)
            Me.Row06.Name = "Row06"
            Me.Row06.RowCount = 2
            Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row06.Size = New System.Drawing.Size(1073, 45)
            Me.Row06.TabIndex = 5
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.BackColor = System.Drawing.SystemColors.Control
            Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label3.Location = New System.Drawing.Point(97, 3)
            Me.Label3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(380, 15)
            Me.Label3.TabIndex = 3
            Me.Label3.Text = "Descripción"
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblSectorActiv
            '
            Me.LblSectorActiv.AutoSize = True
            Me.LblSectorActiv.BackColor = System.Drawing.SystemColors.Control
            Me.LblSectorActiv.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblSectorActiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSectorActiv.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblSectorActiv.Location = New System.Drawing.Point(3, 3)
            Me.LblSectorActiv.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblSectorActiv.Name = "LblSectorActiv"
            Me.LblSectorActiv.Size = New System.Drawing.Size(64, 15)
            Me.LblSectorActiv.TabIndex = 0
            Me.LblSectorActiv.Text = "Sector"
            Me.LblSectorActiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'txtCdSector
            '
            Me.txtCdSector.AutoFill = True
            Me.txtCdSector.BackColor = System.Drawing.Color.Empty
            Me.txtCdSector.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.txtCdSector.DataBaseField = "Sector"
            Me.txtCdSector.DataBaseValue = ""
            Me.txtCdSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtCdSector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.txtCdSector.FocusedBackColor = System.Drawing.Color.Empty
            Me.txtCdSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtCdSector.ForeColor = System.Drawing.SystemColors.ControlText
            Me.txtCdSector.Location = New System.Drawing.Point(3, 21)
            Me.txtCdSector.MaxLength = 6
            Me.txtCdSector.Name = "txtCdSector"
            Me.txtCdSector.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation3.FieldName = "Nombre"
            FieldRelation3.RelatedControl = Me.txtNombreSector
            Me.txtCdSector.RelatedFields.Add(FieldRelation3)
            Me.txtCdSector.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmSectores)
            Me.txtCdSector.RelatedTable = Me.TSectores
            Me.txtCdSector.Size = New System.Drawing.Size(64, 20)
            Me.txtCdSector.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.txtCdSector, "Código de Sector de actividad")
            '
            'TSectores
            '
            Me.TSectores.MaxIdLenght = CType(6, Byte)
            Me.TSectores.QuickMaxRegisters = CType(30, Short)
            Me.TSectores.TableName = "Sectores"
            '
            'txtCdSubsector
            '
            Me.txtCdSubsector.AutoFill = True
            Me.txtCdSubsector.BackColor = System.Drawing.Color.Empty
            Me.txtCdSubsector.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.txtCdSubsector.DataBaseField = "SubSector"
            Me.txtCdSubsector.DataBaseValue = ""
            Me.txtCdSubsector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtCdSubsector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.txtCdSubsector.FocusedBackColor = System.Drawing.Color.Empty
            Me.txtCdSubsector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtCdSubsector.ForeColor = System.Drawing.SystemColors.ControlText
            Me.txtCdSubsector.Location = New System.Drawing.Point(483, 21)
            Me.txtCdSubsector.MaxLength = 6
            Me.txtCdSubsector.Name = "txtCdSubsector"
            Me.txtCdSubsector.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation5.FieldName = "Nombre"
            FieldRelation5.RelatedControl = Me.txtNombreSubsector
            Me.txtCdSubsector.RelatedFields.Add(FieldRelation5)
            Me.txtCdSubsector.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmSubSectores)
            Me.txtCdSubsector.RelatedTable = Me.TSubSectores
            Me.txtCdSubsector.Size = New System.Drawing.Size(64, 20)
            Me.txtCdSubsector.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.txtCdSubsector, "Código del sub-sector de actividad")
            '
            'TSubSectores
            '
            Me.TSubSectores.MaxIdLenght = CType(6, Byte)
            Me.TSubSectores.QuickMaxRegisters = CType(30, Short)
            Me.TSubSectores.TableName = "SubSectores"
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.BackColor = System.Drawing.SystemColors.Control
            Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label4.Location = New System.Drawing.Point(483, 3)
            Me.Label4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(64, 15)
            Me.Label4.TabIndex = 5
            Me.Label4.Text = "Sub-Sector"
            Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'cmdSearchSubSector
            '
            Me.cmdSearchSubSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.cmdSearchSubSector.Image = CType(resources.GetObject("cmdSearchSubSector.Image"), System.Drawing.Image)
            Me.cmdSearchSubSector.Location = New System.Drawing.Point(551, 21)
            Me.cmdSearchSubSector.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.cmdSearchSubSector.Name = "cmdSearchSubSector"
            Me.cmdSearchSubSector.Size = New System.Drawing.Size(21, 21)
            Me.cmdSearchSubSector.TabIndex = 7
            Me.cmdSearchSubSector.TextBox = Me.txtCdSubsector
            Me.MainToolTip.SetToolTip(Me.cmdSearchSubSector, "Seleccione el Código de Subsector del Cliente")
            '
            'Label5
            '
            Me.Label5.AutoSize = True
            Me.Label5.BackColor = System.Drawing.SystemColors.Control
            Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label5.Location = New System.Drawing.Point(577, 3)
            Me.Label5.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(380, 15)
            Me.Label5.TabIndex = 8
            Me.Label5.Text = "Descripción"
            Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'cmdSearchSector
            '
            Me.cmdSearchSector.Dock = System.Windows.Forms.DockStyle.Fill
            Me.cmdSearchSector.Image = CType(resources.GetObject("cmdSearchSector.Image"), System.Drawing.Image)
            Me.cmdSearchSector.Location = New System.Drawing.Point(71, 21)
            Me.cmdSearchSector.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.cmdSearchSector.Name = "cmdSearchSector"
            Me.cmdSearchSector.Size = New System.Drawing.Size(21, 21)
            Me.cmdSearchSector.TabIndex = 2
            Me.cmdSearchSector.TextBox = Me.txtCdSector
            Me.MainToolTip.SetToolTip(Me.cmdSearchSector, "Seleccione el Código de Sector del Cliente")
            '
            'DatePicker2
            '
            Me.DatePicker2.BackColor = System.Drawing.SystemColors.Window
            Me.DatePicker2.DataBaseField = "FechaCrea"
            Me.DatePicker2.DateValue = Nothing
            Me.DatePicker2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DatePicker2.DropDownHeight = 1
            Me.DatePicker2.Enabled = False
            Me.DatePicker2.FocusedBackColor = System.Drawing.Color.Azure
            Me.DatePicker2.IntegralHeight = False
            Me.DatePicker2.Location = New System.Drawing.Point(963, 21)
            Me.DatePicker2.Name = "DatePicker2"
            Me.DatePicker2.Size = New System.Drawing.Size(107, 21)
            Me.DatePicker2.TabIndex = 11
            Me.MainToolTip.SetToolTip(Me.DatePicker2, "Fecha en la que se creo el registro de cliente potencial")
            '
            'Label7
            '
            Me.Label7.AutoSize = True
            Me.Label7.BackColor = System.Drawing.SystemColors.Control
            Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label7.Location = New System.Drawing.Point(963, 0)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(107, 18)
            Me.Label7.TabIndex = 10
            Me.Label7.Text = "Fecha Alta"
            Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DgvTitle1
            '
            Me.DgvTitle1.AutoSize = True
            Me.DgvTitle1.BackColor = System.Drawing.Color.LightGreen
            Me.DgvTitle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.DgvTitle1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            Me.DgvTitle1.ForeColor = System.Drawing.Color.Navy
            Me.DgvTitle1.Location = New System.Drawing.Point(3, 380)
            Me.DgvTitle1.Name = "DgvTitle1"
            Me.DgvTitle1.Size = New System.Drawing.Size(1067, 18)
            Me.DgvTitle1.TabIndex = 8
            Me.DgvTitle1.Text = "Contactos realizados con el cliente potencial"
            Me.DgvTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'DgvContactos
            '
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.Font = Nothing
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvContactos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvContactos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.DgvContactos.Columns.Add(Me.ClFecha)
            Me.DgvContactos.Columns.Add(Me.ClVendedor)
            Me.DgvContactos.Columns.Add(Me.ClNombreVendedor)
            Me.DgvContactos.Columns.Add(Me.ClInterlocutor)
            Me.DgvContactos.Columns.Add(Me.ClCategoria)
            Me.DgvContactos.Columns.Add(Me.ClContacto)
            Me.DgvContactos.Columns.Add(Me.ClResultado)
            Me.DgvContactos.Columns.Add(Me.ClObservaciones)
            Me.DgvContactos.DataTable = Me.TContactos
            Me.DgvContactos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvContactos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
            Me.DgvContactos.DefaultCellStyle.Font = Nothing
            Me.DgvContactos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvContactos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvContactos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DgvContactos.EditorValue = Nothing
            Me.DgvContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvContactos.Location = New System.Drawing.Point(3, 401)
            Me.DgvContactos.MarkFormAsModified = True
            Me.DgvContactos.Name = "DgvContactos"
            Me.DgvContactos.ReadOnly = False
            Me.DgvContactos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.DgvContactos.RowsDefaultCellStyle.Font = Nothing
            Me.DgvContactos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.DgvContactos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvContactos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DgvContactos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.All
            Me.DgvContactos.RowsEditingCellStyle.Font = Nothing
            Me.DgvContactos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DgvContactos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DgvContactos.Size = New System.Drawing.Size(1067, 86)
            Me.DgvContactos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DgvContactos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DgvContactos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DgvContactos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DgvContactos.TabIndex = 9
            '
            'ClFecha
            '
            Me.ClFecha.ButtonImage = Nothing
            Me.ClFecha.ColumnTitle = "Fecha Contacto"
            Me.ClFecha.DataBaseField = "Fecha"
            Me.ClFecha.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClFecha.DefaultCellStyle.Font = Nothing
            Me.ClFecha.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClFecha.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClFecha.FillWeight = CType(100, Byte)
            Me.ClFecha.IsRequired = True
            Me.ClFecha.Name = "ClFecha"
            DGVDatePickerCell1.DataValue = Nothing
            DGVDatePickerCell1.ShowButton = False
            Me.ClFecha.SummaryCell = DGVDatePickerCell1
            Me.ClFecha.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClFecha.SummaryCellStyle.Font = Nothing
            Me.ClFecha.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClFecha.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClFecha.ToolTipText = "Fecha en la que se contacta con el potencial cliente"
            '
            'ClVendedor
            '
            Me.ClVendedor.AutoFill = True
            Me.ClVendedor.ButtonImage = CType(resources.GetObject("ClVendedor.ButtonImage"), System.Drawing.Image)
            Me.ClVendedor.ColumnTitle = "Vendedor"
            Me.ClVendedor.DataBaseField = "Vendedor"
            Me.ClVendedor.DataTable = Me.TVendedores
            Me.ClVendedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClVendedor.DefaultCellStyle.Font = Nothing
            Me.ClVendedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClVendedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClVendedor.FillWeight = CType(100, Byte)
            Me.ClVendedor.MaxLenght = 3
            Me.ClVendedor.Name = "ClVendedor"
            Me.ClVendedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVColumnFieldRelation1.FieldName = "Nombre"
            DGVColumnFieldRelation1.RelatedColumn = Me.ClNombreVendedor
            Me.ClVendedor.RelatedFields.Add(DGVColumnFieldRelation1)
            Me.ClVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
            Me.ClVendedor.ShowButton = True
            DGVTextBoxCell9.DataTable = Nothing
            DGVTextBoxCell9.DataValue = ""
            DGVTextBoxCell9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell9.ShowButton = False
            Me.ClVendedor.SummaryCell = DGVTextBoxCell9
            Me.ClVendedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClVendedor.SummaryCellStyle.Font = Nothing
            Me.ClVendedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClVendedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClVendedor.ToolTipText = "Agente comercial que realiza el contacto"
            Me.ClVendedor.Width = 70
            '
            'ClInterlocutor
            '
            Me.ClInterlocutor.ButtonImage = Nothing
            Me.ClInterlocutor.ColumnTitle = "Persona de Contacto"
            Me.ClInterlocutor.DataBaseField = "Interlocutor"
            Me.ClInterlocutor.DataTable = Nothing
            Me.ClInterlocutor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClInterlocutor.DefaultCellStyle.Font = Nothing
            Me.ClInterlocutor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClInterlocutor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClInterlocutor.FillWeight = CType(100, Byte)
            Me.ClInterlocutor.MaxLenght = 50
            Me.ClInterlocutor.Name = "ClInterlocutor"
            Me.ClInterlocutor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClInterlocutor.RelatedForm = Nothing
            DGVTextBoxCell10.DataTable = Nothing
            DGVTextBoxCell10.DataValue = ""
            DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell10.ShowButton = False
            Me.ClInterlocutor.SummaryCell = DGVTextBoxCell10
            Me.ClInterlocutor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClInterlocutor.SummaryCellStyle.Font = Nothing
            Me.ClInterlocutor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClInterlocutor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClInterlocutor.ToolTipText = "Nombre de la persona con la cual hablamos en la empresa"
            Me.ClInterlocutor.Width = 180
            '
            'ClCategoria
            '
            Me.ClCategoria.ButtonImage = Nothing
            Me.ClCategoria.ColumnTitle = "Categoría"
            Me.ClCategoria.ContentType = Pribeza.WinForms.DbContentType.Enumeration
            Me.ClCategoria.DataBaseField = "Categoria"
            Me.ClCategoria.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClCategoria.DefaultCellStyle.Font = Nothing
            Me.ClCategoria.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClCategoria.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ClCategoria.FillWeight = CType(100, Byte)
            Me.ClCategoria.Name = "ClCategoria"
            DGVComboBoxCell1.DataValue = ""
            DGVComboBoxCell1.ShowButton = False
            Me.ClCategoria.SummaryCell = DGVComboBoxCell1
            Me.ClCategoria.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClCategoria.SummaryCellStyle.Font = Nothing
            Me.ClCategoria.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClCategoria.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClCategoria.ToolTipText = "Categoría de la oferta comercial que se presenta"
            Me.ClCategoria.Width = 140
            '
            'ClContacto
            '
            Me.ClContacto.ButtonImage = Nothing
            Me.ClContacto.ColumnTitle = "Contacto"
            Me.ClContacto.ContentType = Pribeza.WinForms.DbContentType.Enumeration
            Me.ClContacto.DataBaseField = "Contacto"
            Me.ClContacto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClContacto.DefaultCellStyle.Font = Nothing
            Me.ClContacto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClContacto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ClContacto.FillWeight = CType(100, Byte)
            Me.ClContacto.Name = "ClContacto"
            DGVComboBoxCell2.DataValue = ""
            DGVComboBoxCell2.ShowButton = False
            Me.ClContacto.SummaryCell = DGVComboBoxCell2
            Me.ClContacto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClContacto.SummaryCellStyle.Font = Nothing
            Me.ClContacto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClContacto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClContacto.ToolTipText = "Medio por el cual se realiza el contacto."
            Me.ClContacto.Width = 120
            '
            'ClResultado
            '
            Me.ClResultado.ButtonImage = Nothing
            Me.ClResultado.ColumnTitle = "Resultado"
            Me.ClResultado.ContentType = Pribeza.WinForms.DbContentType.Enumeration
            Me.ClResultado.DataBaseField = "Resultado"
            Me.ClResultado.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClResultado.DefaultCellStyle.Font = Nothing
            Me.ClResultado.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClResultado.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClResultado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.ClResultado.FillWeight = CType(100, Byte)
            Me.ClResultado.Name = "ClResultado"
            DGVComboBoxCell3.DataValue = ""
            DGVComboBoxCell3.ShowButton = False
            Me.ClResultado.SummaryCell = DGVComboBoxCell3
            Me.ClResultado.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClResultado.SummaryCellStyle.Font = Nothing
            Me.ClResultado.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClResultado.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClResultado.ToolTipText = "Resultado del contacto con el cliente."
            Me.ClResultado.Width = 120
            '
            'ClObservaciones
            '
            Me.ClObservaciones.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
            Me.ClObservaciones.ButtonImage = Nothing
            Me.ClObservaciones.ColumnTitle = "Observaciones"
            Me.ClObservaciones.DataBaseField = "Observaciones"
            Me.ClObservaciones.DataTable = Nothing
            Me.ClObservaciones.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClObservaciones.DefaultCellStyle.Font = Nothing
            Me.ClObservaciones.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClObservaciones.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClObservaciones.FillWeight = CType(100, Byte)
            Me.ClObservaciones.MaxLenght = 200
            Me.ClObservaciones.Name = "ClObservaciones"
            Me.ClObservaciones.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Me.ClObservaciones.RelatedForm = Nothing
            DGVTextBoxCell11.DataTable = Nothing
            DGVTextBoxCell11.DataValue = ""
            DGVTextBoxCell11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            DGVTextBoxCell11.ShowButton = False
            Me.ClObservaciones.SummaryCell = DGVTextBoxCell11
            Me.ClObservaciones.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            Me.ClObservaciones.SummaryCellStyle.Font = Nothing
            Me.ClObservaciones.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.ClObservaciones.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClObservaciones.ToolTipText = "Observaciones adicionales"
            Me.ClObservaciones.Width = 155
            '
            'TContactos
            '
            Me.TContactos.MaxIdLenght = CType(10, Byte)
            Me.TContactos.QuickMaxRegisters = CType(30, Short)
            Me.TContactos.TableName = "CrmCliPotContacto"
            '
            'TPoblaciones
            '
            Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
            Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
            Me.TPoblaciones.TableName = "Poblaciones"
            '
            'TClientesPotenciales
            '
            Me.TClientesPotenciales.EnsureUpdate = True
            Me.TClientesPotenciales.MaxIdLenght = CType(6, Byte)
            Me.TClientesPotenciales.QuickMaxRegisters = CType(30, Short)
            Me.TClientesPotenciales.TableName = "ClientesPotenciales"
            '
            'TcPrincipal
            '
            Me.TcPrincipal.Controls.Add(Me.TpDatos)
            Me.TcPrincipal.Controls.Add(Me.TpObservaciones)
            Me.TcPrincipal.Controls.Add(Me.TpDocumentacion)
            Me.TcPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TcPrincipal.Location = New System.Drawing.Point(0, 31)
            Me.TcPrincipal.Name = "TcPrincipal"
            Me.TcPrincipal.SelectedIndex = 0
            Me.TcPrincipal.Size = New System.Drawing.Size(1087, 522)
            Me.TcPrincipal.TabIndex = 3
            '
            'TpDatos
            '
            Me.TpDatos.BackColor = System.Drawing.SystemColors.Control
            Me.TpDatos.Controls.Add(Me.LayOutGenereal)
            Me.TpDatos.Location = New System.Drawing.Point(4, 22)
            Me.TpDatos.Name = "TpDatos"
            Me.TpDatos.Padding = New System.Windows.Forms.Padding(3)
            Me.TpDatos.Size = New System.Drawing.Size(1079, 496)
            Me.TpDatos.TabIndex = 0
            Me.TpDatos.Text = "Datos Cliente Potencial"
            '
            'TpObservaciones
            '
            Me.TpObservaciones.Controls.Add(Me.RtbObservaciones)
            Me.TpObservaciones.Location = New System.Drawing.Point(4, 22)
            Me.TpObservaciones.Name = "TpObservaciones"
            Me.TpObservaciones.Padding = New System.Windows.Forms.Padding(3)
            Me.TpObservaciones.Size = New System.Drawing.Size(1079, 496)
            Me.TpObservaciones.TabIndex = 1
            Me.TpObservaciones.Text = "Observaciones"
            Me.TpObservaciones.UseVisualStyleBackColor = True
            '
            'RtbObservaciones
            '
            Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
            Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.RtbObservaciones.ContextMenu = Nothing
            Me.RtbObservaciones.ContextMenuStrip = Nothing
            Me.RtbObservaciones.CustomColors = New Integer(-1) {}
            Me.RtbObservaciones.DataBaseField = "Observaciones"
            Me.RtbObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
            Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
            Me.RtbObservaciones.Location = New System.Drawing.Point(3, 3)
            Me.RtbObservaciones.Modified = True
            Me.RtbObservaciones.Name = "RtbObservaciones"
            Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
            Me.RtbObservaciones.ShowAddObjectButton = False
            Me.RtbObservaciones.Size = New System.Drawing.Size(1073, 490)
            Me.RtbObservaciones.TabIndex = 3
            Me.RtbObservaciones.TabStop = False
            '
            'TpDocumentacion
            '
            Me.TpDocumentacion.Controls.Add(Me.DcDocumentos)
            Me.TpDocumentacion.Location = New System.Drawing.Point(4, 22)
            Me.TpDocumentacion.Name = "TpDocumentacion"
            Me.TpDocumentacion.Size = New System.Drawing.Size(1079, 496)
            Me.TpDocumentacion.TabIndex = 2
            Me.TpDocumentacion.Text = "Documentación"
            Me.TpDocumentacion.UseVisualStyleBackColor = True
            '
            'DcDocumentos
            '
            Me.DcDocumentos.DataBaseField = "ClientePot"
            Me.DcDocumentos.DataBaseKey = Nothing
            Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DcDocumentos.Location = New System.Drawing.Point(0, 0)
            Me.DcDocumentos.Name = "DcDocumentos"
            Me.DcDocumentos.Size = New System.Drawing.Size(1079, 496)
            Me.DcDocumentos.TabIndex = 2
            '
            'SecondaryStrip
            '
            Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
            Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsConvertirCliente, Me.CmdTools})
            Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
            Me.SecondaryStrip.Name = "SecondaryStrip"
            Me.SecondaryStrip.Size = New System.Drawing.Size(1087, 31)
            Me.SecondaryStrip.TabIndex = 4
            Me.SecondaryStrip.Text = "ToolStrip1"
            Me.SecondaryStrip.Visible = False
            '
            'ToolStripSeparator1
            '
            Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
            Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
            '
            'TsConvertirCliente
            '
            Me.TsConvertirCliente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.TsConvertirCliente.Image = CType(resources.GetObject("TsConvertirCliente.Image"), System.Drawing.Image)
            Me.TsConvertirCliente.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.TsConvertirCliente.Name = "TsConvertirCliente"
            Me.TsConvertirCliente.Size = New System.Drawing.Size(28, 28)
            Me.TsConvertirCliente.Text = "Convertir en cliente"
            Me.TsConvertirCliente.ToolTipText = "Convertir en cliente final"
            '
            'CmdTools
            '
            Me.CmdTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.CmdTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdNuevoPresupuesto})
            Me.CmdTools.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tools
            Me.CmdTools.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.CmdTools.Name = "CmdTools"
            Me.CmdTools.Size = New System.Drawing.Size(37, 28)
            Me.CmdTools.Text = "Herramientas"
            '
            'CmdNuevoPresupuesto
            '
            Me.CmdNuevoPresupuesto.Name = "CmdNuevoPresupuesto"
            Me.CmdNuevoPresupuesto.Size = New System.Drawing.Size(177, 22)
            Me.CmdNuevoPresupuesto.Text = "Nuevo Presupuesto"
            '
            'FrmClientesPot
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScroll = True
            Me.AutoScrollMinSize = New System.Drawing.Size(400, 500)
            Me.ClientSize = New System.Drawing.Size(1087, 553)
            Me.Controls.Add(Me.SecondaryStrip)
            Me.Controls.Add(Me.TcPrincipal)
            Me.DB = Me.TClientesPotenciales
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.IDTextBox = Me.IdTxt
            Me.Name = "FrmClientesPot"
            Me.Text = "Clientes Potenciales"
            Me.Controls.SetChildIndex(Me.TcPrincipal, 0)
            Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
            CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.LayOutGenereal.ResumeLayout(False)
            Me.LayOutGenereal.PerformLayout()
            CType(Me.DgvPersonas, System.ComponentModel.ISupportInitialize).EndInit()
            Me.Row05.ResumeLayout(False)
            Me.Row05.PerformLayout()
            Me.Row03.ResumeLayout(False)
            Me.Row03.PerformLayout()
            Me.Row01.ResumeLayout(False)
            Me.Row01.PerformLayout()
            Me.Row02.ResumeLayout(False)
            Me.Row02.PerformLayout()
            Me.Row04.ResumeLayout(False)
            Me.Row04.PerformLayout()
            Me.Row06.ResumeLayout(False)
            Me.Row06.PerformLayout()
            CType(Me.DgvContactos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TcPrincipal.ResumeLayout(False)
            Me.TpDatos.ResumeLayout(False)
            Me.TpObservaciones.ResumeLayout(False)
            Me.TpDocumentacion.ResumeLayout(False)
            CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SecondaryStrip.ResumeLayout(False)
            Me.SecondaryStrip.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

    End Class

End Namespace
