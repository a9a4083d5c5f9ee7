Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmValesAbono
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
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmValesAbono))
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TxtNombreCliente = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TxtPoblacion = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TxtTelefono = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New Pribeza.WinForms.DatePicker()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTicket = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTicket = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCliente = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.[TextBox]()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDetalleConsumo = New FENLEREN.Windows.BaseControls.Label()
        Me.LstConsumo = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClTicket = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClVendedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImporte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.PnImporteDisponible = New System.Windows.Forms.Panel()
        Me.TxtImpDisponible = New Pribeza.WinForms.NumericTextBox()
        Me.LblImpDisponible = New Pribeza.WinForms.Label()
        Me.PnImporteConsumido = New System.Windows.Forms.Panel()
        Me.TxtImpConsumido = New Pribeza.WinForms.NumericTextBox()
        Me.LblImpConsumido = New Pribeza.WinForms.Label()
        Me.PnImporteEmitido = New System.Windows.Forms.Panel()
        Me.TxtImpEmitido = New Pribeza.WinForms.NumericTextBox()
        Me.LblImpEmitido = New Pribeza.WinForms.Label()
        Me.TVales = New FENLEREN.Data.Movimientos.Tesoreria.Vales()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsPrintNormal = New System.Windows.Forms.ToolStripButton()
        Me.TsOpenCashDrawer = New System.Windows.Forms.ToolStripButton()
        Me.TUsoVales = New FENLEREN.Data.Movimientos.Tesoreria.ValesUso()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.PnImporteDisponible.SuspendLayout()
        Me.PnImporteConsumido.SuspendLayout()
        Me.PnImporteEmitido.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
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
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(393, 22)
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(382, 20)
        Me.TxtNombreVendedor.TabIndex = 9
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
        '
        'TxtNombreCliente
        '
        Me.TxtNombreCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.DataBaseField = Nothing
        Me.TxtNombreCliente.DataBaseValue = ""
        Me.TxtNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCliente.Location = New System.Drawing.Point(83, 22)
        Me.TxtNombreCliente.Name = "TxtNombreCliente"
        Me.TxtNombreCliente.ReadOnly = True
        Me.TxtNombreCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCliente.RelatedForm = Nothing
        Me.TxtNombreCliente.RelatedTable = Nothing
        Me.TxtNombreCliente.Size = New System.Drawing.Size(273, 20)
        Me.TxtNombreCliente.TabIndex = 12
        Me.TxtNombreCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCliente, "Nombre Fiscal del Cliente")
        '
        'TxtPoblacion
        '
        Me.TxtPoblacion.BackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.DataBaseField = Nothing
        Me.TxtPoblacion.DataBaseValue = ""
        Me.TxtPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoblacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPoblacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPoblacion.Location = New System.Drawing.Point(640, 22)
        Me.TxtPoblacion.Name = "TxtPoblacion"
        Me.TxtPoblacion.ReadOnly = True
        Me.TxtPoblacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPoblacion.RelatedForm = Nothing
        Me.TxtPoblacion.RelatedTable = Nothing
        Me.TxtPoblacion.Size = New System.Drawing.Size(135, 20)
        Me.TxtPoblacion.TabIndex = 15
        Me.TxtPoblacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtPoblacion, "Población del Cliente")
        '
        'TxtTelefono
        '
        Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.DataBaseField = Nothing
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(362, 22)
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnly = True
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(133, 20)
        Me.TxtTelefono.TabIndex = 13
        Me.TxtTelefono.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono(s) de contacto del Cliente")
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = Nothing
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(501, 22)
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnly = True
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(133, 20)
        Me.TxtMovil.TabIndex = 14
        Me.TxtMovil.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono Móvil del Cliente")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.LblDetalleConsumo, 0, 2)
        Me.MainLayout.Controls.Add(Me.LstConsumo, 0, 3)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 4)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.MainLayout.Size = New System.Drawing.Size(784, 380)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.LblTicket, 2, 0)
        Me.Row01.Controls.Add(Me.LblVendedor, 3, 0)
        Me.Row01.Controls.Add(Me.LblNombreVendedor, 4, 0)
        Me.Row01.Controls.Add(Me.TxtTicket, 2, 1)
        Me.Row01.Controls.Add(Me.TxtVendedor, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreVendedor, 4, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(778, 47)
        Me.Row01.TabIndex = 0
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = CType(False, Object)
        Me.TxtCodigo.AcceptsTab = CType(False, Object)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 22)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de Abono")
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
        Me.LblCodigo.Size = New System.Drawing.Size(94, 19)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtFecha.Location = New System.Drawing.Point(103, 22)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.Size = New System.Drawing.Size(114, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de Emisión del Abono")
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
        Me.LblFecha.Size = New System.Drawing.Size(114, 19)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha Emisión"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTicket
        '
        Me.LblTicket.AutoSize = True
        Me.LblTicket.BackColor = System.Drawing.SystemColors.Control
        Me.LblTicket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTicket.Location = New System.Drawing.Point(223, 0)
        Me.LblTicket.Name = "LblTicket"
        Me.LblTicket.Size = New System.Drawing.Size(94, 19)
        Me.LblTicket.TabIndex = 4
        Me.LblTicket.Text = "Ticket Origen"
        Me.LblTicket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(323, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(64, 19)
        Me.LblVendedor.TabIndex = 6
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
        Me.LblNombreVendedor.Location = New System.Drawing.Point(393, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(382, 19)
        Me.LblNombreVendedor.TabIndex = 8
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTicket
        '
        Me.TxtTicket.BackColor = System.Drawing.Color.Empty
        Me.TxtTicket.DataBaseField = "TicketOrigen"
        Me.TxtTicket.DataBaseValue = ""
        Me.TxtTicket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTicket.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTicket.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTicket.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTicket.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTicket.Location = New System.Drawing.Point(223, 22)
        Me.TxtTicket.Name = "TxtTicket"
        Me.TxtTicket.ReadOnly = True
        Me.TxtTicket.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTicket.RelatedForm = GetType(FrmTickets)
        Me.TxtTicket.RelatedTable = Nothing
        Me.TxtTicket.Size = New System.Drawing.Size(94, 20)
        Me.TxtTicket.TabIndex = 5
        Me.TxtTicket.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTicket, "Ticket Origen del Abono")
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
        Me.TxtVendedor.Location = New System.Drawing.Point(323, 22)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnly = True
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation1)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(64, 20)
        Me.TxtVendedor.TabIndex = 7
        Me.TxtVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código del Vendedor")
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.TableName = "Vendedores"
        '
        'Row02
        '
        Me.Row02.ColumnCount = 5
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.LblNombreCliente, 1, 0)
        Me.Row02.Controls.Add(Me.LblTelefono, 2, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.TxtNombreCliente, 1, 1)
        Me.Row02.Controls.Add(Me.TxtTelefono, 2, 1)
        Me.Row02.Controls.Add(Me.LblMovil, 3, 0)
        Me.Row02.Controls.Add(Me.LblPoblacion, 4, 0)
        Me.Row02.Controls.Add(Me.TxtMovil, 3, 1)
        Me.Row02.Controls.Add(Me.TxtPoblacion, 4, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 53)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(778, 44)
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
        Me.LblCliente.Size = New System.Drawing.Size(74, 19)
        Me.LblCliente.TabIndex = 10
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCliente
        '
        Me.LblNombreCliente.AutoSize = True
        Me.LblNombreCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCliente.Location = New System.Drawing.Point(83, 0)
        Me.LblNombreCliente.Name = "LblNombreCliente"
        Me.LblNombreCliente.Size = New System.Drawing.Size(273, 19)
        Me.LblNombreCliente.TabIndex = 2
        Me.LblNombreCliente.Text = "Nombre Fiscal"
        Me.LblNombreCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefono.Location = New System.Drawing.Point(362, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(133, 19)
        Me.LblTelefono.TabIndex = 4
        Me.LblTelefono.Text = "Teléfono"
        Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.Location = New System.Drawing.Point(3, 22)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnly = True
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "NombreFiscal"
        FieldRelation2.RelatedControl = Me.TxtNombreCliente
        FieldRelation3.FieldName = "Poblacion"
        FieldRelation3.RelatedControl = Me.TxtPoblacion
        FieldRelation4.FieldName = "Telfs"
        FieldRelation4.RelatedControl = Me.TxtTelefono
        FieldRelation5.FieldName = "Movil"
        FieldRelation5.RelatedControl = Me.TxtMovil
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedFields.Add(FieldRelation3)
        Me.TxtCliente.RelatedFields.Add(FieldRelation4)
        Me.TxtCliente.RelatedFields.Add(FieldRelation5)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 11
        Me.TxtCliente.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Cliente")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.TableName = "Clientes"
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(501, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(133, 19)
        Me.LblMovil.TabIndex = 6
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(640, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(135, 19)
        Me.LblPoblacion.TabIndex = 8
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDetalleConsumo
        '
        Me.LblDetalleConsumo.AutoSize = True
        Me.LblDetalleConsumo.BackColor = System.Drawing.SystemColors.Control
        Me.LblDetalleConsumo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleConsumo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetalleConsumo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDetalleConsumo.Location = New System.Drawing.Point(0, 100)
        Me.LblDetalleConsumo.Margin = New System.Windows.Forms.Padding(0)
        Me.LblDetalleConsumo.Name = "LblDetalleConsumo"
        Me.LblDetalleConsumo.Size = New System.Drawing.Size(784, 20)
        Me.LblDetalleConsumo.TabIndex = 16
        Me.LblDetalleConsumo.Text = "Detalle del Consumo"
        Me.LblDetalleConsumo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstConsumo
        '
        Me.LstConsumo.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.LstConsumo.AllowRemove = False
        Me.LstConsumo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClTicket, Me.ClFecha, Me.ClVendedor, Me.ClNombre, Me.ClImporte})
        Me.LstConsumo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstConsumo.FullRowSelect = True
        Me.LstConsumo.HideSelection = False
        Me.LstConsumo.Location = New System.Drawing.Point(3, 123)
        Me.LstConsumo.MultiSelect = False
        Me.LstConsumo.Name = "LstConsumo"
        Me.LstConsumo.Size = New System.Drawing.Size(778, 180)
        Me.LstConsumo.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstConsumo.TabIndex = 17
        Me.LstConsumo.UseCompatibleStateImageBehavior = False
        Me.LstConsumo.View = System.Windows.Forms.View.Details
        Me.LstConsumo.SetHeaderToolTip(Me.ClTicket, "")
        Me.LstConsumo.SetSortDataType(Me.ClTicket, "String")
        Me.ClTicket.Text = "Nº Ticket"
        Me.ClTicket.Width = 106
        Me.LstConsumo.SetHeaderToolTip(Me.ClFecha, "")
        Me.LstConsumo.SetSortDataType(Me.ClFecha, "String")
        Me.ClFecha.Text = "Fecha"
        Me.ClFecha.Width = 81
        Me.LstConsumo.SetHeaderToolTip(Me.ClVendedor, "")
        Me.LstConsumo.SetSortDataType(Me.ClVendedor, "String")
        Me.ClVendedor.Text = "Vendedor"
        Me.ClVendedor.Width = 85
        Me.LstConsumo.SetHeaderToolTip(Me.ClNombre, "")
        Me.LstConsumo.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Nombre"
        Me.ClNombre.Width = 324
        Me.LstConsumo.SetHeaderToolTip(Me.ClImporte, "")
        Me.LstConsumo.SetSortDataType(Me.ClImporte, "String")
        Me.ClImporte.Text = "Importe"
        Me.ClImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClImporte.Width = 104
        '
        'Row03
        '
        Me.Row03.ColumnCount = 4
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.Row03.Controls.Add(Me.PnImporteDisponible, 3, 0)
        Me.Row03.Controls.Add(Me.PnImporteConsumido, 2, 0)
        Me.Row03.Controls.Add(Me.PnImporteEmitido, 1, 0)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 309)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 1
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.Row03.Size = New System.Drawing.Size(778, 68)
        Me.Row03.TabIndex = 18
        '
        'PnImporteDisponible
        '
        Me.PnImporteDisponible.BackColor = System.Drawing.Color.Green
        Me.PnImporteDisponible.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnImporteDisponible.Controls.Add(Me.TxtImpDisponible)
        Me.PnImporteDisponible.Controls.Add(Me.LblImpDisponible)
        Me.PnImporteDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnImporteDisponible.Location = New System.Drawing.Point(588, 0)
        Me.PnImporteDisponible.Margin = New System.Windows.Forms.Padding(0)
        Me.PnImporteDisponible.Name = "PnImporteDisponible"
        Me.PnImporteDisponible.Size = New System.Drawing.Size(190, 68)
        Me.PnImporteDisponible.TabIndex = 2
        '
        'TxtImpDisponible
        '
        Me.TxtImpDisponible.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtImpDisponible.BackColor = System.Drawing.Color.Empty
        Me.TxtImpDisponible.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtImpDisponible.DataBaseField = ""
        Me.TxtImpDisponible.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpDisponible.Decimals = CType(2, Byte)
        Me.TxtImpDisponible.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpDisponible.ForeColor = System.Drawing.Color.White
        Me.TxtImpDisponible.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImpDisponible.Location = New System.Drawing.Point(8, 32)
        Me.TxtImpDisponible.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImpDisponible.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImpDisponible.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDisponible.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDisponible.Name = "TxtImpDisponible"
        Me.TxtImpDisponible.ReadOnly = True
        Me.TxtImpDisponible.ReadOnlyBackColor = System.Drawing.Color.Green
        Me.TxtImpDisponible.Size = New System.Drawing.Size(170, 25)
        Me.TxtImpDisponible.TabIndex = 24
        Me.TxtImpDisponible.Text = "0,00"
        Me.TxtImpDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDisponible, "Importe Disponible")
        Me.TxtImpDisponible.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpDisponible
        '
        Me.LblImpDisponible.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblImpDisponible.BackColor = System.Drawing.Color.Green
        Me.LblImpDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpDisponible.ForeColor = System.Drawing.Color.White
        Me.LblImpDisponible.Location = New System.Drawing.Point(3, 2)
        Me.LblImpDisponible.Name = "LblImpDisponible"
        Me.LblImpDisponible.Size = New System.Drawing.Size(180, 29)
        Me.LblImpDisponible.TabIndex = 23
        Me.LblImpDisponible.Text = "Importe Disponible"
        Me.LblImpDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblImpDisponible, "Importe Disponible")
        '
        'PnImporteConsumido
        '
        Me.PnImporteConsumido.BackColor = System.Drawing.Color.MidnightBlue
        Me.PnImporteConsumido.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnImporteConsumido.Controls.Add(Me.TxtImpConsumido)
        Me.PnImporteConsumido.Controls.Add(Me.LblImpConsumido)
        Me.PnImporteConsumido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnImporteConsumido.Location = New System.Drawing.Point(398, 0)
        Me.PnImporteConsumido.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PnImporteConsumido.Name = "PnImporteConsumido"
        Me.PnImporteConsumido.Size = New System.Drawing.Size(187, 68)
        Me.PnImporteConsumido.TabIndex = 1
        '
        'TxtImpConsumido
        '
        Me.TxtImpConsumido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtImpConsumido.BackColor = System.Drawing.Color.Empty
        Me.TxtImpConsumido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtImpConsumido.DataBaseField = "Pagado"
        Me.TxtImpConsumido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpConsumido.Decimals = CType(2, Byte)
        Me.TxtImpConsumido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpConsumido.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpConsumido.ForeColor = System.Drawing.Color.White
        Me.TxtImpConsumido.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImpConsumido.Location = New System.Drawing.Point(8, 32)
        Me.TxtImpConsumido.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImpConsumido.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImpConsumido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpConsumido.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpConsumido.Name = "TxtImpConsumido"
        Me.TxtImpConsumido.ReadOnly = True
        Me.TxtImpConsumido.ReadOnlyBackColor = System.Drawing.Color.MidnightBlue
        Me.TxtImpConsumido.Size = New System.Drawing.Size(167, 25)
        Me.TxtImpConsumido.TabIndex = 22
        Me.TxtImpConsumido.Text = "0,00"
        Me.TxtImpConsumido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpConsumido, "Importe Consumido")
        Me.TxtImpConsumido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpConsumido
        '
        Me.LblImpConsumido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblImpConsumido.BackColor = System.Drawing.Color.MidnightBlue
        Me.LblImpConsumido.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpConsumido.ForeColor = System.Drawing.Color.White
        Me.LblImpConsumido.Location = New System.Drawing.Point(3, 2)
        Me.LblImpConsumido.Name = "LblImpConsumido"
        Me.LblImpConsumido.Size = New System.Drawing.Size(177, 29)
        Me.LblImpConsumido.TabIndex = 21
        Me.LblImpConsumido.Text = "Importe Consumido"
        Me.LblImpConsumido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblImpConsumido, "Importe Consumido")
        '
        'PnImporteEmitido
        '
        Me.PnImporteEmitido.BackColor = System.Drawing.Color.Purple
        Me.PnImporteEmitido.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnImporteEmitido.Controls.Add(Me.TxtImpEmitido)
        Me.PnImporteEmitido.Controls.Add(Me.LblImpEmitido)
        Me.PnImporteEmitido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnImporteEmitido.Location = New System.Drawing.Point(208, 0)
        Me.PnImporteEmitido.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PnImporteEmitido.Name = "PnImporteEmitido"
        Me.PnImporteEmitido.Size = New System.Drawing.Size(187, 68)
        Me.PnImporteEmitido.TabIndex = 0
        '
        'TxtImpEmitido
        '
        Me.TxtImpEmitido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtImpEmitido.BackColor = System.Drawing.Color.Purple
        Me.TxtImpEmitido.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtImpEmitido.DataBaseField = "Importe"
        Me.TxtImpEmitido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpEmitido.Decimals = CType(2, Byte)
        Me.TxtImpEmitido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpEmitido.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpEmitido.ForeColor = System.Drawing.Color.White
        Me.TxtImpEmitido.ForeColorSpecial = System.Drawing.Color.Red
        Me.TxtImpEmitido.Location = New System.Drawing.Point(8, 32)
        Me.TxtImpEmitido.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImpEmitido.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtImpEmitido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpEmitido.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpEmitido.Name = "TxtImpEmitido"
        Me.TxtImpEmitido.ReadOnly = True
        Me.TxtImpEmitido.ReadOnlyBackColor = System.Drawing.Color.Purple
        Me.TxtImpEmitido.Size = New System.Drawing.Size(167, 25)
        Me.TxtImpEmitido.TabIndex = 20
        Me.TxtImpEmitido.Text = "0,00"
        Me.TxtImpEmitido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpEmitido, "Importe Emitido")
        Me.TxtImpEmitido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpEmitido
        '
        Me.LblImpEmitido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblImpEmitido.BackColor = System.Drawing.Color.Purple
        Me.LblImpEmitido.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImpEmitido.ForeColor = System.Drawing.Color.White
        Me.LblImpEmitido.Location = New System.Drawing.Point(3, 2)
        Me.LblImpEmitido.Name = "LblImpEmitido"
        Me.LblImpEmitido.Size = New System.Drawing.Size(177, 29)
        Me.LblImpEmitido.TabIndex = 19
        Me.LblImpEmitido.Text = "Importe Emitido"
        Me.LblImpEmitido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblImpEmitido, "Importe Emitido")
        '
        'TVales
        '
        Me.TVales.MaxIdLenght = CType(10, Byte)
        Me.TVales.TableName = "ValesAbono"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsPrintNormal, Me.TsOpenCashDrawer})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 39)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(784, 39)
        Me.SecondaryStrip.TabIndex = 6
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'TsPrintNormal
        '
        Me.TsPrintNormal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintNormal.Image = My.Resources.Resources.PrintReceipt
        Me.TsPrintNormal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintNormal.Name = "TsPrintNormal"
        Me.TsPrintNormal.Size = New System.Drawing.Size(36, 36)
        Me.TsPrintNormal.Text = "Imprimir Ticket"
        Me.TsPrintNormal.ToolTipText = "Imprimir Ticket (F8)"
        '
        'TsOpenCashDrawer
        '
        Me.TsOpenCashDrawer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsOpenCashDrawer.Image = My.Resources.Resources.Cajon
        Me.TsOpenCashDrawer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsOpenCashDrawer.Name = "TsOpenCashDrawer"
        Me.TsOpenCashDrawer.Size = New System.Drawing.Size(36, 36)
        Me.TsOpenCashDrawer.Text = "Abrir Cajón portamonedas"
        '
        'TUsoVales
        '
        Me.TUsoVales.MaxIdLenght = CType(10, Byte)
        Me.TUsoVales.TableName = "ValesUso"
        '
        'FrmValesAbono
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 411)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TVales
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmValesAbono"
        Me.Text = "Vales de Abono"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.PnImporteDisponible.ResumeLayout(False)
        Me.PnImporteDisponible.PerformLayout()
        Me.PnImporteConsumido.ResumeLayout(False)
        Me.PnImporteConsumido.PerformLayout()
        Me.PnImporteEmitido.ResumeLayout(False)
        Me.PnImporteEmitido.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtFecha As Pribeza.WinForms.DatePicker
    Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTicket As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTicket As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCliente As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTelefono As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCliente As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTelefono As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblImpDisponible As Pribeza.WinForms.Label
    Friend WithEvents LblDetalleConsumo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LstConsumo As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents TxtImpDisponible As Pribeza.WinForms.NumericTextBox
    Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnImporteDisponible As System.Windows.Forms.Panel
    Friend WithEvents PnImporteConsumido As System.Windows.Forms.Panel
    Friend WithEvents TxtImpConsumido As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblImpConsumido As Pribeza.WinForms.Label
    Friend WithEvents PnImporteEmitido As System.Windows.Forms.Panel
    Friend WithEvents TxtImpEmitido As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblImpEmitido As Pribeza.WinForms.Label
    Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPoblacion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TVales As FENLEREN.Data.Movimientos.Tesoreria.Vales
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsPrintNormal As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsOpenCashDrawer As System.Windows.Forms.ToolStripButton
    Friend WithEvents TUsoVales As FENLEREN.Data.Movimientos.Tesoreria.ValesUso
    Friend WithEvents ClTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClVendedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImporte As System.Windows.Forms.ColumnHeader
End Class


End Namespace
