Namespace Maestros.Clientes
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPoblaciones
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPoblaciones))
		Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
		Me.Row01 = New System.Windows.Forms.TableLayoutPanel
		Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
		Me.TxtPoblacion = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtCP = New FENLEREN.Windows.BaseControls.TextBox
		Me.LblCP = New FENLEREN.Windows.BaseControls.Label
		Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
		Me.IdTxt = New FENLEREN.Windows.BaseControls.IDTextBox
		Me.Row02 = New System.Windows.Forms.TableLayoutPanel
		Me.TxtProvincia = New FENLEREN.Windows.BaseControls.TextBox
		Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
		Me.LblPais = New FENLEREN.Windows.BaseControls.Label
		Me.CmbPais = New FENLEREN.Windows.BaseControls.ComboBox
		Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainLayout.SuspendLayout()
		Me.Row01.SuspendLayout()
		Me.Row02.SuspendLayout()
		Me.SuspendLayout()
		'
		'MainLayout
		'
		Me.MainLayout.ColumnCount = 1
		Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
		Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
		Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
		Me.MainLayout.Location = New System.Drawing.Point(0, 31)
		Me.MainLayout.Name = "MainLayout"
		Me.MainLayout.RowCount = 2
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.MainLayout.Size = New System.Drawing.Size(550, 111)
		Me.MainLayout.TabIndex = 0
		'
		'Row01
		'
		Me.Row01.ColumnCount = 3
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row01.Controls.Add(Me.LblPoblacion, 2, 0)
		Me.Row01.Controls.Add(Me.TxtPoblacion, 2, 1)
		Me.Row01.Controls.Add(Me.TxtCP, 1, 1)
		Me.Row01.Controls.Add(Me.LblCP, 1, 0)
		Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
		Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
		Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row01.Location = New System.Drawing.Point(3, 3)
		Me.Row01.Name = "Row01"
		Me.Row01.RowCount = 2
		Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
		Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row01.Size = New System.Drawing.Size(544, 44)
		Me.Row01.TabIndex = 0
		'
		'LblPoblacion
		'
		Me.LblPoblacion.AutoSize = True
		Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
		Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblPoblacion.Location = New System.Drawing.Point(173, 3)
		Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
		Me.LblPoblacion.Name = "LblPoblacion"
		Me.LblPoblacion.Size = New System.Drawing.Size(368, 15)
		Me.LblPoblacion.TabIndex = 4
		Me.LblPoblacion.Text = "Población"
		Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtPoblacion
		'
		Me.TxtPoblacion.BackColor = System.Drawing.SystemColors.Control
		Me.TxtPoblacion.DataBaseField = "Poblacion"
		Me.TxtPoblacion.DataBaseValue = ""
		Me.TxtPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtPoblacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtPoblacion.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtPoblacion.IsRequired = True
		Me.TxtPoblacion.Location = New System.Drawing.Point(173, 21)
		Me.TxtPoblacion.MaxLength = 40
		Me.TxtPoblacion.Name = "TxtPoblacion"
		Me.TxtPoblacion.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtPoblacion.RelatedForm = Nothing
		Me.TxtPoblacion.RelatedTable = Nothing
		Me.TxtPoblacion.Size = New System.Drawing.Size(368, 20)
		Me.TxtPoblacion.TabIndex = 5
		Me.MainToolTip.SetToolTip(Me.TxtPoblacion, "Nombre de la Población")
		'
		'TxtCP
		'
		Me.TxtCP.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCP.DataBaseField = "CP"
		Me.TxtCP.DataBaseValue = ""
		Me.TxtCP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtCP.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCP.IsRequired = True
		Me.TxtCP.Location = New System.Drawing.Point(93, 21)
		Me.TxtCP.MaxLength = 10
		Me.TxtCP.Name = "TxtCP"
		Me.TxtCP.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCP.RelatedForm = Nothing
		Me.TxtCP.RelatedTable = Nothing
		Me.TxtCP.Size = New System.Drawing.Size(74, 20)
		Me.TxtCP.TabIndex = 3
		Me.MainToolTip.SetToolTip(Me.TxtCP, "Código Postal de la Población")
		'
		'LblCP
		'
		Me.LblCP.AutoSize = True
		Me.LblCP.BackColor = System.Drawing.SystemColors.Control
		Me.LblCP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblCP.Location = New System.Drawing.Point(93, 3)
		Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
		Me.LblCP.Name = "LblCP"
		Me.LblCP.Size = New System.Drawing.Size(74, 15)
		Me.LblCP.TabIndex = 2
		Me.LblCP.Text = "CP"
		Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.LblCodigo.Size = New System.Drawing.Size(84, 15)
		Me.LblCodigo.TabIndex = 0
		Me.LblCodigo.Text = "Código"
		Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'IdTxt
		'
		Me.IdTxt.AcceptsReturn = CType(False, Object)
		Me.IdTxt.AcceptsTab = CType(False, Object)
		Me.IdTxt.AutoCompleteCustomSource = CType(False, Object)
		Me.IdTxt.AutoCompleteMode = CType(False, Object)
		Me.IdTxt.AutoCompleteSource = CType(False, Object)
		Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
		Me.IdTxt.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, System.Windows.Forms.CharacterCasing)
		Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
		Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
		Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IdTxt.Lines = CType(False, Object)
		Me.IdTxt.Location = New System.Drawing.Point(3, 21)
		Me.IdTxt.MaxLength = 6
		Me.IdTxt.Name = "IdTxt"
		Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.IdTxt.ScrollBars = CType(False, Object)
		Me.IdTxt.Size = New System.Drawing.Size(84, 20)
		Me.IdTxt.TabIndex = 1
		Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de la Población")
		'
		'Row02
		'
		Me.Row02.ColumnCount = 2
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row02.Controls.Add(Me.TxtProvincia, 0, 1)
		Me.Row02.Controls.Add(Me.LblProvincia, 0, 0)
		Me.Row02.Controls.Add(Me.LblPais, 1, 0)
		Me.Row02.Controls.Add(Me.CmbPais, 1, 1)
		Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row02.Location = New System.Drawing.Point(3, 53)
		Me.Row02.Name = "Row02"
		Me.Row02.RowCount = 2
		Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
		Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row02.Size = New System.Drawing.Size(544, 55)
		Me.Row02.TabIndex = 0
		'
		'TxtProvincia
		'
		Me.TxtProvincia.BackColor = System.Drawing.SystemColors.Control
		Me.TxtProvincia.DataBaseField = "Provincia"
		Me.TxtProvincia.DataBaseValue = ""
		Me.TxtProvincia.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtProvincia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtProvincia.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtProvincia.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtProvincia.Location = New System.Drawing.Point(3, 21)
		Me.TxtProvincia.MaxLength = 40
		Me.TxtProvincia.Name = "TxtProvincia"
		Me.TxtProvincia.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtProvincia.RelatedForm = Nothing
		Me.TxtProvincia.RelatedTable = Nothing
		Me.TxtProvincia.Size = New System.Drawing.Size(266, 20)
		Me.TxtProvincia.TabIndex = 7
		Me.MainToolTip.SetToolTip(Me.TxtProvincia, "Provincia de la Población")
		'
		'LblProvincia
		'
		Me.LblProvincia.AutoSize = True
		Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
		Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblProvincia.Location = New System.Drawing.Point(3, 3)
		Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
		Me.LblProvincia.Name = "LblProvincia"
		Me.LblProvincia.Size = New System.Drawing.Size(266, 15)
		Me.LblProvincia.TabIndex = 6
		Me.LblProvincia.Text = "Provincia"
		Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblPais
		'
		Me.LblPais.AutoSize = True
		Me.LblPais.BackColor = System.Drawing.SystemColors.Control
		Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblPais.Location = New System.Drawing.Point(275, 3)
		Me.LblPais.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
		Me.LblPais.Name = "LblPais"
		Me.LblPais.Size = New System.Drawing.Size(266, 15)
		Me.LblPais.TabIndex = 8
		Me.LblPais.Text = "País"
		Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'CmbPais
		'
		Me.CmbPais.BackColor = System.Drawing.Color.Empty
		Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
		Me.CmbPais.DataBaseField = "Pais"
		Me.CmbPais.DataBaseValue = Nothing
		Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbPais.EnableClear = True
		Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
		Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmbPais.FormattingEnabled = True
		Me.CmbPais.Location = New System.Drawing.Point(275, 21)
		Me.CmbPais.Name = "CmbPais"
		Me.CmbPais.RelatedForm = Nothing
		Me.CmbPais.Size = New System.Drawing.Size(266, 21)
		Me.CmbPais.Sorted = True
		Me.CmbPais.TabIndex = 9
		Me.MainToolTip.SetToolTip(Me.CmbPais, "País de la Población")
		'
		'TPoblaciones
		'
		Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
		Me.TPoblaciones.TableName = "Poblaciones"
		'
		'FrmPoblaciones
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(550, 142)
		Me.Controls.Add(Me.MainLayout)
		Me.DB = Me.TPoblaciones
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IDTextBox = Me.IdTxt
		Me.MinimumSize = New System.Drawing.Size(400, 180)
		Me.Name = "FrmPoblaciones"
		Me.Text = "Poblaciones"
		Me.Controls.SetChildIndex(Me.MainLayout, 0)
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainLayout.ResumeLayout(False)
		Me.Row01.ResumeLayout(False)
		Me.Row01.PerformLayout()
		Me.Row02.ResumeLayout(False)
		Me.Row02.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents LblProvincia As FENLEREN.Windows.BaseControls.Label
	Friend WithEvents LblPais As FENLEREN.Windows.BaseControls.Label
	Friend WithEvents TxtProvincia As FENLEREN.Windows.BaseControls.TextBox
	Friend WithEvents TPoblaciones As FENLEREN.Data.Maestros.Clientes.Poblaciones
	Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents CmbPais As FENLEREN.Windows.BaseControls.ComboBox
	Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents LblPoblacion As FENLEREN.Windows.BaseControls.Label
	Friend WithEvents TxtPoblacion As FENLEREN.Windows.BaseControls.TextBox
	Friend WithEvents TxtCP As FENLEREN.Windows.BaseControls.TextBox
	Friend WithEvents LblCP As FENLEREN.Windows.BaseControls.Label
	Friend WithEvents LblCodigo As FENLEREN.Windows.BaseControls.Label
	Friend WithEvents IdTxt As FENLEREN.Windows.BaseControls.IDTextBox

End Class
End Namespace
