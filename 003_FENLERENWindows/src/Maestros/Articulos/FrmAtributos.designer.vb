Namespace Maestros.Articulos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAtributos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAtributos))
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TableLayoutPF = New System.Windows.Forms.TableLayoutPanel()
        Me.lblNombreF = New FENLEREN.Windows.BaseControls.Label()
        Me.TAtributos = New FENLEREN.Data.Maestros.Articulos.Atributos()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPF.SuspendLayout()
        Me.SuspendLayout()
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
        Me.LblCodigo.Size = New System.Drawing.Size(84, 19)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(106, 46)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(44, 13)
        Me.LblNombre.TabIndex = 2
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.IdTxt.Location = New System.Drawing.Point(3, 25)
        Me.IdTxt.MaxLength = 4
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(84, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código del Atributo")
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(93, 25)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(646, 20)
        Me.TxtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre del Atributo")
        '
        'TableLayoutPF
        '
        Me.TableLayoutPF.ColumnCount = 2
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Controls.Add(Me.lblNombreF, 1, 0)
        Me.TableLayoutPF.Controls.Add(Me.IdTxt, 0, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombre, 1, 1)
        Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPF.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPF.Name = "TableLayoutPF"
        Me.TableLayoutPF.RowCount = 2
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Size = New System.Drawing.Size(742, 55)
        Me.TableLayoutPF.TabIndex = 4
        '
        'lblNombreF
        '
        Me.lblNombreF.AutoSize = True
        Me.lblNombreF.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombreF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombreF.Location = New System.Drawing.Point(93, 3)
        Me.lblNombreF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.lblNombreF.Name = "lblNombreF"
        Me.lblNombreF.Size = New System.Drawing.Size(646, 19)
        Me.lblNombreF.TabIndex = 2
        Me.lblNombreF.Text = "Nombre"
        Me.lblNombreF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TAtributos
        '
        Me.TAtributos.MaxIdLenght = CType(4, Byte)
        Me.TAtributos.QuickMaxRegisters = CType(30, Short)
        Me.TAtributos.TableName = "Atributos"
        '
        'FrmAtributos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(742, 86)
        Me.Controls.Add(Me.TableLayoutPF)
        Me.Controls.Add(Me.LblNombre)
        Me.DB = Me.TAtributos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmAtributos"
        Me.Text = "Atributos de artículos"
        Me.Controls.SetChildIndex(Me.LblNombre, 0)
        Me.Controls.SetChildIndex(Me.TableLayoutPF, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPF.ResumeLayout(False)
        Me.TableLayoutPF.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblCodigo As Windows.BaseControls.Label
    Friend WithEvents LblNombre As Windows.BaseControls.Label
    Friend WithEvents IdTxt As Windows.BaseControls.IDTextBox
    Friend WithEvents TxtNombre As Windows.BaseControls.TextBox
    Friend WithEvents TableLayoutPF As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblNombreF As Windows.BaseControls.Label
    Friend WithEvents TAtributos As FENLEREN.Data.Maestros.Articulos.Atributos
End Class
End Namespace
