Namespace Maestros.Produccion
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCentrosTrabajo
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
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
        Dim RelAlmMatPrinma As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim RelAlmReciclaje As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim RelAlmConsumibles As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCentrosTrabajo))
        Dim RelAlmSubProducto As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim RelAlmResultado As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreAlmMatPrinma = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmReciclaje = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmConsumibles = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmSubProducto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNombreAlmResultado = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmSubProducto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmSubProducto = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmReciclaje = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmMatPrinma = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmMatPrinma = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmReciclaje = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmResultado = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmResultado = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAlmConsumibles = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreAlmConsumibles = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtAlmMatPrinma = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TAlmacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes()
        Me.TxtAlmReciclaje = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtAlmConsumibles = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdAlmConsumibles = New Pribeza.WinForms.SearchButton()
        Me.CmdAlmMatPrinma = New Pribeza.WinForms.SearchButton()
        Me.CmdAlmReciclaje = New Pribeza.WinForms.SearchButton()
        Me.CmdAlmSubProducto = New Pribeza.WinForms.SearchButton()
        Me.TxtAlmSubProducto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CmdAlmResultado = New Pribeza.WinForms.SearchButton()
        Me.TxtAlmResultado = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCentrosTrabajo = New FENLEREN.Data.Maestros.Produccion.CentrosTrabajo()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreAlmMatPrinma
        '
        Me.TxtNombreAlmMatPrinma.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmMatPrinma.DataBaseField = Nothing
        Me.TxtNombreAlmMatPrinma.DataBaseValue = ""
        Me.TxtNombreAlmMatPrinma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmMatPrinma.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmMatPrinma.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmMatPrinma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmMatPrinma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmMatPrinma.Location = New System.Drawing.Point(460, 23)
        Me.TxtNombreAlmMatPrinma.Name = "TxtNombreAlmMatPrinma"
        Me.TxtNombreAlmMatPrinma.ReadOnly = True
        Me.TxtNombreAlmMatPrinma.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmMatPrinma.RelatedForm = Nothing
        Me.TxtNombreAlmMatPrinma.RelatedTable = Nothing
        Me.TxtNombreAlmMatPrinma.Size = New System.Drawing.Size(244, 20)
        Me.TxtNombreAlmMatPrinma.TabIndex = 8
        Me.TxtNombreAlmMatPrinma.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmMatPrinma, "Descripción del almacén por defecto para la materia prima")
        '
        'TxtNombreAlmReciclaje
        '
        Me.TxtNombreAlmReciclaje.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmReciclaje.DataBaseField = Nothing
        Me.TxtNombreAlmReciclaje.DataBaseValue = ""
        Me.TxtNombreAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmReciclaje.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmReciclaje.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmReciclaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmReciclaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmReciclaje.Location = New System.Drawing.Point(460, 67)
        Me.TxtNombreAlmReciclaje.Name = "TxtNombreAlmReciclaje"
        Me.TxtNombreAlmReciclaje.ReadOnly = True
        Me.TxtNombreAlmReciclaje.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmReciclaje.RelatedForm = Nothing
        Me.TxtNombreAlmReciclaje.RelatedTable = Nothing
        Me.TxtNombreAlmReciclaje.Size = New System.Drawing.Size(244, 20)
        Me.TxtNombreAlmReciclaje.TabIndex = 18
        Me.TxtNombreAlmReciclaje.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmReciclaje, "Descripción del almacén para producto reciclable")
        '
        'TxtNombreAlmConsumibles
        '
        Me.TxtNombreAlmConsumibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmConsumibles.DataBaseField = Nothing
        Me.TxtNombreAlmConsumibles.DataBaseValue = ""
        Me.TxtNombreAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmConsumibles.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmConsumibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmConsumibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmConsumibles.Location = New System.Drawing.Point(460, 111)
        Me.TxtNombreAlmConsumibles.Name = "TxtNombreAlmConsumibles"
        Me.TxtNombreAlmConsumibles.ReadOnly = True
        Me.TxtNombreAlmConsumibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmConsumibles.RelatedForm = Nothing
        Me.TxtNombreAlmConsumibles.RelatedTable = Nothing
        Me.TxtNombreAlmConsumibles.Size = New System.Drawing.Size(244, 20)
        Me.TxtNombreAlmConsumibles.TabIndex = 28
        Me.TxtNombreAlmConsumibles.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmConsumibles, "Descripción del almacén de consumbiles de maquinas")
        '
        'TxtNombreAlmSubProducto
        '
        Me.TxtNombreAlmSubProducto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmSubProducto.DataBaseField = Nothing
        Me.TxtNombreAlmSubProducto.DataBaseValue = ""
        Me.TxtNombreAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmSubProducto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmSubProducto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmSubProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmSubProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmSubProducto.Location = New System.Drawing.Point(107, 67)
        Me.TxtNombreAlmSubProducto.Name = "TxtNombreAlmSubProducto"
        Me.TxtNombreAlmSubProducto.ReadOnly = True
        Me.TxtNombreAlmSubProducto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmSubProducto.RelatedForm = Nothing
        Me.TxtNombreAlmSubProducto.RelatedTable = Nothing
        Me.TxtNombreAlmSubProducto.Size = New System.Drawing.Size(243, 20)
        Me.TxtNombreAlmSubProducto.TabIndex = 13
        Me.TxtNombreAlmSubProducto.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmSubProducto, "Descripción del almacén de sub-producto")
        '
        'TxtNombreAlmResultado
        '
        Me.TxtNombreAlmResultado.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreAlmResultado.DataBaseField = Nothing
        Me.TxtNombreAlmResultado.DataBaseValue = ""
        Me.TxtNombreAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreAlmResultado.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreAlmResultado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreAlmResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreAlmResultado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreAlmResultado.Location = New System.Drawing.Point(107, 111)
        Me.TxtNombreAlmResultado.Name = "TxtNombreAlmResultado"
        Me.TxtNombreAlmResultado.ReadOnly = True
        Me.TxtNombreAlmResultado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreAlmResultado.RelatedForm = Nothing
        Me.TxtNombreAlmResultado.RelatedTable = Nothing
        Me.TxtNombreAlmResultado.Size = New System.Drawing.Size(243, 20)
        Me.TxtNombreAlmResultado.TabIndex = 23
        Me.TxtNombreAlmResultado.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreAlmResultado, "Descripción del almacén de productos fabricados")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 6
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.MainLayout.Controls.Add(Me.LblDescripcion, 1, 0)
        Me.MainLayout.Controls.Add(Me.LblAlmSubProducto, 0, 2)
        Me.MainLayout.Controls.Add(Me.LblNombreAlmSubProducto, 2, 2)
        Me.MainLayout.Controls.Add(Me.LblAlmReciclaje, 3, 2)
        Me.MainLayout.Controls.Add(Me.LblAlmMatPrinma, 3, 0)
        Me.MainLayout.Controls.Add(Me.LblNombreAlmMatPrinma, 5, 0)
        Me.MainLayout.Controls.Add(Me.LblNombreAlmReciclaje, 5, 2)
        Me.MainLayout.Controls.Add(Me.LblAlmResultado, 0, 4)
        Me.MainLayout.Controls.Add(Me.LblNombreAlmResultado, 2, 4)
        Me.MainLayout.Controls.Add(Me.LblAlmConsumibles, 3, 4)
        Me.MainLayout.Controls.Add(Me.LblNombreAlmConsumibles, 5, 4)
        Me.MainLayout.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.MainLayout.Controls.Add(Me.TxtAlmMatPrinma, 3, 1)
        Me.MainLayout.Controls.Add(Me.TxtNombreAlmMatPrinma, 5, 1)
        Me.MainLayout.Controls.Add(Me.TxtNombreAlmReciclaje, 5, 3)
        Me.MainLayout.Controls.Add(Me.TxtNombreAlmConsumibles, 5, 5)
        Me.MainLayout.Controls.Add(Me.TxtAlmReciclaje, 3, 3)
        Me.MainLayout.Controls.Add(Me.TxtAlmConsumibles, 3, 5)
        Me.MainLayout.Controls.Add(Me.CmdAlmConsumibles, 4, 5)
        Me.MainLayout.Controls.Add(Me.CmdAlmMatPrinma, 4, 1)
        Me.MainLayout.Controls.Add(Me.CmdAlmReciclaje, 4, 3)
        Me.MainLayout.Controls.Add(Me.CmdAlmSubProducto, 1, 3)
        Me.MainLayout.Controls.Add(Me.CmdAlmResultado, 1, 5)
        Me.MainLayout.Controls.Add(Me.TxtNombreAlmSubProducto, 2, 3)
        Me.MainLayout.Controls.Add(Me.TxtAlmSubProducto, 0, 3)
        Me.MainLayout.Controls.Add(Me.TxtAlmResultado, 0, 5)
        Me.MainLayout.Controls.Add(Me.TxtNombreAlmResultado, 2, 5)
        Me.MainLayout.Controls.Add(Me.TxtDescripcion, 1, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 6
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(707, 394)
        Me.MainLayout.TabIndex = 1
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
        Me.LblCodigo.Size = New System.Drawing.Size(74, 20)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.MainLayout.SetColumnSpan(Me.LblDescripcion, 2)
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(83, 0)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(267, 20)
        Me.LblDescripcion.TabIndex = 2
        Me.LblDescripcion.Text = "Descripción"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmSubProducto
        '
        Me.LblAlmSubProducto.AutoSize = True
        Me.LblAlmSubProducto.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmSubProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmSubProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmSubProducto.Location = New System.Drawing.Point(3, 44)
        Me.LblAlmSubProducto.Name = "LblAlmSubProducto"
        Me.LblAlmSubProducto.Size = New System.Drawing.Size(74, 20)
        Me.LblAlmSubProducto.TabIndex = 9
        Me.LblAlmSubProducto.Text = "Sub-Producto"
        Me.LblAlmSubProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmSubProducto
        '
        Me.LblNombreAlmSubProducto.AutoSize = True
        Me.LblNombreAlmSubProducto.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmSubProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmSubProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmSubProducto.Location = New System.Drawing.Point(107, 44)
        Me.LblNombreAlmSubProducto.Name = "LblNombreAlmSubProducto"
        Me.LblNombreAlmSubProducto.Size = New System.Drawing.Size(243, 20)
        Me.LblNombreAlmSubProducto.TabIndex = 12
        Me.LblNombreAlmSubProducto.Text = "Descripción de Almacén"
        Me.LblNombreAlmSubProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmReciclaje
        '
        Me.LblAlmReciclaje.AutoSize = True
        Me.LblAlmReciclaje.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmReciclaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmReciclaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmReciclaje.Location = New System.Drawing.Point(356, 44)
        Me.LblAlmReciclaje.Name = "LblAlmReciclaje"
        Me.LblAlmReciclaje.Size = New System.Drawing.Size(74, 20)
        Me.LblAlmReciclaje.TabIndex = 14
        Me.LblAlmReciclaje.Text = "Reciclaje"
        Me.LblAlmReciclaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmMatPrinma
        '
        Me.LblAlmMatPrinma.AutoSize = True
        Me.LblAlmMatPrinma.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmMatPrinma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmMatPrinma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmMatPrinma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmMatPrinma.Location = New System.Drawing.Point(356, 0)
        Me.LblAlmMatPrinma.Name = "LblAlmMatPrinma"
        Me.LblAlmMatPrinma.Size = New System.Drawing.Size(74, 20)
        Me.LblAlmMatPrinma.TabIndex = 4
        Me.LblAlmMatPrinma.Text = "Materia Prima"
        Me.LblAlmMatPrinma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmMatPrinma
        '
        Me.LblNombreAlmMatPrinma.AutoSize = True
        Me.LblNombreAlmMatPrinma.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmMatPrinma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmMatPrinma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmMatPrinma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmMatPrinma.Location = New System.Drawing.Point(460, 0)
        Me.LblNombreAlmMatPrinma.Name = "LblNombreAlmMatPrinma"
        Me.LblNombreAlmMatPrinma.Size = New System.Drawing.Size(244, 20)
        Me.LblNombreAlmMatPrinma.TabIndex = 7
        Me.LblNombreAlmMatPrinma.Text = "Descripción de Almacén"
        Me.LblNombreAlmMatPrinma.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmReciclaje
        '
        Me.LblNombreAlmReciclaje.AutoSize = True
        Me.LblNombreAlmReciclaje.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmReciclaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmReciclaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmReciclaje.Location = New System.Drawing.Point(460, 44)
        Me.LblNombreAlmReciclaje.Name = "LblNombreAlmReciclaje"
        Me.LblNombreAlmReciclaje.Size = New System.Drawing.Size(244, 20)
        Me.LblNombreAlmReciclaje.TabIndex = 17
        Me.LblNombreAlmReciclaje.Text = "Descripción de Almacén"
        Me.LblNombreAlmReciclaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmResultado
        '
        Me.LblAlmResultado.AutoSize = True
        Me.LblAlmResultado.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmResultado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmResultado.Location = New System.Drawing.Point(3, 88)
        Me.LblAlmResultado.Name = "LblAlmResultado"
        Me.LblAlmResultado.Size = New System.Drawing.Size(74, 20)
        Me.LblAlmResultado.TabIndex = 19
        Me.LblAlmResultado.Text = "Resultado"
        Me.LblAlmResultado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmResultado
        '
        Me.LblNombreAlmResultado.AutoSize = True
        Me.LblNombreAlmResultado.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmResultado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmResultado.Location = New System.Drawing.Point(107, 88)
        Me.LblNombreAlmResultado.Name = "LblNombreAlmResultado"
        Me.LblNombreAlmResultado.Size = New System.Drawing.Size(243, 20)
        Me.LblNombreAlmResultado.TabIndex = 22
        Me.LblNombreAlmResultado.Text = "Descripción de Almacén"
        Me.LblNombreAlmResultado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmConsumibles
        '
        Me.LblAlmConsumibles.AutoSize = True
        Me.LblAlmConsumibles.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmConsumibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmConsumibles.Location = New System.Drawing.Point(356, 88)
        Me.LblAlmConsumibles.Name = "LblAlmConsumibles"
        Me.LblAlmConsumibles.Size = New System.Drawing.Size(74, 20)
        Me.LblAlmConsumibles.TabIndex = 24
        Me.LblAlmConsumibles.Text = "Consumibles"
        Me.LblAlmConsumibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreAlmConsumibles
        '
        Me.LblNombreAlmConsumibles.AutoSize = True
        Me.LblNombreAlmConsumibles.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmConsumibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmConsumibles.Location = New System.Drawing.Point(460, 88)
        Me.LblNombreAlmConsumibles.Name = "LblNombreAlmConsumibles"
        Me.LblNombreAlmConsumibles.Size = New System.Drawing.Size(244, 20)
        Me.LblNombreAlmConsumibles.TabIndex = 27
        Me.LblNombreAlmConsumibles.Text = "Descripción de Almacén"
        Me.LblNombreAlmConsumibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
        Me.TxtCodigo.MaxLength = 4
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código del centro de trabajo")
        '
        'TxtAlmMatPrinma
        '
        Me.TxtAlmMatPrinma.AutoFill = True
        Me.TxtAlmMatPrinma.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmMatPrinma.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmMatPrinma.DataBaseField = "AlmacenMatPrima"
        Me.TxtAlmMatPrinma.DataBaseValue = ""
        Me.TxtAlmMatPrinma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmMatPrinma.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmMatPrinma.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmMatPrinma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmMatPrinma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmMatPrinma.IsRequired = True
        Me.TxtAlmMatPrinma.Location = New System.Drawing.Point(356, 23)
        Me.TxtAlmMatPrinma.MaxLength = 2
        Me.TxtAlmMatPrinma.Name = "TxtAlmMatPrinma"
        Me.TxtAlmMatPrinma.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelAlmMatPrinma.FieldName = "Nombre"
        RelAlmMatPrinma.RelatedControl = Me.TxtNombreAlmMatPrinma
        Me.TxtAlmMatPrinma.RelatedFields.Add(RelAlmMatPrinma)
        Me.TxtAlmMatPrinma.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmMatPrinma.RelatedTable = Me.TAlmacenes
        Me.TxtAlmMatPrinma.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmMatPrinma.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtAlmMatPrinma, "Código de almacén por defecto de donde se retirará la materia prima consumida en " &
                "una producción de este centro de trabajo.")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'TxtAlmReciclaje
        '
        Me.TxtAlmReciclaje.AutoFill = True
        Me.TxtAlmReciclaje.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmReciclaje.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmReciclaje.DataBaseField = "AlmacenReciclaje"
        Me.TxtAlmReciclaje.DataBaseValue = ""
        Me.TxtAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmReciclaje.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmReciclaje.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmReciclaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmReciclaje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmReciclaje.IsRequired = True
        Me.TxtAlmReciclaje.Location = New System.Drawing.Point(356, 67)
        Me.TxtAlmReciclaje.MaxLength = 2
        Me.TxtAlmReciclaje.Name = "TxtAlmReciclaje"
        Me.TxtAlmReciclaje.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelAlmReciclaje.FieldName = "Nombre"
        RelAlmReciclaje.RelatedControl = Me.TxtNombreAlmReciclaje
        Me.TxtAlmReciclaje.RelatedFields.Add(RelAlmReciclaje)
        Me.TxtAlmReciclaje.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmReciclaje.RelatedTable = Me.TAlmacenes
        Me.TxtAlmReciclaje.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmReciclaje.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtAlmReciclaje, "Código de almacén por defecto donde se depositará el material susceptible de ser " &
                "reciclado en una producción en este centro de trabajo.")
        '
        'TxtAlmConsumibles
        '
        Me.TxtAlmConsumibles.AutoFill = True
        Me.TxtAlmConsumibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmConsumibles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmConsumibles.DataBaseField = "AlmacenConsumibles"
        Me.TxtAlmConsumibles.DataBaseValue = ""
        Me.TxtAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmConsumibles.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmConsumibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmConsumibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmConsumibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmConsumibles.IsRequired = True
        Me.TxtAlmConsumibles.Location = New System.Drawing.Point(356, 111)
        Me.TxtAlmConsumibles.MaxLength = 2
        Me.TxtAlmConsumibles.Name = "TxtAlmConsumibles"
        Me.TxtAlmConsumibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelAlmConsumibles.FieldName = "Nombre"
        RelAlmConsumibles.RelatedControl = Me.TxtNombreAlmConsumibles
        Me.TxtAlmConsumibles.RelatedFields.Add(RelAlmConsumibles)
        Me.TxtAlmConsumibles.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmConsumibles.RelatedTable = Me.TAlmacenes
        Me.TxtAlmConsumibles.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmConsumibles.TabIndex = 25
        Me.MainToolTip.SetToolTip(Me.TxtAlmConsumibles, "Código de almacén por defecto de donde se retitarán los consumibles de máquinas d" &
                "e una producción en este centro de trabajo.")
        '
        'CmdAlmConsumibles
        '
        Me.CmdAlmConsumibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAlmConsumibles.Image = CType(resources.GetObject("CmdAlmConsumibles.Image"), System.Drawing.Image)
        Me.CmdAlmConsumibles.Location = New System.Drawing.Point(434, 110)
        Me.CmdAlmConsumibles.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdAlmConsumibles.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdAlmConsumibles.Name = "CmdAlmConsumibles"
        Me.CmdAlmConsumibles.Size = New System.Drawing.Size(20, 20)
        Me.CmdAlmConsumibles.TabIndex = 26
        Me.CmdAlmConsumibles.Text = "SearchButton1"
        Me.CmdAlmConsumibles.TextBox = Me.TxtAlmConsumibles
        '
        'CmdAlmMatPrinma
        '
        Me.CmdAlmMatPrinma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAlmMatPrinma.Image = CType(resources.GetObject("CmdAlmMatPrinma.Image"), System.Drawing.Image)
        Me.CmdAlmMatPrinma.Location = New System.Drawing.Point(434, 22)
        Me.CmdAlmMatPrinma.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdAlmMatPrinma.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdAlmMatPrinma.Name = "CmdAlmMatPrinma"
        Me.CmdAlmMatPrinma.Size = New System.Drawing.Size(20, 20)
        Me.CmdAlmMatPrinma.TabIndex = 6
        Me.CmdAlmMatPrinma.Text = "SearchButton1"
        Me.CmdAlmMatPrinma.TextBox = Me.TxtAlmMatPrinma
        '
        'CmdAlmReciclaje
        '
        Me.CmdAlmReciclaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAlmReciclaje.Image = CType(resources.GetObject("CmdAlmReciclaje.Image"), System.Drawing.Image)
        Me.CmdAlmReciclaje.Location = New System.Drawing.Point(434, 66)
        Me.CmdAlmReciclaje.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdAlmReciclaje.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdAlmReciclaje.Name = "CmdAlmReciclaje"
        Me.CmdAlmReciclaje.Size = New System.Drawing.Size(20, 20)
        Me.CmdAlmReciclaje.TabIndex = 16
        Me.CmdAlmReciclaje.Text = "SearchButton1"
        Me.CmdAlmReciclaje.TextBox = Me.TxtAlmReciclaje
        '
        'CmdAlmSubProducto
        '
        Me.CmdAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAlmSubProducto.Image = CType(resources.GetObject("CmdAlmSubProducto.Image"), System.Drawing.Image)
        Me.CmdAlmSubProducto.Location = New System.Drawing.Point(81, 66)
        Me.CmdAlmSubProducto.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdAlmSubProducto.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdAlmSubProducto.Name = "CmdAlmSubProducto"
        Me.CmdAlmSubProducto.Size = New System.Drawing.Size(20, 20)
        Me.CmdAlmSubProducto.TabIndex = 11
        Me.CmdAlmSubProducto.Text = "SearchButton1"
        Me.CmdAlmSubProducto.TextBox = Me.TxtAlmSubProducto
        '
        'TxtAlmSubProducto
        '
        Me.TxtAlmSubProducto.AutoFill = True
        Me.TxtAlmSubProducto.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmSubProducto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmSubProducto.DataBaseField = "AlmacenSubProd"
        Me.TxtAlmSubProducto.DataBaseValue = ""
        Me.TxtAlmSubProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmSubProducto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmSubProducto.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmSubProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmSubProducto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmSubProducto.IsRequired = True
        Me.TxtAlmSubProducto.Location = New System.Drawing.Point(3, 67)
        Me.TxtAlmSubProducto.MaxLength = 2
        Me.TxtAlmSubProducto.Name = "TxtAlmSubProducto"
        Me.TxtAlmSubProducto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelAlmSubProducto.FieldName = "Nombre"
        RelAlmSubProducto.RelatedControl = Me.TxtNombreAlmSubProducto
        Me.TxtAlmSubProducto.RelatedFields.Add(RelAlmSubProducto)
        Me.TxtAlmSubProducto.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmSubProducto.RelatedTable = Me.TAlmacenes
        Me.TxtAlmSubProducto.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmSubProducto.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtAlmSubProducto, "Código de almacén por defecto donde se agregará el subproducto resultante de una " &
                "producción en este centro de trabajo.")
        '
        'CmdAlmResultado
        '
        Me.CmdAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdAlmResultado.Image = CType(resources.GetObject("CmdAlmResultado.Image"), System.Drawing.Image)
        Me.CmdAlmResultado.Location = New System.Drawing.Point(81, 110)
        Me.CmdAlmResultado.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdAlmResultado.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdAlmResultado.Name = "CmdAlmResultado"
        Me.CmdAlmResultado.Size = New System.Drawing.Size(20, 20)
        Me.CmdAlmResultado.TabIndex = 21
        Me.CmdAlmResultado.Text = "SearchButton1"
        Me.CmdAlmResultado.TextBox = Me.TxtAlmResultado
        '
        'TxtAlmResultado
        '
        Me.TxtAlmResultado.AutoFill = True
        Me.TxtAlmResultado.BackColor = System.Drawing.SystemColors.Control
        Me.TxtAlmResultado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmResultado.DataBaseField = "AlmacenResultado"
        Me.TxtAlmResultado.DataBaseValue = ""
        Me.TxtAlmResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmResultado.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmResultado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAlmResultado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmResultado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmResultado.IsRequired = True
        Me.TxtAlmResultado.Location = New System.Drawing.Point(3, 111)
        Me.TxtAlmResultado.MaxLength = 2
        Me.TxtAlmResultado.Name = "TxtAlmResultado"
        Me.TxtAlmResultado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        RelAlmResultado.FieldName = "Nombre"
        RelAlmResultado.RelatedControl = Me.TxtNombreAlmResultado
        Me.TxtAlmResultado.RelatedFields.Add(RelAlmResultado)
        Me.TxtAlmResultado.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmResultado.RelatedTable = Me.TAlmacenes
        Me.TxtAlmResultado.Size = New System.Drawing.Size(74, 20)
        Me.TxtAlmResultado.TabIndex = 20
        Me.MainToolTip.SetToolTip(Me.TxtAlmResultado, "Código de almacén por defecto donde se agregará el producto resultante de una pro" &
                "ducción en este centro de trabajo.")
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.MainLayout.SetColumnSpan(Me.TxtDescripcion, 2)
        Me.TxtDescripcion.DataBaseField = "Nombre"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.IsRequired = True
        Me.TxtDescripcion.Location = New System.Drawing.Point(83, 23)
        Me.TxtDescripcion.MaxLength = 200
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(267, 20)
        Me.TxtDescripcion.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción del centro de trabajo")
        '
        'TCentrosTrabajo
        '
        Me.TCentrosTrabajo.MaxIdLenght = CType(4, Byte)
        Me.TCentrosTrabajo.QuickMaxRegisters = CType(30, Short)
        Me.TCentrosTrabajo.TableName = "CentrosTrabajo"
        '
        'FrmCentrosTrabajo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 425)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TCentrosTrabajo
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmCentrosTrabajo"
        Me.Text = "Centros de trabajo"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAlmSubProducto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmSubProducto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAlmReciclaje As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAlmMatPrinma As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmMatPrinma As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmReciclaje As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAlmResultado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmResultado As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblAlmConsumibles As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombreAlmConsumibles As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtAlmMatPrinma As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmMatPrinma As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmReciclaje As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmConsumibles As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtAlmReciclaje As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtAlmConsumibles As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents CmdAlmConsumibles As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdAlmMatPrinma As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdAlmReciclaje As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdAlmSubProducto As Pribeza.WinForms.SearchButton
    Friend WithEvents CmdAlmResultado As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreAlmSubProducto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtAlmSubProducto As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtAlmResultado As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtNombreAlmResultado As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TCentrosTrabajo As FENLEREN.Data.Maestros.Produccion.CentrosTrabajo
    Friend WithEvents TAlmacenes As FENLEREN.Data.Maestros.Articulos.Almacenes
End Class
End Namespace
