Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgUserPreferences
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
                components = Nothing
                For Each key As String In Data.Keys
                    Data(key).Dispose()
                Next
                Data.Clear()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgUserPreferences))
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim fieldrelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LstEmpresas = New Pribeza.WinForms.ListView()
        Me.ClEmpresa = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCaja = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCajas = New FENLEREN.Data.Maestros.Tesoreria.Cajas()
        Me.LblNombreCaja = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCaja = New Pribeza.WinForms.SearchButton()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtVendedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.LblNombreVendedor = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchVendedor = New Pribeza.WinForms.SearchButton()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAlmacen = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.LblNombreAlmacen = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchAlmacen = New Pribeza.WinForms.SearchButton()
        Me.Row04 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSeriePresupVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSeriePedidoVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieAlbVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieFactVenta = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeriePedidoVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSeriePresupVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieAlbVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieFactVenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row05 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSerieTickets = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieDevCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSeriePedCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.LblSerieAlbCompra = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSerieTickets = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieDevCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSeriePedCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtSerieAlbCompra = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblNumerosSerie = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainLayout.SuspendLayout()
        Me.Row03.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row04.SuspendLayout()
        Me.Row05.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.TxtNombreCaja.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreCaja.MaxLength = 40
        Me.TxtNombreCaja.Name = "TxtNombreCaja"
        Me.TxtNombreCaja.ReadOnly = True
        Me.TxtNombreCaja.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCaja.RelatedForm = Nothing
        Me.TxtNombreCaja.RelatedTable = Nothing
        Me.TxtNombreCaja.Size = New System.Drawing.Size(420, 20)
        Me.TxtNombreCaja.TabIndex = 3
        Me.TxtNombreCaja.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCaja, "Descripción de la caja seleccionada")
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
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreVendedor.MaxLength = 40
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(420, 20)
        Me.TxtNombreVendedor.TabIndex = 3
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Descripción del vendedor seleccionado")
        '
        'TxtNombreAlmacen
        '
        Me.TxtNombreAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.DataBaseField = Nothing
        Me.TxtNombreAlmacen.DataBaseValue = ""
        Me.TxtNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmacen.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreAlmacen.MaxLength = 40
        Me.TxtNombreAlmacen.Name = "TxtNombreAlmacen"
        Me.TxtNombreAlmacen.ReadOnly = True
        Me.TxtNombreAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreAlmacen.RelatedForm = Nothing
        Me.TxtNombreAlmacen.RelatedTable = Nothing
        Me.TxtNombreAlmacen.Size = New System.Drawing.Size(420, 20)
        Me.TxtNombreAlmacen.TabIndex = 3
        Me.TxtNombreAlmacen.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmacen, "Descripción del almacén seleccionado")
        '
        'LstEmpresas
        '
        Me.LstEmpresas.AllowRemove = False
        Me.LstEmpresas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LstEmpresas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClEmpresa})
        Me.LstEmpresas.FullRowSelect = True
        Me.LstEmpresas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstEmpresas.HideSelection = False
        Me.LstEmpresas.Location = New System.Drawing.Point(12, 12)
        Me.LstEmpresas.MultiSelect = False
        Me.LstEmpresas.Name = "LstEmpresas"
        Me.LstEmpresas.Size = New System.Drawing.Size(205, 308)
        Me.LstEmpresas.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.LstEmpresas, resources.GetString("LstEmpresas.ToolTip"))
        Me.LstEmpresas.UseCompatibleStateImageBehavior = False
        Me.LstEmpresas.View = System.Windows.Forms.View.Details
        Me.LstEmpresas.SetHeaderToolTip(ClEmpresa, "")
        Me.LstEmpresas.SetSortDataType(ClEmpresa, "String")
        Me.ClEmpresa.Text = "Nombre Empresa"
        Me.ClEmpresa.Width = 201
        '
        'MainLayout
        '
        Me.MainLayout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 4)
        Me.MainLayout.Controls.Add(Me.Row05, 0, 5)
        Me.MainLayout.Controls.Add(Me.LblNumerosSerie, 0, 3)
        Me.MainLayout.Location = New System.Drawing.Point(223, 12)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 7
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(536, 276)
        Me.MainLayout.TabIndex = 1
        '
        'Row03
        '
        Me.Row03.ColumnCount = 3
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Controls.Add(Me.LblCaja, 0, 0)
        Me.Row03.Controls.Add(Me.TxtCaja, 0, 1)
        Me.Row03.Controls.Add(Me.TxtNombreCaja, 2, 1)
        Me.Row03.Controls.Add(Me.LblNombreCaja, 2, 0)
        Me.Row03.Controls.Add(Me.CmdSearchCaja, 1, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 103)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(530, 44)
        Me.Row03.TabIndex = 2
        '
        'LblCaja
        '
        Me.LblCaja.AutoSize = True
        Me.LblCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCaja.Location = New System.Drawing.Point(3, 0)
        Me.LblCaja.Name = "LblCaja"
        Me.LblCaja.Size = New System.Drawing.Size(74, 18)
        Me.LblCaja.TabIndex = 0
        Me.LblCaja.Text = "Nº Caja"
        Me.LblCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCaja
        '
        Me.TxtCaja.AutoFill = True
        Me.TxtCaja.BackColor = System.Drawing.Color.Empty
        Me.TxtCaja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCaja.DataBaseField = Nothing
        Me.TxtCaja.DataBaseValue = ""
        Me.TxtCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCaja.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCaja.Location = New System.Drawing.Point(3, 21)
        Me.TxtCaja.MaxLength = 2
        Me.TxtCaja.Name = "TxtCaja"
        FieldRelation20.FieldName = "Nombre"
        FieldRelation20.RelatedControl = CType(Me.TxtNombreCaja, Pribeza.WinForms.IDbControl)
        Me.TxtCaja.RelatedFields.Add(FieldRelation20)
        Me.TxtCaja.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.TxtCaja.RelatedTable = Me.TCajas
        Me.TxtCaja.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCaja.Size = New System.Drawing.Size(74, 20)
        Me.TxtCaja.TabIndex = 1
        Me.TxtCaja.Tag = "Caja"
        Me.MainToolTip.SetToolTip(Me.TxtCaja, "indica el número de caja por defecto en los documentos donde se permita un cobro " & _
                "por caja.")
        Me.TCajas.MaxIdLenght = CType(2, Byte)
        Me.TCajas.QuickMaxRegisters = CType(30, Short)
        Me.TCajas.TableName = "Cajas"
        '
        'LblNombreCaja
        '
        Me.LblNombreCaja.AutoSize = True
        Me.LblNombreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCaja.Location = New System.Drawing.Point(107, 0)
        Me.LblNombreCaja.Name = "LblNombreCaja"
        Me.LblNombreCaja.Size = New System.Drawing.Size(420, 18)
        Me.LblNombreCaja.TabIndex = 2
        Me.LblNombreCaja.Text = "Descripción"
        Me.LblNombreCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCaja
        '
        Me.CmdSearchCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCaja.Image = My.Resources.Resources.Magnify
        Me.CmdSearchCaja.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchCaja.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCaja.Name = "CmdSearchCaja"
        Me.CmdSearchCaja.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchCaja.TabIndex = 2
        Me.CmdSearchCaja.TextBox = Me.TxtCaja
        '
        'Row02
        '
        Me.Row02.ColumnCount = 3
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row02.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row02.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row02.Controls.Add(Me.LblNombreVendedor, 2, 0)
        Me.Row02.Controls.Add(Me.CmdSearchVendedor, 1, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 53)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(530, 44)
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
        Me.LblVendedor.Size = New System.Drawing.Size(74, 18)
        Me.LblVendedor.TabIndex = 0
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = Nothing
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        FieldRelation21.FieldName = "Nombre"
        FieldRelation21.RelatedControl = CType(Me.TxtNombreVendedor, Pribeza.WinForms.IDbControl)
        Me.TxtVendedor.RelatedFields.Add(FieldRelation21)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.TxtVendedor.Tag = "Vendedor"
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, resources.GetString("TxtVendedor.ToolTip"))
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(107, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(420, 18)
        Me.LblNombreVendedor.TabIndex = 2
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchVendedor
        '
        Me.CmdSearchVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchVendedor.Image = My.Resources.Resources.Magnify
        Me.CmdSearchVendedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchVendedor.Name = "CmdSearchVendedor"
        Me.CmdSearchVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchVendedor.TabIndex = 2
        Me.CmdSearchVendedor.TextBox = Me.TxtVendedor
        '
        'Row01
        '
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row01.Controls.Add(Me.TxtAlmacen, 0, 1)
        Me.Row01.Controls.Add(Me.TxtNombreAlmacen, 2, 1)
        Me.Row01.Controls.Add(Me.LblNombreAlmacen, 2, 0)
        Me.Row01.Controls.Add(Me.CmdSearchAlmacen, 1, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(530, 44)
        Me.Row01.TabIndex = 0
        '
        'LblAlmacen
        '
        Me.LblAlmacen.AutoSize = True
        Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacen.Location = New System.Drawing.Point(3, 0)
        Me.LblAlmacen.Name = "LblAlmacen"
        Me.LblAlmacen.Size = New System.Drawing.Size(74, 18)
        Me.LblAlmacen.TabIndex = 0
        Me.LblAlmacen.Text = "Almacen"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAlmacen
        '
        Me.TxtAlmacen.AutoFill = True
        Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacen.DataBaseField = Nothing
        Me.TxtAlmacen.DataBaseValue = ""
        Me.TxtAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacen.Location = New System.Drawing.Point(3, 21)
        Me.TxtAlmacen.MaxLength = 2
        Me.TxtAlmacen.Name = "TxtAlmacen"
        fieldrelation22.FieldName = "Nombre"
        fieldrelation22.RelatedControl = CType(Me.TxtNombreAlmacen, Pribeza.WinForms.IDbControl)
        Me.TxtAlmacen.RelatedFields.Add(fieldrelation22)
        Me.TxtAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmacen.TabIndex = 1
        Me.TxtAlmacen.Tag = "Almacen"
        Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Indica el almacén que se usará por defecto en los documentos de almacén." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este v" & _
                "alor sobreescribe al especificado en la configuarción de empresa.")
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'LblNombreAlmacen
        '
        Me.LblNombreAlmacen.AutoSize = True
        Me.LblNombreAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmacen.Location = New System.Drawing.Point(107, 0)
        Me.LblNombreAlmacen.Name = "LblNombreAlmacen"
        Me.LblNombreAlmacen.Size = New System.Drawing.Size(420, 18)
        Me.LblNombreAlmacen.TabIndex = 2
        Me.LblNombreAlmacen.Text = "Descripción"
        Me.LblNombreAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchAlmacen
        '
        Me.CmdSearchAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAlmacen.Image = My.Resources.Resources.Magnify
        Me.CmdSearchAlmacen.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchAlmacen.Name = "CmdSearchAlmacen"
        Me.CmdSearchAlmacen.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchAlmacen.TabIndex = 2
        Me.CmdSearchAlmacen.TextBox = Me.TxtAlmacen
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
        Me.Row04.Location = New System.Drawing.Point(3, 173)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(530, 44)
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
        Me.LblSeriePresupVenta.Size = New System.Drawing.Size(126, 18)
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
        Me.LblSeriePedidoVenta.Location = New System.Drawing.Point(135, 0)
        Me.LblSeriePedidoVenta.Name = "LblSeriePedidoVenta"
        Me.LblSeriePedidoVenta.Size = New System.Drawing.Size(126, 18)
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
        Me.LblSerieAlbVenta.Location = New System.Drawing.Point(267, 0)
        Me.LblSerieAlbVenta.Name = "LblSerieAlbVenta"
        Me.LblSerieAlbVenta.Size = New System.Drawing.Size(126, 18)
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
        Me.LblSerieFactVenta.Location = New System.Drawing.Point(399, 0)
        Me.LblSerieFactVenta.Name = "LblSerieFactVenta"
        Me.LblSerieFactVenta.Size = New System.Drawing.Size(128, 18)
        Me.LblSerieFactVenta.TabIndex = 6
        Me.LblSerieFactVenta.Text = "Factura de venta"
        Me.LblSerieFactVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSeriePedidoVenta
        '
        Me.TxtSeriePedidoVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedidoVenta.DataBaseField = Nothing
        Me.TxtSeriePedidoVenta.DataBaseValue = ""
        Me.TxtSeriePedidoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSeriePedidoVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePedidoVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedidoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePedidoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePedidoVenta.Location = New System.Drawing.Point(135, 21)
        Me.TxtSeriePedidoVenta.MaxLength = 20
        Me.TxtSeriePedidoVenta.Name = "TxtSeriePedidoVenta"
        Me.TxtSeriePedidoVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedidoVenta.RelatedForm = Nothing
        Me.TxtSeriePedidoVenta.RelatedTable = Nothing
        Me.TxtSeriePedidoVenta.Size = New System.Drawing.Size(126, 20)
        Me.TxtSeriePedidoVenta.TabIndex = 3
        Me.TxtSeriePedidoVenta.Tag = "SeriePedidoVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSeriePedidoVenta, resources.GetString("TxtSeriePedidoVenta.ToolTip"))
        '
        'TxtSeriePresupVenta
        '
        Me.TxtSeriePresupVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.DataBaseField = Nothing
        Me.TxtSeriePresupVenta.DataBaseValue = ""
        Me.TxtSeriePresupVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSeriePresupVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePresupVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePresupVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePresupVenta.Location = New System.Drawing.Point(3, 21)
        Me.TxtSeriePresupVenta.MaxLength = 20
        Me.TxtSeriePresupVenta.Name = "TxtSeriePresupVenta"
        Me.TxtSeriePresupVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePresupVenta.RelatedForm = Nothing
        Me.TxtSeriePresupVenta.RelatedTable = Nothing
        Me.TxtSeriePresupVenta.Size = New System.Drawing.Size(126, 20)
        Me.TxtSeriePresupVenta.TabIndex = 1
        Me.TxtSeriePresupVenta.Tag = "SeriePresupVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSeriePresupVenta, resources.GetString("TxtSeriePresupVenta.ToolTip"))
        '
        'TxtSerieAlbVenta
        '
        Me.TxtSerieAlbVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.DataBaseField = Nothing
        Me.TxtSerieAlbVenta.DataBaseValue = ""
        Me.TxtSerieAlbVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieAlbVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieAlbVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieAlbVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieAlbVenta.Location = New System.Drawing.Point(267, 21)
        Me.TxtSerieAlbVenta.MaxLength = 20
        Me.TxtSerieAlbVenta.Name = "TxtSerieAlbVenta"
        Me.TxtSerieAlbVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbVenta.RelatedForm = Nothing
        Me.TxtSerieAlbVenta.RelatedTable = Nothing
        Me.TxtSerieAlbVenta.Size = New System.Drawing.Size(126, 20)
        Me.TxtSerieAlbVenta.TabIndex = 5
        Me.TxtSerieAlbVenta.Tag = "SerieAlbaranVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSerieAlbVenta, resources.GetString("TxtSerieAlbVenta.ToolTip"))
        '
        'TxtSerieFactVenta
        '
        Me.TxtSerieFactVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.DataBaseField = Nothing
        Me.TxtSerieFactVenta.DataBaseValue = ""
        Me.TxtSerieFactVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieFactVenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieFactVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieFactVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieFactVenta.Location = New System.Drawing.Point(399, 21)
        Me.TxtSerieFactVenta.MaxLength = 20
        Me.TxtSerieFactVenta.Name = "TxtSerieFactVenta"
        Me.TxtSerieFactVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieFactVenta.RelatedForm = Nothing
        Me.TxtSerieFactVenta.RelatedTable = Nothing
        Me.TxtSerieFactVenta.Size = New System.Drawing.Size(128, 20)
        Me.TxtSerieFactVenta.TabIndex = 7
        Me.TxtSerieFactVenta.Tag = "SerieFacturaVenta"
        Me.MainToolTip.SetToolTip(Me.TxtSerieFactVenta, resources.GetString("TxtSerieFactVenta.ToolTip"))
        '
        'Row05
        '
        Me.Row05.ColumnCount = 4
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row05.Controls.Add(Me.LblSerieTickets, 3, 0)
        Me.Row05.Controls.Add(Me.LblSerieDevCompra, 0, 0)
        Me.Row05.Controls.Add(Me.LblSeriePedCompra, 1, 0)
        Me.Row05.Controls.Add(Me.LblSerieAlbCompra, 2, 0)
        Me.Row05.Controls.Add(Me.TxtSerieTickets, 3, 1)
        Me.Row05.Controls.Add(Me.TxtSerieDevCompra, 0, 1)
        Me.Row05.Controls.Add(Me.TxtSeriePedCompra, 1, 1)
        Me.Row05.Controls.Add(Me.TxtSerieAlbCompra, 2, 1)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(3, 223)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(530, 44)
        Me.Row05.TabIndex = 5
        '
        'LblSerieTickets
        '
        Me.LblSerieTickets.AutoSize = True
        Me.LblSerieTickets.BackColor = System.Drawing.SystemColors.Control
        Me.LblSerieTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSerieTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerieTickets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSerieTickets.Location = New System.Drawing.Point(399, 0)
        Me.LblSerieTickets.Name = "LblSerieTickets"
        Me.LblSerieTickets.Size = New System.Drawing.Size(128, 18)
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
        Me.LblSerieDevCompra.Size = New System.Drawing.Size(126, 18)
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
        Me.LblSeriePedCompra.Location = New System.Drawing.Point(135, 0)
        Me.LblSeriePedCompra.Name = "LblSeriePedCompra"
        Me.LblSeriePedCompra.Size = New System.Drawing.Size(126, 18)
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
        Me.LblSerieAlbCompra.Location = New System.Drawing.Point(267, 0)
        Me.LblSerieAlbCompra.Name = "LblSerieAlbCompra"
        Me.LblSerieAlbCompra.Size = New System.Drawing.Size(126, 18)
        Me.LblSerieAlbCompra.TabIndex = 4
        Me.LblSerieAlbCompra.Text = "Albarán de compra"
        Me.LblSerieAlbCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSerieTickets
        '
        Me.TxtSerieTickets.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.DataBaseField = Nothing
        Me.TxtSerieTickets.DataBaseValue = ""
        Me.TxtSerieTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieTickets.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieTickets.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieTickets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieTickets.Location = New System.Drawing.Point(399, 21)
        Me.TxtSerieTickets.MaxLength = 20
        Me.TxtSerieTickets.Name = "TxtSerieTickets"
        Me.TxtSerieTickets.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieTickets.RelatedForm = Nothing
        Me.TxtSerieTickets.RelatedTable = Nothing
        Me.TxtSerieTickets.Size = New System.Drawing.Size(128, 20)
        Me.TxtSerieTickets.TabIndex = 7
        Me.TxtSerieTickets.Tag = "SerieTicket"
        Me.MainToolTip.SetToolTip(Me.TxtSerieTickets, resources.GetString("TxtSerieTickets.ToolTip"))
        '
        'TxtSerieDevCompra
        '
        Me.TxtSerieDevCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.DataBaseField = Nothing
        Me.TxtSerieDevCompra.DataBaseValue = ""
        Me.TxtSerieDevCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieDevCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieDevCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieDevCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieDevCompra.Location = New System.Drawing.Point(3, 21)
        Me.TxtSerieDevCompra.MaxLength = 20
        Me.TxtSerieDevCompra.Name = "TxtSerieDevCompra"
        Me.TxtSerieDevCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieDevCompra.RelatedForm = Nothing
        Me.TxtSerieDevCompra.RelatedTable = Nothing
        Me.TxtSerieDevCompra.Size = New System.Drawing.Size(126, 20)
        Me.TxtSerieDevCompra.TabIndex = 1
        Me.TxtSerieDevCompra.Tag = "SerieDevCompra"
        Me.MainToolTip.SetToolTip(Me.TxtSerieDevCompra, resources.GetString("TxtSerieDevCompra.ToolTip"))
        '
        'TxtSeriePedCompra
        '
        Me.TxtSeriePedCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.DataBaseField = Nothing
        Me.TxtSeriePedCompra.DataBaseValue = ""
        Me.TxtSeriePedCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSeriePedCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSeriePedCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeriePedCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeriePedCompra.Location = New System.Drawing.Point(135, 21)
        Me.TxtSeriePedCompra.MaxLength = 20
        Me.TxtSeriePedCompra.Name = "TxtSeriePedCompra"
        Me.TxtSeriePedCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSeriePedCompra.RelatedForm = Nothing
        Me.TxtSeriePedCompra.RelatedTable = Nothing
        Me.TxtSeriePedCompra.Size = New System.Drawing.Size(126, 20)
        Me.TxtSeriePedCompra.TabIndex = 3
        Me.TxtSeriePedCompra.Tag = "SeriePedidoCompra"
        Me.MainToolTip.SetToolTip(Me.TxtSeriePedCompra, resources.GetString("TxtSeriePedCompra.ToolTip"))
        '
        'TxtSerieAlbCompra
        '
        Me.TxtSerieAlbCompra.BackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.DataBaseField = Nothing
        Me.TxtSerieAlbCompra.DataBaseValue = ""
        Me.TxtSerieAlbCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSerieAlbCompra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSerieAlbCompra.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerieAlbCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSerieAlbCompra.Location = New System.Drawing.Point(267, 21)
        Me.TxtSerieAlbCompra.MaxLength = 20
        Me.TxtSerieAlbCompra.Name = "TxtSerieAlbCompra"
        Me.TxtSerieAlbCompra.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSerieAlbCompra.RelatedForm = Nothing
        Me.TxtSerieAlbCompra.RelatedTable = Nothing
        Me.TxtSerieAlbCompra.Size = New System.Drawing.Size(126, 20)
        Me.TxtSerieAlbCompra.TabIndex = 5
        Me.TxtSerieAlbCompra.Tag = "SerieAlbaranCompra"
        Me.MainToolTip.SetToolTip(Me.TxtSerieAlbCompra, resources.GetString("TxtSerieAlbCompra.ToolTip"))
        '
        'LblNumerosSerie
        '
        Me.LblNumerosSerie.AutoSize = True
        Me.LblNumerosSerie.BackColor = System.Drawing.Color.LightGreen
        Me.LblNumerosSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNumerosSerie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNumerosSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblNumerosSerie.ForeColor = System.Drawing.Color.Navy
        Me.LblNumerosSerie.Location = New System.Drawing.Point(3, 150)
        Me.LblNumerosSerie.Name = "LblNumerosSerie"
        Me.LblNumerosSerie.Size = New System.Drawing.Size(530, 20)
        Me.LblNumerosSerie.TabIndex = 3
        Me.LblNumerosSerie.Text = "Números de Serie por defecto"
        Me.LblNumerosSerie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAceptar.Location = New System.Drawing.Point(575, 294)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(89, 29)
        Me.CmdAceptar.TabIndex = 2
        Me.CmdAceptar.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.CmdAceptar, "Acepta los cambios y cierra el formulario")
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancelar.CausesValidation = False
        Me.CmdCancelar.Location = New System.Drawing.Point(670, 294)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(89, 29)
        Me.CmdCancelar.TabIndex = 3
        Me.CmdCancelar.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancelar, "Cancela los cambios realizados y cierra el formulario")
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'MainToolTip
        '
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información de ayuda"
        '
        'DlgUserPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.MainLayout)
        Me.Controls.Add(Me.LstEmpresas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgUserPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferencias del usuario"
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LstEmpresas As Pribeza.WinForms.ListView
    Public WithEvents ClEmpresa As System.Windows.Forms.ColumnHeader
    Public WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
    Public WithEvents TCajas As FENLEREN.Data.Maestros.Tesoreria.Cajas
    Public WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
    Public WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Public WithEvents CmdAceptar As System.Windows.Forms.Button
    Public WithEvents CmdCancelar As System.Windows.Forms.Button
    Public WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblCaja As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtCaja As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtNombreCaja As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblNombreCaja As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmdSearchCaja As Pribeza.WinForms.SearchButton
    Public WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblVendedor As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtVendedor As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtNombreVendedor As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblNombreVendedor As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmdSearchVendedor As Pribeza.WinForms.SearchButton
    Public WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblAlmacen As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtNombreAlmacen As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblNombreAlmacen As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmdSearchAlmacen As Pribeza.WinForms.SearchButton
    Public WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblSerieTickets As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSeriePedidoVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieAlbVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieFactVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtSerieTickets As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSeriePedidoVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieAlbVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieFactVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblSeriePresupVenta As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtSeriePresupVenta As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents Row05 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents LblSerieDevCompra As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSeriePedCompra As FENLEREN.Windows.BaseControls.Label
    Public WithEvents LblSerieAlbCompra As FENLEREN.Windows.BaseControls.Label
    Public WithEvents TxtSerieDevCompra As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSeriePedCompra As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents TxtSerieAlbCompra As FENLEREN.Windows.BaseControls.TextBox
    Public WithEvents LblNumerosSerie As FENLEREN.Windows.BaseControls.DgvTitle
    Public WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents MainToolTip As System.Windows.Forms.ToolTip

End Class
End Namespace
