Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEntregas
    Inherits FENLEREN.Windows.Components.BaseWindow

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
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell18 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell19 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell20 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell21 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEntregas))
        Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtTelefonos = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtNombreCaja = New FENLEREN.Windows.BaseControls.TextBox
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.DatePicker
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label
        Me.LblCliente = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombrecComercial = New FENLEREN.Windows.BaseControls.Label
        Me.LblTelefonos = New FENLEREN.Windows.BaseControls.Label
        Me.LblMovil = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCliente = New FENLEREN.Windows.BaseControls.TextBox
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
        Me.LblCierre = New FENLEREN.Windows.BaseControls.Label
        Me.LblCaja = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCierre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtCaja = New FENLEREN.Windows.BaseControls.TextBox
        Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label
        Me.LblTipoPago = New FENLEREN.Windows.BaseControls.Label
        Me.CmbTipoPago = New FENLEREN.Windows.BaseControls.ComboBox
        Me.LblNombreCaja = New FENLEREN.Windows.BaseControls.Label
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel
        Me.CmdSearchAsiento = New Pribeza.WinForms.SearchButton
        Me.LblEjercicio = New System.Windows.Forms.Label
        Me.LblAsiento = New System.Windows.Forms.Label
        Me.TxtAsiento = New FENLEREN.Windows.BaseControls.TextBox
        Me.TxtEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblDetalles = New FENLEREN.Windows.BaseControls.DgvTitle
        Me.DgvDetalles = New FENLEREN.Windows.BaseControls.DataGridView
        Me.ClPedido = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClAlbaran = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClFactura = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClRecibo = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClTicket = New Pribeza.WinForms.DGVTextBoxColumn
        Me.ClImporte = New Pribeza.WinForms.DGVNumericColumn
        Me.TDetEntregas = New FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
        Me.TEntregas = New FENLEREN.Data.Movimientos.Tesoreria.Entregas
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row03.SuspendLayout()
        CType(Me.DgvDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = Nothing
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(273, 21)
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(185, 20)
        Me.TxtNombreFiscal.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del cliente que realiza el pago")
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = Nothing
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(464, 21)
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnly = True
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(185, 20)
        Me.TxtNombreComercial.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre comercial del cliente que realiza el pago")
        '
        'TxtTelefonos
        '
        Me.TxtTelefonos.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.DataBaseField = Nothing
        Me.TxtTelefonos.DataBaseValue = ""
        Me.TxtTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelefonos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefonos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefonos.Location = New System.Drawing.Point(655, 21)
        Me.TxtTelefonos.Name = "TxtTelefonos"
        Me.TxtTelefonos.ReadOnly = True
        Me.TxtTelefonos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefonos.RelatedForm = Nothing
        Me.TxtTelefonos.RelatedTable = Nothing
        Me.TxtTelefonos.Size = New System.Drawing.Size(114, 20)
        Me.TxtTelefonos.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtTelefonos, "Teléfono (fijo) de contácto del cliente")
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
        Me.TxtMovil.Location = New System.Drawing.Point(775, 21)
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnly = True
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(116, 20)
        Me.TxtMovil.TabIndex = 14
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono (móvil) de contacto del cliente")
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
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(73, 21)
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(215, 20)
        Me.TxtNombreVendedor.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del vendedor que anoa el pago en el sistema")
        '
        'TxtNombreCaja
        '
        Me.TxtNombreCaja.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.DataBaseField = Nothing
        Me.TxtNombreCaja.DataBaseValue = ""
        Me.TxtNombreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCaja.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCaja.Location = New System.Drawing.Point(354, 21)
        Me.TxtNombreCaja.Name = "TxtNombreCaja"
        Me.TxtNombreCaja.ReadOnly = True
        Me.TxtNombreCaja.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.RelatedForm = Nothing
        Me.TxtNombreCaja.RelatedTable = Nothing
        Me.TxtNombreCaja.Size = New System.Drawing.Size(215, 20)
        Me.TxtNombreCaja.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtNombreCaja, "Descripción de la caja de tesorería donde se anota el pago")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.LblDetalles, 0, 3)
        Me.MainLayout.Controls.Add(Me.DgvDetalles, 0, 4)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(900, 384)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 7
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.LblCliente, 2, 0)
        Me.Row01.Controls.Add(Me.LblNombreFiscal, 3, 0)
        Me.Row01.Controls.Add(Me.LblNombrecComercial, 4, 0)
        Me.Row01.Controls.Add(Me.LblTelefonos, 5, 0)
        Me.Row01.Controls.Add(Me.LblMovil, 6, 0)
        Me.Row01.Controls.Add(Me.TxtCliente, 2, 1)
        Me.Row01.Controls.Add(Me.TxtNombreFiscal, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreComercial, 4, 1)
        Me.Row01.Controls.Add(Me.TxtTelefonos, 5, 1)
        Me.Row01.Controls.Add(Me.TxtMovil, 6, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(894, 44)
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 10
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(84, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Número de acceso a la entrega a cuenta")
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
        Me.TxtFecha.Location = New System.Drawing.Point(93, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.Size = New System.Drawing.Size(94, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha en la que se anotó el pago")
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
        Me.LblCodigo.Size = New System.Drawing.Size(84, 18)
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
        Me.LblFecha.Location = New System.Drawing.Point(93, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(94, 18)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(193, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(74, 18)
        Me.LblCliente.TabIndex = 4
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(273, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(185, 18)
        Me.LblNombreFiscal.TabIndex = 6
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombrecComercial
        '
        Me.LblNombrecComercial.AutoSize = True
        Me.LblNombrecComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombrecComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombrecComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombrecComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombrecComercial.Location = New System.Drawing.Point(464, 0)
        Me.LblNombrecComercial.Name = "LblNombrecComercial"
        Me.LblNombrecComercial.Size = New System.Drawing.Size(185, 18)
        Me.LblNombrecComercial.TabIndex = 8
        Me.LblNombrecComercial.Text = "Nombre Comercial"
        Me.LblNombrecComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(655, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(114, 18)
        Me.LblTelefonos.TabIndex = 10
        Me.LblTelefonos.Text = "Teléfonos"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(775, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(116, 18)
        Me.LblMovil.TabIndex = 13
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCliente.Location = New System.Drawing.Point(193, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnly = True
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "NombreFiscal"
        FieldRelation1.RelatedControl = Me.TxtNombreFiscal
        FieldRelation2.FieldName = "NombreComercial"
        FieldRelation2.RelatedControl = Me.TxtNombreComercial
        FieldRelation3.FieldName = "Telfs"
        FieldRelation3.RelatedControl = Me.TxtTelefonos
        FieldRelation4.FieldName = "Movil"
        FieldRelation4.RelatedControl = Me.TxtMovil
        Me.TxtCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedFields.Add(FieldRelation3)
        Me.TxtCliente.RelatedFields.Add(FieldRelation4)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código del cliente que realiza el pago")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'Row02
        '
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.Row02.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row02.Controls.Add(Me.LblNombreVendedor, 1, 0)
        Me.Row02.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row02.Controls.Add(Me.TxtNombreVendedor, 1, 1)
        Me.Row02.Controls.Add(Me.LblCierre, 6, 0)
        Me.Row02.Controls.Add(Me.LblCaja, 2, 0)
        Me.Row02.Controls.Add(Me.TxtCierre, 6, 1)
        Me.Row02.Controls.Add(Me.TxtCaja, 2, 1)
        Me.Row02.Controls.Add(Me.TxtImporte, 5, 1)
        Me.Row02.Controls.Add(Me.LblImporte, 5, 0)
        Me.Row02.Controls.Add(Me.TxtNombreCaja, 3, 1)
        Me.Row02.Controls.Add(Me.LblTipoPago, 4, 0)
        Me.Row02.Controls.Add(Me.CmbTipoPago, 4, 1)
        Me.Row02.Controls.Add(Me.LblNombreCaja, 3, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 53)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(894, 44)
        Me.Row02.TabIndex = 1
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(3, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(64, 18)
        Me.LblVendedor.TabIndex = 0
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
        Me.LblNombreVendedor.Location = New System.Drawing.Point(73, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(215, 18)
        Me.LblNombreVendedor.TabIndex = 2
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtVendedor.ReadOnly = True
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation5.FieldName = "Nombre"
        FieldRelation5.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation5)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(64, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de vendedor que anota el pago en el sistema")
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'LblCierre
        '
        Me.LblCierre.AutoSize = True
        Me.LblCierre.BackColor = System.Drawing.SystemColors.Control
        Me.LblCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCierre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCierre.Location = New System.Drawing.Point(795, 0)
        Me.LblCierre.Name = "LblCierre"
        Me.LblCierre.Size = New System.Drawing.Size(96, 18)
        Me.LblCierre.TabIndex = 12
        Me.LblCierre.Text = "Cierre Caja"
        Me.LblCierre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCaja
        '
        Me.LblCaja.AutoSize = True
        Me.LblCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCaja.Location = New System.Drawing.Point(294, 0)
        Me.LblCaja.Name = "LblCaja"
        Me.LblCaja.Size = New System.Drawing.Size(54, 18)
        Me.LblCaja.TabIndex = 4
        Me.LblCaja.Text = "Caja"
        Me.LblCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCierre
        '
        Me.TxtCierre.BackColor = System.Drawing.Color.Empty
        Me.TxtCierre.DataBaseField = "CierreCaja"
        Me.TxtCierre.DataBaseValue = ""
        Me.TxtCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCierre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCierre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCierre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCierre.Location = New System.Drawing.Point(795, 21)
        Me.TxtCierre.MaxLength = 10
        Me.TxtCierre.Name = "TxtCierre"
        Me.TxtCierre.ReadOnly = True
        Me.TxtCierre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCierre.RelatedForm = Nothing
        Me.TxtCierre.RelatedTable = Nothing
        Me.TxtCierre.Size = New System.Drawing.Size(96, 20)
        Me.TxtCierre.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtCierre, "Código del cierre de caja donde se ha registrado este pago")
        '
        'TxtCaja
        '
        Me.TxtCaja.AutoFill = True
        Me.TxtCaja.BackColor = System.Drawing.Color.Empty
        Me.TxtCaja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCaja.DataBaseField = "Caja"
        Me.TxtCaja.DataBaseValue = ""
        Me.TxtCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCaja.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCaja.Location = New System.Drawing.Point(294, 21)
        Me.TxtCaja.MaxLength = 2
        Me.TxtCaja.Name = "TxtCaja"
        Me.TxtCaja.ReadOnly = True
        Me.TxtCaja.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation6.FieldName = "Nombre"
        FieldRelation6.RelatedControl = Me.TxtNombreCaja
        Me.TxtCaja.RelatedFields.Add(FieldRelation6)
        Me.TxtCaja.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.TxtCaja.RelatedTable = Me.TCajas
        Me.TxtCaja.Size = New System.Drawing.Size(54, 20)
        Me.TxtCaja.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtCaja, "Código de la caja de tesorería donde se anota el pago")
        '
        'TCajas
        '
        Me.TCajas.MaxIdLenght = CType(2, Byte)
        Me.TCajas.QuickMaxRegisters = CType(30, Short)
        Me.TCajas.TableName = "Cajas"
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
        Me.TxtImporte.Location = New System.Drawing.Point(695, 21)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporte.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporte.Size = New System.Drawing.Size(94, 20)
        Me.TxtImporte.TabIndex = 11
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporte, "Indica el importe total del pago")
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImporte
        '
        Me.LblImporte.AutoSize = True
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(695, 0)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(94, 18)
        Me.LblImporte.TabIndex = 10
        Me.LblImporte.Text = "Importe"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoPago
        '
        Me.LblTipoPago.AutoSize = True
        Me.LblTipoPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPago.Location = New System.Drawing.Point(575, 0)
        Me.LblTipoPago.Name = "LblTipoPago"
        Me.LblTipoPago.Size = New System.Drawing.Size(114, 18)
        Me.LblTipoPago.TabIndex = 8
        Me.LblTipoPago.Text = "Tipo Pago"
        Me.LblTipoPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoPago
        '
        Me.CmbTipoPago.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPago.ContentType = Pribeza.WinForms.DbContentType.Int
        Me.CmbTipoPago.DataBaseField = "TipoPago"
        Me.CmbTipoPago.DataBaseValue = -1
        Me.CmbTipoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoPago.Enabled = False
        Me.CmbTipoPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPago.Items.AddRange(New Object() {"Ninguna", "Efectivo", "Tarjeta", "Talón", "Otros"})
        Me.CmbTipoPago.Location = New System.Drawing.Point(575, 21)
        Me.CmbTipoPago.Name = "CmbTipoPago"
        Me.CmbTipoPago.RelatedForm = Nothing
        Me.CmbTipoPago.Size = New System.Drawing.Size(114, 21)
        Me.CmbTipoPago.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.CmbTipoPago, "Indica el medio por el cuál se ha efectuado el pago")
        '
        'LblNombreCaja
        '
        Me.LblNombreCaja.AutoSize = True
        Me.LblNombreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCaja.Location = New System.Drawing.Point(354, 0)
        Me.LblNombreCaja.Name = "LblNombreCaja"
        Me.LblNombreCaja.Size = New System.Drawing.Size(215, 18)
        Me.LblNombreCaja.TabIndex = 6
        Me.LblNombreCaja.Text = "Descripción"
        Me.LblNombreCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 4
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.Controls.Add(Me.CmdSearchAsiento, 3, 1)
        Me.Row03.Controls.Add(Me.LblEjercicio, 1, 0)
        Me.Row03.Controls.Add(Me.LblAsiento, 2, 0)
        Me.Row03.Controls.Add(Me.TxtAsiento, 2, 1)
        Me.Row03.Controls.Add(Me.TxtEjercicio, 1, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 103)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(894, 44)
        Me.Row03.TabIndex = 4
        '
        'CmdSearchAsiento
        '
        Me.CmdSearchAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAsiento.Image = My.Resources.Resources.FullView
        Me.CmdSearchAsiento.Location = New System.Drawing.Point(871, 20)
        Me.CmdSearchAsiento.Margin = New System.Windows.Forms.Padding(1, 2, 3, 1)
        Me.CmdSearchAsiento.Name = "CmdSearchAsiento"
        Me.CmdSearchAsiento.Size = New System.Drawing.Size(20, 23)
        Me.CmdSearchAsiento.TabIndex = 7
        Me.CmdSearchAsiento.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchAsiento, "Abre el asiento de la entrega.")
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Location = New System.Drawing.Point(673, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(94, 18)
        Me.LblEjercicio.TabIndex = 0
        Me.LblEjercicio.Text = "Ejercicio"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblEjercicio, "Ejercicio del asiento de la entrega")
        '
        'LblAsiento
        '
        Me.LblAsiento.AutoSize = True
        Me.LblAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsiento.Location = New System.Drawing.Point(773, 0)
        Me.LblAsiento.Name = "LblAsiento"
        Me.LblAsiento.Size = New System.Drawing.Size(94, 18)
        Me.LblAsiento.TabIndex = 1
        Me.LblAsiento.Text = "Asiento"
        Me.LblAsiento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblAsiento, "Asiento de la entrega")
        '
        'TxtAsiento
        '
        Me.TxtAsiento.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAsiento.DataBaseField = "Asiento"
        Me.TxtAsiento.DataBaseValue = ""
        Me.TxtAsiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsiento.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAsiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsiento.Location = New System.Drawing.Point(773, 21)
        Me.TxtAsiento.MaxLength = 6
        Me.TxtAsiento.Name = "TxtAsiento"
        Me.TxtAsiento.ReadOnly = True
        Me.TxtAsiento.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtAsiento.RelatedForm = Nothing
        Me.TxtAsiento.RelatedTable = Nothing
        Me.TxtAsiento.Size = New System.Drawing.Size(94, 20)
        Me.TxtAsiento.TabIndex = 3
        Me.TxtAsiento.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtAsiento, "Asiento de la entrega")
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = "Ejercicio"
        Me.TxtEjercicio.DataBaseValue = Nothing
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(673, 21)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Nullable = True
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(94, 20)
        Me.TxtEjercicio.TabIndex = 8
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicio, "Ejercicio en el que se encuentra el Asiento")
        Me.TxtEjercicio.Value = Nothing
        '
        'LblDetalles
        '
        Me.LblDetalles.AutoSize = True
        Me.LblDetalles.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalles.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalles.Location = New System.Drawing.Point(3, 150)
        Me.LblDetalles.Name = "LblDetalles"
        Me.LblDetalles.Size = New System.Drawing.Size(894, 20)
        Me.LblDetalles.TabIndex = 2
        Me.LblDetalles.Text = "Detalles del cobro"
        Me.LblDetalles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvDetalles
        '
        Me.DgvDetalles.AllowUserToAddRows = False
        Me.DgvDetalles.AllowUserToDeleteRows = False
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalles.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalles.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDetalles.Columns.Add(Me.ClPedido)
        Me.DgvDetalles.Columns.Add(Me.ClAlbaran)
        Me.DgvDetalles.Columns.Add(Me.ClFactura)
        Me.DgvDetalles.Columns.Add(Me.ClRecibo)
        Me.DgvDetalles.Columns.Add(Me.ClTicket)
        Me.DgvDetalles.Columns.Add(Me.ClImporte)
        Me.DgvDetalles.DataTable = Me.TDetEntregas
        Me.DgvDetalles.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalles.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvDetalles.DefaultCellStyle.Font = Nothing
        Me.DgvDetalles.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalles.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDetalles.EditorValue = Nothing
        Me.DgvDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalles.Location = New System.Drawing.Point(3, 173)
        Me.DgvDetalles.MarkFormAsModified = True
        Me.DgvDetalles.Name = "DgvDetalles"
        Me.DgvDetalles.ReadOnly = True
        Me.DgvDetalles.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDetalles.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDetalles.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDetalles.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalles.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDetalles.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvDetalles.RowsEditingCellStyle.Font = Nothing
        Me.DgvDetalles.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDetalles.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDetalles.Size = New System.Drawing.Size(894, 208)
        Me.DgvDetalles.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvDetalles.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDetalles.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvDetalles.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDetalles.TabIndex = 3
        '
        'ClPedido
        '
        Me.ClPedido.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClPedido.ButtonImage = Nothing
        Me.ClPedido.ColumnTitle = "Pedido"
        Me.ClPedido.DataBaseField = "Pedido"
        Me.ClPedido.DataTable = Nothing
        Me.ClPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPedido.DefaultCellStyle.Font = Nothing
        Me.ClPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPedido.FillWeight = CType(100, Byte)
        Me.ClPedido.Name = "ClPedido"
        Me.ClPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClPedido.RelatedForm = Nothing
        DGVTextBoxCell17.DataTable = Nothing
        DGVTextBoxCell17.DataValue = ""
        DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell17.ShowButton = False
        Me.ClPedido.SummaryCell = DGVTextBoxCell17
        Me.ClPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPedido.SummaryCellStyle.Font = Nothing
        Me.ClPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPedido.ToolTipText = "Código del pedido que se paga"
        Me.ClPedido.Width = 149
        '
        'ClAlbaran
        '
        Me.ClAlbaran.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClAlbaran.ButtonImage = Nothing
        Me.ClAlbaran.ColumnTitle = "Albarán"
        Me.ClAlbaran.DataBaseField = "Albaran"
        Me.ClAlbaran.DataTable = Nothing
        Me.ClAlbaran.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.DefaultCellStyle.Font = Nothing
        Me.ClAlbaran.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlbaran.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.FillWeight = CType(100, Byte)
        Me.ClAlbaran.Name = "ClAlbaran"
        Me.ClAlbaran.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClAlbaran.RelatedForm = Nothing
        DGVTextBoxCell18.DataTable = Nothing
        DGVTextBoxCell18.DataValue = ""
        DGVTextBoxCell18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell18.ShowButton = False
        Me.ClAlbaran.SummaryCell = DGVTextBoxCell18
        Me.ClAlbaran.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.SummaryCellStyle.Font = Nothing
        Me.ClAlbaran.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlbaran.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlbaran.ToolTipText = "Código del albarán que se paga"
        Me.ClAlbaran.Width = 149
        '
        'ClFactura
        '
        Me.ClFactura.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClFactura.ButtonImage = Nothing
        Me.ClFactura.ColumnTitle = "Factura"
        Me.ClFactura.DataBaseField = "Factura"
        Me.ClFactura.DataTable = Nothing
        Me.ClFactura.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactura.DefaultCellStyle.Font = Nothing
        Me.ClFactura.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactura.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactura.FillWeight = CType(100, Byte)
        Me.ClFactura.Name = "ClFactura"
        Me.ClFactura.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClFactura.RelatedForm = Nothing
        DGVTextBoxCell19.DataTable = Nothing
        DGVTextBoxCell19.DataValue = ""
        DGVTextBoxCell19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell19.ShowButton = False
        Me.ClFactura.SummaryCell = DGVTextBoxCell19
        Me.ClFactura.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFactura.SummaryCellStyle.Font = Nothing
        Me.ClFactura.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFactura.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFactura.ToolTipText = "Código de la factura que se paga"
        Me.ClFactura.Width = 148
        '
        'ClRecibo
        '
        Me.ClRecibo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClRecibo.ButtonImage = Nothing
        Me.ClRecibo.ColumnTitle = "Recibo"
        Me.ClRecibo.DataBaseField = "Recibo"
        Me.ClRecibo.DataTable = Nothing
        Me.ClRecibo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecibo.DefaultCellStyle.Font = Nothing
        Me.ClRecibo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecibo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecibo.FillWeight = CType(100, Byte)
        Me.ClRecibo.Name = "ClRecibo"
        Me.ClRecibo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClRecibo.RelatedForm = Nothing
        DGVTextBoxCell20.DataTable = Nothing
        DGVTextBoxCell20.DataValue = ""
        DGVTextBoxCell20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell20.ShowButton = False
        Me.ClRecibo.SummaryCell = DGVTextBoxCell20
        Me.ClRecibo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecibo.SummaryCellStyle.Font = Nothing
        Me.ClRecibo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecibo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecibo.ToolTipText = "Código del recibo que se paga"
        Me.ClRecibo.Width = 149
        '
        'ClTicket
        '
        Me.ClTicket.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClTicket.ButtonImage = Nothing
        Me.ClTicket.ColumnTitle = "Ticket"
        Me.ClTicket.DataBaseField = "Ticket"
        Me.ClTicket.DataTable = Nothing
        Me.ClTicket.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTicket.DefaultCellStyle.Font = Nothing
        Me.ClTicket.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTicket.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTicket.FillWeight = CType(100, Byte)
        Me.ClTicket.Name = "ClTicket"
        Me.ClTicket.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClTicket.RelatedForm = Nothing
        DGVTextBoxCell21.DataTable = Nothing
        DGVTextBoxCell21.DataValue = ""
        DGVTextBoxCell21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell21.ShowButton = False
        Me.ClTicket.SummaryCell = DGVTextBoxCell21
        Me.ClTicket.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClTicket.SummaryCellStyle.Font = Nothing
        Me.ClTicket.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClTicket.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClTicket.ToolTipText = "Código del ticket que se paga"
        Me.ClTicket.Width = 148
        '
        'ClImporte
        '
        Me.ClImporte.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClImporte.ButtonImage = Nothing
        Me.ClImporte.ColumnTitle = "Importe"
        Me.ClImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClImporte.DataBaseField = "Importe"
        Me.ClImporte.Decimals = CType(2, Byte)
        Me.ClImporte.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.Font = Nothing
        Me.ClImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.FillWeight = CType(100, Byte)
        Me.ClImporte.MaxRangeValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.ClImporte.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.ClImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClImporte.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        Me.ClImporte.Name = "ClImporte"
        Me.ClImporte.ShowSummaryCell = True
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(2, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {1316134911, 2328, 0, -2147483648})
        DgvNumericCell1.ShowButton = False
        Me.ClImporte.SummaryCell = DgvNumericCell1
        Me.ClImporte.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.Font = Nothing
        Me.ClImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClImporte.ToolTipText = "Importe que se anota a los documentos indicados en la linea"
        Me.ClImporte.Width = 149
        '
        'TDetEntregas
        '
        Me.TDetEntregas.MaxIdLenght = CType(10, Byte)
        Me.TDetEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TDetEntregas.TableName = "DetalleEntregas"
        '
        'TEntregas
        '
        Me.TEntregas.MaxIdLenght = CType(10, Byte)
        Me.TEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TEntregas.TableName = "Entregas"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsContabilizar})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(900, 31)
        Me.SecondaryStrip.TabIndex = 10
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsContabilizar
        '
        Me.TsContabilizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsContabilizar.Image = My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(28, 28)
        Me.TsContabilizar.Text = "Contabilizar"
        Me.TsContabilizar.ToolTipText = "Contabilizar Entregas a cuenta"
        '
        'FrmEntregas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(900, 415)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TEntregas
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmEntregas"
        Me.Text = "Entregas a cuenta"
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
        Me.Row03.PerformLayout()
        CType(Me.DgvDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Protected Friend WithEvents TxtFecha As FENLEREN.Windows.BaseControls.DatePicker
    Protected Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblFecha As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCliente As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreFiscal As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombrecComercial As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblTelefonos As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblMovil As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCliente As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreFiscal As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreComercial As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtTelefonos As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtMovil As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblCierre As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents LblCaja As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtCierre As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtCaja As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents TxtImporte As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents LblImporte As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TxtNombreCaja As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents LblTipoPago As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents CmbTipoPago As FENLEREN.Windows.BaseControls.ComboBox
    Protected Friend WithEvents LblNombreCaja As FENLEREN.Windows.BaseControls.Label
    Protected Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Protected Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Protected Friend WithEvents TCajas As FENLEREN.Data.Maestros.Tesoreria.Cajas
    Protected Friend WithEvents LblDetalles As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents DgvDetalles As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents TEntregas As FENLEREN.Data.Movimientos.Tesoreria.Entregas
    Protected Friend WithEvents TDetEntregas As FENLEREN.Data.Movimientos.Tesoreria.DetalleEntregas
    Protected Friend WithEvents ClPedido As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClAlbaran As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClFactura As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClRecibo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClTicket As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClImporte As Pribeza.WinForms.DGVNumericColumn
    Protected Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Protected Friend WithEvents LblEjercicio As System.Windows.Forms.Label
    Protected Friend WithEvents LblAsiento As System.Windows.Forms.Label
    Protected Friend WithEvents TxtAsiento As FENLEREN.Windows.BaseControls.TextBox
    Protected Friend WithEvents CmdSearchAsiento As Pribeza.WinForms.SearchButton
    Protected Friend WithEvents TxtEjercicio As FENLEREN.Windows.BaseControls.NumericTextBox
    Protected Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
End Class
End Namespace
