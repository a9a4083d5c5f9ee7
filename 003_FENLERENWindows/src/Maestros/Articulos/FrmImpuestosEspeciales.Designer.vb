Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<FENLEREN.Windows.Components.BlockableForm("Articulos", "Impuestos especiales")> _
Partial Class FrmImpuestosEspeciales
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImpuestosEspeciales))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTextoLegal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.TxtTextoLegal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TImpuestosEspeciales = New FENLEREN.Data.Maestros.Articulos.ImpuestosEspeciales()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTextoLegal, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescripcion, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCodigo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescripcion, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtCodigo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTextoLegal, 2, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 31)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(525, 67)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblTextoLegal
        '
        Me.LblTextoLegal.AutoSize = True
        Me.LblTextoLegal.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextoLegal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTextoLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTextoLegal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextoLegal.Location = New System.Drawing.Point(230, 0)
        Me.LblTextoLegal.Name = "LblTextoLegal"
        Me.LblTextoLegal.Size = New System.Drawing.Size(292, 18)
        Me.LblTextoLegal.TabIndex = 4
        Me.LblTextoLegal.Text = "Texto legal"
        Me.LblTextoLegal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.DataBaseField = "Nombre"
        Me.TxtDescripcion.DataBaseValue = CType("", Object)
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.IsRequired = True
        Me.TxtDescripcion.Location = New System.Drawing.Point(103, 21)
        Me.TxtDescripcion.MaxLength = 50
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(121, 20)
        Me.TxtDescripcion.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción del impuesto")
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
        Me.LblCodigo.Size = New System.Drawing.Size(94, 18)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(103, 0)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(121, 18)
        Me.LblDescripcion.TabIndex = 2
        Me.LblDescripcion.Text = "Descripción"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodigo.MaxLength = 2
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(94, 20)
        Me.TxtCodigo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código del impuesto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2 Caracteres de longitud fij" & _
        "a.")
        '
        'TxtTextoLegal
        '
        Me.TxtTextoLegal.BackColor = System.Drawing.Color.Empty
        Me.TxtTextoLegal.DataBaseField = "TextoLegal"
        Me.TxtTextoLegal.DataBaseValue = CType("", Object)
        Me.TxtTextoLegal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTextoLegal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTextoLegal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTextoLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTextoLegal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTextoLegal.IsRequired = True
        Me.TxtTextoLegal.Location = New System.Drawing.Point(230, 21)
        Me.TxtTextoLegal.MaxLength = 200
        Me.TxtTextoLegal.Name = "TxtTextoLegal"
        Me.TxtTextoLegal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTextoLegal.RelatedForm = Nothing
        Me.TxtTextoLegal.RelatedTable = Nothing
        Me.TxtTextoLegal.Size = New System.Drawing.Size(292, 20)
        Me.TxtTextoLegal.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtTextoLegal, "Texto legal del impuesto")
        '
        'TImpuestosEspeciales
        '
        Me.TImpuestosEspeciales.MaxIdLenght = CType(2, Byte)
        Me.TImpuestosEspeciales.TableName = "ImpuestosEspeciales"
        '
        'FrmImpuestosEspeciales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(525, 98)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DB = Me.TImpuestosEspeciales
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmImpuestosEspeciales"
        Me.Text = "Impuestos especiales"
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
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigo As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents TxtTextoLegal As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTextoLegal As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TImpuestosEspeciales As FENLEREN.Data.Maestros.Articulos.ImpuestosEspeciales
End Class
End Namespace
