Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGruposCompra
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
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGruposCompra))
        Me.TxtNombreProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.LblProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtProveedor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
        Me.BtnSearch = New Pribeza.WinForms.SearchButton()
        Me.LblNombreProveedor = New FENLEREN.Windows.BaseControls.Label()
        Me.TGruposCompra = New FENLEREN.Data.Maestros.Clientes.GruposCompra()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreProveedor
        '
        Me.TxtNombreProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreProveedor.DataBaseField = Nothing
        Me.TxtNombreProveedor.DataBaseValue = ""
        Me.TxtNombreProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreProveedor.Location = New System.Drawing.Point(477, 21)
        Me.TxtNombreProveedor.Name = "TxtNombreProveedor"
        Me.TxtNombreProveedor.ReadOnly = True
        Me.TxtNombreProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreProveedor.RelatedForm = Nothing
        Me.TxtNombreProveedor.RelatedTable = Nothing
        Me.TxtNombreProveedor.Size = New System.Drawing.Size(284, 20)
        Me.TxtNombreProveedor.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtNombreProveedor, "Nombre del proveedor asociado al grupo de compra. No modificable, debe editar la " &
        "ficha de proveedor para ello.")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 1
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.MainLayout.Size = New System.Drawing.Size(770, 76)
        Me.MainLayout.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.LblNombre, 1, 0)
        Me.Row01.Controls.Add(Me.LblProveedor, 2, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.TxtNombre, 1, 1)
        Me.Row01.Controls.Add(Me.TxtProveedor, 2, 1)
        Me.Row01.Controls.Add(Me.BtnSearch, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreProveedor, 4, 1)
        Me.Row01.Controls.Add(Me.LblNombreProveedor, 4, 0)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 3)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(764, 73)
        Me.Row01.TabIndex = 0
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
        Me.LblCodigo.Size = New System.Drawing.Size(74, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(83, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(284, 18)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProveedor.Location = New System.Drawing.Point(373, 0)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(74, 18)
        Me.LblProveedor.TabIndex = 4
        Me.LblProveedor.Text = "Proveedor"
        Me.LblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.IdTxt.MaxLength = 3
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(74, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código del grupo de compra")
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
        Me.TxtNombre.Location = New System.Drawing.Point(83, 21)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(284, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del grupo de Compra")
        '
        'TxtProveedor
        '
        Me.TxtProveedor.AutoFill = True
        Me.TxtProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtProveedor.DataBaseField = "Proveedor"
        Me.TxtProveedor.DataBaseValue = ""
        Me.TxtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProveedor.IsRequired = True
        Me.TxtProveedor.Location = New System.Drawing.Point(373, 21)
        Me.TxtProveedor.MaxLength = 6
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "NombreFiscal"
        FieldRelation1.RelatedControl = Me.TxtNombreProveedor
        Me.TxtProveedor.RelatedFields.Add(FieldRelation1)
        Me.TxtProveedor.RelatedForm = GetType(FrmClientes)
        Me.TxtProveedor.RelatedTable = Me.TProveedores
        Me.TxtProveedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtProveedor.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtProveedor, "Código del proveedor asociado al grupo de compra")
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSearch.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.BtnSearch.Location = New System.Drawing.Point(451, 21)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.BtnSearch.MaximumSize = New System.Drawing.Size(0, 21)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(21, 21)
        Me.BtnSearch.TabIndex = 6
        Me.BtnSearch.Text = "Seleccione Código Proveedor"
        Me.BtnSearch.TextBox = Me.TxtProveedor
        '
        'LblNombreProveedor
        '
        Me.LblNombreProveedor.AutoSize = True
        Me.LblNombreProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreProveedor.Location = New System.Drawing.Point(477, 0)
        Me.LblNombreProveedor.Name = "LblNombreProveedor"
        Me.LblNombreProveedor.Size = New System.Drawing.Size(284, 18)
        Me.LblNombreProveedor.TabIndex = 7
        Me.LblNombreProveedor.Text = "Nombre Fiscal"
        Me.LblNombreProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TGruposCompra
        '
        Me.TGruposCompra.MaxIdLenght = CType(3, Byte)
        Me.TGruposCompra.QuickMaxRegisters = CType(30, Short)
        Me.TGruposCompra.TableName = "GruposCompra"
        '
        'FrmGruposCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 107)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TGruposCompra
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.MinimumSize = New System.Drawing.Size(670, 130)
        Me.Name = "FrmGruposCompra"
        Me.Text = "Grupos de Compra"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainLayout As TableLayoutPanel
    Friend WithEvents Row01 As TableLayoutPanel
    Friend WithEvents LblCodigo As BaseControls.Label
    Friend WithEvents LblNombre As BaseControls.Label
    Friend WithEvents LblProveedor As BaseControls.Label
    Friend WithEvents IdTxt As BaseControls.IDTextBox
    Friend WithEvents TxtNombre As BaseControls.TextBox
    Friend WithEvents TxtProveedor As BaseControls.TextBox
    Friend WithEvents BtnSearch As Pribeza.WinForms.SearchButton
    Friend WithEvents TxtNombreProveedor As BaseControls.TextBox
    Friend WithEvents LblNombreProveedor As BaseControls.Label
    Friend WithEvents TGruposCompra As FENLEREN.Data.Maestros.Clientes.GruposCompra
    Friend WithEvents TProveedores As FENLEREN.Data.Maestros.Clientes.Proveedores
End Class
End Namespace
