Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAlmacenes
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Descartar invalidaciones de Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlmacenes))
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.Lblnombre = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblResponContac = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTlf = New FENLEREN.Windows.BaseControls.Label()
        Me.LblFax = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtResponContac = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTlf = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtFax = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.LayoutAlmacenes = New System.Windows.Forms.TableLayoutPanel()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSeriePresupVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSeriePedidoVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieAlbVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieFactVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeriePedidoVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSeriePresupVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieAlbVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieFactVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSerieTickets = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieDevCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSeriePedCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieAlbCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSerieTickets = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieDevCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSeriePedCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieAlbCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCP = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton()
        Me.DgvTitle1 = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.ChkNoRoturaStock = New Pribeza.WinForms.CheckBox()
        Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Row01.SuspendLayout()
        Me.LayoutAlmacenes.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.SuspendLayout()
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.Lblnombre, 1, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.TxtNombre, 1, 1)
        Me.Row01.Controls.Add(Me.LblResponContac, 2, 0)
        Me.Row01.Controls.Add(Me.LblTlf, 3, 0)
        Me.Row01.Controls.Add(Me.LblFax, 4, 0)
        Me.Row01.Controls.Add(Me.TxtResponContac, 2, 1)
        Me.Row01.Controls.Add(Me.TxtTlf, 3, 1)
        Me.Row01.Controls.Add(Me.TxtFax, 4, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(838, 43)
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
        Me.LblCodigo.Size = New System.Drawing.Size(64, 13)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblnombre
        '
        Me.Lblnombre.AutoSize = True
        Me.Lblnombre.BackColor = System.Drawing.SystemColors.Control
        Me.Lblnombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lblnombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblnombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblnombre.Location = New System.Drawing.Point(73, 3)
        Me.Lblnombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Lblnombre.Name = "Lblnombre"
        Me.Lblnombre.Size = New System.Drawing.Size(186, 13)
        Me.Lblnombre.TabIndex = 2
        Me.Lblnombre.Text = "Nombre"
        Me.Lblnombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = Nothing
        Me.IdTxt.AcceptsTab = Nothing
        Me.IdTxt.AutoCompleteCustomSource = Nothing
        Me.IdTxt.AutoCompleteMode = Nothing
        Me.IdTxt.AutoCompleteSource = Nothing
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = Nothing
        Me.IdTxt.Location = New System.Drawing.Point(3, 19)
        Me.IdTxt.MaxLength = 2
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = Nothing
        Me.IdTxt.Size = New System.Drawing.Size(64, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código del Almacén")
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
        Me.TxtNombre.Location = New System.Drawing.Point(73, 19)
        Me.TxtNombre.MaxLength = 45
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(186, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Almacén")
        '
        'LblResponContac
        '
        Me.LblResponContac.AutoSize = True
        Me.LblResponContac.BackColor = System.Drawing.SystemColors.Control
        Me.LblResponContac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblResponContac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResponContac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblResponContac.Location = New System.Drawing.Point(265, 0)
        Me.LblResponContac.Name = "LblResponContac"
        Me.LblResponContac.Size = New System.Drawing.Size(186, 16)
        Me.LblResponContac.TabIndex = 4
        Me.LblResponContac.Text = "Responsable de Almacén"
        Me.LblResponContac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTlf
        '
        Me.LblTlf.AutoSize = True
        Me.LblTlf.BackColor = System.Drawing.SystemColors.Control
        Me.LblTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTlf.Location = New System.Drawing.Point(457, 0)
        Me.LblTlf.Name = "LblTlf"
        Me.LblTlf.Size = New System.Drawing.Size(186, 16)
        Me.LblTlf.TabIndex = 6
        Me.LblTlf.Text = "Teléfono(s)"
        Me.LblTlf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFax
        '
        Me.LblFax.AutoSize = True
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(649, 0)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(186, 16)
        Me.LblFax.TabIndex = 8
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtResponContac
        '
        Me.TxtResponContac.BackColor = System.Drawing.Color.Empty
        Me.TxtResponContac.DataBaseField = "Responsable"
        Me.TxtResponContac.DataBaseValue = ""
        Me.TxtResponContac.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtResponContac.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtResponContac.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtResponContac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtResponContac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtResponContac.Location = New System.Drawing.Point(265, 19)
        Me.TxtResponContac.MaxLength = 40
        Me.TxtResponContac.Name = "TxtResponContac"
        Me.TxtResponContac.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtResponContac.RelatedForm = Nothing
        Me.TxtResponContac.RelatedTable = Nothing
        Me.TxtResponContac.Size = New System.Drawing.Size(186, 20)
        Me.TxtResponContac.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtResponContac, "Persona Responsable del Almacén")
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
        Me.TxtTlf.Location = New System.Drawing.Point(457, 19)
        Me.TxtTlf.MaxLength = 25
        Me.TxtTlf.Name = "TxtTlf"
        Me.TxtTlf.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.RelatedForm = Nothing
        Me.TxtTlf.RelatedTable = Nothing
        Me.TxtTlf.Size = New System.Drawing.Size(186, 20)
        Me.TxtTlf.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtTlf, "Número/s de Teléfono/s del Almacén")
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
        Me.TxtFax.Location = New System.Drawing.Point(649, 19)
        Me.TxtFax.MaxLength = 15
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(186, 20)
        Me.TxtFax.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Número de Fax del Almacén")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'LayoutAlmacenes
        '
        Me.LayoutAlmacenes.ColumnCount = 1
        Me.LayoutAlmacenes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutAlmacenes.Controls.Add(Me.Row04, 0, 4)
        Me.LayoutAlmacenes.Controls.Add(Me.TableLayoutPanel1, 0, 5)
        Me.LayoutAlmacenes.Controls.Add(Me.Row01, 0, 0)
        Me.LayoutAlmacenes.Controls.Add(Me.Row02, 0, 1)
        Me.LayoutAlmacenes.Controls.Add(Me.DgvTitle1, 0, 3)
        Me.LayoutAlmacenes.Controls.Add(Me.ChkNoRoturaStock, 0, 2)
        Me.LayoutAlmacenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutAlmacenes.Location = New System.Drawing.Point(0, 31)
        Me.LayoutAlmacenes.Name = "LayoutAlmacenes"
        Me.LayoutAlmacenes.RowCount = 7
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.LayoutAlmacenes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutAlmacenes.Size = New System.Drawing.Size(844, 293)
        Me.LayoutAlmacenes.TabIndex = 1
        '
        'Row04
        '
        Me.Row04.ColumnCount = 4
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row04.Controls.Add(Me.LblSeriePresupVenta, 0, 0)
        Me.Row04.Controls.Add(Me.LblSeriePedidoVenta, 1, 0)
        Me.Row04.Controls.Add(Me.LblSerieAlbVenta, 2, 0)
        Me.Row04.Controls.Add(Me.LblSerieFactVenta, 3, 0)
        Me.Row04.Controls.Add(Me.TxtSeriePedidoVenta, 1, 1)
        Me.Row04.Controls.Add(Me.TxtSeriePresupVenta, 0, 1)
        Me.Row04.Controls.Add(Me.TxtSerieAlbVenta, 2, 1)
        Me.Row04.Controls.Add(Me.TxtSerieFactVenta, 3, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 145)
        Me.Row04.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(838, 43)
        Me.Row04.TabIndex = 4
        '
        'LblSeriePresupVenta
        '
        Me.LblSeriePresupVenta.AutoSize = True
        Me.LblSeriePresupVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeriePresupVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSeriePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeriePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeriePresupVenta.Location = New System.Drawing.Point(3, 0)
        Me.LblSeriePresupVenta.Name = "LblSeriePresupVenta"
        Me.LblSeriePresupVenta.Size = New System.Drawing.Size(203, 16)
        Me.LblSeriePresupVenta.TabIndex = 0
        Me.LblSeriePresupVenta.Text = "Presupuesto Venta"
        Me.LblSeriePresupVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSeriePedidoVenta
        '
        Me.LblSeriePedidoVenta.AutoSize = True
        Me.LblSeriePedidoVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeriePedidoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSeriePedidoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeriePedidoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeriePedidoVenta.Location = New System.Drawing.Point(212, 0)
        Me.LblSeriePedidoVenta.Name = "LblSeriePedidoVenta"
        Me.LblSeriePedidoVenta.Size = New System.Drawing.Size(203, 16)
        Me.LblSeriePedidoVenta.TabIndex = 2
        Me.LblSeriePedidoVenta.Text = "Pedido de Venta"
        Me.LblSeriePedidoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSerieAlbVenta
        '
        Me.LblSerieAlbVenta.AutoSize = True
        Me.LblSerieAlbVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieAlbVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerieAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieAlbVenta.Location = New System.Drawing.Point(421, 0)
        Me.LblSerieAlbVenta.Name = "LblSerieAlbVenta"
        Me.LblSerieAlbVenta.Size = New System.Drawing.Size(203, 16)
        Me.LblSerieAlbVenta.TabIndex = 4
        Me.LblSerieAlbVenta.Text = "Albarán de venta"
        Me.LblSerieAlbVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSerieFactVenta
        '
        Me.LblSerieFactVenta.AutoSize = True
        Me.LblSerieFactVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieFactVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerieFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieFactVenta.Location = New System.Drawing.Point(630, 0)
        Me.LblSerieFactVenta.Name = "LblSerieFactVenta"
        Me.LblSerieFactVenta.Size = New System.Drawing.Size(205, 16)
        Me.LblSerieFactVenta.TabIndex = 6
        Me.LblSerieFactVenta.Text = "Factura de venta"
        Me.LblSerieFactVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSeriePedidoVenta
        '
        Me.TxtSeriePedidoVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedidoVenta.DataBaseField = "SeriePedidoVenta"
        Me.TxtSeriePedidoVenta.DataBaseValue = ""
        Me.TxtSeriePedidoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSeriePedidoVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePedidoVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedidoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePedidoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePedidoVenta.Location = New System.Drawing.Point(212, 19)
        Me.TxtSeriePedidoVenta.MaxLength = 20
        Me.TxtSeriePedidoVenta.Name = "TxtSeriePedidoVenta"
        Me.TxtSeriePedidoVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedidoVenta.RelatedForm = Nothing
        Me.TxtSeriePedidoVenta.RelatedTable = Nothing
        Me.TxtSeriePedidoVenta.Size = New System.Drawing.Size(203, 20)
        Me.TxtSeriePedidoVenta.TabIndex = 3
        Me.TxtSeriePedidoVenta.Tag = "SeriePedidoVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSeriePedidoVenta, resources.GetString("TxtSeriePedidoVenta.ToolTip"))
        '
        'TxtSeriePresupVenta
        '
        Me.TxtSeriePresupVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.DataBaseField = "SeriePresupVenta"
        Me.TxtSeriePresupVenta.DataBaseValue = ""
        Me.TxtSeriePresupVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSeriePresupVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePresupVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePresupVenta.Location = New System.Drawing.Point(3, 19)
        Me.TxtSeriePresupVenta.MaxLength = 20
        Me.TxtSeriePresupVenta.Name = "TxtSeriePresupVenta"
        Me.TxtSeriePresupVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.RelatedForm = Nothing
        Me.TxtSeriePresupVenta.RelatedTable = Nothing
        Me.TxtSeriePresupVenta.Size = New System.Drawing.Size(203, 20)
        Me.TxtSeriePresupVenta.TabIndex = 1
        Me.TxtSeriePresupVenta.Tag = "SeriePresupVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSeriePresupVenta, resources.GetString("TxtSeriePresupVenta.ToolTip"))
        '
        'TxtSerieAlbVenta
        '
        Me.TxtSerieAlbVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.DataBaseField = "SerieAlbaranVenta"
        Me.TxtSerieAlbVenta.DataBaseValue = ""
        Me.TxtSerieAlbVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieAlbVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieAlbVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieAlbVenta.Location = New System.Drawing.Point(421, 19)
        Me.TxtSerieAlbVenta.MaxLength = 20
        Me.TxtSerieAlbVenta.Name = "TxtSerieAlbVenta"
        Me.TxtSerieAlbVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.RelatedForm = Nothing
        Me.TxtSerieAlbVenta.RelatedTable = Nothing
        Me.TxtSerieAlbVenta.Size = New System.Drawing.Size(203, 20)
        Me.TxtSerieAlbVenta.TabIndex = 5
        Me.TxtSerieAlbVenta.Tag = "SerieAlbaranVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSerieAlbVenta, resources.GetString("TxtSerieAlbVenta.ToolTip"))
        '
        'TxtSerieFactVenta
        '
        Me.TxtSerieFactVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.DataBaseField = "SerieFacturaVenta"
        Me.TxtSerieFactVenta.DataBaseValue = ""
        Me.TxtSerieFactVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieFactVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieFactVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieFactVenta.Location = New System.Drawing.Point(630, 19)
        Me.TxtSerieFactVenta.MaxLength = 20
        Me.TxtSerieFactVenta.Name = "TxtSerieFactVenta"
        Me.TxtSerieFactVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.RelatedForm = Nothing
        Me.TxtSerieFactVenta.RelatedTable = Nothing
        Me.TxtSerieFactVenta.Size = New System.Drawing.Size(205, 20)
        Me.TxtSerieFactVenta.TabIndex = 7
        Me.TxtSerieFactVenta.Tag = "SerieFacturaVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSerieFactVenta, resources.GetString("TxtSerieFactVenta.ToolTip"))
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblSerieTickets, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSerieDevCompra, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSeriePedCompra, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSerieAlbCompra, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSerieTickets, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSerieDevCompra, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSeriePedCompra, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSerieAlbCompra, 2, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 191)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(838, 43)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LblSerieTickets
        '
        Me.LblSerieTickets.AutoSize = True
        Me.LblSerieTickets.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerieTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieTickets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieTickets.Location = New System.Drawing.Point(630, 0)
        Me.LblSerieTickets.Name = "LblSerieTickets"
        Me.LblSerieTickets.Size = New System.Drawing.Size(205, 16)
        Me.LblSerieTickets.TabIndex = 6
        Me.LblSerieTickets.Text = "Tickets"
        Me.LblSerieTickets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSerieDevCompra
        '
        Me.LblSerieDevCompra.AutoSize = True
        Me.LblSerieDevCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieDevCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerieDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieDevCompra.Location = New System.Drawing.Point(3, 0)
        Me.LblSerieDevCompra.Name = "LblSerieDevCompra"
        Me.LblSerieDevCompra.Size = New System.Drawing.Size(203, 16)
        Me.LblSerieDevCompra.TabIndex = 0
        Me.LblSerieDevCompra.Text = "Devolución de Compra"
        Me.LblSerieDevCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSeriePedCompra
        '
        Me.LblSeriePedCompra.AutoSize = True
        Me.LblSeriePedCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeriePedCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSeriePedCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeriePedCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeriePedCompra.Location = New System.Drawing.Point(212, 0)
        Me.LblSeriePedCompra.Name = "LblSeriePedCompra"
        Me.LblSeriePedCompra.Size = New System.Drawing.Size(203, 16)
        Me.LblSeriePedCompra.TabIndex = 2
        Me.LblSeriePedCompra.Text = "Pedido de Compra"
        Me.LblSeriePedCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSerieAlbCompra
        '
        Me.LblSerieAlbCompra.AutoSize = True
        Me.LblSerieAlbCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieAlbCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerieAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieAlbCompra.Location = New System.Drawing.Point(421, 0)
        Me.LblSerieAlbCompra.Name = "LblSerieAlbCompra"
        Me.LblSerieAlbCompra.Size = New System.Drawing.Size(203, 16)
        Me.LblSerieAlbCompra.TabIndex = 4
        Me.LblSerieAlbCompra.Text = "Albarán de compra"
        Me.LblSerieAlbCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSerieTickets
        '
        Me.TxtSerieTickets.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.DataBaseField = "SerieTicket"
        Me.TxtSerieTickets.DataBaseValue = ""
        Me.TxtSerieTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieTickets.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieTickets.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieTickets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieTickets.Location = New System.Drawing.Point(630, 19)
        Me.TxtSerieTickets.MaxLength = 20
        Me.TxtSerieTickets.Name = "TxtSerieTickets"
        Me.TxtSerieTickets.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.RelatedForm = Nothing
        Me.TxtSerieTickets.RelatedTable = Nothing
        Me.TxtSerieTickets.Size = New System.Drawing.Size(205, 20)
        Me.TxtSerieTickets.TabIndex = 7
        Me.TxtSerieTickets.Tag = "SerieTicket"
        Me.MainToolTip.SetToolTip(Me.TxtSerieTickets, resources.GetString("TxtSerieTickets.ToolTip"))
        '
        'TxtSerieDevCompra
        '
        Me.TxtSerieDevCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.DataBaseField = "SerieDevCompra"
        Me.TxtSerieDevCompra.DataBaseValue = ""
        Me.TxtSerieDevCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieDevCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieDevCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieDevCompra.Location = New System.Drawing.Point(3, 19)
        Me.TxtSerieDevCompra.MaxLength = 20
        Me.TxtSerieDevCompra.Name = "TxtSerieDevCompra"
        Me.TxtSerieDevCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.RelatedForm = Nothing
        Me.TxtSerieDevCompra.RelatedTable = Nothing
        Me.TxtSerieDevCompra.Size = New System.Drawing.Size(203, 20)
        Me.TxtSerieDevCompra.TabIndex = 1
        Me.TxtSerieDevCompra.Tag = "SeriePresupCompra"
        Me.MainToolTip.SetToolTip(Me.TxtSerieDevCompra, resources.GetString("TxtSerieDevCompra.ToolTip"))
        '
        'TxtSeriePedCompra
        '
        Me.TxtSeriePedCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.DataBaseField = "SeriePedidoCompra"
        Me.TxtSeriePedCompra.DataBaseValue = ""
        Me.TxtSeriePedCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSeriePedCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePedCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePedCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePedCompra.Location = New System.Drawing.Point(212, 19)
        Me.TxtSeriePedCompra.MaxLength = 20
        Me.TxtSeriePedCompra.Name = "TxtSeriePedCompra"
        Me.TxtSeriePedCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.RelatedForm = Nothing
        Me.TxtSeriePedCompra.RelatedTable = Nothing
        Me.TxtSeriePedCompra.Size = New System.Drawing.Size(203, 20)
        Me.TxtSeriePedCompra.TabIndex = 3
        Me.TxtSeriePedCompra.Tag = "SeriePedidoCompra"
        Me.MainToolTip.SetToolTip(Me.TxtSeriePedCompra, resources.GetString("TxtSeriePedCompra.ToolTip"))
        '
        'TxtSerieAlbCompra
        '
        Me.TxtSerieAlbCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.DataBaseField = "SerieAlbaranCompra"
        Me.TxtSerieAlbCompra.DataBaseValue = ""
        Me.TxtSerieAlbCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieAlbCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieAlbCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieAlbCompra.Location = New System.Drawing.Point(421, 19)
        Me.TxtSerieAlbCompra.MaxLength = 20
        Me.TxtSerieAlbCompra.Name = "TxtSerieAlbCompra"
        Me.TxtSerieAlbCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.RelatedForm = Nothing
        Me.TxtSerieAlbCompra.RelatedTable = Nothing
        Me.TxtSerieAlbCompra.Size = New System.Drawing.Size(203, 20)
        Me.TxtSerieAlbCompra.TabIndex = 5
        Me.TxtSerieAlbCompra.Tag = "SerieAlbaranCompra"
        Me.MainToolTip.SetToolTip(Me.TxtSerieAlbCompra, resources.GetString("TxtSerieAlbCompra.ToolTip"))
        '
        'Row02
        '
        Me.Row02.ColumnCount = 5
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row02.Controls.Add(Me.LblCP, 1, 0)
        Me.Row02.Controls.Add(Me.LblPoblacion, 3, 0)
        Me.Row02.Controls.Add(Me.LblProvincia, 4, 0)
        Me.Row02.Controls.Add(Me.LblDomicilio, 0, 0)
        Me.Row02.Controls.Add(Me.TxtDomicilio, 0, 1)
        Me.Row02.Controls.Add(Me.TxtCP, 1, 1)
        Me.Row02.Controls.Add(Me.CmbPoblacion, 3, 1)
        Me.Row02.Controls.Add(Me.CmbProvincia, 4, 1)
        Me.Row02.Controls.Add(Me.CmdSearchPobla, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 49)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(838, 43)
        Me.Row02.TabIndex = 1
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(337, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(64, 16)
        Me.LblCP.TabIndex = 12
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(431, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(217, 16)
        Me.LblPoblacion.TabIndex = 15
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
        Me.LblProvincia.Location = New System.Drawing.Point(654, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(181, 16)
        Me.LblProvincia.TabIndex = 17
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblDomicilio.Size = New System.Drawing.Size(328, 16)
        Me.LblDomicilio.TabIndex = 10
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtDomicilio.Location = New System.Drawing.Point(3, 19)
        Me.TxtDomicilio.MaxLength = 50
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(328, 20)
        Me.TxtDomicilio.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio del Almacén")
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
        Me.TxtCP.Location = New System.Drawing.Point(337, 19)
        Me.TxtCP.MaxLength = 10
        Me.TxtCP.Name = "TxtCP"
        Me.TxtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCP.RelatedForm = Nothing
        Me.TxtCP.RelatedTable = Nothing
        Me.TxtCP.Size = New System.Drawing.Size(64, 20)
        Me.TxtCP.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtCP, "Código Postal del Almacén")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(431, 19)
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(217, 21)
        Me.CmbPoblacion.TabIndex = 16
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población del Almacén")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbProvincia.DataBaseField = "Provincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(654, 19)
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(181, 21)
        Me.CmbProvincia.TabIndex = 18
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia del Almacén")
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(405, 19)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 14
        Me.CmdSearchPobla.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccionar Código Postal")
        '
        'DgvTitle1
        '
        Me.DgvTitle1.AutoSize = True
        Me.DgvTitle1.BackColor = System.Drawing.Color.LightGreen
        Me.DgvTitle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DgvTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DgvTitle1.ForeColor = System.Drawing.Color.Navy
        Me.DgvTitle1.Location = New System.Drawing.Point(3, 122)
        Me.DgvTitle1.Name = "DgvTitle1"
        Me.DgvTitle1.Size = New System.Drawing.Size(838, 20)
        Me.DgvTitle1.TabIndex = 3
        Me.DgvTitle1.Text = "Números de Serie por almacén"
        Me.DgvTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkNoRoturaStock
        '
        Me.ChkNoRoturaStock.AutoSize = True
        Me.ChkNoRoturaStock.DataBaseField = "NoRoturaStock"
        Me.ChkNoRoturaStock.DataBaseValue = False
        Me.ChkNoRoturaStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkNoRoturaStock.Location = New System.Drawing.Point(7, 95)
        Me.ChkNoRoturaStock.Margin = New System.Windows.Forms.Padding(7, 3, 3, 3)
        Me.ChkNoRoturaStock.Name = "ChkNoRoturaStock"
        Me.ChkNoRoturaStock.Size = New System.Drawing.Size(834, 24)
        Me.ChkNoRoturaStock.TabIndex = 2
        Me.ChkNoRoturaStock.TabStop = False
        Me.ChkNoRoturaStock.Text = "No permitir &rotura de existencia en este almacén"
        Me.MainToolTip.SetToolTip(Me.ChkNoRoturaStock, "Si se marca esta opción, la aplicación no permitirá la grabación de registros que" &
        " impliquen dejar una existencia negativa para el almacén actual.")
        Me.ChkNoRoturaStock.UseVisualStyleBackColor = True
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'FrmAlmacenes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(700, 260)
        Me.ClientSize = New System.Drawing.Size(844, 324)
        Me.Controls.Add(Me.LayoutAlmacenes)
        Me.DB = Me.TAlmacenes
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmAlmacenes"
        Me.Text = "Almacenes"
        Me.Controls.SetChildIndex(Me.LayoutAlmacenes, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.LayoutAlmacenes.ResumeLayout(False)
        Me.LayoutAlmacenes.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Public WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Public WithEvents Lblnombre As FENLEREN.Windows.BaseControls.Label
    Public WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Public WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LayoutAlmacenes As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblResponContac As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblTlf As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblFax As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtResponContac As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtTlf As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtFax As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblDomicilio As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtDomicilio As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtCP As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents CmbPoblacion As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents CmbProvincia As FENLEREN.Windows.BaseControls.ComboBox
    Public WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
    Public WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
    Public WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblSeriePresupVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSeriePedidoVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieAlbVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieFactVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtSeriePedidoVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSeriePresupVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieAlbVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieFactVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblSerieTickets As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieDevCompra As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSeriePedCompra As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieAlbCompra As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtSerieTickets As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieDevCompra As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSeriePedCompra As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieAlbCompra As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents DgvTitle1 As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents ChkNoRoturaStock As Pribeza.WinForms.CheckBox

End Class
End Namespace
