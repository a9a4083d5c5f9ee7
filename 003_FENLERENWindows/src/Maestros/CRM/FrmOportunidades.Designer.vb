Namespace Maestros.CRM
Partial Class FrmOportunidades : Inherits Components.BaseWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim DGVDatePickerCell2 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DGVDatePickerCell3 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOportunidades))
        Me.TxtNombCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombDelegacion = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.lblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.lblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.txtID = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.txtDescripcion = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker
        Me.TOportunidades = New FENLEREN.Data.Maestros.CRM.Oportunidades
        Me.TcPrincipal = New System.Windows.Forms.TabControl
        Me.tpDatos = New System.Windows.Forms.TabPage
        Me.TLPPrincipal = New System.Windows.Forms.TableLayoutPanel
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblTpoCliente = New FENLEREN.Windows.BaseControls.Label
        Me.CBOTipoCliente = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Me.TxtDelegacion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TDelegaciones = New FENLEREN.Data.Maestros.Clientes.Delegaciones
        Me.LblDelegacion = New FENLEREN.Windows.BaseControls.Label
        Me.CmdBuscaCliente = New Pribeza.WinForms.SearchButton
        Me.CmdBuscaDelg = New Pribeza.WinForms.SearchButton
        Me.LblNombreFiscalCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreDelegacion = New FENLEREN.Windows.BaseControls.Label
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.LblContacto = New FENLEREN.Windows.BaseControls.Label
        Me.CBOContacto = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblTlf = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTlf = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblNotas = New FENLEREN.Windows.BaseControls.Label
        Me.TxtNotas = New FENLEREN.Windows.BaseControls.TextBox
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel
        Me.LblAgente = New FENLEREN.Windows.BaseControls.Label
        Me.LblUnidadNeg = New FENLEREN.Windows.BaseControls.Label
        Me.CBOAgente = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblEstado = New FENLEREN.Windows.BaseControls.Label
        Me.CboUnidadNeg = New FENLEREN.Windows.BaseControls.ComboBox
        Me.CboCanal = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblCanalNego = New FENLEREN.Windows.BaseControls.Label
        Me.CboEstado = New FENLEREN.Windows.BaseControls.ComboBox
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel
        Me.CboMotivo = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblFechaCierre = New FENLEREN.Windows.BaseControls.Label
        Me.LblProbabilidad = New FENLEREN.Windows.BaseControls.Label
        Me.LblMotivo = New FENLEREN.Windows.BaseControls.Label
        Me.LblOferta = New FENLEREN.Windows.BaseControls.Label
        Me.TxtPagado = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.TxtFechaEstimada = New FENLEREN.Windows.BaseControls.DatePicker
        Me.TxtProbabilidad = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblFechaEst = New FENLEREN.Windows.BaseControls.Label
        Me.TxtFechaCierre = New FENLEREN.Windows.BaseControls.DatePicker
        Me.TxtOferta = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtPedido = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblPedido = New FENLEREN.Windows.BaseControls.Label
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label
        Me.DGVTareas = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClPrioridad = New Pribeza.WinForms.DGVNumericColumn
        Me.ClFCreacion = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClFVto = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClTipoActividad = New Pribeza.WinForms.DGVComboBoxColumn
        Me.ClFRealizacion = New Pribeza.WinForms.DGVDatePickerColumn
        Me.ClDuracion = New Pribeza.WinForms.DGVNumericColumn
        Me.ClProgreso = New Pribeza.WinForms.DGVNumericColumn
        Me.ClComentarios = New Pribeza.WinForms.DGVTextBoxColumn
        Me.TTareas = New FENLEREN.Data.Maestros.CRM.Tareas
        Me.DgvTitleTareas = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.tpObs = New System.Windows.Forms.TabPage
        Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox
        Me.TpDocumentacion = New System.Windows.Forms.TabPage
        Me.DcDocumentos = New FENLEREN.Windows.BaseControls.DocumentControl
        Me.TTipoActividad = New FENLEREN.Data.Maestros.CRM.TipoActividad
        Me.TClientesPotenciales = New FENLEREN.Data.Maestros.CRM.ClientesPotenciales
        Me.TContactos = New FENLEREN.Data.Maestros.Clientes.Contactos
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsDuplicar = New System.Windows.Forms.ToolStripButton
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row01.SuspendLayout()
        Me.TcPrincipal.SuspendLayout()
        Me.tpDatos.SuspendLayout()
        Me.TLPPrincipal.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row05.SuspendLayout()
        CType(Me.DGVTareas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpObs.SuspendLayout()
        Me.TpDocumentacion.SuspendLayout()
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombCliente
        '
        Me.TxtNombCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombCliente.DataBaseField = Nothing
        Me.TxtNombCliente.DataBaseValue = ""
        Me.TxtNombCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombCliente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombCliente.Location = New System.Drawing.Point(267, 21)
        Me.TxtNombCliente.Name = "TxtNombCliente"
        Me.TxtNombCliente.ReadOnly = True
        Me.TxtNombCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombCliente.RelatedForm = Nothing
        Me.TxtNombCliente.RelatedTable = Nothing
        Me.TxtNombCliente.Size = New System.Drawing.Size(268, 20)
        Me.TxtNombCliente.TabIndex = 6
        Me.TxtNombCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombCliente, "Nombre fiscal del cliente seleccionado")
        '
        'TxtNombDelegacion
        '
        Me.TxtNombDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombDelegacion.DataBaseField = Nothing
        Me.TxtNombDelegacion.DataBaseValue = ""
        Me.TxtNombDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombDelegacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombDelegacion.Location = New System.Drawing.Point(665, 21)
        Me.TxtNombDelegacion.Name = "TxtNombDelegacion"
        Me.TxtNombDelegacion.ReadOnly = True
        Me.TxtNombDelegacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombDelegacion.RelatedForm = Nothing
        Me.TxtNombDelegacion.RelatedTable = Nothing
        Me.TxtNombDelegacion.Size = New System.Drawing.Size(268, 20)
        Me.TxtNombDelegacion.TabIndex = 11
        Me.TxtNombDelegacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombDelegacion, "Nombre de la Delegación seleccionada")
        '
        'Row01
        '
        Me.Row01.BackColor = System.Drawing.SystemColors.Control
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.lblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.lblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.txtID, 0, 1)
        Me.Row01.Controls.Add(Me.txtDescripcion, 2, 1)
        Me.Row01.Controls.Add(Me.LblDescripcion, 2, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(936, 44)
        Me.Row01.TabIndex = 0
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigo.Location = New System.Drawing.Point(3, 0)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(84, 18)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Text = "Código"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.lblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFecha.Location = New System.Drawing.Point(93, 0)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(84, 18)
        Me.lblFecha.TabIndex = 2
        Me.lblFecha.Text = "Fecha"
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = False
        Me.txtID.AcceptsTab = False
        Me.txtID.AutoCompleteCustomSource = False
        Me.txtID.AutoCompleteMode = False
        Me.txtID.AutoCompleteSource = False
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtID.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtID.Lines = False
        Me.txtID.Location = New System.Drawing.Point(3, 21)
        Me.txtID.MaxLength = 8
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtID.ScrollBars = False
        Me.txtID.Size = New System.Drawing.Size(84, 20)
        Me.txtID.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtID, "Código de la oportunidad")
        '
        'txtDescripcion
        '
        Me.txtDescripcion.BackColor = System.Drawing.Color.Empty
        Me.txtDescripcion.DataBaseField = "Descripcion"
        Me.txtDescripcion.DataBaseValue = ""
        Me.txtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtDescripcion.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtDescripcion.IsRequired = True
        Me.txtDescripcion.Location = New System.Drawing.Point(183, 21)
        Me.txtDescripcion.MaxLength = 200
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtDescripcion.RelatedForm = Nothing
        Me.txtDescripcion.RelatedTable = Nothing
        Me.txtDescripcion.Size = New System.Drawing.Size(750, 20)
        Me.txtDescripcion.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.txtDescripcion, "Descripción de la oportunidad")
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(183, 0)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(750, 18)
        Me.LblDescripcion.TabIndex = 4
        Me.LblDescripcion.Text = "Descripción"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtFecha.Location = New System.Drawing.Point(93, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(84, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de creación de la oportunidad")
        '
        'TOportunidades
        '
        Me.TOportunidades.EnsureUpdate = True
        Me.TOportunidades.MaxIdLenght = CType(8, Byte)
        Me.TOportunidades.QuickMaxRegisters = 30
        Me.TOportunidades.TableName = "CrmOportunidades"
        '
        'TcPrincipal
        '
        Me.TcPrincipal.Controls.Add(Me.tpDatos)
        Me.TcPrincipal.Controls.Add(Me.tpObs)
        Me.TcPrincipal.Controls.Add(Me.TpDocumentacion)
        Me.TcPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TcPrincipal.Location = New System.Drawing.Point(0, 31)
        Me.TcPrincipal.Name = "TcPrincipal"
        Me.TcPrincipal.SelectedIndex = 0
        Me.TcPrincipal.Size = New System.Drawing.Size(956, 477)
        Me.TcPrincipal.TabIndex = 1
        '
        'tpDatos
        '
        Me.tpDatos.AutoScroll = True
        Me.tpDatos.AutoScrollMinSize = New System.Drawing.Size(900, 380)
        Me.tpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.tpDatos.Controls.Add(Me.TLPPrincipal)
        Me.tpDatos.Location = New System.Drawing.Point(4, 22)
        Me.tpDatos.Name = "tpDatos"
        Me.tpDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDatos.Size = New System.Drawing.Size(948, 451)
        Me.tpDatos.TabIndex = 0
        Me.tpDatos.Text = "Datos oportunidad"
        '
        'TLPPrincipal
        '
        Me.TLPPrincipal.BackColor = System.Drawing.SystemColors.Control
        Me.TLPPrincipal.ColumnCount = 1
        Me.TLPPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPPrincipal.Controls.Add(Me.Row01, 0, 0)
        Me.TLPPrincipal.Controls.Add(Me.Row02, 0, 1)
        Me.TLPPrincipal.Controls.Add(Me.Row03, 0, 2)
        Me.TLPPrincipal.Controls.Add(Me.Row04, 0, 3)
        Me.TLPPrincipal.Controls.Add(Me.Row05, 0, 4)
        Me.TLPPrincipal.Controls.Add(Me.DGVTareas, 0, 6)
        Me.TLPPrincipal.Controls.Add(Me.DgvTitleTareas, 0, 5)
        Me.TLPPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPPrincipal.Location = New System.Drawing.Point(3, 3)
        Me.TLPPrincipal.Name = "TLPPrincipal"
        Me.TLPPrincipal.RowCount = 7
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLPPrincipal.Size = New System.Drawing.Size(942, 445)
        Me.TLPPrincipal.TabIndex = 0
        '
        'Row02
        '
        Me.Row02.BackColor = System.Drawing.SystemColors.Control
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.Controls.Add(Me.LblTpoCliente, 0, 0)
        Me.Row02.Controls.Add(Me.CBOTipoCliente, 0, 1)
        Me.Row02.Controls.Add(Me.LblCliente, 1, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 1, 1)
        Me.Row02.Controls.Add(Me.TxtDelegacion, 4, 1)
        Me.Row02.Controls.Add(Me.LblDelegacion, 4, 0)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 2, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaDelg, 5, 1)
        Me.Row02.Controls.Add(Me.TxtNombCliente, 3, 1)
        Me.Row02.Controls.Add(Me.TxtNombDelegacion, 6, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscalCliente, 3, 0)
        Me.Row02.Controls.Add(Me.LblNombreDelegacion, 6, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 53)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 4
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Row02.Size = New System.Drawing.Size(936, 44)
        Me.Row02.TabIndex = 1
        '
        'LblTpoCliente
        '
        Me.LblTpoCliente.AutoSize = True
        Me.LblTpoCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblTpoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTpoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTpoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTpoCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblTpoCliente.Name = "LblTpoCliente"
        Me.LblTpoCliente.Size = New System.Drawing.Size(134, 18)
        Me.LblTpoCliente.TabIndex = 0
        Me.LblTpoCliente.Text = "Tipo de cliente"
        Me.LblTpoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBOTipoCliente
        '
        Me.CBOTipoCliente.BackColor = System.Drawing.Color.Empty
        Me.CBOTipoCliente.ContentType = CType(1, Pribeza.WinForms.DbContentType)
        Me.CBOTipoCliente.DataBaseField = "TipoCliente"
        Me.CBOTipoCliente.DataBaseValue = -1
        Me.CBOTipoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBOTipoCliente.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CBOTipoCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOTipoCliente.FocusedBackColor = System.Drawing.Color.Azure
        Me.CBOTipoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBOTipoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOTipoCliente.Items.AddRange(New Object() {"Cliente", "Potencial"})
        Me.CBOTipoCliente.Location = New System.Drawing.Point(3, 21)
        Me.CBOTipoCliente.Name = "CBOTipoCliente"
        Me.CBOTipoCliente.RelatedForm = Nothing
        Me.CBOTipoCliente.Size = New System.Drawing.Size(134, 21)
        Me.CBOTipoCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CBOTipoCliente, "Selecciona si se va a indicar un código de cliente, o bien un código de cliente p" & _
                "otencial.")
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(143, 0)
        Me.LblCliente.MinimumSize = New System.Drawing.Size(0, 18)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(94, 18)
        Me.LblCliente.TabIndex = 2
        Me.LblCliente.Text = "Código de Cliente"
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
        Me.TxtCliente.Location = New System.Drawing.Point(143, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "NombreFiscal"
        FieldRelation2.RelatedControl = Me.TxtNombCliente
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(94, 20)
        Me.TxtCliente.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente o cliente potencial")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = 30
        Me.TClientes.TableName = "Clientes"
        '
        'TxtDelegacion
        '
        Me.TxtDelegacion.AutoFill = True
        Me.TxtDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtDelegacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDelegacion.DataBaseField = "Delegacion"
        Me.TxtDelegacion.DataBaseValue = ""
        Me.TxtDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDelegacion.Location = New System.Drawing.Point(541, 21)
        Me.TxtDelegacion.MaxLength = 4
        Me.TxtDelegacion.Name = "TxtDelegacion"
        Me.TxtDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombDelegacion
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation4)
        Me.TxtDelegacion.RelatedForm = Nothing
        Me.TxtDelegacion.RelatedTable = Me.TDelegaciones
        Me.TxtDelegacion.Size = New System.Drawing.Size(94, 20)
        Me.TxtDelegacion.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtDelegacion, "Código de delegación. Solo aplicable en clientes NO potenciales.")
        '
        'TDelegaciones
        '
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.QuickMaxRegisters = 30
        Me.TDelegaciones.TableName = "Delegaciones"
        '
        'LblDelegacion
        '
        Me.LblDelegacion.AutoSize = True
        Me.LblDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelegacion.Location = New System.Drawing.Point(541, 0)
        Me.LblDelegacion.Name = "LblDelegacion"
        Me.LblDelegacion.Size = New System.Drawing.Size(94, 18)
        Me.LblDelegacion.TabIndex = 7
        Me.LblDelegacion.Text = "Delegación"
        Me.LblDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaCliente
        '
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(241, 19)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 1, 3, 3)
        Me.CmdBuscaCliente.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(20, 21)
        Me.CmdBuscaCliente.TabIndex = 4
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código del Cliente")
        '
        'CmdBuscaDelg
        '
        Me.CmdBuscaDelg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaDelg.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaDelg.Location = New System.Drawing.Point(639, 19)
        Me.CmdBuscaDelg.Margin = New System.Windows.Forms.Padding(1, 1, 3, 3)
        Me.CmdBuscaDelg.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaDelg.Name = "CmdBuscaDelg"
        Me.CmdBuscaDelg.Size = New System.Drawing.Size(20, 21)
        Me.CmdBuscaDelg.TabIndex = 9
        Me.CmdBuscaDelg.TextBox = Me.TxtDelegacion
        Me.MainToolTip.SetToolTip(Me.CmdBuscaDelg, "Seleccione el Código de la delegación")
        '
        'LblNombreFiscalCliente
        '
        Me.LblNombreFiscalCliente.AutoSize = True
        Me.LblNombreFiscalCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscalCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscalCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscalCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscalCliente.Location = New System.Drawing.Point(267, 0)
        Me.LblNombreFiscalCliente.Name = "LblNombreFiscalCliente"
        Me.LblNombreFiscalCliente.Size = New System.Drawing.Size(268, 18)
        Me.LblNombreFiscalCliente.TabIndex = 5
        Me.LblNombreFiscalCliente.Text = "Nombre Fiscal"
        Me.LblNombreFiscalCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreDelegacion
        '
        Me.LblNombreDelegacion.AutoSize = True
        Me.LblNombreDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreDelegacion.Location = New System.Drawing.Point(665, 0)
        Me.LblNombreDelegacion.Name = "LblNombreDelegacion"
        Me.LblNombreDelegacion.Size = New System.Drawing.Size(268, 18)
        Me.LblNombreDelegacion.TabIndex = 10
        Me.LblNombreDelegacion.Text = "Nombre Delegación"
        Me.LblNombreDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 3
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 234.0!))
        Me.Row03.Controls.Add(Me.LblContacto, 0, 0)
        Me.Row03.Controls.Add(Me.CBOContacto, 0, 1)
        Me.Row03.Controls.Add(Me.LblTlf, 1, 0)
        Me.Row03.Controls.Add(Me.TxtTlf, 1, 1)
        Me.Row03.Controls.Add(Me.LblNotas, 2, 0)
        Me.Row03.Controls.Add(Me.TxtNotas, 2, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 103)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(936, 44)
        Me.Row03.TabIndex = 2
        '
        'LblContacto
        '
        Me.LblContacto.AutoSize = True
        Me.LblContacto.BackColor = System.Drawing.SystemColors.Control
        Me.LblContacto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblContacto.Location = New System.Drawing.Point(3, 0)
        Me.LblContacto.Name = "LblContacto"
        Me.LblContacto.Size = New System.Drawing.Size(345, 18)
        Me.LblContacto.TabIndex = 0
        Me.LblContacto.Text = "Contacto"
        Me.LblContacto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBOContacto
        '
        Me.CBOContacto.BackColor = System.Drawing.Color.Empty
        Me.CBOContacto.ContentType = CType(3, Pribeza.WinForms.DbContentType)
        Me.CBOContacto.DataBaseField = "ContactoCliente"
        Me.CBOContacto.DataBaseValue = Nothing
        Me.CBOContacto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBOContacto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CBOContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOContacto.EnableClear = True
        Me.CBOContacto.FocusedBackColor = System.Drawing.Color.Azure
        Me.CBOContacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBOContacto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOContacto.Location = New System.Drawing.Point(3, 21)
        Me.CBOContacto.MaxLength = 6
        Me.CBOContacto.Name = "CBOContacto"
        Me.CBOContacto.RelatedForm = Nothing
        Me.CBOContacto.Size = New System.Drawing.Size(345, 21)
        Me.CBOContacto.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.CBOContacto, "Contactos disponibles para la combinación de cliente y delegación seleccionados." & _
                Global.Microsoft.VisualBasic.vbCrLf & "Seleccione un contacto de la lista. Pulse suprimir si desea borr" & _
                "ar la selección.")
        '
        'LblTlf
        '
        Me.LblTlf.AutoSize = True
        Me.LblTlf.BackColor = System.Drawing.SystemColors.Control
        Me.LblTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTlf.Location = New System.Drawing.Point(354, 0)
        Me.LblTlf.Name = "LblTlf"
        Me.LblTlf.Size = New System.Drawing.Size(345, 18)
        Me.LblTlf.TabIndex = 3
        Me.LblTlf.Text = "Teléfono"
        Me.LblTlf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTlf
        '
        Me.TxtTlf.AutoFill = True
        Me.TxtTlf.BackColor = System.Drawing.Color.Empty
        Me.TxtTlf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTlf.DataBaseField = ""
        Me.TxtTlf.DataBaseValue = ""
        Me.TxtTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTlf.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTlf.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTlf.Location = New System.Drawing.Point(354, 21)
        Me.TxtTlf.MaxLength = 6
        Me.TxtTlf.Name = "TxtTlf"
        Me.TxtTlf.ReadOnly = True
        Me.TxtTlf.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.RelatedForm = Nothing
        Me.TxtTlf.RelatedTable = Nothing
        Me.TxtTlf.Size = New System.Drawing.Size(345, 20)
        Me.TxtTlf.TabIndex = 4
        Me.TxtTlf.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTlf, "Teléfono del contacto seleccionado")
        '
        'LblNotas
        '
        Me.LblNotas.AutoSize = True
        Me.LblNotas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNotas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNotas.Location = New System.Drawing.Point(705, 0)
        Me.LblNotas.Name = "LblNotas"
        Me.LblNotas.Size = New System.Drawing.Size(228, 18)
        Me.LblNotas.TabIndex = 5
        Me.LblNotas.Text = "Notas"
        Me.LblNotas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNotas
        '
        Me.TxtNotas.AutoFill = True
        Me.TxtNotas.BackColor = System.Drawing.Color.Empty
        Me.TxtNotas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNotas.DataBaseField = ""
        Me.TxtNotas.DataBaseValue = ""
        Me.TxtNotas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNotas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNotas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNotas.Location = New System.Drawing.Point(705, 21)
        Me.TxtNotas.MaxLength = 6
        Me.TxtNotas.Name = "TxtNotas"
        Me.TxtNotas.ReadOnly = True
        Me.TxtNotas.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNotas.RelatedForm = Nothing
        Me.TxtNotas.RelatedTable = Nothing
        Me.TxtNotas.Size = New System.Drawing.Size(228, 20)
        Me.TxtNotas.TabIndex = 0
        Me.TxtNotas.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNotas, "Notas vinculadas al contacto seleccionado")
        '
        'Row04
        '
        Me.Row04.BackColor = System.Drawing.SystemColors.Control
        Me.Row04.ColumnCount = 4
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.Controls.Add(Me.LblAgente, 0, 0)
        Me.Row04.Controls.Add(Me.LblUnidadNeg, 1, 0)
        Me.Row04.Controls.Add(Me.CBOAgente, 0, 1)
        Me.Row04.Controls.Add(Me.LblEstado, 3, 0)
        Me.Row04.Controls.Add(Me.CboUnidadNeg, 1, 1)
        Me.Row04.Controls.Add(Me.CboCanal, 2, 1)
        Me.Row04.Controls.Add(Me.LblCanalNego, 2, 0)
        Me.Row04.Controls.Add(Me.CboEstado, 3, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 153)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(936, 44)
        Me.Row04.TabIndex = 3
        '
        'LblAgente
        '
        Me.LblAgente.AutoSize = True
        Me.LblAgente.BackColor = System.Drawing.SystemColors.Control
        Me.LblAgente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAgente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAgente.Location = New System.Drawing.Point(3, 0)
        Me.LblAgente.Name = "LblAgente"
        Me.LblAgente.Size = New System.Drawing.Size(228, 18)
        Me.LblAgente.TabIndex = 0
        Me.LblAgente.Text = "Agente Comercial"
        Me.LblAgente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUnidadNeg
        '
        Me.LblUnidadNeg.AutoSize = True
        Me.LblUnidadNeg.BackColor = System.Drawing.SystemColors.Control
        Me.LblUnidadNeg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUnidadNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnidadNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUnidadNeg.Location = New System.Drawing.Point(237, 0)
        Me.LblUnidadNeg.Name = "LblUnidadNeg"
        Me.LblUnidadNeg.Size = New System.Drawing.Size(228, 18)
        Me.LblUnidadNeg.TabIndex = 2
        Me.LblUnidadNeg.Text = "Unidad Negocio"
        Me.LblUnidadNeg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CBOAgente
        '
        Me.CBOAgente.BackColor = System.Drawing.Color.Empty
        Me.CBOAgente.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.CBOAgente.DataBaseField = "Vendedor"
        Me.CBOAgente.DataBaseValue = ""
        Me.CBOAgente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CBOAgente.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CBOAgente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBOAgente.FocusedBackColor = System.Drawing.Color.Azure
        Me.CBOAgente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBOAgente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBOAgente.Location = New System.Drawing.Point(3, 21)
        Me.CBOAgente.MaxLength = 50
        Me.CBOAgente.Name = "CBOAgente"
        Me.CBOAgente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.CBOAgente.Size = New System.Drawing.Size(228, 21)
        Me.CBOAgente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CBOAgente, "Agente comercial (vendedor) asignado a la oportunidad.")
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.BackColor = System.Drawing.SystemColors.Control
        Me.LblEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEstado.Location = New System.Drawing.Point(705, 0)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(228, 18)
        Me.LblEstado.TabIndex = 6
        Me.LblEstado.Text = "Estado"
        Me.LblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboUnidadNeg
        '
        Me.CboUnidadNeg.BackColor = System.Drawing.Color.Empty
        Me.CboUnidadNeg.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.CboUnidadNeg.DataBaseField = "UnidadNegocio"
        Me.CboUnidadNeg.DataBaseValue = ""
        Me.CboUnidadNeg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboUnidadNeg.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboUnidadNeg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboUnidadNeg.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboUnidadNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboUnidadNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboUnidadNeg.Location = New System.Drawing.Point(237, 21)
        Me.CboUnidadNeg.MaxLength = 50
        Me.CboUnidadNeg.Name = "CboUnidadNeg"
        Me.CboUnidadNeg.RelatedForm = GetType(FENLEREN.Windows.Maestros.CRM.FrmUnidadNegocio)
        Me.CboUnidadNeg.Size = New System.Drawing.Size(228, 21)
        Me.CboUnidadNeg.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CboUnidadNeg, "Unidad de negocio a la que pertenece la oportunidad.")
        '
        'CboCanal
        '
        Me.CboCanal.BackColor = System.Drawing.Color.Empty
        Me.CboCanal.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.CboCanal.DataBaseField = "CanalEntrada"
        Me.CboCanal.DataBaseValue = ""
        Me.CboCanal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboCanal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboCanal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCanal.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboCanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCanal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboCanal.Location = New System.Drawing.Point(471, 21)
        Me.CboCanal.MaxLength = 50
        Me.CboCanal.Name = "CboCanal"
        Me.CboCanal.RelatedForm = GetType(FENLEREN.Windows.Maestros.CRM.FrmCanalEntradavb)
        Me.CboCanal.Size = New System.Drawing.Size(228, 21)
        Me.CboCanal.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CboCanal, "Canal de entrada a través de la que nos llega la oportunidad.")
        '
        'LblCanalNego
        '
        Me.LblCanalNego.AutoSize = True
        Me.LblCanalNego.BackColor = System.Drawing.SystemColors.Control
        Me.LblCanalNego.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCanalNego.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCanalNego.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCanalNego.Location = New System.Drawing.Point(471, 0)
        Me.LblCanalNego.Name = "LblCanalNego"
        Me.LblCanalNego.Size = New System.Drawing.Size(228, 18)
        Me.LblCanalNego.TabIndex = 4
        Me.LblCanalNego.Text = "Canal Entrada"
        Me.LblCanalNego.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboEstado
        '
        Me.CboEstado.BackColor = System.Drawing.Color.Empty
        Me.CboEstado.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.CboEstado.DataBaseField = "Estado"
        Me.CboEstado.DataBaseValue = ""
        Me.CboEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboEstado.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboEstado.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboEstado.Location = New System.Drawing.Point(705, 21)
        Me.CboEstado.MaxLength = 50
        Me.CboEstado.Name = "CboEstado"
        Me.CboEstado.RelatedForm = GetType(FENLEREN.Windows.Maestros.CRM.FrmEstado)
        Me.CboEstado.Size = New System.Drawing.Size(228, 21)
        Me.CboEstado.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CboEstado, "Estado de la oportunidad. Puede definir nuevos estados pulsando F2.")
        '
        'Row05
        '
        Me.Row05.BackColor = System.Drawing.SystemColors.Control
        Me.Row05.ColumnCount = 7
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.Row05.Controls.Add(Me.CboMotivo, 3, 1)
        Me.Row05.Controls.Add(Me.LblFechaCierre, 4, 0)
        Me.Row05.Controls.Add(Me.LblProbabilidad, 0, 0)
        Me.Row05.Controls.Add(Me.LblMotivo, 3, 0)
        Me.Row05.Controls.Add(Me.LblOferta, 5, 0)
        Me.Row05.Controls.Add(Me.TxtPagado, 1, 1)
        Me.Row05.Controls.Add(Me.TxtFechaEstimada, 2, 1)
        Me.Row05.Controls.Add(Me.TxtProbabilidad, 0, 1)
        Me.Row05.Controls.Add(Me.LblFechaEst, 2, 0)
        Me.Row05.Controls.Add(Me.TxtFechaCierre, 4, 1)
        Me.Row05.Controls.Add(Me.TxtOferta, 5, 1)
        Me.Row05.Controls.Add(Me.TxtPedido, 6, 1)
        Me.Row05.Controls.Add(Me.LblPedido, 6, 0)
        Me.Row05.Controls.Add(Me.LblImporte, 1, 0)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(3, 203)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(936, 44)
        Me.Row05.TabIndex = 4
        '
        'CboMotivo
        '
        Me.CboMotivo.BackColor = System.Drawing.Color.Empty
        Me.CboMotivo.ContentType = CType(3, Pribeza.WinForms.DbContentType)
        Me.CboMotivo.DataBaseField = "Motivocierre"
        Me.CboMotivo.DataBaseValue = Nothing
        Me.CboMotivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboMotivo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboMotivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboMotivo.EnableClear = True
        Me.CboMotivo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboMotivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboMotivo.Location = New System.Drawing.Point(313, 21)
        Me.CboMotivo.MaxLength = 50
        Me.CboMotivo.Name = "CboMotivo"
        Me.CboMotivo.RelatedForm = GetType(FENLEREN.Windows.Maestros.CRM.FrmMotivoCierre)
        Me.CboMotivo.Size = New System.Drawing.Size(196, 21)
        Me.CboMotivo.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CboMotivo, "Motivo del cierre de la oportunidad." & Global.Microsoft.VisualBasic.vbCrLf & "Pulse su" & _
                "primir si desea cancelar la selección realizada.")
        '
        'LblFechaCierre
        '
        Me.LblFechaCierre.AutoSize = True
        Me.LblFechaCierre.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaCierre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaCierre.Location = New System.Drawing.Point(515, 0)
        Me.LblFechaCierre.Name = "LblFechaCierre"
        Me.LblFechaCierre.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaCierre.TabIndex = 8
        Me.LblFechaCierre.Text = "Fecha Cierre"
        Me.LblFechaCierre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProbabilidad
        '
        Me.LblProbabilidad.AutoSize = True
        Me.LblProbabilidad.BackColor = System.Drawing.SystemColors.Control
        Me.LblProbabilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProbabilidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProbabilidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProbabilidad.Location = New System.Drawing.Point(3, 0)
        Me.LblProbabilidad.Name = "LblProbabilidad"
        Me.LblProbabilidad.Size = New System.Drawing.Size(74, 18)
        Me.LblProbabilidad.TabIndex = 0
        Me.LblProbabilidad.Text = "Probabilidad"
        Me.LblProbabilidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMotivo
        '
        Me.LblMotivo.AutoSize = True
        Me.LblMotivo.BackColor = System.Drawing.SystemColors.Control
        Me.LblMotivo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMotivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMotivo.Location = New System.Drawing.Point(313, 0)
        Me.LblMotivo.Name = "LblMotivo"
        Me.LblMotivo.Size = New System.Drawing.Size(196, 18)
        Me.LblMotivo.TabIndex = 6
        Me.LblMotivo.Text = "Motivo Cierre"
        Me.LblMotivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOferta
        '
        Me.LblOferta.AutoSize = True
        Me.LblOferta.BackColor = System.Drawing.SystemColors.Control
        Me.LblOferta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOferta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOferta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOferta.Location = New System.Drawing.Point(635, 0)
        Me.LblOferta.Name = "LblOferta"
        Me.LblOferta.Size = New System.Drawing.Size(196, 18)
        Me.LblOferta.TabIndex = 10
        Me.LblOferta.Text = "Oferta"
        Me.LblOferta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPagado
        '
        Me.TxtPagado.BackColor = System.Drawing.Color.Empty
        Me.TxtPagado.DataBaseField = "Importe"
        Me.TxtPagado.DataBaseValue = New Decimal(CType(0, Long))
        Me.TxtPagado.Decimals = CType(0, Byte)
        Me.TxtPagado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPagado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPagado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPagado.Location = New System.Drawing.Point(83, 21)
        Me.TxtPagado.MaxLength = 8
        Me.TxtPagado.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagado.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtPagado.MinRecommendedValue = New Decimal(CType(0, Long))
        Me.TxtPagado.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtPagado.Name = "TxtPagado"
        Me.TxtPagado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPagado.Size = New System.Drawing.Size(104, 20)
        Me.TxtPagado.TabIndex = 3
        Me.TxtPagado.Text = "0"
        Me.TxtPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPagado, "Importe de negocio de la oportunidad")
        Me.TxtPagado.Value = New Decimal(CType(0, Long))
        '
        'TxtFechaEstimada
        '
        Me.TxtFechaEstimada.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaEstimada.DataBaseField = "FechaEstimada"
        Me.TxtFechaEstimada.DateValue = Nothing
        Me.TxtFechaEstimada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaEstimada.DropDownHeight = 1
        Me.TxtFechaEstimada.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaEstimada.IntegralHeight = False
        Me.TxtFechaEstimada.Location = New System.Drawing.Point(193, 21)
        Me.TxtFechaEstimada.Name = "TxtFechaEstimada"
        Me.TxtFechaEstimada.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaEstimada.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaEstimada, "Fecha estimada de cierre")
        '
        'TxtProbabilidad
        '
        Me.TxtProbabilidad.BackColor = System.Drawing.Color.Empty
        Me.TxtProbabilidad.DataBaseField = "Probabilidad"
        Me.TxtProbabilidad.DataBaseValue = New Decimal(CType(0, Long))
        Me.TxtProbabilidad.Decimals = CType(0, Byte)
        Me.TxtProbabilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProbabilidad.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtProbabilidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProbabilidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProbabilidad.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtProbabilidad.Location = New System.Drawing.Point(3, 21)
        Me.TxtProbabilidad.MaxLength = 3
        Me.TxtProbabilidad.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtProbabilidad.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtProbabilidad.MinRecommendedValue = New Decimal(CType(0, Long))
        Me.TxtProbabilidad.MinValue = New Decimal(CType(0, Long))
        Me.TxtProbabilidad.Name = "TxtProbabilidad"
        Me.TxtProbabilidad.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtProbabilidad.Size = New System.Drawing.Size(74, 20)
        Me.TxtProbabilidad.TabIndex = 1
        Me.TxtProbabilidad.Text = "0"
        Me.TxtProbabilidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtProbabilidad, "Porcentaje para indicar la posibilidad de éxito de la oprtunidad.")
        Me.TxtProbabilidad.Value = New Decimal(CType(0, Long))
        '
        'LblFechaEst
        '
        Me.LblFechaEst.AutoSize = True
        Me.LblFechaEst.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaEst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaEst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaEst.Location = New System.Drawing.Point(193, 0)
        Me.LblFechaEst.Name = "LblFechaEst"
        Me.LblFechaEst.Size = New System.Drawing.Size(114, 18)
        Me.LblFechaEst.TabIndex = 4
        Me.LblFechaEst.Text = "Fecha Estimada"
        Me.LblFechaEst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaCierre
        '
        Me.TxtFechaCierre.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaCierre.DataBaseField = "FechaCierre"
        Me.TxtFechaCierre.DateValue = Nothing
        Me.TxtFechaCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaCierre.DropDownHeight = 1
        Me.TxtFechaCierre.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaCierre.IntegralHeight = False
        Me.TxtFechaCierre.Location = New System.Drawing.Point(515, 21)
        Me.TxtFechaCierre.Name = "TxtFechaCierre"
        Me.TxtFechaCierre.ReadOnly = True
        Me.TxtFechaCierre.Size = New System.Drawing.Size(114, 21)
        Me.TxtFechaCierre.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtFechaCierre, "Fecha cierre")
        '
        'TxtOferta
        '
        Me.TxtOferta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtOferta.DataBaseField = "Oferta"
        Me.TxtOferta.DataBaseValue = ""
        Me.TxtOferta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOferta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtOferta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtOferta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOferta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOferta.Location = New System.Drawing.Point(635, 21)
        Me.TxtOferta.MaxLength = 20
        Me.TxtOferta.Name = "TxtOferta"
        Me.TxtOferta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtOferta.RelatedForm = Nothing
        Me.TxtOferta.RelatedTable = Nothing
        Me.TxtOferta.Size = New System.Drawing.Size(196, 20)
        Me.TxtOferta.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtOferta, "En este campo de texto puede referenciar la oferta presentada al cliente.")
        '
        'TxtPedido
        '
        Me.TxtPedido.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPedido.DataBaseField = "Pedido"
        Me.TxtPedido.DataBaseValue = ""
        Me.TxtPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPedido.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPedido.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPedido.Location = New System.Drawing.Point(837, 21)
        Me.TxtPedido.MaxLength = 10
        Me.TxtPedido.Name = "TxtPedido"
        Me.TxtPedido.ReadOnly = True
        Me.TxtPedido.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPedido.RelatedForm = Nothing
        Me.TxtPedido.RelatedTable = Nothing
        Me.TxtPedido.Size = New System.Drawing.Size(96, 20)
        Me.TxtPedido.TabIndex = 13
        Me.TxtPedido.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtPedido, "Pedido de venta asociado a esta oportunidad")
        '
        'LblPedido
        '
        Me.LblPedido.AutoSize = True
        Me.LblPedido.BackColor = System.Drawing.SystemColors.Control
        Me.LblPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPedido.Location = New System.Drawing.Point(837, 0)
        Me.LblPedido.Name = "LblPedido"
        Me.LblPedido.Size = New System.Drawing.Size(96, 18)
        Me.LblPedido.TabIndex = 12
        Me.LblPedido.Text = "Pedido"
        Me.LblPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(83, 0)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(104, 18)
        Me.LblImporte.TabIndex = 2
        Me.LblImporte.Text = "Importe"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DGVTareas
        '
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.DottedBorders
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVTareas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVTareas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVTareas.Columns.Add(Me.ClDescripcion)
        Me.DGVTareas.Columns.Add(Me.ClPrioridad)
        Me.DGVTareas.Columns.Add(Me.ClFCreacion)
        Me.DGVTareas.Columns.Add(Me.ClFVto)
        Me.DGVTareas.Columns.Add(Me.ClTipoActividad)
        Me.DGVTareas.Columns.Add(Me.ClFRealizacion)
        Me.DGVTareas.Columns.Add(Me.ClDuracion)
        Me.DGVTareas.Columns.Add(Me.ClProgreso)
        Me.DGVTareas.Columns.Add(Me.ClComentarios)
        Me.DGVTareas.DataTable = Me.TTareas
        Me.DGVTareas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVTareas.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.DottedBorders
        Me.DGVTareas.DefaultCellStyle.Font = Nothing
        Me.DGVTareas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVTareas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVTareas.EditorValue = Nothing
        Me.DGVTareas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVTareas.Location = New System.Drawing.Point(3, 273)
        Me.DGVTareas.MarkFormAsModified = True
        Me.DGVTareas.Name = "DGVTareas"
        Me.DGVTareas.ReadOnly = False
        Me.DGVTareas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVTareas.RowsDefaultCellStyle.Font = Nothing
        Me.DGVTareas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVTareas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVTareas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVTareas.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SoftBorders
        Me.DGVTareas.RowsEditingCellStyle.Font = Nothing
        Me.DGVTareas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVTareas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVTareas.Size = New System.Drawing.Size(936, 169)
        Me.DGVTareas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVTareas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVTareas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVTareas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVTareas.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.DGVTareas, "Tareas de la oportunidad")
        '
        'ClDescripcion
        '
        Me.ClDescripcion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = "Descripcion"
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(50, Byte)
        Me.ClDescripcion.IsRequired = True
        Me.ClDescripcion.MaxLenght = 1000
        Me.ClDescripcion.Name = "ClDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClDescripcion.SummaryCell = DGVTextBoxCell2
        Me.ClDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción de la tarea"
        Me.ClDescripcion.Width = 192
        '
        'ClPrioridad
        '
        Me.ClPrioridad.ButtonImage = Nothing
        Me.ClPrioridad.ColumnTitle = "Prioridad"
        Me.ClPrioridad.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrioridad.DataBaseField = "Prioridad"
        Me.ClPrioridad.Decimals = CType(0, Byte)
        Me.ClPrioridad.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrioridad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrioridad.DefaultCellStyle.Font = Nothing
        Me.ClPrioridad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrioridad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrioridad.FillWeight = CType(80, Byte)
        Me.ClPrioridad.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPrioridad.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClPrioridad.MinRangeValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClPrioridad.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ClPrioridad.Name = "ClPrioridad"
        DgvNumericCell2.DataValue = New Decimal(CType(0, Long))
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(CType(0, Long))
        DgvNumericCell2.MinValue = New Decimal(CType(0, Long))
        DgvNumericCell2.ShowButton = False
        Me.ClPrioridad.SummaryCell = DgvNumericCell2
        Me.ClPrioridad.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClPrioridad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrioridad.SummaryCellStyle.Font = Nothing
        Me.ClPrioridad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrioridad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrioridad.ToolTipText = "Prioridad (0-100)"
        Me.ClPrioridad.Width = 56
        '
        'ClFCreacion
        '
        Me.ClFCreacion.ButtonImage = Nothing
        Me.ClFCreacion.ColumnTitle = "F Creacion"
        Me.ClFCreacion.DataBaseField = "FechaCreacion"
        Me.ClFCreacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFCreacion.DefaultCellStyle.Font = Nothing
        Me.ClFCreacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFCreacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFCreacion.FillWeight = CType(90, Byte)
        Me.ClFCreacion.IsRequired = True
        Me.ClFCreacion.Name = "ClFCreacion"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClFCreacion.SummaryCell = DGVDatePickerCell1
        Me.ClFCreacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFCreacion.SummaryCellStyle.Font = Nothing
        Me.ClFCreacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFCreacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFCreacion.ToolTipText = "Fecha de creación de la tarea"
        '
        'ClFVto
        '
        Me.ClFVto.ButtonImage = Nothing
        Me.ClFVto.ColumnTitle = "F. Vencimiento"
        Me.ClFVto.DataBaseField = "FechaVencimiento"
        Me.ClFVto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVto.DefaultCellStyle.Font = Nothing
        Me.ClFVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVto.FillWeight = CType(100, Byte)
        Me.ClFVto.Name = "ClFVto"
        DGVDatePickerCell2.DataValue = Nothing
        DGVDatePickerCell2.ShowButton = False
        Me.ClFVto.SummaryCell = DGVDatePickerCell2
        Me.ClFVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFVto.SummaryCellStyle.Font = Nothing
        Me.ClFVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFVto.ToolTipText = "Fecha de vencimiento de la tarea"
        '
        'ClTipoActividad
        '
        Me.ClTipoActividad.ButtonImage = Nothing
        Me.ClTipoActividad.ColumnTitle = "Tipo Actividad"
        Me.ClTipoActividad.ContentType = CType(2, Pribeza.WinForms.DbContentType)
        Me.ClTipoActividad.DataBaseField = "CrmTipoActividad"
        Me.ClTipoActividad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoActividad.DefaultCellStyle.Font = Nothing
        Me.ClTipoActividad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoActividad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoActividad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClTipoActividad.FillWeight = CType(100, Byte)
        Me.ClTipoActividad.IsRequired = True
        Me.ClTipoActividad.Name = "ClTipoActividad"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClTipoActividad.SummaryCell = DGVComboBoxCell1
        Me.ClTipoActividad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTipoActividad.SummaryCellStyle.Font = Nothing
        Me.ClTipoActividad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTipoActividad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTipoActividad.ToolTipText = "Indica el tipo de Actividad que se realiza en la tarea." & Global.Microsoft.VisualBasic.vbCrLf & "Es una tabla a la" & _
            " que puede acceder a través del menú de Maestros --> CRM." & Global.Microsoft.VisualBasic.vbCrLf & "Luego deb" & _
            "e reiniciar esta ventana para visualizar los cambios."
        Me.ClTipoActividad.Width = 130
        '
        'ClFRealizacion
        '
        Me.ClFRealizacion.ButtonImage = Nothing
        Me.ClFRealizacion.ColumnTitle = "F. Realización"
        Me.ClFRealizacion.DataBaseField = "FechaRealizacion"
        Me.ClFRealizacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFRealizacion.DefaultCellStyle.Font = Nothing
        Me.ClFRealizacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFRealizacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFRealizacion.FillWeight = CType(100, Byte)
        Me.ClFRealizacion.Name = "ClFRealizacion"
        DGVDatePickerCell3.DataValue = Nothing
        DGVDatePickerCell3.ShowButton = False
        Me.ClFRealizacion.SummaryCell = DGVDatePickerCell3
        Me.ClFRealizacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFRealizacion.SummaryCellStyle.Font = Nothing
        Me.ClFRealizacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFRealizacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFRealizacion.ToolTipText = "Fecha en la que finalmente se realiza la actividad"
        Me.ClFRealizacion.Width = 96
        '
        'ClDuracion
        '
        Me.ClDuracion.ButtonImage = Nothing
        Me.ClDuracion.ColumnTitle = "Duración (m)"
        Me.ClDuracion.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDuracion.DataBaseField = "Duracion"
        Me.ClDuracion.Decimals = CType(0, Byte)
        Me.ClDuracion.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDuracion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDuracion.DefaultCellStyle.Font = Nothing
        Me.ClDuracion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDuracion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDuracion.FillWeight = CType(100, Byte)
        Me.ClDuracion.MaxRangeValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.ClDuracion.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.ClDuracion.MinRangeValue = New Decimal(CType(0, Long))
        Me.ClDuracion.MinValue = New Decimal(CType(0, Long))
        Me.ClDuracion.Name = "ClDuracion"
        DgvNumericCell3.DataValue = New Decimal(CType(0, Long))
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(CType(0, Long))
        DgvNumericCell3.MinValue = New Decimal(CType(0, Long))
        DgvNumericCell3.ShowButton = False
        Me.ClDuracion.SummaryCell = DgvNumericCell3
        Me.ClDuracion.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDuracion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDuracion.SummaryCellStyle.Font = Nothing
        Me.ClDuracion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDuracion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDuracion.ToolTipText = "Duración de la tarea en minutos"
        Me.ClDuracion.Width = 75
        '
        'ClProgreso
        '
        Me.ClProgreso.ButtonImage = Nothing
        Me.ClProgreso.ColumnTitle = "% Progreso"
        Me.ClProgreso.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClProgreso.DataBaseField = "Progreso"
        Me.ClProgreso.Decimals = CType(0, Byte)
        Me.ClProgreso.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClProgreso.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProgreso.DefaultCellStyle.Font = Nothing
        Me.ClProgreso.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProgreso.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProgreso.FillWeight = CType(100, Byte)
        Me.ClProgreso.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClProgreso.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClProgreso.MinRangeValue = New Decimal(CType(0, Long))
        Me.ClProgreso.MinValue = New Decimal(CType(0, Long))
        Me.ClProgreso.Name = "ClProgreso"
        DgvNumericCell4.DataValue = New Decimal(CType(0, Long))
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(CType(0, Long))
        DgvNumericCell4.MinValue = New Decimal(CType(0, Long))
        DgvNumericCell4.ShowButton = False
        Me.ClProgreso.SummaryCell = DgvNumericCell4
        Me.ClProgreso.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClProgreso.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClProgreso.SummaryCellStyle.Font = Nothing
        Me.ClProgreso.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClProgreso.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClProgreso.ToolTipText = "Porcentaje progreso de la tarea (0-100)"
        Me.ClProgreso.Width = 70
        '
        'ClComentarios
        '
        Me.ClComentarios.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClComentarios.ButtonImage = Nothing
        Me.ClComentarios.ColumnTitle = "Comentarios"
        Me.ClComentarios.DataBaseField = "Comentarios"
        Me.ClComentarios.DataTable = Nothing
        Me.ClComentarios.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentarios.DefaultCellStyle.Font = Nothing
        Me.ClComentarios.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentarios.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentarios.FillWeight = CType(30, Byte)
        Me.ClComentarios.MaxLenght = 1000
        Me.ClComentarios.Name = "ClComentarios"
        Me.ClComentarios.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentarios.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClComentarios.SummaryCell = DGVTextBoxCell3
        Me.ClComentarios.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentarios.SummaryCellStyle.Font = Nothing
        Me.ClComentarios.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentarios.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentarios.ToolTipText = "Texto de escritura libre"
        Me.ClComentarios.Width = 115
        '
        'TTareas
        '
        Me.TTareas.MaxIdLenght = CType(6, Byte)
        Me.TTareas.QuickMaxRegisters = 30
        Me.TTareas.TableName = "CrmTareas"
        '
        'DgvTitleTareas
        '
        Me.DgvTitleTareas.AutoSize = True
        Me.DgvTitleTareas.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitleTareas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitleTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitleTareas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitleTareas.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitleTareas.Location = New System.Drawing.Point(3, 250)
        Me.DgvTitleTareas.Name = "DgvTitleTareas"
        Me.DgvTitleTareas.Size = New System.Drawing.Size(936, 20)
        Me.DgvTitleTareas.TabIndex = 5
        Me.DgvTitleTareas.Text = "Tareas realizadas en esta oportunidad"
        Me.DgvTitleTareas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpObs
        '
        Me.tpObs.BackColor = System.Drawing.SystemColors.Control
        Me.tpObs.Controls.Add(Me.RtbObservaciones)
        Me.tpObs.Location = New System.Drawing.Point(4, 22)
        Me.tpObs.Name = "tpObs"
        Me.tpObs.Padding = New System.Windows.Forms.Padding(3)
        Me.tpObs.Size = New System.Drawing.Size(948, 451)
        Me.tpObs.TabIndex = 1
        Me.tpObs.Text = "Observaciones"
        '
        'RtbObservaciones
        '
        Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbObservaciones.ContextMenu = Nothing
        Me.RtbObservaciones.ContextMenuStrip = Nothing
        Me.RtbObservaciones.CustomColors = New Integer(-1) {}
        Me.RtbObservaciones.DataBaseField = "Observaciones"
        Me.RtbObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.vbCrLf & "\viewkind4\uc1\pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.vbCrLf & "}" & Global.Microsoft.VisualBasic.vbCrLf
        Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.RtbObservaciones.Modified = True
        Me.RtbObservaciones.Name = "RtbObservaciones"
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.vbCrLf & "\viewkind4\uc1\pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.vbCrLf & "}" & Global.Microsoft.VisualBasic.vbCrLf
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(942, 445)
        Me.RtbObservaciones.TabIndex = 1
        Me.RtbObservaciones.TabStop = False
        '
        'TpDocumentacion
        '
        Me.TpDocumentacion.BackColor = System.Drawing.SystemColors.Control
        Me.TpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TpDocumentacion.Name = "TpDocumentacion"
        Me.TpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TpDocumentacion.Size = New System.Drawing.Size(948, 451)
        Me.TpDocumentacion.TabIndex = 2
        Me.TpDocumentacion.Text = "Documentación"
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "CrmOportunidad"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(942, 445)
        Me.DcDocumentos.TabIndex = 1
        '
        'TTipoActividad
        '
        Me.TTipoActividad.MaxIdLenght = CType(3, Byte)
        Me.TTipoActividad.QuickMaxRegisters = 30
        Me.TTipoActividad.TableName = "CrmTipoActividad"
        '
        'TClientesPotenciales
        '
        Me.TClientesPotenciales.MaxIdLenght = CType(6, Byte)
        Me.TClientesPotenciales.QuickMaxRegisters = 30
        Me.TClientesPotenciales.TableName = "ClientesPotenciales"
        '
        'TContactos
        '
        Me.TContactos.MaxIdLenght = CType(6, Byte)
        Me.TContactos.QuickMaxRegisters = 30
        Me.TContactos.TableName = "Contactos"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsDuplicar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(956, 31)
        Me.SecondaryStrip.TabIndex = 5
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsDuplicar
        '
        Me.TsDuplicar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDuplicar.Image = My.Resources.Resources.copy
        Me.TsDuplicar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDuplicar.Name = "TsDuplicar"
        Me.TsDuplicar.Size = New System.Drawing.Size(28, 28)
        Me.TsDuplicar.Text = "Duplicar registro de oportunidad"
        Me.TsDuplicar.ToolTipText = "Duplicar registro de oportunidad"
        '
        'FrmOportunidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(956, 508)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.TcPrincipal)
        Me.DB = Me.TOportunidades
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.txtID
        Me.Name = "FrmOportunidades"
        Me.Text = "Oportunidades"
        Me.Controls.SetChildIndex(Me.TcPrincipal, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.TcPrincipal.ResumeLayout(False)
        Me.tpDatos.ResumeLayout(False)
        Me.TLPPrincipal.ResumeLayout(False)
        Me.TLPPrincipal.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        CType(Me.DGVTareas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpObs.ResumeLayout(False)
        Me.TpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
