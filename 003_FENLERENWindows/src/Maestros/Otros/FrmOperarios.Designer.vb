Namespace Maestros.Otros
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOperarios
#Region " Windows Form Designer generated code "

	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Puede modificarse utilizando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

	'NOTA: el Diseñador de Windows requiere el siguiente procedimiento
	'Puede modificarse utilizando el Diseñador de Windows.  
	'No lo modifique con el editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOperarios))
		Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
		Me.TxtNombreArticuloNormal = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtNombreArticuloExtra = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtNombreArticuloFestivo = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtNombreArticuloDesplazamientos = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtNombreArticuloDietas = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtNombreCategoria = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtNombreCentro = New FENLEREN.Windows.BaseControls.TextBox
		Me.MainPanel = New System.Windows.Forms.TabControl
		Me.TbpGeneral = New System.Windows.Forms.TabPage
		Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
		Me.Row03 = New System.Windows.Forms.TableLayoutPanel
		Me.LblDomicilio = New FENLEREN.Windows.BaseControls.Label
		Me.LblCodPostal = New FENLEREN.Windows.BaseControls.Label
		Me.TxtCodPostal = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtDomicilio = New FENLEREN.Windows.BaseControls.TextBox
		Me.LblPoblacion = New FENLEREN.Windows.BaseControls.Label
		Me.LblProvincia = New FENLEREN.Windows.BaseControls.Label
		Me.CmbPoblacion = New FENLEREN.Windows.BaseControls.ComboBox
		Me.CmbProvincia = New FENLEREN.Windows.BaseControls.ComboBox
		Me.CmdSearchPobla = New Pribeza.WinForms.SearchButton
		Me.Row02 = New System.Windows.Forms.TableLayoutPanel
		Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label
		Me.LblMovil = New FENLEREN.Windows.BaseControls.Label
		Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtMovil = New FENLEREN.Windows.BaseControls.TextBox
		Me.LblEmail = New FENLEREN.Windows.BaseControls.Label
		Me.TxtEmail = New FENLEREN.Windows.BaseControls.TextBox
		Me.CmdEnviaMail = New Pribeza.WinForms.SearchButton
		Me.Row01 = New System.Windows.Forms.TableLayoutPanel
		Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label
		Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox
		Me.LblDNI = New FENLEREN.Windows.BaseControls.Label
		Me.TxtDNI = New FENLEREN.Windows.BaseControls.TextBox
		Me.LblNombre = New FENLEREN.Windows.BaseControls.Label
		Me.TxtNombre = New FENLEREN.Windows.BaseControls.TextBox
		Me.LayoutCostes = New System.Windows.Forms.TableLayoutPanel
		Me.LblCoste = New System.Windows.Forms.Label
		Me.LblHoraNormal = New System.Windows.Forms.Label
		Me.LblHoraExtra = New System.Windows.Forms.Label
		Me.LblHoraFestivo = New System.Windows.Forms.Label
		Me.LblDesplazamientos = New System.Windows.Forms.Label
		Me.LblDietas = New System.Windows.Forms.Label
		Me.TxtCosteHoraNormal = New FENLEREN.Windows.BaseControls.NumericTextBox
		Me.TxtCosteHoraExtra = New FENLEREN.Windows.BaseControls.NumericTextBox
		Me.CmdSearchArticuloNomal = New Pribeza.WinForms.SearchButton
		Me.TxtArticuloHoraNormal = New FENLEREN.Windows.BaseControls.TextBox
		Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos
		Me.TxtCosteHoraFestivo = New FENLEREN.Windows.BaseControls.NumericTextBox
		Me.TxtCosteDesplazamientos = New FENLEREN.Windows.BaseControls.NumericTextBox
		Me.TxtCosteDietas = New FENLEREN.Windows.BaseControls.NumericTextBox
		Me.LblArticulos = New System.Windows.Forms.Label
		Me.LblNombresArticculo = New System.Windows.Forms.Label
		Me.TxtArticuloHoraExtra = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtArticuloHoraFestivo = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtArticuloDesplazamientos = New FENLEREN.Windows.BaseControls.TextBox
		Me.TxtArticuloDietas = New FENLEREN.Windows.BaseControls.TextBox
		Me.CmdSearchArticuloExtra = New Pribeza.WinForms.SearchButton
		Me.CmdSearchArticuloFestivo = New Pribeza.WinForms.SearchButton
		Me.CmdSearchDesplazamientos = New Pribeza.WinForms.SearchButton
		Me.CmdSearchDietas = New Pribeza.WinForms.SearchButton
		Me.LblCostes = New FENLEREN.Windows.BaseControls.DgvTitle
		Me.Row04 = New System.Windows.Forms.TableLayoutPanel
		Me.LblCategoria = New FENLEREN.Windows.BaseControls.Label
		Me.LblNombreCategoria = New FENLEREN.Windows.BaseControls.Label
		Me.LblCentro = New FENLEREN.Windows.BaseControls.Label
		Me.LblNombreCentro = New FENLEREN.Windows.BaseControls.Label
		Me.TxtCategoria = New FENLEREN.Windows.BaseControls.TextBox
		Me.TCategorias = New FENLEREN.Data.Maestros.Otros.CategoriasOperario
		Me.TxtCentro = New FENLEREN.Windows.BaseControls.TextBox
		Me.TCentros = New FENLEREN.Data.Maestros.Produccion.CentrosTrabajo
		Me.CmdSearchCategoria = New Pribeza.WinForms.SearchButton
		Me.CmdSearchCentro = New Pribeza.WinForms.SearchButton
		Me.TbpObservaciones = New System.Windows.Forms.TabPage
		Me.TxtObservaciones = New Pribeza.WinForms.RichTextBox
		Me.TbpDocumentacion = New System.Windows.Forms.TabPage
		Me.DocumentControl = New FENLEREN.Windows.BaseControls.DocumentControl
		Me.TOperarios = New FENLEREN.Data.Maestros.Otros.Operarios
		Me.TPoblaciones = New FENLEREN.Data.Maestros.Clientes.Poblaciones
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainPanel.SuspendLayout()
		Me.TbpGeneral.SuspendLayout()
		Me.MainLayout.SuspendLayout()
		Me.Row03.SuspendLayout()
		Me.Row02.SuspendLayout()
		Me.Row01.SuspendLayout()
		Me.LayoutCostes.SuspendLayout()
		Me.Row04.SuspendLayout()
		Me.TbpObservaciones.SuspendLayout()
		Me.TbpDocumentacion.SuspendLayout()
		CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TxtNombreArticuloNormal
		'
		Me.TxtNombreArticuloNormal.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreArticuloNormal.DataBaseField = Nothing
		Me.TxtNombreArticuloNormal.DataBaseValue = ""
		Me.TxtNombreArticuloNormal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreArticuloNormal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreArticuloNormal.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreArticuloNormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreArticuloNormal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreArticuloNormal.Location = New System.Drawing.Point(379, 23)
		Me.TxtNombreArticuloNormal.Name = "TxtNombreArticuloNormal"
		Me.TxtNombreArticuloNormal.ReadOnly = True
		Me.TxtNombreArticuloNormal.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreArticuloNormal.RelatedForm = Nothing
		Me.TxtNombreArticuloNormal.RelatedTable = Nothing
		Me.TxtNombreArticuloNormal.Size = New System.Drawing.Size(517, 20)
		Me.TxtNombreArticuloNormal.TabIndex = 7
		Me.TxtNombreArticuloNormal.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreArticuloNormal, "Descripción del artículo seleccionado")
		'
		'TxtNombreArticuloExtra
		'
		Me.TxtNombreArticuloExtra.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreArticuloExtra.DataBaseField = Nothing
		Me.TxtNombreArticuloExtra.DataBaseValue = ""
		Me.TxtNombreArticuloExtra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreArticuloExtra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreArticuloExtra.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreArticuloExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreArticuloExtra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreArticuloExtra.Location = New System.Drawing.Point(379, 48)
		Me.TxtNombreArticuloExtra.Name = "TxtNombreArticuloExtra"
		Me.TxtNombreArticuloExtra.ReadOnly = True
		Me.TxtNombreArticuloExtra.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreArticuloExtra.RelatedForm = Nothing
		Me.TxtNombreArticuloExtra.RelatedTable = Nothing
		Me.TxtNombreArticuloExtra.Size = New System.Drawing.Size(517, 20)
		Me.TxtNombreArticuloExtra.TabIndex = 12
		Me.TxtNombreArticuloExtra.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreArticuloExtra, "Descripción del artículo seleccionado")
		'
		'TxtNombreArticuloFestivo
		'
		Me.TxtNombreArticuloFestivo.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreArticuloFestivo.DataBaseField = Nothing
		Me.TxtNombreArticuloFestivo.DataBaseValue = ""
		Me.TxtNombreArticuloFestivo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreArticuloFestivo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreArticuloFestivo.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreArticuloFestivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreArticuloFestivo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreArticuloFestivo.Location = New System.Drawing.Point(379, 73)
		Me.TxtNombreArticuloFestivo.Name = "TxtNombreArticuloFestivo"
		Me.TxtNombreArticuloFestivo.ReadOnly = True
		Me.TxtNombreArticuloFestivo.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreArticuloFestivo.RelatedForm = Nothing
		Me.TxtNombreArticuloFestivo.RelatedTable = Nothing
		Me.TxtNombreArticuloFestivo.Size = New System.Drawing.Size(517, 20)
		Me.TxtNombreArticuloFestivo.TabIndex = 17
		Me.TxtNombreArticuloFestivo.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreArticuloFestivo, "Descripción del artículo seleccionado")
		'
		'TxtNombreArticuloDesplazamientos
		'
		Me.TxtNombreArticuloDesplazamientos.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreArticuloDesplazamientos.DataBaseField = Nothing
		Me.TxtNombreArticuloDesplazamientos.DataBaseValue = ""
		Me.TxtNombreArticuloDesplazamientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreArticuloDesplazamientos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreArticuloDesplazamientos.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreArticuloDesplazamientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreArticuloDesplazamientos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreArticuloDesplazamientos.Location = New System.Drawing.Point(379, 98)
		Me.TxtNombreArticuloDesplazamientos.Name = "TxtNombreArticuloDesplazamientos"
		Me.TxtNombreArticuloDesplazamientos.ReadOnly = True
		Me.TxtNombreArticuloDesplazamientos.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreArticuloDesplazamientos.RelatedForm = Nothing
		Me.TxtNombreArticuloDesplazamientos.RelatedTable = Nothing
		Me.TxtNombreArticuloDesplazamientos.Size = New System.Drawing.Size(517, 20)
		Me.TxtNombreArticuloDesplazamientos.TabIndex = 22
		Me.TxtNombreArticuloDesplazamientos.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreArticuloDesplazamientos, "Descripción del artículo seleccionado")
		'
		'TxtNombreArticuloDietas
		'
		Me.TxtNombreArticuloDietas.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreArticuloDietas.DataBaseField = Nothing
		Me.TxtNombreArticuloDietas.DataBaseValue = ""
		Me.TxtNombreArticuloDietas.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreArticuloDietas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreArticuloDietas.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreArticuloDietas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreArticuloDietas.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreArticuloDietas.Location = New System.Drawing.Point(379, 123)
		Me.TxtNombreArticuloDietas.Name = "TxtNombreArticuloDietas"
		Me.TxtNombreArticuloDietas.ReadOnly = True
		Me.TxtNombreArticuloDietas.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreArticuloDietas.RelatedForm = Nothing
		Me.TxtNombreArticuloDietas.RelatedTable = Nothing
		Me.TxtNombreArticuloDietas.Size = New System.Drawing.Size(517, 20)
		Me.TxtNombreArticuloDietas.TabIndex = 27
		Me.TxtNombreArticuloDietas.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreArticuloDietas, "Descripción del artículo seleccionado")
		'
		'TxtNombreCategoria
		'
		Me.TxtNombreCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreCategoria.DataBaseField = Nothing
		Me.TxtNombreCategoria.DataBaseValue = ""
		Me.TxtNombreCategoria.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreCategoria.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreCategoria.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreCategoria.Location = New System.Drawing.Point(107, 23)
		Me.TxtNombreCategoria.Name = "TxtNombreCategoria"
		Me.TxtNombreCategoria.ReadOnly = True
		Me.TxtNombreCategoria.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreCategoria.RelatedForm = Nothing
		Me.TxtNombreCategoria.RelatedTable = Nothing
		Me.TxtNombreCategoria.Size = New System.Drawing.Size(342, 20)
		Me.TxtNombreCategoria.TabIndex = 4
		Me.TxtNombreCategoria.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreCategoria, "Descripción de la categoría laboral")
		'
		'TxtNombreCentro
		'
		Me.TxtNombreCentro.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreCentro.DataBaseField = Nothing
		Me.TxtNombreCentro.DataBaseValue = ""
		Me.TxtNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreCentro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombreCentro.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreCentro.Location = New System.Drawing.Point(559, 23)
		Me.TxtNombreCentro.Name = "TxtNombreCentro"
		Me.TxtNombreCentro.ReadOnly = True
		Me.TxtNombreCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreCentro.RelatedForm = Nothing
		Me.TxtNombreCentro.RelatedTable = Nothing
		Me.TxtNombreCentro.Size = New System.Drawing.Size(343, 20)
		Me.TxtNombreCentro.TabIndex = 9
		Me.TxtNombreCentro.TabStop = False
		Me.MainToolTip.SetToolTip(Me.TxtNombreCentro, "Descripción del centro de trabajo")
		'
		'MainPanel
		'
		Me.MainPanel.Controls.Add(Me.TbpGeneral)
		Me.MainPanel.Controls.Add(Me.TbpObservaciones)
		Me.MainPanel.Controls.Add(Me.TbpDocumentacion)
		Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.MainPanel.Location = New System.Drawing.Point(0, 31)
		Me.MainPanel.Name = "MainPanel"
		Me.MainPanel.SelectedIndex = 0
		Me.MainPanel.Size = New System.Drawing.Size(919, 413)
		Me.MainPanel.TabIndex = 1
		'
		'TbpGeneral
		'
		Me.TbpGeneral.AutoScroll = True
		Me.TbpGeneral.AutoScrollMinSize = New System.Drawing.Size(800, 380)
		Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
		Me.TbpGeneral.Controls.Add(Me.MainLayout)
		Me.TbpGeneral.Location = New System.Drawing.Point(4, 22)
		Me.TbpGeneral.Name = "TbpGeneral"
		Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(3)
		Me.TbpGeneral.Size = New System.Drawing.Size(911, 387)
		Me.TbpGeneral.TabIndex = 0
		Me.TbpGeneral.Text = "Datos Generales"
		'
		'MainLayout
		'
		Me.MainLayout.ColumnCount = 1
		Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
		Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
		Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
		Me.MainLayout.Controls.Add(Me.LayoutCostes, 0, 5)
		Me.MainLayout.Controls.Add(Me.LblCostes, 0, 4)
		Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
		Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
		Me.MainLayout.Location = New System.Drawing.Point(3, 3)
		Me.MainLayout.Name = "MainLayout"
		Me.MainLayout.RowCount = 7
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.MainLayout.Size = New System.Drawing.Size(905, 381)
		Me.MainLayout.TabIndex = 0
		'
		'Row03
		'
		Me.Row03.ColumnCount = 5
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
		Me.Row03.Controls.Add(Me.LblDomicilio, 0, 0)
		Me.Row03.Controls.Add(Me.LblCodPostal, 1, 0)
		Me.Row03.Controls.Add(Me.TxtCodPostal, 1, 1)
		Me.Row03.Controls.Add(Me.TxtDomicilio, 0, 1)
		Me.Row03.Controls.Add(Me.LblPoblacion, 3, 0)
		Me.Row03.Controls.Add(Me.LblProvincia, 4, 0)
		Me.Row03.Controls.Add(Me.CmbPoblacion, 3, 1)
		Me.Row03.Controls.Add(Me.CmbProvincia, 4, 1)
		Me.Row03.Controls.Add(Me.CmdSearchPobla, 2, 1)
		Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row03.Location = New System.Drawing.Point(0, 100)
		Me.Row03.Margin = New System.Windows.Forms.Padding(0)
		Me.Row03.Name = "Row03"
		Me.Row03.RowCount = 2
		Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row03.Size = New System.Drawing.Size(905, 50)
		Me.Row03.TabIndex = 2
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
		Me.LblDomicilio.Size = New System.Drawing.Size(313, 20)
		Me.LblDomicilio.TabIndex = 0
		Me.LblDomicilio.Text = "Domicilio"
		Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblCodPostal
		'
		Me.LblCodPostal.AutoSize = True
		Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
		Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblCodPostal.Location = New System.Drawing.Point(322, 0)
		Me.LblCodPostal.Name = "LblCodPostal"
		Me.LblCodPostal.Size = New System.Drawing.Size(74, 20)
		Me.LblCodPostal.TabIndex = 2
		Me.LblCodPostal.Text = "Cod. Postal"
		Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtCodPostal
		'
		Me.TxtCodPostal.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCodPostal.DataBaseField = "CP"
		Me.TxtCodPostal.DataBaseValue = ""
		Me.TxtCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCodPostal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtCodPostal.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCodPostal.Location = New System.Drawing.Point(322, 23)
		Me.TxtCodPostal.MaxLength = 10
		Me.TxtCodPostal.Name = "TxtCodPostal"
		Me.TxtCodPostal.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCodPostal.RelatedForm = Nothing
		Me.TxtCodPostal.RelatedTable = Nothing
		Me.TxtCodPostal.Size = New System.Drawing.Size(74, 20)
		Me.TxtCodPostal.TabIndex = 3
		Me.MainToolTip.SetToolTip(Me.TxtCodPostal, "Código Postal")
		'
		'TxtDomicilio
		'
		Me.TxtDomicilio.BackColor = System.Drawing.SystemColors.Control
		Me.TxtDomicilio.DataBaseField = "Domicilio"
		Me.TxtDomicilio.DataBaseValue = ""
		Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtDomicilio.Location = New System.Drawing.Point(3, 23)
		Me.TxtDomicilio.MaxLength = 200
		Me.TxtDomicilio.Name = "TxtDomicilio"
		Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtDomicilio.RelatedForm = Nothing
		Me.TxtDomicilio.RelatedTable = Nothing
		Me.TxtDomicilio.Size = New System.Drawing.Size(313, 20)
		Me.TxtDomicilio.TabIndex = 1
		Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio del operario")
		'
		'LblPoblacion
		'
		Me.LblPoblacion.AutoSize = True
		Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
		Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblPoblacion.Location = New System.Drawing.Point(428, 0)
		Me.LblPoblacion.Name = "LblPoblacion"
		Me.LblPoblacion.Size = New System.Drawing.Size(233, 20)
		Me.LblPoblacion.TabIndex = 5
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
		Me.LblProvincia.Location = New System.Drawing.Point(667, 0)
		Me.LblProvincia.Name = "LblProvincia"
		Me.LblProvincia.Size = New System.Drawing.Size(235, 20)
		Me.LblProvincia.TabIndex = 7
		Me.LblProvincia.Text = "Provincia"
		Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'CmbPoblacion
		'
		Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
		Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.All
		Me.CmbPoblacion.DataBaseField = "Poblacion"
		Me.CmbPoblacion.DataBaseValue = ""
		Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
		Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmbPoblacion.Location = New System.Drawing.Point(428, 23)
		Me.CmbPoblacion.MaxLength = 100
		Me.CmbPoblacion.Name = "CmbPoblacion"
		Me.CmbPoblacion.RelatedForm = Nothing
		Me.CmbPoblacion.Size = New System.Drawing.Size(233, 21)
		Me.CmbPoblacion.TabIndex = 6
		Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La lista contendrá aquellas que coincidan con el código postal.")
		'
		'CmbProvincia
		'
		Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
		Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.All
		Me.CmbProvincia.DataBaseField = "Provincia"
		Me.CmbProvincia.DataBaseValue = ""
		Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
		Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
		Me.CmbProvincia.Location = New System.Drawing.Point(667, 23)
		Me.CmbProvincia.MaxLength = 100
		Me.CmbProvincia.Name = "CmbProvincia"
		Me.CmbProvincia.RelatedForm = Nothing
		Me.CmbProvincia.Size = New System.Drawing.Size(235, 21)
		Me.CmbProvincia.TabIndex = 8
		Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia")
		'
		'CmdSearchPobla
		'
		Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
		Me.CmdSearchPobla.Location = New System.Drawing.Point(400, 22)
		Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 2, 3, 6)
		Me.CmdSearchPobla.Name = "CmdSearchPobla"
		Me.CmdSearchPobla.Size = New System.Drawing.Size(22, 22)
		Me.CmdSearchPobla.TabIndex = 4
		Me.CmdSearchPobla.Text = "SearchButton1"
		Me.CmdSearchPobla.TextBox = Nothing
		Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Buscar por población")
		'
		'Row02
		'
		Me.Row02.ColumnCount = 4
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.Row02.Controls.Add(Me.LblTelefono, 0, 0)
		Me.Row02.Controls.Add(Me.LblMovil, 1, 0)
		Me.Row02.Controls.Add(Me.TxtTelefono, 0, 1)
		Me.Row02.Controls.Add(Me.TxtMovil, 1, 1)
		Me.Row02.Controls.Add(Me.LblEmail, 2, 0)
		Me.Row02.Controls.Add(Me.TxtEmail, 2, 1)
		Me.Row02.Controls.Add(Me.CmdEnviaMail, 3, 1)
		Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row02.Location = New System.Drawing.Point(0, 50)
		Me.Row02.Margin = New System.Windows.Forms.Padding(0)
		Me.Row02.Name = "Row02"
		Me.Row02.RowCount = 2
		Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row02.Size = New System.Drawing.Size(905, 50)
		Me.Row02.TabIndex = 1
		'
		'LblTelefono
		'
		Me.LblTelefono.AutoSize = True
		Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
		Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTelefono.Location = New System.Drawing.Point(3, 0)
		Me.LblTelefono.Name = "LblTelefono"
		Me.LblTelefono.Size = New System.Drawing.Size(174, 20)
		Me.LblTelefono.TabIndex = 0
		Me.LblTelefono.Text = "Teléfono"
		Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblMovil
		'
		Me.LblMovil.AutoSize = True
		Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
		Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblMovil.Location = New System.Drawing.Point(183, 0)
		Me.LblMovil.Name = "LblMovil"
		Me.LblMovil.Size = New System.Drawing.Size(174, 20)
		Me.LblMovil.TabIndex = 2
		Me.LblMovil.Text = "Móvil"
		Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtTelefono
		'
		Me.TxtTelefono.BackColor = System.Drawing.SystemColors.Control
		Me.TxtTelefono.DataBaseField = "Telefono"
		Me.TxtTelefono.DataBaseValue = ""
		Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtTelefono.Location = New System.Drawing.Point(3, 23)
		Me.TxtTelefono.MaxLength = 25
		Me.TxtTelefono.Name = "TxtTelefono"
		Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtTelefono.RelatedForm = Nothing
		Me.TxtTelefono.RelatedTable = Nothing
		Me.TxtTelefono.Size = New System.Drawing.Size(174, 20)
		Me.TxtTelefono.TabIndex = 1
		Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono fijo del operario")
		'
		'TxtMovil
		'
		Me.TxtMovil.BackColor = System.Drawing.SystemColors.Control
		Me.TxtMovil.DataBaseField = "Movil"
		Me.TxtMovil.DataBaseValue = ""
		Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtMovil.Location = New System.Drawing.Point(183, 23)
		Me.TxtMovil.MaxLength = 25
		Me.TxtMovil.Name = "TxtMovil"
		Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtMovil.RelatedForm = Nothing
		Me.TxtMovil.RelatedTable = Nothing
		Me.TxtMovil.Size = New System.Drawing.Size(174, 20)
		Me.TxtMovil.TabIndex = 3
		Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono Móvil del operario")
		'
		'LblEmail
		'
		Me.LblEmail.AutoSize = True
		Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
		Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblEmail.Location = New System.Drawing.Point(363, 0)
		Me.LblEmail.Name = "LblEmail"
		Me.LblEmail.Size = New System.Drawing.Size(513, 20)
		Me.LblEmail.TabIndex = 4
		Me.LblEmail.Text = "e-mail"
		Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtEmail
		'
		Me.TxtEmail.BackColor = System.Drawing.SystemColors.Control
		Me.TxtEmail.DataBaseField = "email"
		Me.TxtEmail.DataBaseValue = ""
		Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtEmail.Location = New System.Drawing.Point(363, 23)
		Me.TxtEmail.MaxLength = 200
		Me.TxtEmail.Name = "TxtEmail"
		Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtEmail.RelatedForm = Nothing
		Me.TxtEmail.RelatedTable = Nothing
		Me.TxtEmail.Size = New System.Drawing.Size(513, 20)
		Me.TxtEmail.TabIndex = 5
		Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de correo electrónico")
		'
		'CmdEnviaMail
		'
		Me.CmdEnviaMail.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdEnviaMail.Image = My.Resources.Resources.mail_send
		Me.CmdEnviaMail.Location = New System.Drawing.Point(880, 22)
		Me.CmdEnviaMail.Margin = New System.Windows.Forms.Padding(1, 2, 3, 6)
		Me.CmdEnviaMail.Name = "CmdEnviaMail"
		Me.CmdEnviaMail.Size = New System.Drawing.Size(22, 22)
		Me.CmdEnviaMail.TabIndex = 6
		Me.CmdEnviaMail.Text = "SearchButton1"
		Me.CmdEnviaMail.TextBox = Me.TxtEmail
		Me.MainToolTip.SetToolTip(Me.CmdEnviaMail, "Envíar un e-mail al operario")
		'
		'Row01
		'
		Me.Row01.ColumnCount = 3
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
		Me.Row01.Controls.Add(Me.TxtCodigo, 0, 1)
		Me.Row01.Controls.Add(Me.LblDNI, 1, 0)
		Me.Row01.Controls.Add(Me.TxtDNI, 1, 1)
		Me.Row01.Controls.Add(Me.LblNombre, 2, 0)
		Me.Row01.Controls.Add(Me.TxtNombre, 2, 1)
		Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row01.Location = New System.Drawing.Point(0, 0)
		Me.Row01.Margin = New System.Windows.Forms.Padding(0)
		Me.Row01.Name = "Row01"
		Me.Row01.RowCount = 2
		Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row01.Size = New System.Drawing.Size(905, 50)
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
		Me.LblCodigo.Size = New System.Drawing.Size(114, 20)
		Me.LblCodigo.TabIndex = 0
		Me.LblCodigo.Text = "Código"
		Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.TxtCodigo.Location = New System.Drawing.Point(3, 23)
		Me.TxtCodigo.MaxLength = 6
		Me.TxtCodigo.Name = "TxtCodigo"
		Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCodigo.ScrollBars = False
		Me.TxtCodigo.Size = New System.Drawing.Size(114, 20)
		Me.TxtCodigo.TabIndex = 1
		Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de operario")
		'
		'LblDNI
		'
		Me.LblDNI.AutoSize = True
		Me.LblDNI.BackColor = System.Drawing.SystemColors.Control
		Me.LblDNI.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDNI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblDNI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblDNI.Location = New System.Drawing.Point(123, 0)
		Me.LblDNI.Name = "LblDNI"
		Me.LblDNI.Size = New System.Drawing.Size(144, 20)
		Me.LblDNI.TabIndex = 2
		Me.LblDNI.Text = "DNI / NIF"
		Me.LblDNI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtDNI
		'
		Me.TxtDNI.BackColor = System.Drawing.SystemColors.Control
		Me.TxtDNI.DataBaseField = "DNI"
		Me.TxtDNI.DataBaseValue = ""
		Me.TxtDNI.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtDNI.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtDNI.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtDNI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtDNI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtDNI.Location = New System.Drawing.Point(123, 23)
		Me.TxtDNI.MaxLength = 20
		Me.TxtDNI.Name = "TxtDNI"
		Me.TxtDNI.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtDNI.RelatedForm = Nothing
		Me.TxtDNI.RelatedTable = Nothing
		Me.TxtDNI.Size = New System.Drawing.Size(144, 20)
		Me.TxtDNI.TabIndex = 3
		Me.MainToolTip.SetToolTip(Me.TxtDNI, "DNI o NIF del operario")
		'
		'LblNombre
		'
		Me.LblNombre.AutoSize = True
		Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
		Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNombre.Location = New System.Drawing.Point(273, 0)
		Me.LblNombre.Name = "LblNombre"
		Me.LblNombre.Size = New System.Drawing.Size(629, 20)
		Me.LblNombre.TabIndex = 4
		Me.LblNombre.Text = "Nombre"
		Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtNombre
		'
		Me.TxtNombre.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombre.DataBaseField = "Nombre"
		Me.TxtNombre.DataBaseValue = ""
		Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombre.IsRequired = True
		Me.TxtNombre.Location = New System.Drawing.Point(273, 23)
		Me.TxtNombre.MaxLength = 100
		Me.TxtNombre.Name = "TxtNombre"
		Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombre.RelatedForm = Nothing
		Me.TxtNombre.RelatedTable = Nothing
		Me.TxtNombre.Size = New System.Drawing.Size(629, 20)
		Me.TxtNombre.TabIndex = 5
		Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre completo del Operario")
		'
		'LayoutCostes
		'
		Me.LayoutCostes.ColumnCount = 5
		Me.LayoutCostes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
		Me.LayoutCostes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 79.0!))
		Me.LayoutCostes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
		Me.LayoutCostes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.LayoutCostes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.LayoutCostes.Controls.Add(Me.LblCoste, 1, 0)
		Me.LayoutCostes.Controls.Add(Me.LblHoraNormal, 0, 1)
		Me.LayoutCostes.Controls.Add(Me.LblHoraExtra, 0, 2)
		Me.LayoutCostes.Controls.Add(Me.LblHoraFestivo, 0, 3)
		Me.LayoutCostes.Controls.Add(Me.LblDesplazamientos, 0, 4)
		Me.LayoutCostes.Controls.Add(Me.LblDietas, 0, 5)
		Me.LayoutCostes.Controls.Add(Me.TxtCosteHoraNormal, 1, 1)
		Me.LayoutCostes.Controls.Add(Me.TxtCosteHoraExtra, 1, 2)
		Me.LayoutCostes.Controls.Add(Me.CmdSearchArticuloNomal, 3, 1)
		Me.LayoutCostes.Controls.Add(Me.TxtCosteHoraFestivo, 1, 3)
		Me.LayoutCostes.Controls.Add(Me.TxtCosteDesplazamientos, 1, 4)
		Me.LayoutCostes.Controls.Add(Me.TxtCosteDietas, 1, 5)
		Me.LayoutCostes.Controls.Add(Me.LblArticulos, 2, 0)
		Me.LayoutCostes.Controls.Add(Me.LblNombresArticculo, 4, 0)
		Me.LayoutCostes.Controls.Add(Me.TxtArticuloHoraNormal, 2, 1)
		Me.LayoutCostes.Controls.Add(Me.TxtNombreArticuloNormal, 4, 1)
		Me.LayoutCostes.Controls.Add(Me.TxtArticuloHoraExtra, 2, 2)
		Me.LayoutCostes.Controls.Add(Me.TxtArticuloHoraFestivo, 2, 3)
		Me.LayoutCostes.Controls.Add(Me.TxtArticuloDesplazamientos, 2, 4)
		Me.LayoutCostes.Controls.Add(Me.TxtArticuloDietas, 2, 5)
		Me.LayoutCostes.Controls.Add(Me.TxtNombreArticuloExtra, 4, 2)
		Me.LayoutCostes.Controls.Add(Me.TxtNombreArticuloFestivo, 4, 3)
		Me.LayoutCostes.Controls.Add(Me.TxtNombreArticuloDesplazamientos, 4, 4)
		Me.LayoutCostes.Controls.Add(Me.TxtNombreArticuloDietas, 4, 5)
		Me.LayoutCostes.Controls.Add(Me.CmdSearchArticuloExtra, 3, 2)
		Me.LayoutCostes.Controls.Add(Me.CmdSearchArticuloFestivo, 3, 3)
		Me.LayoutCostes.Controls.Add(Me.CmdSearchDesplazamientos, 3, 4)
		Me.LayoutCostes.Controls.Add(Me.CmdSearchDietas, 3, 5)
		Me.LayoutCostes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LayoutCostes.Location = New System.Drawing.Point(3, 223)
		Me.LayoutCostes.Name = "LayoutCostes"
		Me.LayoutCostes.RowCount = 6
		Me.LayoutCostes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.LayoutCostes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.LayoutCostes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.LayoutCostes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.LayoutCostes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.LayoutCostes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.LayoutCostes.Size = New System.Drawing.Size(899, 144)
		Me.LayoutCostes.TabIndex = 5
		'
		'LblCoste
		'
		Me.LblCoste.AutoSize = True
		Me.LblCoste.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCoste.Location = New System.Drawing.Point(113, 0)
		Me.LblCoste.Name = "LblCoste"
		Me.LblCoste.Size = New System.Drawing.Size(73, 20)
		Me.LblCoste.TabIndex = 0
		Me.LblCoste.Text = "Coste"
		Me.LblCoste.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblHoraNormal
		'
		Me.LblHoraNormal.AutoSize = True
		Me.LblHoraNormal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblHoraNormal.Location = New System.Drawing.Point(3, 20)
		Me.LblHoraNormal.Name = "LblHoraNormal"
		Me.LblHoraNormal.Size = New System.Drawing.Size(104, 25)
		Me.LblHoraNormal.TabIndex = 3
		Me.LblHoraNormal.Text = "Hora Normal"
		Me.LblHoraNormal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LblHoraExtra
		'
		Me.LblHoraExtra.AutoSize = True
		Me.LblHoraExtra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblHoraExtra.Location = New System.Drawing.Point(3, 45)
		Me.LblHoraExtra.Name = "LblHoraExtra"
		Me.LblHoraExtra.Size = New System.Drawing.Size(104, 25)
		Me.LblHoraExtra.TabIndex = 8
		Me.LblHoraExtra.Text = "Hora Extra"
		Me.LblHoraExtra.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LblHoraFestivo
		'
		Me.LblHoraFestivo.AutoSize = True
		Me.LblHoraFestivo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblHoraFestivo.Location = New System.Drawing.Point(3, 70)
		Me.LblHoraFestivo.Name = "LblHoraFestivo"
		Me.LblHoraFestivo.Size = New System.Drawing.Size(104, 25)
		Me.LblHoraFestivo.TabIndex = 13
		Me.LblHoraFestivo.Text = "Hora Festivo"
		Me.LblHoraFestivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LblDesplazamientos
		'
		Me.LblDesplazamientos.AutoSize = True
		Me.LblDesplazamientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDesplazamientos.Location = New System.Drawing.Point(3, 95)
		Me.LblDesplazamientos.Name = "LblDesplazamientos"
		Me.LblDesplazamientos.Size = New System.Drawing.Size(104, 25)
		Me.LblDesplazamientos.TabIndex = 18
		Me.LblDesplazamientos.Text = "Desplazamientos"
		Me.LblDesplazamientos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'LblDietas
		'
		Me.LblDietas.AutoSize = True
		Me.LblDietas.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDietas.Location = New System.Drawing.Point(3, 120)
		Me.LblDietas.Name = "LblDietas"
		Me.LblDietas.Size = New System.Drawing.Size(104, 25)
		Me.LblDietas.TabIndex = 23
		Me.LblDietas.Text = "Dietas"
		Me.LblDietas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TxtCosteHoraNormal
		'
		Me.TxtCosteHoraNormal.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCosteHoraNormal.DataBaseField = "CosteHora"
		Me.TxtCosteHoraNormal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtCosteHoraNormal.Decimals = CType(2, Byte)
		Me.TxtCosteHoraNormal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCosteHoraNormal.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCosteHoraNormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCosteHoraNormal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCosteHoraNormal.ForeColorSpecial = System.Drawing.SystemColors.ControlText
		Me.TxtCosteHoraNormal.Location = New System.Drawing.Point(113, 23)
		Me.TxtCosteHoraNormal.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteHoraNormal.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteHoraNormal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteHoraNormal.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteHoraNormal.Name = "TxtCosteHoraNormal"
		Me.TxtCosteHoraNormal.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCosteHoraNormal.Size = New System.Drawing.Size(73, 20)
		Me.TxtCosteHoraNormal.TabIndex = 4
		Me.TxtCosteHoraNormal.Text = "0,00"
		Me.TxtCosteHoraNormal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.MainToolTip.SetToolTip(Me.TxtCosteHoraNormal, "Coste por hora trabajada en horario normal")
		Me.TxtCosteHoraNormal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
		'
		'TxtCosteHoraExtra
		'
		Me.TxtCosteHoraExtra.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCosteHoraExtra.DataBaseField = "CosteHoraExtra"
		Me.TxtCosteHoraExtra.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtCosteHoraExtra.Decimals = CType(2, Byte)
		Me.TxtCosteHoraExtra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCosteHoraExtra.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCosteHoraExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCosteHoraExtra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCosteHoraExtra.ForeColorSpecial = System.Drawing.SystemColors.ControlText
		Me.TxtCosteHoraExtra.Location = New System.Drawing.Point(113, 48)
		Me.TxtCosteHoraExtra.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteHoraExtra.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteHoraExtra.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteHoraExtra.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteHoraExtra.Name = "TxtCosteHoraExtra"
		Me.TxtCosteHoraExtra.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCosteHoraExtra.Size = New System.Drawing.Size(73, 20)
		Me.TxtCosteHoraExtra.TabIndex = 9
		Me.TxtCosteHoraExtra.Text = "0,00"
		Me.TxtCosteHoraExtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.MainToolTip.SetToolTip(Me.TxtCosteHoraExtra, "Coste por hora trabajada en fuera del horario laboral")
		Me.TxtCosteHoraExtra.Value = New Decimal(New Integer() {0, 0, 0, 131072})
		'
		'CmdSearchArticuloNomal
		'
		Me.CmdSearchArticuloNomal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchArticuloNomal.Image = CType(resources.GetObject("CmdSearchArticuloNomal.Image"), System.Drawing.Image)
		Me.CmdSearchArticuloNomal.Location = New System.Drawing.Point(352, 21)
		Me.CmdSearchArticuloNomal.Margin = New System.Windows.Forms.Padding(2, 1, 3, 3)
		Me.CmdSearchArticuloNomal.Name = "CmdSearchArticuloNomal"
		Me.CmdSearchArticuloNomal.Size = New System.Drawing.Size(21, 21)
		Me.CmdSearchArticuloNomal.TabIndex = 6
		Me.CmdSearchArticuloNomal.Text = "SearchButton1"
		Me.CmdSearchArticuloNomal.TextBox = Me.TxtArticuloHoraNormal
		'
		'TxtArticuloHoraNormal
		'
		Me.TxtArticuloHoraNormal.BackColor = System.Drawing.SystemColors.Control
		Me.TxtArticuloHoraNormal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtArticuloHoraNormal.DataBaseField = "ArticuloHora"
		Me.TxtArticuloHoraNormal.DataBaseValue = ""
		Me.TxtArticuloHoraNormal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtArticuloHoraNormal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtArticuloHoraNormal.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtArticuloHoraNormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtArticuloHoraNormal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtArticuloHoraNormal.Location = New System.Drawing.Point(192, 23)
		Me.TxtArticuloHoraNormal.MaxLength = 0
		Me.TxtArticuloHoraNormal.Name = "TxtArticuloHoraNormal"
		Me.TxtArticuloHoraNormal.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation1.FieldName = "Nombre"
		FieldRelation1.RelatedControl = Me.TxtNombreArticuloNormal
		Me.TxtArticuloHoraNormal.RelatedFields.Add(FieldRelation1)
		Me.TxtArticuloHoraNormal.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
		Me.TxtArticuloHoraNormal.RelatedTable = Me.TArticulos
		Me.TxtArticuloHoraNormal.Size = New System.Drawing.Size(155, 20)
		Me.TxtArticuloHoraNormal.TabIndex = 5
		Me.MainToolTip.SetToolTip(Me.TxtArticuloHoraNormal, resources.GetString("TxtArticuloHoraNormal.ToolTip"))
		'
		'TArticulos
		'
		Me.TArticulos.FixedLenght = False
		Me.TArticulos.MaxIdLenght = CType(0, Byte)
		Me.TArticulos.QuickMaxRegisters = CType(30, Short)
		Me.TArticulos.TableName = "Articulos"
		'
		'TxtCosteHoraFestivo
		'
		Me.TxtCosteHoraFestivo.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCosteHoraFestivo.DataBaseField = "CosteHoraFestivo"
		Me.TxtCosteHoraFestivo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtCosteHoraFestivo.Decimals = CType(2, Byte)
		Me.TxtCosteHoraFestivo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCosteHoraFestivo.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCosteHoraFestivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCosteHoraFestivo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCosteHoraFestivo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
		Me.TxtCosteHoraFestivo.Location = New System.Drawing.Point(113, 73)
		Me.TxtCosteHoraFestivo.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteHoraFestivo.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteHoraFestivo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteHoraFestivo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteHoraFestivo.Name = "TxtCosteHoraFestivo"
		Me.TxtCosteHoraFestivo.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCosteHoraFestivo.Size = New System.Drawing.Size(73, 20)
		Me.TxtCosteHoraFestivo.TabIndex = 14
		Me.TxtCosteHoraFestivo.Text = "0,00"
		Me.TxtCosteHoraFestivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.MainToolTip.SetToolTip(Me.TxtCosteHoraFestivo, "Coste por hora trabajada en días festivos")
		Me.TxtCosteHoraFestivo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
		'
		'TxtCosteDesplazamientos
		'
		Me.TxtCosteDesplazamientos.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCosteDesplazamientos.DataBaseField = "CosteKilometro"
		Me.TxtCosteDesplazamientos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtCosteDesplazamientos.Decimals = CType(2, Byte)
		Me.TxtCosteDesplazamientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCosteDesplazamientos.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCosteDesplazamientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCosteDesplazamientos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCosteDesplazamientos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
		Me.TxtCosteDesplazamientos.Location = New System.Drawing.Point(113, 98)
		Me.TxtCosteDesplazamientos.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteDesplazamientos.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteDesplazamientos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteDesplazamientos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteDesplazamientos.Name = "TxtCosteDesplazamientos"
		Me.TxtCosteDesplazamientos.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCosteDesplazamientos.Size = New System.Drawing.Size(73, 20)
		Me.TxtCosteDesplazamientos.TabIndex = 19
		Me.TxtCosteDesplazamientos.Text = "0,00"
		Me.TxtCosteDesplazamientos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.MainToolTip.SetToolTip(Me.TxtCosteDesplazamientos, "Coste del desplazamiento por kilómetro")
		Me.TxtCosteDesplazamientos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
		'
		'TxtCosteDietas
		'
		Me.TxtCosteDietas.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCosteDietas.DataBaseField = "CosteDietas"
		Me.TxtCosteDietas.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtCosteDietas.Decimals = CType(2, Byte)
		Me.TxtCosteDietas.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCosteDietas.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCosteDietas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCosteDietas.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCosteDietas.ForeColorSpecial = System.Drawing.SystemColors.ControlText
		Me.TxtCosteDietas.Location = New System.Drawing.Point(113, 123)
		Me.TxtCosteDietas.MaxRecommendedValue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteDietas.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.TxtCosteDietas.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteDietas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtCosteDietas.Name = "TxtCosteDietas"
		Me.TxtCosteDietas.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtCosteDietas.Size = New System.Drawing.Size(73, 20)
		Me.TxtCosteDietas.TabIndex = 24
		Me.TxtCosteDietas.Text = "0,00"
		Me.TxtCosteDietas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.MainToolTip.SetToolTip(Me.TxtCosteDietas, "Coste de dietas por día")
		Me.TxtCosteDietas.Value = New Decimal(New Integer() {0, 0, 0, 131072})
		'
		'LblArticulos
		'
		Me.LblArticulos.AutoSize = True
		Me.LblArticulos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblArticulos.Location = New System.Drawing.Point(192, 0)
		Me.LblArticulos.Name = "LblArticulos"
		Me.LblArticulos.Size = New System.Drawing.Size(155, 20)
		Me.LblArticulos.TabIndex = 1
		Me.LblArticulos.Text = "Artículo"
		Me.LblArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblNombresArticculo
		'
		Me.LblNombresArticculo.AutoSize = True
		Me.LblNombresArticculo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombresArticculo.Location = New System.Drawing.Point(379, 0)
		Me.LblNombresArticculo.Name = "LblNombresArticculo"
		Me.LblNombresArticculo.Size = New System.Drawing.Size(517, 20)
		Me.LblNombresArticculo.TabIndex = 2
		Me.LblNombresArticculo.Text = "Descripción"
		Me.LblNombresArticculo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TxtArticuloHoraExtra
		'
		Me.TxtArticuloHoraExtra.BackColor = System.Drawing.SystemColors.Control
		Me.TxtArticuloHoraExtra.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtArticuloHoraExtra.DataBaseField = "ArticuloHoraExtra"
		Me.TxtArticuloHoraExtra.DataBaseValue = ""
		Me.TxtArticuloHoraExtra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtArticuloHoraExtra.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtArticuloHoraExtra.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtArticuloHoraExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtArticuloHoraExtra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtArticuloHoraExtra.Location = New System.Drawing.Point(192, 48)
		Me.TxtArticuloHoraExtra.MaxLength = 0
		Me.TxtArticuloHoraExtra.Name = "TxtArticuloHoraExtra"
		Me.TxtArticuloHoraExtra.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation2.FieldName = "Nombre"
		FieldRelation2.RelatedControl = Me.TxtNombreArticuloExtra
		Me.TxtArticuloHoraExtra.RelatedFields.Add(FieldRelation2)
		Me.TxtArticuloHoraExtra.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
		Me.TxtArticuloHoraExtra.RelatedTable = Me.TArticulos
		Me.TxtArticuloHoraExtra.Size = New System.Drawing.Size(155, 20)
		Me.TxtArticuloHoraExtra.TabIndex = 10
		Me.MainToolTip.SetToolTip(Me.TxtArticuloHoraExtra, resources.GetString("TxtArticuloHoraExtra.ToolTip"))
		'
		'TxtArticuloHoraFestivo
		'
		Me.TxtArticuloHoraFestivo.BackColor = System.Drawing.SystemColors.Control
		Me.TxtArticuloHoraFestivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtArticuloHoraFestivo.DataBaseField = "ArticuloHoraFestivo"
		Me.TxtArticuloHoraFestivo.DataBaseValue = ""
		Me.TxtArticuloHoraFestivo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtArticuloHoraFestivo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtArticuloHoraFestivo.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtArticuloHoraFestivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtArticuloHoraFestivo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtArticuloHoraFestivo.Location = New System.Drawing.Point(192, 73)
		Me.TxtArticuloHoraFestivo.MaxLength = 0
		Me.TxtArticuloHoraFestivo.Name = "TxtArticuloHoraFestivo"
		Me.TxtArticuloHoraFestivo.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation3.FieldName = "Nombre"
		FieldRelation3.RelatedControl = Me.TxtNombreArticuloFestivo
		Me.TxtArticuloHoraFestivo.RelatedFields.Add(FieldRelation3)
		Me.TxtArticuloHoraFestivo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
		Me.TxtArticuloHoraFestivo.RelatedTable = Me.TArticulos
		Me.TxtArticuloHoraFestivo.Size = New System.Drawing.Size(155, 20)
		Me.TxtArticuloHoraFestivo.TabIndex = 15
		Me.MainToolTip.SetToolTip(Me.TxtArticuloHoraFestivo, resources.GetString("TxtArticuloHoraFestivo.ToolTip"))
		'
		'TxtArticuloDesplazamientos
		'
		Me.TxtArticuloDesplazamientos.BackColor = System.Drawing.SystemColors.Control
		Me.TxtArticuloDesplazamientos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtArticuloDesplazamientos.DataBaseField = "ArticuloKilometros"
		Me.TxtArticuloDesplazamientos.DataBaseValue = ""
		Me.TxtArticuloDesplazamientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtArticuloDesplazamientos.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtArticuloDesplazamientos.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtArticuloDesplazamientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtArticuloDesplazamientos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtArticuloDesplazamientos.Location = New System.Drawing.Point(192, 98)
		Me.TxtArticuloDesplazamientos.MaxLength = 0
		Me.TxtArticuloDesplazamientos.Name = "TxtArticuloDesplazamientos"
		Me.TxtArticuloDesplazamientos.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation4.FieldName = "Nombre"
		FieldRelation4.RelatedControl = Me.TxtNombreArticuloDesplazamientos
		Me.TxtArticuloDesplazamientos.RelatedFields.Add(FieldRelation4)
		Me.TxtArticuloDesplazamientos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
		Me.TxtArticuloDesplazamientos.RelatedTable = Me.TArticulos
		Me.TxtArticuloDesplazamientos.Size = New System.Drawing.Size(155, 20)
		Me.TxtArticuloDesplazamientos.TabIndex = 20
		Me.MainToolTip.SetToolTip(Me.TxtArticuloDesplazamientos, resources.GetString("TxtArticuloDesplazamientos.ToolTip"))
		'
		'TxtArticuloDietas
		'
		Me.TxtArticuloDietas.BackColor = System.Drawing.SystemColors.Control
		Me.TxtArticuloDietas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtArticuloDietas.DataBaseField = "ArticuloDietas"
		Me.TxtArticuloDietas.DataBaseValue = ""
		Me.TxtArticuloDietas.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtArticuloDietas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtArticuloDietas.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtArticuloDietas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtArticuloDietas.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtArticuloDietas.Location = New System.Drawing.Point(192, 123)
		Me.TxtArticuloDietas.MaxLength = 0
		Me.TxtArticuloDietas.Name = "TxtArticuloDietas"
		Me.TxtArticuloDietas.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation5.FieldName = "Nombre"
		FieldRelation5.RelatedControl = Me.TxtNombreArticuloDietas
		Me.TxtArticuloDietas.RelatedFields.Add(FieldRelation5)
		Me.TxtArticuloDietas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
		Me.TxtArticuloDietas.RelatedTable = Me.TArticulos
		Me.TxtArticuloDietas.Size = New System.Drawing.Size(155, 20)
		Me.TxtArticuloDietas.TabIndex = 25
		Me.MainToolTip.SetToolTip(Me.TxtArticuloDietas, "Código del artículo que se factura en concepto de Dietas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En el documento de v" & _
				"enta se presentará la descripción del artículo seleccionado y el precio según la" & _
				" tarifa del cliente.")
		'
		'CmdSearchArticuloExtra
		'
		Me.CmdSearchArticuloExtra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchArticuloExtra.Image = CType(resources.GetObject("CmdSearchArticuloExtra.Image"), System.Drawing.Image)
		Me.CmdSearchArticuloExtra.Location = New System.Drawing.Point(352, 46)
		Me.CmdSearchArticuloExtra.Margin = New System.Windows.Forms.Padding(2, 1, 3, 3)
		Me.CmdSearchArticuloExtra.Name = "CmdSearchArticuloExtra"
		Me.CmdSearchArticuloExtra.Size = New System.Drawing.Size(21, 21)
		Me.CmdSearchArticuloExtra.TabIndex = 11
		Me.CmdSearchArticuloExtra.Text = "SearchButton1"
		Me.CmdSearchArticuloExtra.TextBox = Me.TxtArticuloHoraExtra
		'
		'CmdSearchArticuloFestivo
		'
		Me.CmdSearchArticuloFestivo.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchArticuloFestivo.Image = CType(resources.GetObject("CmdSearchArticuloFestivo.Image"), System.Drawing.Image)
		Me.CmdSearchArticuloFestivo.Location = New System.Drawing.Point(352, 71)
		Me.CmdSearchArticuloFestivo.Margin = New System.Windows.Forms.Padding(2, 1, 3, 3)
		Me.CmdSearchArticuloFestivo.Name = "CmdSearchArticuloFestivo"
		Me.CmdSearchArticuloFestivo.Size = New System.Drawing.Size(21, 21)
		Me.CmdSearchArticuloFestivo.TabIndex = 16
		Me.CmdSearchArticuloFestivo.Text = "SearchButton1"
		Me.CmdSearchArticuloFestivo.TextBox = Me.TxtArticuloHoraFestivo
		'
		'CmdSearchDesplazamientos
		'
		Me.CmdSearchDesplazamientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchDesplazamientos.Image = CType(resources.GetObject("CmdSearchDesplazamientos.Image"), System.Drawing.Image)
		Me.CmdSearchDesplazamientos.Location = New System.Drawing.Point(352, 96)
		Me.CmdSearchDesplazamientos.Margin = New System.Windows.Forms.Padding(2, 1, 3, 3)
		Me.CmdSearchDesplazamientos.Name = "CmdSearchDesplazamientos"
		Me.CmdSearchDesplazamientos.Size = New System.Drawing.Size(21, 21)
		Me.CmdSearchDesplazamientos.TabIndex = 21
		Me.CmdSearchDesplazamientos.Text = "SearchButton1"
		Me.CmdSearchDesplazamientos.TextBox = Me.TxtArticuloDesplazamientos
		'
		'CmdSearchDietas
		'
		Me.CmdSearchDietas.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchDietas.Image = CType(resources.GetObject("CmdSearchDietas.Image"), System.Drawing.Image)
		Me.CmdSearchDietas.Location = New System.Drawing.Point(352, 121)
		Me.CmdSearchDietas.Margin = New System.Windows.Forms.Padding(2, 1, 3, 3)
		Me.CmdSearchDietas.Name = "CmdSearchDietas"
		Me.CmdSearchDietas.Size = New System.Drawing.Size(21, 21)
		Me.CmdSearchDietas.TabIndex = 26
		Me.CmdSearchDietas.Text = "SearchButton1"
		Me.CmdSearchDietas.TextBox = Me.TxtArticuloDietas
		'
		'LblCostes
		'
		Me.LblCostes.AutoSize = True
		Me.LblCostes.BackColor = System.Drawing.Color.LightGreen
		Me.LblCostes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblCostes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCostes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.LblCostes.ForeColor = System.Drawing.Color.Navy
		Me.LblCostes.Location = New System.Drawing.Point(3, 200)
		Me.LblCostes.Name = "LblCostes"
		Me.LblCostes.Size = New System.Drawing.Size(899, 20)
		Me.LblCostes.TabIndex = 4
		Me.LblCostes.Text = "Datos de costes del operario"
		Me.LblCostes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Row04
		'
		Me.Row04.ColumnCount = 6
		Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
		Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
		Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
		Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
		Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row04.Controls.Add(Me.LblCategoria, 0, 0)
		Me.Row04.Controls.Add(Me.LblNombreCategoria, 2, 0)
		Me.Row04.Controls.Add(Me.LblCentro, 3, 0)
		Me.Row04.Controls.Add(Me.LblNombreCentro, 5, 0)
		Me.Row04.Controls.Add(Me.TxtCategoria, 0, 1)
		Me.Row04.Controls.Add(Me.TxtNombreCategoria, 2, 1)
		Me.Row04.Controls.Add(Me.TxtCentro, 3, 1)
		Me.Row04.Controls.Add(Me.TxtNombreCentro, 5, 1)
		Me.Row04.Controls.Add(Me.CmdSearchCategoria, 1, 1)
		Me.Row04.Controls.Add(Me.CmdSearchCentro, 4, 1)
		Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row04.Location = New System.Drawing.Point(0, 150)
		Me.Row04.Margin = New System.Windows.Forms.Padding(0)
		Me.Row04.Name = "Row04"
		Me.Row04.RowCount = 2
		Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row04.Size = New System.Drawing.Size(905, 50)
		Me.Row04.TabIndex = 3
		'
		'LblCategoria
		'
		Me.LblCategoria.AutoSize = True
		Me.LblCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.LblCategoria.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblCategoria.Location = New System.Drawing.Point(3, 0)
		Me.LblCategoria.Name = "LblCategoria"
		Me.LblCategoria.Size = New System.Drawing.Size(74, 20)
		Me.LblCategoria.TabIndex = 0
		Me.LblCategoria.Text = "Categoría"
		Me.LblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblNombreCategoria
		'
		Me.LblNombreCategoria.AutoSize = True
		Me.LblNombreCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.LblNombreCategoria.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombreCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNombreCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNombreCategoria.Location = New System.Drawing.Point(107, 0)
		Me.LblNombreCategoria.Name = "LblNombreCategoria"
		Me.LblNombreCategoria.Size = New System.Drawing.Size(342, 20)
		Me.LblNombreCategoria.TabIndex = 3
		Me.LblNombreCategoria.Text = "Descripción categoría laboral"
		Me.LblNombreCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblCentro
		'
		Me.LblCentro.AutoSize = True
		Me.LblCentro.BackColor = System.Drawing.SystemColors.Control
		Me.LblCentro.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblCentro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblCentro.Location = New System.Drawing.Point(455, 0)
		Me.LblCentro.Name = "LblCentro"
		Me.LblCentro.Size = New System.Drawing.Size(74, 20)
		Me.LblCentro.TabIndex = 5
		Me.LblCentro.Text = "Centro"
		Me.LblCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblNombreCentro
		'
		Me.LblNombreCentro.AutoSize = True
		Me.LblNombreCentro.BackColor = System.Drawing.SystemColors.Control
		Me.LblNombreCentro.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombreCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNombreCentro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNombreCentro.Location = New System.Drawing.Point(559, 0)
		Me.LblNombreCentro.Name = "LblNombreCentro"
		Me.LblNombreCentro.Size = New System.Drawing.Size(343, 20)
		Me.LblNombreCentro.TabIndex = 8
		Me.LblNombreCentro.Text = "Descripción centro de trabajo"
		Me.LblNombreCentro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtCategoria
		'
		Me.TxtCategoria.AutoFill = True
		Me.TxtCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCategoria.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtCategoria.DataBaseField = "Categoria"
		Me.TxtCategoria.DataBaseValue = ""
		Me.TxtCategoria.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCategoria.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtCategoria.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCategoria.Location = New System.Drawing.Point(3, 23)
		Me.TxtCategoria.MaxLength = 4
		Me.TxtCategoria.Name = "TxtCategoria"
		Me.TxtCategoria.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation6.FieldName = "Nombre"
		FieldRelation6.RelatedControl = Me.TxtNombreCategoria
		Me.TxtCategoria.RelatedFields.Add(FieldRelation6)
		Me.TxtCategoria.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmCategoriasOperario)
		Me.TxtCategoria.RelatedTable = Me.TCategorias
		Me.TxtCategoria.Size = New System.Drawing.Size(74, 20)
		Me.TxtCategoria.TabIndex = 1
		Me.MainToolTip.SetToolTip(Me.TxtCategoria, "Categoría laboral del operario")
		'
		'TCategorias
		'
		Me.TCategorias.MaxIdLenght = CType(4, Byte)
		Me.TCategorias.QuickMaxRegisters = CType(30, Short)
		Me.TCategorias.TableName = "CategoriasOperario"
		'
		'TxtCentro
		'
		Me.TxtCentro.AutoFill = True
		Me.TxtCentro.BackColor = System.Drawing.SystemColors.Control
		Me.TxtCentro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtCentro.DataBaseField = "Centro"
		Me.TxtCentro.DataBaseValue = ""
		Me.TxtCentro.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtCentro.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
		Me.TxtCentro.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtCentro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtCentro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtCentro.Location = New System.Drawing.Point(455, 23)
		Me.TxtCentro.MaxLength = 4
		Me.TxtCentro.Name = "TxtCentro"
		Me.TxtCentro.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation7.FieldName = "Nombre"
		FieldRelation7.RelatedControl = Me.TxtNombreCentro
		Me.TxtCentro.RelatedFields.Add(FieldRelation7)
		Me.TxtCentro.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmCentrosTrabajo)
		Me.TxtCentro.RelatedTable = Me.TCentros
		Me.TxtCentro.Size = New System.Drawing.Size(74, 20)
		Me.TxtCentro.TabIndex = 6
		Me.MainToolTip.SetToolTip(Me.TxtCentro, "Centro de trabajo habitual del operario")
		'
		'TCentros
		'
		Me.TCentros.MaxIdLenght = CType(4, Byte)
		Me.TCentros.QuickMaxRegisters = CType(30, Short)
		Me.TCentros.TableName = "CentrosTrabajo"
		'
		'CmdSearchCategoria
		'
		Me.CmdSearchCategoria.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchCategoria.Image = CType(resources.GetObject("CmdSearchCategoria.Image"), System.Drawing.Image)
		Me.CmdSearchCategoria.Location = New System.Drawing.Point(81, 23)
		Me.CmdSearchCategoria.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
		Me.CmdSearchCategoria.MaximumSize = New System.Drawing.Size(0, 20)
		Me.CmdSearchCategoria.Name = "CmdSearchCategoria"
		Me.CmdSearchCategoria.Size = New System.Drawing.Size(20, 20)
		Me.CmdSearchCategoria.TabIndex = 2
		Me.CmdSearchCategoria.Text = "SearchButton1"
		Me.CmdSearchCategoria.TextBox = Me.TxtCategoria
		'
		'CmdSearchCentro
		'
		Me.CmdSearchCentro.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchCentro.Image = CType(resources.GetObject("CmdSearchCentro.Image"), System.Drawing.Image)
		Me.CmdSearchCentro.Location = New System.Drawing.Point(533, 23)
		Me.CmdSearchCentro.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
		Me.CmdSearchCentro.MaximumSize = New System.Drawing.Size(0, 20)
		Me.CmdSearchCentro.Name = "CmdSearchCentro"
		Me.CmdSearchCentro.Size = New System.Drawing.Size(20, 20)
		Me.CmdSearchCentro.TabIndex = 7
		Me.CmdSearchCentro.Text = "SearchButton1"
		Me.CmdSearchCentro.TextBox = Me.TxtCentro
		'
		'TbpObservaciones
		'
		Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
		Me.TbpObservaciones.Controls.Add(Me.TxtObservaciones)
		Me.TbpObservaciones.Location = New System.Drawing.Point(4, 22)
		Me.TbpObservaciones.Name = "TbpObservaciones"
		Me.TbpObservaciones.Padding = New System.Windows.Forms.Padding(3)
		Me.TbpObservaciones.Size = New System.Drawing.Size(911, 387)
		Me.TbpObservaciones.TabIndex = 1
		Me.TbpObservaciones.Text = "Observaciones"
		'
		'TxtObservaciones
		'
		Me.TxtObservaciones.BackColor = System.Drawing.SystemColors.Window
		Me.TxtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtObservaciones.ContextMenu = Nothing
		Me.TxtObservaciones.ContextMenuStrip = Nothing
		Me.TxtObservaciones.CustomColors = New Integer(-1) {}
		Me.TxtObservaciones.DataBaseField = "Observaciones"
		Me.TxtObservaciones.DataBaseValue = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Seri" & _
			"f;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtObservaciones.Location = New System.Drawing.Point(3, 3)
		Me.TxtObservaciones.Name = "TxtObservaciones"
		Me.TxtObservaciones.RTF = "{\rtf1\ansi\ansicpg1252\deff0\deflang3082{\fonttbl{\f0\fnil\fcharset0 Microsoft Sans Seri" & _
			"f;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.TxtObservaciones.ShowAddObjectButton = False
		Me.TxtObservaciones.Size = New System.Drawing.Size(905, 381)
		Me.TxtObservaciones.TabIndex = 0
		Me.TxtObservaciones.TabStop = False
		'
		'TbpDocumentacion
		'
		Me.TbpDocumentacion.BackColor = System.Drawing.SystemColors.Control
		Me.TbpDocumentacion.Controls.Add(Me.DocumentControl)
		Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
		Me.TbpDocumentacion.Name = "TbpDocumentacion"
		Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
		Me.TbpDocumentacion.Size = New System.Drawing.Size(911, 387)
		Me.TbpDocumentacion.TabIndex = 2
		Me.TbpDocumentacion.Text = "Documentación"
		'
		'DocumentControl
		'
		Me.DocumentControl.DataBaseField = "Operario"
		Me.DocumentControl.DataBaseKey = Nothing
		Me.DocumentControl.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DocumentControl.Location = New System.Drawing.Point(3, 3)
		Me.DocumentControl.Name = "DocumentControl"
		Me.DocumentControl.Size = New System.Drawing.Size(905, 381)
		Me.DocumentControl.TabIndex = 0
		'
		'TOperarios
		'
		Me.TOperarios.MaxIdLenght = CType(6, Byte)
		Me.TOperarios.QuickMaxRegisters = CType(30, Short)
		Me.TOperarios.TableName = "Operarios"
		'
		'TPoblaciones
		'
		Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
		Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
		Me.TPoblaciones.TableName = "Poblaciones"
		'
		'FrmOperarios
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(919, 444)
		Me.Controls.Add(Me.MainPanel)
		Me.DB = Me.TOperarios
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IDTextBox = Me.TxtCodigo
		Me.Name = "FrmOperarios"
		Me.Text = "Operarios"
		Me.Controls.SetChildIndex(Me.MainPanel, 0)
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainPanel.ResumeLayout(False)
		Me.TbpGeneral.ResumeLayout(False)
		Me.MainLayout.ResumeLayout(False)
		Me.MainLayout.PerformLayout()
		Me.Row03.ResumeLayout(False)
		Me.Row03.PerformLayout()
		Me.Row02.ResumeLayout(False)
		Me.Row02.PerformLayout()
		Me.Row01.ResumeLayout(False)
		Me.Row01.PerformLayout()
		Me.LayoutCostes.ResumeLayout(False)
		Me.LayoutCostes.PerformLayout()
		Me.Row04.ResumeLayout(False)
		Me.Row04.PerformLayout()
		Me.TbpObservaciones.ResumeLayout(False)
		Me.TbpDocumentacion.ResumeLayout(False)
		CType(Me.DocumentControl, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Protected Friend WithEvents MainPanel As System.Windows.Forms.TabControl
	Protected Friend WithEvents TbpGeneral As System.Windows.Forms.TabPage
	Protected Friend WithEvents TbpObservaciones As System.Windows.Forms.TabPage
	Protected Friend WithEvents TxtObservaciones As Pribeza.WinForms.RichTextBox
	Protected Friend WithEvents TbpDocumentacion As System.Windows.Forms.TabPage
	Protected Friend WithEvents DocumentControl As BaseControls.DocumentControl
	Protected Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
	Protected Friend WithEvents Row03 As System.Windows.Forms.TableLayoutPanel
	Protected Friend WithEvents LblDomicilio As BaseControls.Label
	Protected Friend WithEvents LblCodPostal As BaseControls.Label
	Protected Friend WithEvents TxtCodPostal As BaseControls.TextBox
	Protected Friend WithEvents LblPoblacion As BaseControls.Label
	Protected Friend WithEvents TxtDomicilio As BaseControls.TextBox
	Protected Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
	Protected Friend WithEvents LblTelefono As BaseControls.Label
	Protected Friend WithEvents LblMovil As BaseControls.Label
	Protected Friend WithEvents TxtTelefono As BaseControls.TextBox
	Protected Friend WithEvents TxtMovil As BaseControls.TextBox
	Protected Friend WithEvents LblEmail As BaseControls.Label
	Protected Friend WithEvents TxtEmail As BaseControls.TextBox
	Protected Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
	Protected Friend WithEvents LblCodigo As BaseControls.Label
	Protected Friend WithEvents TxtCodigo As BaseControls.IDTextBox
	Protected Friend WithEvents LblDNI As BaseControls.Label
	Protected Friend WithEvents TxtDNI As BaseControls.TextBox
	Protected Friend WithEvents LblNombre As BaseControls.Label
	Protected Friend WithEvents TxtNombre As BaseControls.TextBox
	Protected Friend WithEvents TOperarios As Data.Maestros.Otros.Operarios
	Protected Friend WithEvents LblProvincia As BaseControls.Label
	Protected Friend WithEvents CmbPoblacion As BaseControls.ComboBox
	Protected Friend WithEvents CmbProvincia As BaseControls.ComboBox
	Protected Friend WithEvents CmdSearchPobla As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents CmdEnviaMail As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents LayoutCostes As System.Windows.Forms.TableLayoutPanel
	Protected Friend WithEvents LblCoste As System.Windows.Forms.Label
	Protected Friend WithEvents LblHoraNormal As System.Windows.Forms.Label
	Protected Friend WithEvents LblHoraExtra As System.Windows.Forms.Label
	Protected Friend WithEvents LblHoraFestivo As System.Windows.Forms.Label
	Protected Friend WithEvents LblDesplazamientos As System.Windows.Forms.Label
	Protected Friend WithEvents LblDietas As System.Windows.Forms.Label
	Protected Friend WithEvents TxtCosteHoraNormal As BaseControls.NumericTextBox
	Protected Friend WithEvents TxtCosteHoraExtra As BaseControls.NumericTextBox
	Protected Friend WithEvents CmdSearchArticuloNomal As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents TxtCosteHoraFestivo As BaseControls.NumericTextBox
	Protected Friend WithEvents TxtCosteDesplazamientos As BaseControls.NumericTextBox
	Protected Friend WithEvents TxtCosteDietas As BaseControls.NumericTextBox
	Protected Friend WithEvents LblArticulos As System.Windows.Forms.Label
	Protected Friend WithEvents LblNombresArticculo As System.Windows.Forms.Label
	Protected Friend WithEvents TxtArticuloHoraNormal As BaseControls.TextBox
	Protected Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
	Protected Friend WithEvents TxtNombreArticuloNormal As BaseControls.TextBox
	Protected Friend WithEvents TxtArticuloHoraExtra As BaseControls.TextBox
	Protected Friend WithEvents TxtArticuloHoraFestivo As BaseControls.TextBox
	Protected Friend WithEvents TxtArticuloDesplazamientos As BaseControls.TextBox
	Protected Friend WithEvents TxtArticuloDietas As BaseControls.TextBox
	Protected Friend WithEvents TxtNombreArticuloExtra As BaseControls.TextBox
	Protected Friend WithEvents TxtNombreArticuloFestivo As BaseControls.TextBox
	Protected Friend WithEvents TxtNombreArticuloDesplazamientos As BaseControls.TextBox
	Protected Friend WithEvents TxtNombreArticuloDietas As BaseControls.TextBox
	Protected Friend WithEvents CmdSearchArticuloExtra As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents CmdSearchArticuloFestivo As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents CmdSearchDesplazamientos As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents CmdSearchDietas As Pribeza.WinForms.SearchButton
	Protected Friend WithEvents LblCostes As BaseControls.DgvTitle
	Protected Friend WithEvents TPoblaciones As Data.Maestros.Clientes.Poblaciones
	Friend WithEvents Row04 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents LblCategoria As BaseControls.Label
	Friend WithEvents LblNombreCategoria As BaseControls.Label
	Friend WithEvents LblCentro As BaseControls.Label
	Friend WithEvents LblNombreCentro As BaseControls.Label
	Friend WithEvents TxtCategoria As BaseControls.TextBox
	Friend WithEvents TxtNombreCategoria As BaseControls.TextBox
	Friend WithEvents TxtCentro As BaseControls.TextBox
	Friend WithEvents TxtNombreCentro As BaseControls.TextBox
	Friend WithEvents CmdSearchCategoria As Pribeza.WinForms.SearchButton
	Friend WithEvents CmdSearchCentro As Pribeza.WinForms.SearchButton
	Friend WithEvents TCategorias As FENLEREN.Data.Maestros.Otros.CategoriasOperario
	Friend WithEvents TCentros As FENLEREN.Data.Maestros.Produccion.CentrosTrabajo
#End Region
End Class
End Namespace
