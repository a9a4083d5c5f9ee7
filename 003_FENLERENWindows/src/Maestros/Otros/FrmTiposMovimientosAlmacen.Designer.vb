Namespace Maestros.Otros
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTiposMovimientosAlmacen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTiposMovimientosAlmacen))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New FENLEREN.Windows.BaseControls.Label()
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.CboTipoMovimiento = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CboPMP = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TTiposMovimientosAlmacen = New FENLEREN.Data.Maestros.Otros.TiposMovimientosAlmacen()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 4
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.MainLayout.Controls.Add(Me.Label2, 3, 0)
        Me.MainLayout.Controls.Add(Me.Label1, 2, 0)
        Me.MainLayout.Controls.Add(Me.LblCodigo, 0, 0)
        Me.MainLayout.Controls.Add(Me.IdTxt, 0, 1)
        Me.MainLayout.Controls.Add(Me.LblNombre, 1, 0)
        Me.MainLayout.Controls.Add(Me.TxtNombre, 1, 1)
        Me.MainLayout.Controls.Add(Me.CboTipoMovimiento, 2, 1)
        Me.MainLayout.Controls.Add(Me.CboPMP, 3, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 2
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(635, 72)
        Me.MainLayout.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(568, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "PMP"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(468, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 14)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Tipo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(94, 14)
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
        Me.IdTxt.Location = New System.Drawing.Point(3, 23)
        Me.IdTxt.MaxLength = 2
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(94, 20)
        Me.IdTxt.TabIndex = 1
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(103, 3)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(3)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(359, 14)
        Me.LblNombre.TabIndex = 2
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
        Me.TxtNombre.Location = New System.Drawing.Point(103, 23)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(359, 20)
        Me.TxtNombre.TabIndex = 3
        '
        'CboTipoMovimiento
        '
        Me.CboTipoMovimiento.BackColor = System.Drawing.Color.Empty
        Me.CboTipoMovimiento.ContentType = Pribeza.WinForms.DbContentType.Int
        Me.CboTipoMovimiento.DataBaseField = "Tipo"
        Me.CboTipoMovimiento.DataBaseValue = -1
        Me.CboTipoMovimiento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboTipoMovimiento.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboTipoMovimiento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTipoMovimiento.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboTipoMovimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTipoMovimiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboTipoMovimiento.Items.AddRange(New Object() {"Entrada", "Salida"})
        Me.CboTipoMovimiento.Location = New System.Drawing.Point(468, 23)
        Me.CboTipoMovimiento.Name = "CboTipoMovimiento"
        Me.CboTipoMovimiento.RelatedForm = Nothing
        Me.CboTipoMovimiento.Size = New System.Drawing.Size(94, 21)
        Me.CboTipoMovimiento.TabIndex = 6
        '
        'CboPMP
        '
        Me.CboPMP.BackColor = System.Drawing.Color.Empty
        Me.CboPMP.ContentType = Pribeza.WinForms.DbContentType.Int
        Me.CboPMP.DataBaseField = "PMP"
        Me.CboPMP.DataBaseValue = -1
        Me.CboPMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboPMP.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CboPMP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPMP.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboPMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboPMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CboPMP.Items.AddRange(New Object() {"No", "Si"})
        Me.CboPMP.Location = New System.Drawing.Point(568, 23)
        Me.CboPMP.Name = "CboPMP"
        Me.CboPMP.RelatedForm = Nothing
        Me.CboPMP.Size = New System.Drawing.Size(64, 21)
        Me.CboPMP.TabIndex = 7
        '
        'TTiposMovimientosAlmacen
        '
        Me.TTiposMovimientosAlmacen.MaxIdLenght = CType(2, Byte)
        Me.TTiposMovimientosAlmacen.QuickMaxRegisters = CType(30, Short)
        Me.TTiposMovimientosAlmacen.TableName = "TiposMovimientosAlmacen"
        '
        'FrmTiposMovimientosAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(635, 103)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TTiposMovimientosAlmacen
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmTiposMovimientosAlmacen"
        Me.Text = "Tipos de movimiento de almacén"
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
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents Label2 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CboTipoMovimiento As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TTiposMovimientosAlmacen As FENLEREN.Data.Maestros.Otros.TiposMovimientosAlmacen
    Friend WithEvents CboPMP As FENLEREN.Windows.BaseControls.ComboBox
End Class
End Namespace
