Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAranceles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAranceles))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.CmdSearchPadre = New Pribeza.WinForms.SearchButton
        Me.TxtParent = New FENLEREN.Windows.BaseControls.TextBox
        Me.TArancelesPadre = New FENLEREN.Data.Maestros.Articulos.Aranceles
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblParent = New FENLEREN.Windows.BaseControls.Label
        Me.LblCodigoOficial = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodigoOficial = New FENLEREN.Windows.BaseControls.TextBox
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
        Me.TAranceles = New FENLEREN.Data.Maestros.Articulos.Aranceles
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmdSearchPadre, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescripcion, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescripcion, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblParent, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtParent, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCodigoOficial, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCodigoOficial, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblNombre, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtNombre, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(816, 194)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'CmdSearchPadre
        '
        Me.CmdSearchPadre.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPadre.Location = New System.Drawing.Point(301, 78)
        Me.CmdSearchPadre.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPadre.Name = "CmdSearchPadre"
        Me.CmdSearchPadre.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPadre.TabIndex = 8
        Me.CmdSearchPadre.TextBox = Me.TxtParent
        Me.MainToolTip.SetToolTip(Me.CmdSearchPadre, "Buscar padre relacionado")
        '
        'TxtParent
        '
        Me.TxtParent.AutoFill = True
        Me.TxtParent.BackColor = System.Drawing.Color.Empty
        Me.TxtParent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtParent.DataBaseField = "Parent"
        Me.TxtParent.DataBaseValue = ""
        Me.TxtParent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtParent.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtParent.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtParent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtParent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtParent.Location = New System.Drawing.Point(103, 78)
        Me.TxtParent.MaxLength = 12
        Me.TxtParent.Name = "TxtParent"
        Me.TxtParent.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtParent.RelatedForm = GetType(FrmAranceles)
        Me.TxtParent.RelatedTable = Me.TArancelesPadre
        Me.TxtParent.Size = New System.Drawing.Size(194, 20)
        Me.TxtParent.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtParent, "Identificación del Código Arancelario Padre")
        '
        'TArancelesPadre
        '
        Me.TArancelesPadre.MaxIdLenght = CType(12, Byte)
        Me.TArancelesPadre.TableName = "Aranceles"
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(328, 50)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(485, 25)
        Me.LblDescripcion.TabIndex = 9
        Me.LblDescripcion.Text = "Descripción del Código arancelario"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.DataBaseField = "Descripcion"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.Location = New System.Drawing.Point(328, 78)
        Me.TxtDescripcion.MaxLength = 2000
        Me.TxtDescripcion.Multiline = True
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(485, 113)
        Me.TxtDescripcion.TabIndex = 10
        Me.TxtDescripcion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción del Código Arancelario")
        '
        'LblParent
        '
        Me.LblParent.AutoSize = True
        Me.LblParent.BackColor = System.Drawing.SystemColors.Control
        Me.LblParent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParent.Location = New System.Drawing.Point(103, 50)
        Me.LblParent.Name = "LblParent"
        Me.LblParent.Size = New System.Drawing.Size(194, 25)
        Me.LblParent.TabIndex = 6
        Me.LblParent.Text = "Padre"
        Me.LblParent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodigoOficial
        '
        Me.LblCodigoOficial.AutoSize = True
        Me.LblCodigoOficial.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigoOficial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigoOficial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigoOficial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigoOficial.Location = New System.Drawing.Point(103, 0)
        Me.LblCodigoOficial.Name = "LblCodigoOficial"
        Me.LblCodigoOficial.Size = New System.Drawing.Size(194, 25)
        Me.LblCodigoOficial.TabIndex = 2
        Me.LblCodigoOficial.Text = "Código Oficial"
        Me.LblCodigoOficial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigoOficial
        '
        Me.TxtCodigoOficial.BackColor = System.Drawing.Color.Empty
        Me.TxtCodigoOficial.DataBaseField = "CodigoOficial"
        Me.TxtCodigoOficial.DataBaseValue = ""
        Me.TxtCodigoOficial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigoOficial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigoOficial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodigoOficial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigoOficial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigoOficial.Location = New System.Drawing.Point(103, 28)
        Me.TxtCodigoOficial.MaxLength = 10
        Me.TxtCodigoOficial.Name = "TxtCodigoOficial"
        Me.TxtCodigoOficial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodigoOficial.RelatedForm = Nothing
        Me.TxtCodigoOficial.RelatedTable = Nothing
        Me.TxtCodigoOficial.Size = New System.Drawing.Size(194, 20)
        Me.TxtCodigoOficial.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCodigoOficial, "Código Oficial Arancelario")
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
        Me.LblCodigo.Size = New System.Drawing.Size(94, 25)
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
        Me.LblNombre.Location = New System.Drawing.Point(328, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(485, 25)
        Me.LblNombre.TabIndex = 4
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 28)
        Me.TxtCodigo.MaxLength = 12
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Identificación del Código Arancelario del Artículo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 6 Caracteres de longitud fija.")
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
        Me.TxtNombre.Location = New System.Drawing.Point(328, 28)
        Me.TxtNombre.MaxLength = 2000
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(485, 20)
        Me.TxtNombre.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Código Arancelario")
        '
        'TAranceles
        '
        Me.TAranceles.MaxIdLenght = CType(12, Byte)
        Me.TAranceles.TableName = "Aranceles"
        '
        'FrmAranceles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(600, 140)
        Me.ClientSize = New System.Drawing.Size(816, 225)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DB = Me.TAranceles
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmAranceles"
        Me.Text = "Códigos Arancelarios"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TAranceles As FENLEREN.Data.Maestros.Articulos.Aranceles
    Friend WithEvents LblCodigoOficial As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigoOficial As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblParent As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtParent As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TArancelesPadre As FENLEREN.Data.Maestros.Articulos.Aranceles
    Protected Friend WithEvents CmdSearchPadre As Pribeza.WinForms.SearchButton
End Class
End Namespace
