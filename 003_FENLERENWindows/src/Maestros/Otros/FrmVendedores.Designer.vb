Namespace Maestros.Otros
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVendedores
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
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim RadioBoxGroupItem1 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem2 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem3 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVendedores))
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.ClNombreRuta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TxtNombreAlmacneAutoventa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmacenPreventa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreCajaTesoreria = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LayOutGenereal = New System.Windows.Forms.TableLayoutPanel()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkBlq = New Pribeza.WinForms.CheckBox()
        Me.LblEmail = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.Lblpoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTlf = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTlf = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNIF = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNIF = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.DgvTitle1 = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.RtbObservaciones = New Pribeza.WinForms.RichTextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpGeneral = New System.Windows.Forms.TabPage()
        Me.TbpPdas = New System.Windows.Forms.TabPage()
        Me.LblRutas = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvRutas = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClRuta = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.TRutas = New FENLEREN.Data.Maestros.Otros.Rutas()
        Me.TRutasPorVendedor = New FENLEREN.Data.Maestros.Otros.RutasPorVendedor()
        Me.GbBloqueoDtos = New Pribeza.WinForms.RadioBoxGroup()
        Me.GbOpcionesPDA = New System.Windows.Forms.GroupBox()
        Me.ChkBloqueoPickingAbonos = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoPickingCompra = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoPickingVenta = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoPreVenta = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoAutoVenta = New Pribeza.WinForms.CheckBox()
        Me.ChkNuevosClientes = New Pribeza.WinForms.CheckBox()
        Me.ChkTraspasosAlmacen = New Pribeza.WinForms.CheckBox()
        Me.ChkPropuestasDevolucion = New Pribeza.WinForms.CheckBox()
        Me.ChkPedidosProvisionales = New Pribeza.WinForms.CheckBox()
        Me.ChkModificaPVP = New Pribeza.WinForms.CheckBox()
        Me.ChkRotutaStock = New Pribeza.WinForms.CheckBox()
        Me.ChkBloqueoPDA = New Pribeza.WinForms.CheckBox()
        Me.TlpDispositivosMoviles = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtAlmacenAutoventa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.CmdSearchAlmacenAutoventa = New Pribeza.WinForms.SearchButton()
        Me.LblAlmacenAutoventa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmacneAutoventa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmacenPreventa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmacenPreventa = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCajaTesoreria = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCajaTesoreria = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPasswordPDA = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAlmacenPreventa = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCajaTesoreria = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas()
        Me.TxtPasswordPDA = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdSearchAlmacenPreventa = New Pribeza.WinForms.SearchButton()
        Me.CmdSearchCajaTesoreria = New Pribeza.WinForms.SearchButton()
        Me.TpbDocumentos = New System.Windows.Forms.TabPage()
        Me.DocumentControl1 = New FENLEREN.Windows.BaseControls.DocumentControl()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayOutGenereal.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpGeneral.SuspendLayout()
        Me.TbpPdas.SuspendLayout()
        CType(Me.DgvRutas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbOpcionesPDA.SuspendLayout()
        Me.TlpDispositivosMoviles.SuspendLayout()
        Me.TpbDocumentos.SuspendLayout()
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClNombreRuta
        '
        Me.ClNombreRuta.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
        Me.ClNombreRuta.ButtonImage = Nothing
        Me.ClNombreRuta.ColumnTitle = "Descripción"
        Me.ClNombreRuta.DataBaseField = Nothing
        Me.ClNombreRuta.DataTable = Nothing
        Me.ClNombreRuta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreRuta.DefaultCellStyle.Font = Nothing
        Me.ClNombreRuta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreRuta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreRuta.FillWeight = CType(100, Byte)
        Me.ClNombreRuta.Name = "ClNombreRuta"
        Me.ClNombreRuta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreRuta.ReadOnly = True
        Me.ClNombreRuta.RelatedForm = Nothing
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClNombreRuta.SummaryCell = DgvTextBoxCell1
        Me.ClNombreRuta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreRuta.SummaryCellStyle.Font = Nothing
        Me.ClNombreRuta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreRuta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreRuta.ToolTipText = "Descripción de la ruta seleccionada"
        Me.ClNombreRuta.Width = 255
        '
        'TxtNombreAlmacneAutoventa
        '
        Me.TxtNombreAlmacneAutoventa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmacneAutoventa.DataBaseField = Nothing
        Me.TxtNombreAlmacneAutoventa.DataBaseValue = ""
        Me.TxtNombreAlmacneAutoventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmacneAutoventa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmacneAutoventa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmacneAutoventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmacneAutoventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmacneAutoventa.Location = New System.Drawing.Point(107, 38)
        Me.TxtNombreAlmacneAutoventa.Name = "TxtNombreAlmacneAutoventa"
        Me.TxtNombreAlmacneAutoventa.ReadOnly = True
        Me.TxtNombreAlmacneAutoventa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmacneAutoventa.RelatedForm = Nothing
        Me.TxtNombreAlmacneAutoventa.RelatedTable = Nothing
        Me.TxtNombreAlmacneAutoventa.Size = New System.Drawing.Size(184, 20)
        Me.TxtNombreAlmacneAutoventa.TabIndex = 4
        Me.TxtNombreAlmacneAutoventa.TabStop = False
        '
        'TxtNombreAlmacenPreventa
        '
        Me.TxtNombreAlmacenPreventa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmacenPreventa.DataBaseField = Nothing
        Me.TxtNombreAlmacenPreventa.DataBaseValue = ""
        Me.TxtNombreAlmacenPreventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmacenPreventa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmacenPreventa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmacenPreventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmacenPreventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmacenPreventa.Location = New System.Drawing.Point(401, 38)
        Me.TxtNombreAlmacenPreventa.Name = "TxtNombreAlmacenPreventa"
        Me.TxtNombreAlmacenPreventa.ReadOnly = True
        Me.TxtNombreAlmacenPreventa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmacenPreventa.RelatedForm = Nothing
        Me.TxtNombreAlmacenPreventa.RelatedTable = Nothing
        Me.TxtNombreAlmacenPreventa.Size = New System.Drawing.Size(184, 20)
        Me.TxtNombreAlmacenPreventa.TabIndex = 9
        Me.TxtNombreAlmacenPreventa.TabStop = False
        '
        'TxtNombreCajaTesoreria
        '
        Me.TxtNombreCajaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCajaTesoreria.DataBaseField = Nothing
        Me.TxtNombreCajaTesoreria.DataBaseValue = ""
        Me.TxtNombreCajaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCajaTesoreria.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCajaTesoreria.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCajaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCajaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCajaTesoreria.Location = New System.Drawing.Point(695, 38)
        Me.TxtNombreCajaTesoreria.Name = "TxtNombreCajaTesoreria"
        Me.TxtNombreCajaTesoreria.ReadOnly = True
        Me.TxtNombreCajaTesoreria.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCajaTesoreria.RelatedForm = Nothing
        Me.TxtNombreCajaTesoreria.RelatedTable = Nothing
        Me.TxtNombreCajaTesoreria.Size = New System.Drawing.Size(184, 20)
        Me.TxtNombreCajaTesoreria.TabIndex = 14
        Me.TxtNombreCajaTesoreria.TabStop = False
        '
        'LayOutGenereal
        '
        Me.LayOutGenereal.ColumnCount = 1
        Me.LayOutGenereal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayOutGenereal.Controls.Add(Me.Row02, 0, 1)
        Me.LayOutGenereal.Controls.Add(Me.Row01, 0, 0)
        Me.LayOutGenereal.Controls.Add(Me.DgvTitle1, 0, 2)
        Me.LayOutGenereal.Controls.Add(Me.RtbObservaciones, 0, 3)
        Me.LayOutGenereal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayOutGenereal.Location = New System.Drawing.Point(3, 3)
        Me.LayOutGenereal.Name = "LayOutGenereal"
        Me.LayOutGenereal.RowCount = 4
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LayOutGenereal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.LayOutGenereal.Size = New System.Drawing.Size(1032, 405)
        Me.LayOutGenereal.TabIndex = 1
        '
        'Row02
        '
        Me.Row02.ColumnCount = 7
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.73563!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.98851!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.68966!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.58621!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row02.Controls.Add(Me.ChkBlq, 6, 1)
        Me.Row02.Controls.Add(Me.LblEmail, 5, 0)
        Me.Row02.Controls.Add(Me.TxtEmail, 5, 1)
        Me.Row02.Controls.Add(Me.LblCP, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCP, 0, 1)
        Me.Row02.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row02.Controls.Add(Me.Lblpoblacion, 2, 0)
        Me.Row02.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row02.Controls.Add(Me.TxtTlf, 4, 1)
        Me.Row02.Controls.Add(Me.LblTlf, 4, 0)
        Me.Row02.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row02.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 45)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1032, 45)
        Me.Row02.TabIndex = 1
        '
        'ChkBlq
        '
        Me.ChkBlq.AutoSize = True
        Me.ChkBlq.DataBaseField = "Bloqueado"
        Me.ChkBlq.DataBaseValue = CType(False, Object)
        Me.ChkBlq.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChkBlq.Location = New System.Drawing.Point(921, 21)
        Me.ChkBlq.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBlq.Name = "ChkBlq"
        Me.ChkBlq.Size = New System.Drawing.Size(108, 17)
        Me.ChkBlq.TabIndex = 16
        Me.ChkBlq.TabStop = False
        Me.ChkBlq.Text = "¿Bloqueado?"
        Me.MainToolTip.SetToolTip(Me.ChkBlq, "Si marca este check, el vendedor no podrá ser usado en nuevos movimientos")
        Me.ChkBlq.UseVisualStyleBackColor = True
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(689, 3)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(219, 15)
        Me.LblEmail.TabIndex = 9
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(689, 21)
        Me.TxtEmail.MaxLength = 50
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(219, 20)
        Me.TxtEmail.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de E-Mail del Vendedor")
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(3, 3)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(64, 15)
        Me.LblCP.TabIndex = 0
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCP
        '
        Me.TxtCP.BackColor = System.Drawing.Color.Empty
        Me.TxtCP.DataBaseField = "CP"
        Me.TxtCP.DataBaseValue = ""
        Me.TxtCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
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
        Me.MainToolTip.SetToolTip(Me.TxtCP, "C.P. del Vendedor")
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Me.TxtCP
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        '
        'Lblpoblacion
        '
        Me.Lblpoblacion.AutoSize = True
        Me.Lblpoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.Lblpoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lblpoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblpoblacion.Location = New System.Drawing.Point(97, 3)
        Me.Lblpoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Lblpoblacion.Name = "Lblpoblacion"
        Me.Lblpoblacion.Size = New System.Drawing.Size(229, 15)
        Me.Lblpoblacion.TabIndex = 3
        Me.Lblpoblacion.Text = "Población"
        Me.Lblpoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(332, 3)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(182, 15)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTlf
        '
        Me.TxtTlf.BackColor = System.Drawing.Color.Empty
        Me.TxtTlf.DataBaseField = "Telefono"
        Me.TxtTlf.DataBaseValue = ""
        Me.TxtTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTlf.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTlf.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTlf.Location = New System.Drawing.Point(520, 21)
        Me.TxtTlf.MaxLength = 25
        Me.TxtTlf.Name = "TxtTlf"
        Me.TxtTlf.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.RelatedForm = Nothing
        Me.TxtTlf.RelatedTable = Nothing
        Me.TxtTlf.Size = New System.Drawing.Size(163, 20)
        Me.TxtTlf.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtTlf, "Número de Teléfono del Vendedor")
        '
        'LblTlf
        '
        Me.LblTlf.AutoSize = True
        Me.LblTlf.BackColor = System.Drawing.SystemColors.Control
        Me.LblTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTlf.Location = New System.Drawing.Point(520, 3)
        Me.LblTlf.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTlf.Name = "LblTlf"
        Me.LblTlf.Size = New System.Drawing.Size(163, 15)
        Me.LblTlf.TabIndex = 7
        Me.LblTlf.Text = "Teléfono"
        Me.LblTlf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(229, 21)
        Me.CmbPoblacion.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población de Vendedor")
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
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Location = New System.Drawing.Point(332, 21)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(182, 21)
        Me.CmbProvincia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del Vendedor")
        '
        'Row01
        '
        Me.Row01.ColumnCount = 4
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.5!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.5!))
        Me.Row01.Controls.Add(Me.LblNIF, 1, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblDomicilio, 3, 0)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.TxtNIF, 1, 1)
        Me.Row01.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row01.Controls.Add(Me.TxtNombre, 2, 1)
        Me.Row01.Controls.Add(Me.TxtDomicilio, 3, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1032, 45)
        Me.Row01.TabIndex = 0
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
        Me.LblNIF.Size = New System.Drawing.Size(134, 15)
        Me.LblNIF.TabIndex = 2
        Me.LblNIF.Text = "NIF"
        Me.LblNIF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = CType(False, Object)
        Me.IdTxt.AcceptsTab = CType(False, Object)
        Me.IdTxt.AutoCompleteCustomSource = CType(False, Object)
        Me.IdTxt.AutoCompleteMode = CType(False, Object)
        Me.IdTxt.AutoCompleteSource = CType(False, Object)
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = CType(False, Object)
        Me.IdTxt.Location = New System.Drawing.Point(3, 21)
        Me.IdTxt.MaxLength = 3
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = CType(False, Object)
        Me.IdTxt.Size = New System.Drawing.Size(74, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de Vendedor")
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(592, 3)
        Me.LblDomicilio.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(437, 15)
        Me.LblDomicilio.TabIndex = 6
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'TxtNIF
        '
        Me.TxtNIF.BackColor = System.Drawing.Color.Empty
        Me.TxtNIF.DataBaseField = "NIF"
        Me.TxtNIF.DataBaseValue = ""
        Me.TxtNIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNIF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNIF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNIF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNIF.Location = New System.Drawing.Point(83, 21)
        Me.TxtNIF.MaxLength = 15
        Me.TxtNIF.Name = "TxtNIF"
        Me.TxtNIF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNIF.RelatedForm = Nothing
        Me.TxtNIF.RelatedTable = Nothing
        Me.TxtNIF.Size = New System.Drawing.Size(134, 20)
        Me.TxtNIF.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNIF, "NIF del Vendedor")
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(223, 3)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(363, 15)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(223, 21)
        Me.TxtNombre.MaxLength = 100
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(363, 20)
        Me.TxtNombre.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Vendedor")
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "Domicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(592, 21)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(437, 20)
        Me.TxtDomicilio.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio del Vendedor")
        '
        'DgvTitle1
        '
        Me.DgvTitle1.AutoSize = True
        Me.DgvTitle1.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitle1.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitle1.Location = New System.Drawing.Point(3, 92)
        Me.DgvTitle1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.DgvTitle1.Name = "DgvTitle1"
        Me.DgvTitle1.Size = New System.Drawing.Size(1026, 18)
        Me.DgvTitle1.TabIndex = 2
        Me.DgvTitle1.Text = "Observaciones"
        Me.DgvTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RtbObservaciones
        '
        Me.RtbObservaciones.BackColor = System.Drawing.SystemColors.Window
        Me.RtbObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbObservaciones.ContextMenu = Nothing
        Me.RtbObservaciones.ContextMenuStrip = Nothing
        Me.RtbObservaciones.CustomColors = New Integer(-1) {}
        Me.RtbObservaciones.DataBaseField = "Observaciones"
        Me.RtbObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbObservaciones.Location = New System.Drawing.Point(3, 113)
        Me.RtbObservaciones.Modified = True
        Me.RtbObservaciones.Name = "RtbObservaciones"
        Me.RtbObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang3082\f0\fs17 RichTextBox1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RtbObservaciones.ShowAddObjectButton = False
        Me.RtbObservaciones.Size = New System.Drawing.Size(1026, 289)
        Me.RtbObservaciones.TabIndex = 3
        Me.RtbObservaciones.TabStop = False
        '
        'TVendedores
        '
        Me.TVendedores.EnsureUpdate = True
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpGeneral)
        Me.MainTabControl.Controls.Add(Me.TbpPdas)
        Me.MainTabControl.Controls.Add(Me.TpbDocumentos)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1046, 437)
        Me.MainTabControl.TabIndex = 2
        '
        'TbpGeneral
        '
        Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.TbpGeneral.Controls.Add(Me.LayOutGenereal)
        Me.TbpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TbpGeneral.Name = "TbpGeneral"
        Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpGeneral.Size = New System.Drawing.Size(1038, 411)
        Me.TbpGeneral.TabIndex = 0
        Me.TbpGeneral.Text = "General"
        '
        'TbpPdas
        '
        Me.TbpPdas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpPdas.Controls.Add(Me.LblRutas)
        Me.TbpPdas.Controls.Add(Me.DgvRutas)
        Me.TbpPdas.Controls.Add(Me.GbBloqueoDtos)
        Me.TbpPdas.Controls.Add(Me.GbOpcionesPDA)
        Me.TbpPdas.Controls.Add(Me.TlpDispositivosMoviles)
        Me.TbpPdas.Location = New System.Drawing.Point(4, 22)
        Me.TbpPdas.Name = "TbpPdas"
        Me.TbpPdas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpPdas.Size = New System.Drawing.Size(1038, 411)
        Me.TbpPdas.TabIndex = 2
        Me.TbpPdas.Text = "Dispositivos Móviles"
        '
        'LblRutas
        '
        Me.LblRutas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRutas.BackColor = System.Drawing.Color.LightGreen
        Me.LblRutas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblRutas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRutas.ForeColor = System.Drawing.Color.Navy
        Me.LblRutas.Location = New System.Drawing.Point(6, 78)
        Me.LblRutas.Name = "LblRutas"
        Me.LblRutas.Size = New System.Drawing.Size(357, 20)
        Me.LblRutas.TabIndex = 4
        Me.LblRutas.Text = "Rutas asignadas al vendedor"
        Me.LblRutas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvRutas
        '
        Me.DgvRutas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvRutas.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Cell
        Me.DgvRutas.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvRutas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvRutas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvRutas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvRutas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvRutas.Columns.Add(Me.ClRuta)
        Me.DgvRutas.Columns.Add(Me.ClNombreRuta)
        Me.DgvRutas.DataTable = Me.TRutasPorVendedor
        Me.DgvRutas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvRutas.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Cell
        Me.DgvRutas.DefaultCellStyle.Font = Nothing
        Me.DgvRutas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvRutas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvRutas.EditorValue = Nothing
        Me.DgvRutas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvRutas.Location = New System.Drawing.Point(6, 101)
        Me.DgvRutas.MarkFormAsModified = True
        Me.DgvRutas.Name = "DgvRutas"
        Me.DgvRutas.ReadOnly = False
        Me.DgvRutas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvRutas.RowsDefaultCellStyle.Font = Nothing
        Me.DgvRutas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvRutas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvRutas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvRutas.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Row
        Me.DgvRutas.RowsEditingCellStyle.Font = Nothing
        Me.DgvRutas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvRutas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvRutas.Size = New System.Drawing.Size(357, 137)
        Me.DgvRutas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvRutas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvRutas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvRutas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvRutas.TabIndex = 3
        '
        'ClRuta
        '
        Me.ClRuta.AutoFill = True
        Me.ClRuta.ButtonImage = My.Resources.Resources.Magnify
        Me.ClRuta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClRuta.ColumnTitle = "Ruta"
        Me.ClRuta.DataBaseField = "Ruta"
        Me.ClRuta.DataTable = Me.TRutas
        Me.ClRuta.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRuta.DefaultCellStyle.Font = Nothing
        Me.ClRuta.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRuta.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRuta.FillWeight = CType(100, Byte)
        Me.ClRuta.IsRequired = True
        Me.ClRuta.MaxLenght = 4
        Me.ClRuta.Name = "ClRuta"
        Me.ClRuta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation1.FieldName = "Nombre"
        DgvColumnFieldRelation1.RelatedColumn = Me.ClNombreRuta
        Me.ClRuta.RelatedFields.Add(DgvColumnFieldRelation1)
        Me.ClRuta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmRutas)
        Me.ClRuta.ShowButton = True
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClRuta.SummaryCell = DgvTextBoxCell2
        Me.ClRuta.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRuta.SummaryCellStyle.Font = Nothing
        Me.ClRuta.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRuta.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRuta.ToolTipText = "Código de la ruta"
        '
        'TRutas
        '
        Me.TRutas.MaxIdLenght = CType(4, Byte)
        Me.TRutas.QuickMaxRegisters = CType(30, Short)
        Me.TRutas.TableName = "Rutas"
        '
        'TRutasPorVendedor
        '
        Me.TRutasPorVendedor.MaxIdLenght = CType(6, Byte)
        Me.TRutasPorVendedor.QuickMaxRegisters = CType(30, Short)
        Me.TRutasPorVendedor.TableName = "RutasPorVendedor"
        '
        'GbBloqueoDtos
        '
        Me.GbBloqueoDtos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbBloqueoDtos.DataBaseField = "PDACambiarDtos"
        Me.GbBloqueoDtos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbBloqueoDtos.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "No se pueden modificar"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Sí se pueden modificar"
        RadioBoxGroupItem3.Enabled = True
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Solo casilla ""Regalo"""
        Me.GbBloqueoDtos.Items.Add(RadioBoxGroupItem1)
        Me.GbBloqueoDtos.Items.Add(RadioBoxGroupItem2)
        Me.GbBloqueoDtos.Items.Add(RadioBoxGroupItem3)
        Me.GbBloqueoDtos.Location = New System.Drawing.Point(875, 72)
        Me.GbBloqueoDtos.Name = "GbBloqueoDtos"
        Me.GbBloqueoDtos.SelectedIndex = -1
        Me.GbBloqueoDtos.Size = New System.Drawing.Size(157, 96)
        Me.GbBloqueoDtos.TabIndex = 2
        Me.GbBloqueoDtos.Text = "Bloqueo de Descuentos"
        '
        'GbOpcionesPDA
        '
        Me.GbOpcionesPDA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkBloqueoPickingAbonos)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkBloqueoPickingCompra)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkBloqueoPickingVenta)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkBloqueoPreVenta)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkBloqueoAutoVenta)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkNuevosClientes)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkTraspasosAlmacen)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkPropuestasDevolucion)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkPedidosProvisionales)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkModificaPVP)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkRotutaStock)
        Me.GbOpcionesPDA.Controls.Add(Me.ChkBloqueoPDA)
        Me.GbOpcionesPDA.Location = New System.Drawing.Point(369, 72)
        Me.GbOpcionesPDA.Name = "GbOpcionesPDA"
        Me.GbOpcionesPDA.Size = New System.Drawing.Size(500, 166)
        Me.GbOpcionesPDA.TabIndex = 1
        Me.GbOpcionesPDA.TabStop = False
        Me.GbOpcionesPDA.Text = "Opciones"
        '
        'ChkBloqueoPickingAbonos
        '
        Me.ChkBloqueoPickingAbonos.AutoSize = True
        Me.ChkBloqueoPickingAbonos.DataBaseField = "BloqueoPickingAbonos"
        Me.ChkBloqueoPickingAbonos.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoPickingAbonos.Location = New System.Drawing.Point(12, 134)
        Me.ChkBloqueoPickingAbonos.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBloqueoPickingAbonos.Name = "ChkBloqueoPickingAbonos"
        Me.ChkBloqueoPickingAbonos.Size = New System.Drawing.Size(208, 17)
        Me.ChkBloqueoPickingAbonos.TabIndex = 5
        Me.ChkBloqueoPickingAbonos.TabStop = False
        Me.ChkBloqueoPickingAbonos.Text = "Bloquear acceso al Picking de abonos"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoPickingAbonos, "Si marca este check el vendedor no podrá acceder al Picking de Abonos en disposit" & _
                "ivos móviles")
        Me.ChkBloqueoPickingAbonos.UseVisualStyleBackColor = True
        '
        'ChkBloqueoPickingCompra
        '
        Me.ChkBloqueoPickingCompra.AutoSize = True
        Me.ChkBloqueoPickingCompra.DataBaseField = "BloqueoPickingCompras"
        Me.ChkBloqueoPickingCompra.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoPickingCompra.Location = New System.Drawing.Point(12, 111)
        Me.ChkBloqueoPickingCompra.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBloqueoPickingCompra.Name = "ChkBloqueoPickingCompra"
        Me.ChkBloqueoPickingCompra.Size = New System.Drawing.Size(208, 17)
        Me.ChkBloqueoPickingCompra.TabIndex = 4
        Me.ChkBloqueoPickingCompra.TabStop = False
        Me.ChkBloqueoPickingCompra.Text = "Bloquear acceso al Picking de compra"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoPickingCompra, "Si marca este check el vendedor no podrá acceder al Picking de Compra en disposit" & _
                "ivos móviles")
        Me.ChkBloqueoPickingCompra.UseVisualStyleBackColor = True
        '
        'ChkBloqueoPickingVenta
        '
        Me.ChkBloqueoPickingVenta.AutoSize = True
        Me.ChkBloqueoPickingVenta.DataBaseField = "BloqueoPickingVentas"
        Me.ChkBloqueoPickingVenta.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoPickingVenta.Location = New System.Drawing.Point(13, 88)
        Me.ChkBloqueoPickingVenta.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBloqueoPickingVenta.Name = "ChkBloqueoPickingVenta"
        Me.ChkBloqueoPickingVenta.Size = New System.Drawing.Size(200, 17)
        Me.ChkBloqueoPickingVenta.TabIndex = 3
        Me.ChkBloqueoPickingVenta.TabStop = False
        Me.ChkBloqueoPickingVenta.Text = "Bloquear acceso al Picking de venta"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoPickingVenta, "Si marca este check el vendedor no podrá acceder al Picking de Venta en dispositivo" & _
                "s móviles")
        Me.ChkBloqueoPickingVenta.UseVisualStyleBackColor = True
        '
        'ChkBloqueoPreVenta
        '
        Me.ChkBloqueoPreVenta.AutoSize = True
        Me.ChkBloqueoPreVenta.DataBaseField = "BloqueoPreventa"
        Me.ChkBloqueoPreVenta.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoPreVenta.Location = New System.Drawing.Point(13, 65)
        Me.ChkBloqueoPreVenta.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBloqueoPreVenta.Name = "ChkBloqueoPreVenta"
        Me.ChkBloqueoPreVenta.Size = New System.Drawing.Size(216, 17)
        Me.ChkBloqueoPreVenta.TabIndex = 2
        Me.ChkBloqueoPreVenta.TabStop = False
        Me.ChkBloqueoPreVenta.Text = "Bloquear acceso a los pedidos de venta"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoPreVenta, "Si marca este check el vendedor no podrá acceder a los Pedidos de Venta en disposi" & _
                "tivos móviles")
        Me.ChkBloqueoPreVenta.UseVisualStyleBackColor = True
        '
        'ChkBloqueoAutoVenta
        '
        Me.ChkBloqueoAutoVenta.AutoSize = True
        Me.ChkBloqueoAutoVenta.DataBaseField = "BloqueoAutoventa"
        Me.ChkBloqueoAutoVenta.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoAutoVenta.Location = New System.Drawing.Point(13, 42)
        Me.ChkBloqueoAutoVenta.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBloqueoAutoVenta.Name = "ChkBloqueoAutoVenta"
        Me.ChkBloqueoAutoVenta.Size = New System.Drawing.Size(225, 17)
        Me.ChkBloqueoAutoVenta.TabIndex = 1
        Me.ChkBloqueoAutoVenta.TabStop = False
        Me.ChkBloqueoAutoVenta.Text = "Bloquear acceso a los albaranes de venta"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoAutoVenta, "Si marca este check el vendedor no podrá acceder a los Albaranes de Venta en disp" & _
                "ositivos móviles")
        Me.ChkBloqueoAutoVenta.UseVisualStyleBackColor = True
        '
        'ChkNuevosClientes
        '
        Me.ChkNuevosClientes.AutoSize = True
        Me.ChkNuevosClientes.DataBaseField = "PDACrearClientes"
        Me.ChkNuevosClientes.DataBaseValue = CType(False, Object)
        Me.ChkNuevosClientes.Location = New System.Drawing.Point(251, 42)
        Me.ChkNuevosClientes.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkNuevosClientes.Name = "ChkNuevosClientes"
        Me.ChkNuevosClientes.Size = New System.Drawing.Size(164, 17)
        Me.ChkNuevosClientes.TabIndex = 7
        Me.ChkNuevosClientes.TabStop = False
        Me.ChkNuevosClientes.Text = "Permitir crear nuevos clientes"
        Me.MainToolTip.SetToolTip(Me.ChkNuevosClientes, "Si marca este check el vendedor podrá dar de alta clientes a través del dispositi" & _
                "vo móvil")
        Me.ChkNuevosClientes.UseVisualStyleBackColor = True
        '
        'ChkTraspasosAlmacen
        '
        Me.ChkTraspasosAlmacen.AutoSize = True
        Me.ChkTraspasosAlmacen.DataBaseField = "PDATraspasoProvisional"
        Me.ChkTraspasosAlmacen.DataBaseValue = CType(False, Object)
        Me.ChkTraspasosAlmacen.Location = New System.Drawing.Point(251, 134)
        Me.ChkTraspasosAlmacen.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkTraspasosAlmacen.Name = "ChkTraspasosAlmacen"
        Me.ChkTraspasosAlmacen.Size = New System.Drawing.Size(233, 17)
        Me.ChkTraspasosAlmacen.TabIndex = 11
        Me.ChkTraspasosAlmacen.TabStop = False
        Me.ChkTraspasosAlmacen.Text = "Los traspasos de almacén son provisionales"
        Me.MainToolTip.SetToolTip(Me.ChkTraspasosAlmacen, "Si marca este check los traspasos de almacén se grabarán como provisionales (no a" & _
                "lteran la existencia) hasta que un usuario de Aiko los revise y confirme.")
        Me.ChkTraspasosAlmacen.UseVisualStyleBackColor = True
        '
        'ChkPropuestasDevolucion
        '
        Me.ChkPropuestasDevolucion.AutoSize = True
        Me.ChkPropuestasDevolucion.DataBaseField = "PDAPropDevolucion"
        Me.ChkPropuestasDevolucion.DataBaseValue = CType(False, Object)
        Me.ChkPropuestasDevolucion.Location = New System.Drawing.Point(251, 88)
        Me.ChkPropuestasDevolucion.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkPropuestasDevolucion.Name = "ChkPropuestasDevolucion"
        Me.ChkPropuestasDevolucion.Size = New System.Drawing.Size(237, 17)
        Me.ChkPropuestasDevolucion.TabIndex = 9
        Me.ChkPropuestasDevolucion.TabStop = False
        Me.ChkPropuestasDevolucion.Text = "Usar la función de propuestas de devolución"
        Me.MainToolTip.SetToolTip(Me.ChkPropuestasDevolucion, "Si marca este check los pedidos de cliente con valor negativos serán convertidos " & _
                "en propuestas de devolución")
        Me.ChkPropuestasDevolucion.UseVisualStyleBackColor = True
        '
        'ChkPedidosProvisionales
        '
        Me.ChkPedidosProvisionales.AutoSize = True
        Me.ChkPedidosProvisionales.DataBaseField = "PDAPedidoProvisional"
        Me.ChkPedidosProvisionales.DataBaseValue = CType(False, Object)
        Me.ChkPedidosProvisionales.Location = New System.Drawing.Point(251, 111)
        Me.ChkPedidosProvisionales.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkPedidosProvisionales.Name = "ChkPedidosProvisionales"
        Me.ChkPedidosProvisionales.Size = New System.Drawing.Size(212, 17)
        Me.ChkPedidosProvisionales.TabIndex = 10
        Me.ChkPedidosProvisionales.TabStop = False
        Me.ChkPedidosProvisionales.Text = "Los pedidos de venta son provisionales"
        Me.MainToolTip.SetToolTip(Me.ChkPedidosProvisionales, "Si marca este check los pedidos de venta se grabarán como provisionales (no alter" & _
                "an la existencia) hasta que un usuario de Aiko los revise y confirme.")
        Me.ChkPedidosProvisionales.UseVisualStyleBackColor = True
        '
        'ChkModificaPVP
        '
        Me.ChkModificaPVP.AutoSize = True
        Me.ChkModificaPVP.DataBaseField = "PDACambiarPrecios"
        Me.ChkModificaPVP.DataBaseValue = CType(False, Object)
        Me.ChkModificaPVP.Location = New System.Drawing.Point(251, 65)
        Me.ChkModificaPVP.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkModificaPVP.Name = "ChkModificaPVP"
        Me.ChkModificaPVP.Size = New System.Drawing.Size(193, 17)
        Me.ChkModificaPVP.TabIndex = 8
        Me.ChkModificaPVP.TabStop = False
        Me.ChkModificaPVP.Text = "Permitir modificar el precio de venta"
        Me.MainToolTip.SetToolTip(Me.ChkModificaPVP, "Si marca este check el vendedor podrá modificar el precio de venta del producto p" & _
                "ara una linea de venta en particular")
        Me.ChkModificaPVP.UseVisualStyleBackColor = True
        '
        'ChkRotutaStock
        '
        Me.ChkRotutaStock.AutoSize = True
        Me.ChkRotutaStock.DataBaseField = "PDAVenderSinStock"
        Me.ChkRotutaStock.DataBaseValue = CType(False, Object)
        Me.ChkRotutaStock.Location = New System.Drawing.Point(251, 19)
        Me.ChkRotutaStock.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkRotutaStock.Name = "ChkRotutaStock"
        Me.ChkRotutaStock.Size = New System.Drawing.Size(160, 17)
        Me.ChkRotutaStock.TabIndex = 6
        Me.ChkRotutaStock.TabStop = False
        Me.ChkRotutaStock.Text = "Permitir rotura de existencias"
        Me.MainToolTip.SetToolTip(Me.ChkRotutaStock, "Si marca este check el vendedor podrá vender unidades de producto de las que no t" & _
                "enga existencias")
        Me.ChkRotutaStock.UseVisualStyleBackColor = True
        '
        'ChkBloqueoPDA
        '
        Me.ChkBloqueoPDA.AutoSize = True
        Me.ChkBloqueoPDA.DataBaseField = "BloqueoPDA"
        Me.ChkBloqueoPDA.DataBaseValue = CType(False, Object)
        Me.ChkBloqueoPDA.Location = New System.Drawing.Point(13, 19)
        Me.ChkBloqueoPDA.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ChkBloqueoPDA.Name = "ChkBloqueoPDA"
        Me.ChkBloqueoPDA.Size = New System.Drawing.Size(210, 17)
        Me.ChkBloqueoPDA.TabIndex = 0
        Me.ChkBloqueoPDA.TabStop = False
        Me.ChkBloqueoPDA.Text = "Bloquear acceso a dispositivos móviles"
        Me.MainToolTip.SetToolTip(Me.ChkBloqueoPDA, "Si marca este check el vendedor no podrá acceder a los dispositivos móviles")
        Me.ChkBloqueoPDA.UseVisualStyleBackColor = True
        '
        'TlpDispositivosMoviles
        '
        Me.TlpDispositivosMoviles.ColumnCount = 10
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpDispositivosMoviles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtAlmacenAutoventa, 0, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.CmdSearchAlmacenAutoventa, 1, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblAlmacenAutoventa, 0, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblNombreAlmacneAutoventa, 2, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblAlmacenPreventa, 3, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblNombreAlmacenPreventa, 5, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblCajaTesoreria, 6, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblNombreCajaTesoreria, 8, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.LblPasswordPDA, 9, 0)
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtAlmacenPreventa, 3, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtCajaTesoreria, 6, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtNombreAlmacneAutoventa, 2, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtNombreAlmacenPreventa, 5, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtNombreCajaTesoreria, 8, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.TxtPasswordPDA, 9, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.CmdSearchAlmacenPreventa, 4, 1)
        Me.TlpDispositivosMoviles.Controls.Add(Me.CmdSearchCajaTesoreria, 7, 1)
        Me.TlpDispositivosMoviles.Dock = System.Windows.Forms.DockStyle.Top
        Me.TlpDispositivosMoviles.Location = New System.Drawing.Point(3, 3)
        Me.TlpDispositivosMoviles.Name = "TlpDispositivosMoviles"
        Me.TlpDispositivosMoviles.RowCount = 2
        Me.TlpDispositivosMoviles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TlpDispositivosMoviles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDispositivosMoviles.Size = New System.Drawing.Size(1032, 63)
        Me.TlpDispositivosMoviles.TabIndex = 0
        '
        'TxtAlmacenAutoventa
        '
        Me.TxtAlmacenAutoventa.AutoFill = True
        Me.TxtAlmacenAutoventa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmacenAutoventa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacenAutoventa.DataBaseField = "AlmacenAutoventa"
        Me.TxtAlmacenAutoventa.DataBaseValue = ""
        Me.TxtAlmacenAutoventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenAutoventa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenAutoventa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmacenAutoventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenAutoventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenAutoventa.Location = New System.Drawing.Point(3, 38)
        Me.TxtAlmacenAutoventa.MaxLength = 2
        Me.TxtAlmacenAutoventa.Name = "TxtAlmacenAutoventa"
        Me.TxtAlmacenAutoventa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreAlmacneAutoventa
        Me.TxtAlmacenAutoventa.RelatedFields.Add(FieldRelation1)
        Me.TxtAlmacenAutoventa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacenAutoventa.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacenAutoventa.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmacenAutoventa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenAutoventa, "Indica el código del almacén que se usará como origen de las existencias de autov" & _
                "enta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es, en resumen, el código de almacén que se asigna a" & _
                " su furgón.")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'CmdSearchAlmacenAutoventa
        '
        Me.CmdSearchAlmacenAutoventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAlmacenAutoventa.Image = My.Resources.Resources.Magnify
        Me.CmdSearchAlmacenAutoventa.Location = New System.Drawing.Point(81, 38)
        Me.CmdSearchAlmacenAutoventa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchAlmacenAutoventa.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchAlmacenAutoventa.Name = "CmdSearchAlmacenAutoventa"
        Me.CmdSearchAlmacenAutoventa.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchAlmacenAutoventa.TabIndex = 2
        Me.CmdSearchAlmacenAutoventa.TextBox = Me.TxtAlmacenAutoventa
        Me.MainToolTip.SetToolTip(Me.CmdSearchAlmacenAutoventa, "Seleccione Código Postal")
        '
        'LblAlmacenAutoventa
        '
        Me.LblAlmacenAutoventa.AutoSize = True
        Me.LblAlmacenAutoventa.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacenAutoventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacenAutoventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacenAutoventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacenAutoventa.Location = New System.Drawing.Point(3, 0)
        Me.LblAlmacenAutoventa.Name = "LblAlmacenAutoventa"
        Me.LblAlmacenAutoventa.Size = New System.Drawing.Size(74, 35)
        Me.LblAlmacenAutoventa.TabIndex = 0
        Me.LblAlmacenAutoventa.Text = "Almacén Autoventa"
        Me.LblAlmacenAutoventa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmacneAutoventa
        '
        Me.LblNombreAlmacneAutoventa.AutoSize = True
        Me.LblNombreAlmacneAutoventa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmacneAutoventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmacneAutoventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmacneAutoventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmacneAutoventa.Location = New System.Drawing.Point(107, 0)
        Me.LblNombreAlmacneAutoventa.Name = "LblNombreAlmacneAutoventa"
        Me.LblNombreAlmacneAutoventa.Size = New System.Drawing.Size(184, 35)
        Me.LblNombreAlmacneAutoventa.TabIndex = 3
        Me.LblNombreAlmacneAutoventa.Text = "Descripción del almacén"
        Me.LblNombreAlmacneAutoventa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmacenPreventa
        '
        Me.LblAlmacenPreventa.AutoSize = True
        Me.LblAlmacenPreventa.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacenPreventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacenPreventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacenPreventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacenPreventa.Location = New System.Drawing.Point(297, 0)
        Me.LblAlmacenPreventa.Name = "LblAlmacenPreventa"
        Me.LblAlmacenPreventa.Size = New System.Drawing.Size(74, 35)
        Me.LblAlmacenPreventa.TabIndex = 5
        Me.LblAlmacenPreventa.Text = "Almacén Preventa"
        Me.LblAlmacenPreventa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmacenPreventa
        '
        Me.LblNombreAlmacenPreventa.AutoSize = True
        Me.LblNombreAlmacenPreventa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmacenPreventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmacenPreventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmacenPreventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmacenPreventa.Location = New System.Drawing.Point(401, 0)
        Me.LblNombreAlmacenPreventa.Name = "LblNombreAlmacenPreventa"
        Me.LblNombreAlmacenPreventa.Size = New System.Drawing.Size(184, 35)
        Me.LblNombreAlmacenPreventa.TabIndex = 8
        Me.LblNombreAlmacenPreventa.Text = "Descripción del Almacén"
        Me.LblNombreAlmacenPreventa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCajaTesoreria
        '
        Me.LblCajaTesoreria.AutoSize = True
        Me.LblCajaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.LblCajaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCajaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCajaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCajaTesoreria.Location = New System.Drawing.Point(591, 0)
        Me.LblCajaTesoreria.Name = "LblCajaTesoreria"
        Me.LblCajaTesoreria.Size = New System.Drawing.Size(74, 35)
        Me.LblCajaTesoreria.TabIndex = 10
        Me.LblCajaTesoreria.Text = "Caja de Teseroría"
        Me.LblCajaTesoreria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCajaTesoreria
        '
        Me.LblNombreCajaTesoreria.AutoSize = True
        Me.LblNombreCajaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCajaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCajaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCajaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCajaTesoreria.Location = New System.Drawing.Point(695, 0)
        Me.LblNombreCajaTesoreria.Name = "LblNombreCajaTesoreria"
        Me.LblNombreCajaTesoreria.Size = New System.Drawing.Size(184, 35)
        Me.LblNombreCajaTesoreria.TabIndex = 13
        Me.LblNombreCajaTesoreria.Text = "Descripción de la caja"
        Me.LblNombreCajaTesoreria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPasswordPDA
        '
        Me.LblPasswordPDA.AutoSize = True
        Me.LblPasswordPDA.BackColor = System.Drawing.SystemColors.Control
        Me.LblPasswordPDA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPasswordPDA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPasswordPDA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPasswordPDA.Location = New System.Drawing.Point(885, 0)
        Me.LblPasswordPDA.Name = "LblPasswordPDA"
        Me.LblPasswordPDA.Size = New System.Drawing.Size(144, 35)
        Me.LblPasswordPDA.TabIndex = 15
        Me.LblPasswordPDA.Text = "Password PDA/Móviles"
        Me.LblPasswordPDA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAlmacenPreventa
        '
        Me.TxtAlmacenPreventa.AutoFill = True
        Me.TxtAlmacenPreventa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmacenPreventa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacenPreventa.DataBaseField = "AlmacenPreventa"
        Me.TxtAlmacenPreventa.DataBaseValue = ""
        Me.TxtAlmacenPreventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacenPreventa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacenPreventa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmacenPreventa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacenPreventa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacenPreventa.Location = New System.Drawing.Point(297, 38)
        Me.TxtAlmacenPreventa.MaxLength = 2
        Me.TxtAlmacenPreventa.Name = "TxtAlmacenPreventa"
        Me.TxtAlmacenPreventa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreAlmacenPreventa
        Me.TxtAlmacenPreventa.RelatedFields.Add(FieldRelation2)
        Me.TxtAlmacenPreventa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacenPreventa.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacenPreventa.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmacenPreventa.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtAlmacenPreventa, resources.GetString("TxtAlmacenPreventa.ToolTip"))
        '
        'TxtCajaTesoreria
        '
        Me.TxtCajaTesoreria.AutoFill = True
        Me.TxtCajaTesoreria.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCajaTesoreria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCajaTesoreria.DataBaseField = "CajaTesoreriaPDA"
        Me.TxtCajaTesoreria.DataBaseValue = ""
        Me.TxtCajaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCajaTesoreria.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCajaTesoreria.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCajaTesoreria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCajaTesoreria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCajaTesoreria.Location = New System.Drawing.Point(591, 38)
        Me.TxtCajaTesoreria.MaxLength = 2
        Me.TxtCajaTesoreria.Name = "TxtCajaTesoreria"
        Me.TxtCajaTesoreria.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreCajaTesoreria
        Me.TxtCajaTesoreria.RelatedFields.Add(FieldRelation3)
        Me.TxtCajaTesoreria.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.TxtCajaTesoreria.RelatedTable = Me.TCajas
        Me.TxtCajaTesoreria.Size = New System.Drawing.Size(74, 20)
        Me.TxtCajaTesoreria.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtCajaTesoreria, "Código de la caja de tesorería donde se anotan los cobros y gastos del vendedor")
        '
        'TCajas
        '
        Me.TCajas.MaxIdLenght = CType(2, Byte)
        Me.TCajas.QuickMaxRegisters = CType(30, Short)
        Me.TCajas.TableName = "Cajas"
        '
        'TxtPasswordPDA
        '
        Me.TxtPasswordPDA.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPasswordPDA.DataBaseField = "PasswordPDA"
        Me.TxtPasswordPDA.DataBaseValue = ""
        Me.TxtPasswordPDA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPasswordPDA.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPasswordPDA.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPasswordPDA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPasswordPDA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPasswordPDA.Location = New System.Drawing.Point(885, 38)
        Me.TxtPasswordPDA.MaxLength = 20
        Me.TxtPasswordPDA.Name = "TxtPasswordPDA"
        Me.TxtPasswordPDA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPasswordPDA.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPasswordPDA.RelatedForm = Nothing
        Me.TxtPasswordPDA.RelatedTable = Nothing
        Me.TxtPasswordPDA.Size = New System.Drawing.Size(144, 20)
        Me.TxtPasswordPDA.TabIndex = 16
        '
        'CmdSearchAlmacenPreventa
        '
        Me.CmdSearchAlmacenPreventa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAlmacenPreventa.Image = My.Resources.Resources.Magnify
        Me.CmdSearchAlmacenPreventa.Location = New System.Drawing.Point(375, 38)
        Me.CmdSearchAlmacenPreventa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchAlmacenPreventa.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchAlmacenPreventa.Name = "CmdSearchAlmacenPreventa"
        Me.CmdSearchAlmacenPreventa.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchAlmacenPreventa.TabIndex = 7
        Me.CmdSearchAlmacenPreventa.TextBox = Me.TxtAlmacenPreventa
        '
        'CmdSearchCajaTesoreria
        '
        Me.CmdSearchCajaTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCajaTesoreria.Image = My.Resources.Resources.Magnify
        Me.CmdSearchCajaTesoreria.Location = New System.Drawing.Point(669, 38)
        Me.CmdSearchCajaTesoreria.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCajaTesoreria.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchCajaTesoreria.Name = "CmdSearchCajaTesoreria"
        Me.CmdSearchCajaTesoreria.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCajaTesoreria.TabIndex = 12
        Me.CmdSearchCajaTesoreria.TextBox = Me.TxtCajaTesoreria
        '
        'TpbDocumentos
        '
        Me.TpbDocumentos.BackColor = System.Drawing.SystemColors.Control
        Me.TpbDocumentos.Controls.Add(Me.DocumentControl1)
        Me.TpbDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.TpbDocumentos.Name = "TpbDocumentos"
        Me.TpbDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.TpbDocumentos.Size = New System.Drawing.Size(1038, 411)
        Me.TpbDocumentos.TabIndex = 1
        Me.TpbDocumentos.Text = "Documentos"
        '
        'DocumentControl1
        '
        Me.DocumentControl1.DataBaseField = "Vendedor"
        Me.DocumentControl1.DataBaseKey = Nothing
        Me.DocumentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl1.Location = New System.Drawing.Point(3, 3)
        Me.DocumentControl1.Name = "DocumentControl1"
        Me.DocumentControl1.Size = New System.Drawing.Size(1032, 405)
        Me.DocumentControl1.TabIndex = 1
        '
        'FrmVendedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1046, 468)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TVendedores
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "FrmVendedores"
        Me.Text = "Vendedores"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayOutGenereal.ResumeLayout(False)
        Me.LayOutGenereal.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpGeneral.ResumeLayout(False)
        Me.TbpPdas.ResumeLayout(False)
        CType(Me.DgvRutas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbOpcionesPDA.ResumeLayout(False)
        Me.GbOpcionesPDA.PerformLayout()
        Me.TlpDispositivosMoviles.ResumeLayout(False)
        Me.TlpDispositivosMoviles.PerformLayout()
        Me.TpbDocumentos.ResumeLayout(False)
        CType(Me.DocumentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayOutGenereal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblEmail As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNIF As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTlf As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Lblpoblacion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtEmail As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNIF As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtTlf As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCP As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Friend WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Friend WithEvents DgvTitle1 As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents RtbObservaciones As Pribeza.WinForms.RichTextBox
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TpbDocumentos As System.Windows.Forms.TabPage
    Friend WithEvents DocumentControl1 As FENLEREN.Windows.BaseControls.DocumentControl
    Friend WithEvents ChkBlq As Pribeza.WinForms.CheckBox
    Friend WithEvents TbpPdas As System.Windows.Forms.TabPage
    Friend WithEvents TlpDispositivosMoviles As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtAlmacenAutoventa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Friend WithEvents CmdSearchAlmacenAutoventa As Pribeza.WinForms.SearchButton
    Friend WithEvents LblAlmacenAutoventa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmacneAutoventa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAlmacenPreventa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmacenPreventa As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblCajaTesoreria As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreCajaTesoreria As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblPasswordPDA As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtAlmacenPreventa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtCajaTesoreria As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TCajas As FENLEREN.Data.Maestros.Tesoreria.Cajas
    Friend WithEvents TxtNombreAlmacneAutoventa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmacenPreventa As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreCajaTesoreria As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtPasswordPDA As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdSearchAlmacenPreventa As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdSearchCajaTesoreria As Pribeza.WinForms.SearchButton
    Friend WithEvents GbOpcionesPDA As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBloqueoPickingAbonos As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkBloqueoPickingCompra As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkBloqueoPickingVenta As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkBloqueoPreVenta As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkBloqueoAutoVenta As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkNuevosClientes As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkModificaPVP As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkRotutaStock As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkBloqueoPDA As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkTraspasosAlmacen As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkPropuestasDevolucion As Pribeza.WinForms.CheckBox
    Friend WithEvents ChkPedidosProvisionales As Pribeza.WinForms.CheckBox
    Friend WithEvents GbBloqueoDtos As Pribeza.WinForms.RadioBoxGroup
    Friend WithEvents LblRutas As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents DgvRutas As FENLEREN.Windows.BaseControls.DataGridView
    Friend WithEvents ClRuta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents ClNombreRuta As Pribeza.WinForms.DGVTextBoxColumn
    Friend WithEvents TRutasPorVendedor As FENLEREN.Data.Maestros.Otros.RutasPorVendedor
    Friend WithEvents TRutas As FENLEREN.Data.Maestros.Otros.Rutas
End Class
End Namespace
