Namespace Maestros.CRM

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCategorias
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCategorias))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.lblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.txtID = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.txtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCategorias = New FENLEREN.Data.Maestros.CRM.CrmCategorias()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblCodigo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNombre, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtID, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNombre, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(648, 58)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigo.Location = New System.Drawing.Point(3, 0)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(84, 18)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Text = "Código"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombre.Location = New System.Drawing.Point(93, 0)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(552, 18)
        Me.lblNombre.TabIndex = 1
        Me.lblNombre.Text = "Nombre"
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = False
        Me.txtID.AcceptsTab = False
        Me.txtID.AutoCompleteCustomSource = False
        Me.txtID.AutoCompleteMode = False
        Me.txtID.AutoCompleteSource = False
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtID.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtID.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtID.Lines = False
        Me.txtID.Location = New System.Drawing.Point(3, 21)
        Me.txtID.MaxLength = 3
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtID.ScrollBars = False
        Me.txtID.Size = New System.Drawing.Size(84, 20)
        Me.txtID.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.txtID, "Código de la categoría de oferta")
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.Empty
        Me.txtNombre.DataBaseField = "Nombre"
        Me.txtNombre.DataBaseValue = ""
        Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNombre.Location = New System.Drawing.Point(93, 21)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtNombre.RelatedForm = Nothing
        Me.txtNombre.RelatedTable = Nothing
        Me.txtNombre.Size = New System.Drawing.Size(552, 20)
        Me.txtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.txtNombre, resources.GetString("txtNombre.ToolTip"))
        '
        'TCategorias
        '
        Me.TCategorias.MaxIdLenght = CType(3, Byte)
        Me.TCategorias.TableName = "CrmCategorias"
        '
        'FrmCategorias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(648, 89)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DB = Me.TCategorias
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.txtID
        Me.Name = "FrmCategorias"
        Me.Text = "Categorías de ofertas comerciales"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtID As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents txtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TCategorias As FENLEREN.Data.Maestros.CRM.CrmCategorias

End Class
End Namespace
