Namespace Maestros.Articulos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPictureViewer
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
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPictureViewer))
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox
        Me.TImagenes = New FENLEREN.Data.Maestros.Articulos.Imagenes
        Me.LblCodigoImagen = New FENLEREN.Windows.BaseControls.Label
        Me.TxtCodigoImagen = New FENLEREN.Windows.BaseControls.IDTextBox
        Me.LblArticulo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtArticulo = New FENLEREN.Windows.BaseControls.TextBox
        Me.TArticulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.Label
        Me.TxtTitulo = New FENLEREN.Windows.BaseControls.TextBox
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.TsImageMenu = New System.Windows.Forms.ToolStrip
        Me.LblAjustesImagen = New System.Windows.Forms.ToolStripLabel
        Me.TsViewMode = New System.Windows.Forms.ToolStripDropDownButton
        Me.MnuZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAutoSize = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsReplaceImage = New System.Windows.Forms.ToolStripButton
        Me.CmdSaveImage = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TsRotateLeft = New System.Windows.Forms.ToolStripButton
        Me.TsRotateRight = New System.Windows.Forms.ToolStripButton
        Me.PictureBoxPanel = New System.Windows.Forms.Panel
        Me.PictureBox = New System.Windows.Forms.PictureBox
        Me.SearchButton1 = New Pribeza.WinForms.SearchButton
        Me.CmbFormato = New FENLEREN.Windows.BaseControls.ComboBox
        Me.TxtTamaño = New FENLEREN.Windows.BaseControls.NumericTextBox
        Me.LblFormato = New FENLEREN.Windows.BaseControls.Label
        Me.LblTamaño = New FENLEREN.Windows.BaseControls.Label
        Me.SecondaryToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TsLock = New System.Windows.Forms.ToolStripButton
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        Me.TsImageMenu.SuspendLayout()
        Me.PictureBoxPanel.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondaryToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripcion.DataBaseField = Nothing
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDescripcion.FillCharacter = "0"c
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.Location = New System.Drawing.Point(297, 26)
        Me.TxtDescripcion.MaxLength = 2000
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnly = True
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(241, 20)
        Me.TxtDescripcion.TabIndex = 6
        Me.TxtDescripcion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtDescripcion, "Descripción del artículo seleccionado")
        '
        'TImagenes
        '
        Me.TImagenes.MaxIdLenght = CType(10, Byte)
        Me.TImagenes.QuickMaxRegisters = CType(30, Short)
        Me.TImagenes.TableName = "Imagenes"
        '
        'LblCodigoImagen
        '
        Me.LblCodigoImagen.AutoSize = True
        Me.LblCodigoImagen.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigoImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigoImagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigoImagen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigoImagen.Location = New System.Drawing.Point(3, 5)
        Me.LblCodigoImagen.Name = "LblCodigoImagen"
        Me.LblCodigoImagen.Size = New System.Drawing.Size(114, 18)
        Me.LblCodigoImagen.TabIndex = 0
        Me.LblCodigoImagen.Text = "Código interno"
        Me.LblCodigoImagen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigoImagen
        '
        Me.TxtCodigoImagen.AcceptsReturn = CType(False, Object)
        Me.TxtCodigoImagen.AcceptsTab = CType(False, Object)
        Me.TxtCodigoImagen.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigoImagen.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigoImagen.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigoImagen.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigoImagen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigoImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigoImagen.FillCharacter = "0"c
        Me.TxtCodigoImagen.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigoImagen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigoImagen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigoImagen.Lines = CType(False, Object)
        Me.TxtCodigoImagen.Location = New System.Drawing.Point(3, 26)
        Me.TxtCodigoImagen.MaxLength = 10
        Me.TxtCodigoImagen.Name = "TxtCodigoImagen"
        Me.TxtCodigoImagen.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigoImagen.ScrollBars = CType(False, Object)
        Me.TxtCodigoImagen.Size = New System.Drawing.Size(114, 20)
        Me.TxtCodigoImagen.TabIndex = 1
        '
        'LblArticulo
        '
        Me.LblArticulo.AutoSize = True
        Me.LblArticulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblArticulo.Location = New System.Drawing.Point(123, 5)
        Me.LblArticulo.Name = "LblArticulo"
        Me.LblArticulo.Size = New System.Drawing.Size(144, 18)
        Me.LblArticulo.TabIndex = 2
        Me.LblArticulo.Text = "Artículo"
        Me.LblArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtArticulo
        '
        Me.TxtArticulo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArticulo.DataBaseField = "Articulo"
        Me.TxtArticulo.DataBaseValue = ""
        Me.TxtArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtArticulo.FillCharacter = "0"c
        Me.TxtArticulo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtArticulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtArticulo.IsRequired = True
        Me.TxtArticulo.Location = New System.Drawing.Point(123, 26)
        Me.TxtArticulo.MaxLength = 0
        Me.TxtArticulo.Name = "TxtArticulo"
        Me.TxtArticulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtDescripcion
        Me.TxtArticulo.RelatedFields.Add(FieldRelation1)
        Me.TxtArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.TxtArticulo.RelatedTable = Me.TArticulos
        Me.TxtArticulo.Size = New System.Drawing.Size(144, 20)
        Me.TxtArticulo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtArticulo, "Código del artículo al que pertenece la imágen")
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(297, 5)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(241, 18)
        Me.LblDescripcion.TabIndex = 5
        Me.LblDescripcion.Text = "Descripción del artículo"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTitulo.Location = New System.Drawing.Point(544, 5)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(241, 18)
        Me.LblTitulo.TabIndex = 7
        Me.LblTitulo.Text = "Título de la imágen"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTitulo
        '
        Me.TxtTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTitulo.DataBaseField = "Titulo"
        Me.TxtTitulo.DataBaseValue = ""
        Me.TxtTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTitulo.FillCharacter = "0"c
        Me.TxtTitulo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTitulo.IsRequired = True
        Me.TxtTitulo.Location = New System.Drawing.Point(544, 26)
        Me.TxtTitulo.MaxLength = 200
        Me.TxtTitulo.Name = "TxtTitulo"
        Me.TxtTitulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTitulo.RelatedForm = Nothing
        Me.TxtTitulo.RelatedTable = Nothing
        Me.TxtTitulo.Size = New System.Drawing.Size(241, 20)
        Me.TxtTitulo.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtTitulo, "Título de la imágen." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En los sincronismos webs, si el usuario de la web no puede visualizar la imágen," & _
        " se le mostrará el título aquí indicado.")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 7
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.MainLayout.Controls.Add(Me.LblCodigoImagen, 0, 1)
        Me.MainLayout.Controls.Add(Me.TxtTitulo, 4, 2)
        Me.MainLayout.Controls.Add(Me.TxtCodigoImagen, 0, 2)
        Me.MainLayout.Controls.Add(Me.LblTitulo, 4, 1)
        Me.MainLayout.Controls.Add(Me.LblArticulo, 1, 1)
        Me.MainLayout.Controls.Add(Me.TxtDescripcion, 3, 2)
        Me.MainLayout.Controls.Add(Me.TxtArticulo, 1, 2)
        Me.MainLayout.Controls.Add(Me.LblDescripcion, 3, 1)
        Me.MainLayout.Controls.Add(Me.TsImageMenu, 0, 3)
        Me.MainLayout.Controls.Add(Me.PictureBoxPanel, 0, 4)
        Me.MainLayout.Controls.Add(Me.SearchButton1, 2, 2)
        Me.MainLayout.Controls.Add(Me.CmbFormato, 5, 2)
        Me.MainLayout.Controls.Add(Me.TxtTamaño, 6, 2)
        Me.MainLayout.Controls.Add(Me.LblFormato, 5, 1)
        Me.MainLayout.Controls.Add(Me.LblTamaño, 6, 1)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 31)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 5
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1029, 544)
        Me.MainLayout.TabIndex = 1
        '
        'TsImageMenu
        '
        Me.MainLayout.SetColumnSpan(Me.TsImageMenu, 7)
        Me.TsImageMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TsImageMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TsImageMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblAjustesImagen, Me.TsViewMode, Me.ToolStripSeparator1, Me.TsReplaceImage, Me.CmdSaveImage, Me.ToolStripSeparator3, Me.TsRotateLeft, Me.TsRotateRight})
        Me.TsImageMenu.Location = New System.Drawing.Point(5, 50)
        Me.TsImageMenu.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.TsImageMenu.Name = "TsImageMenu"
        Me.TsImageMenu.Size = New System.Drawing.Size(1019, 24)
        Me.TsImageMenu.TabIndex = 13
        Me.TsImageMenu.Text = "ToolStrip1"
        '
        'LblAjustesImagen
        '
        Me.LblAjustesImagen.Name = "LblAjustesImagen"
        Me.LblAjustesImagen.Size = New System.Drawing.Size(119, 21)
        Me.LblAjustesImagen.Text = "Ajustes de la imágen:"
        '
        'TsViewMode
        '
        Me.TsViewMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TsViewMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuZoom, Me.MnuAutoSize})
        Me.TsViewMode.Image = CType(resources.GetObject("TsViewMode.Image"), System.Drawing.Image)
        Me.TsViewMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsViewMode.Name = "TsViewMode"
        Me.TsViewMode.Size = New System.Drawing.Size(95, 21)
        Me.TsViewMode.Text = "Modo de vista"
        Me.TsViewMode.ToolTipText = "Selecciona el modo en el que se muestra la imágen."
        '
        'MnuZoom
        '
        Me.MnuZoom.Checked = True
        Me.MnuZoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MnuZoom.Name = "MnuZoom"
        Me.MnuZoom.Size = New System.Drawing.Size(240, 22)
        Me.MnuZoom.Text = "Ajustar al tamaño de la ventana"
        '
        'MnuAutoSize
        '
        Me.MnuAutoSize.Name = "MnuAutoSize"
        Me.MnuAutoSize.Size = New System.Drawing.Size(240, 22)
        Me.MnuAutoSize.Text = "Imágen a tamaño completo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 24)
        '
        'TsReplaceImage
        '
        Me.TsReplaceImage.Image = My.Resources.Resources.OpenFile_Small
        Me.TsReplaceImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsReplaceImage.Name = "TsReplaceImage"
        Me.TsReplaceImage.Size = New System.Drawing.Size(105, 21)
        Me.TsReplaceImage.Text = "Cargar imágen"
        Me.TsReplaceImage.ToolTipText = "Carga una imágen desde el explorador de Windows." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si ya hay una imágen" & _
        " cargada será reemplazada por la nueva."
        '
        'CmdSaveImage
        '
        Me.CmdSaveImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSaveImage.Image = My.Resources.Resources.Save_as
        Me.CmdSaveImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdSaveImage.Name = "CmdSaveImage"
        Me.CmdSaveImage.Size = New System.Drawing.Size(23, 21)
        Me.CmdSaveImage.Text = "Guardar en Disco"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 24)
        '
        'TsRotateLeft
        '
        Me.TsRotateLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRotateLeft.Image = My.Resources.Resources.Rotate_Left
        Me.TsRotateLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRotateLeft.Name = "TsRotateLeft"
        Me.TsRotateLeft.Size = New System.Drawing.Size(23, 21)
        Me.TsRotateLeft.Text = "Rotar Izquierda"
        Me.TsRotateLeft.ToolTipText = "Rotar 90 grados a la Izquierda"
        '
        'TsRotateRight
        '
        Me.TsRotateRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRotateRight.Image = My.Resources.Resources.Rotate_Right
        Me.TsRotateRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRotateRight.Name = "TsRotateRight"
        Me.TsRotateRight.Size = New System.Drawing.Size(23, 21)
        Me.TsRotateRight.Text = "Rotar Derecha"
        Me.TsRotateRight.ToolTipText = "Rotar 90 grados a la Derecha"
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.AutoScroll = True
        Me.MainLayout.SetColumnSpan(Me.PictureBoxPanel, 7)
        Me.PictureBoxPanel.Controls.Add(Me.PictureBox)
        Me.PictureBoxPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxPanel.Location = New System.Drawing.Point(3, 77)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(1023, 464)
        Me.PictureBoxPanel.TabIndex = 14
        '
        'PictureBox
        '
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(1023, 464)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox.TabIndex = 0
        Me.PictureBox.TabStop = False
        '
        'SearchButton1
        '
        Me.SearchButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchButton1.Image = CType(resources.GetObject("SearchButton1.Image"), System.Drawing.Image)
        Me.SearchButton1.Location = New System.Drawing.Point(271, 26)
        Me.SearchButton1.Margin = New System.Windows.Forms.Padding(1, 3, 3, 0)
        Me.SearchButton1.MaximumSize = New System.Drawing.Size(0, 20)
        Me.SearchButton1.Name = "SearchButton1"
        Me.SearchButton1.Size = New System.Drawing.Size(20, 20)
        Me.SearchButton1.TabIndex = 4
        Me.SearchButton1.Text = "SearchButton1"
        Me.SearchButton1.TextBox = Nothing
        '
        'CmbFormato
        '
        Me.CmbFormato.BackColor = System.Drawing.Color.Empty
        Me.CmbFormato.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbFormato.DataBaseField = "ImageFormat"
        Me.CmbFormato.DataBaseValue = -1
        Me.CmbFormato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbFormato.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbFormato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFormato.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbFormato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFormato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbFormato.Items.AddRange(New Object() {"No especificado", "PNG", "JPEG", "GIF", "TIFF"})
        Me.CmbFormato.Location = New System.Drawing.Point(791, 26)
        Me.CmbFormato.Name = "CmbFormato"
        Me.CmbFormato.RelatedForm = Nothing
        Me.CmbFormato.Size = New System.Drawing.Size(114, 21)
        Me.CmbFormato.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbFormato, resources.GetString("CmbFormato.ToolTip"))
        '
        'TxtTamaño
        '
        Me.TxtTamaño.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTamaño.DataBaseField = ""
        Me.TxtTamaño.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTamaño.Decimals = CType(2, Byte)
        Me.TxtTamaño.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTamaño.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTamaño.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTamaño.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTamaño.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTamaño.Location = New System.Drawing.Point(911, 26)
        Me.TxtTamaño.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtTamaño.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtTamaño.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTamaño.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTamaño.Name = "TxtTamaño"
        Me.TxtTamaño.ReadOnly = True
        Me.TxtTamaño.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTamaño.Size = New System.Drawing.Size(115, 20)
        Me.TxtTamaño.TabIndex = 12
        Me.TxtTamaño.Text = "0,00"
        Me.TxtTamaño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTamaño, "Indica el tamaño del archivo de imágen en la base de datos")
        Me.TxtTamaño.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblFormato
        '
        Me.LblFormato.AutoSize = True
        Me.LblFormato.BackColor = System.Drawing.SystemColors.Control
        Me.LblFormato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFormato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFormato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFormato.Location = New System.Drawing.Point(791, 5)
        Me.LblFormato.Name = "LblFormato"
        Me.LblFormato.Size = New System.Drawing.Size(114, 18)
        Me.LblFormato.TabIndex = 9
        Me.LblFormato.Text = "Formato Imágen"
        Me.LblFormato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTamaño
        '
        Me.LblTamaño.AutoSize = True
        Me.LblTamaño.BackColor = System.Drawing.SystemColors.Control
        Me.LblTamaño.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTamaño.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTamaño.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTamaño.Location = New System.Drawing.Point(911, 5)
        Me.LblTamaño.Name = "LblTamaño"
        Me.LblTamaño.Size = New System.Drawing.Size(115, 18)
        Me.LblTamaño.TabIndex = 11
        Me.LblTamaño.Text = "Tamaño en  Kb."
        Me.LblTamaño.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SecondaryToolStrip
        '
        Me.SecondaryToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.TsLock})
        Me.SecondaryToolStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryToolStrip.Name = "SecondaryToolStrip"
        Me.SecondaryToolStrip.Size = New System.Drawing.Size(800, 25)
        Me.SecondaryToolStrip.TabIndex = 1
        Me.SecondaryToolStrip.Text = "ToolStrip1"
        Me.SecondaryToolStrip.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TsLock
        '
        Me.TsLock.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsLock.Image = My.Resources.Resources.Lock
        Me.TsLock.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsLock.Name = "TsLock"
        Me.TsLock.Size = New System.Drawing.Size(23, 22)
        Me.TsLock.Text = "ToolStripButton1"
        Me.TsLock.ToolTipText = "Bloquea la navegación de esta ficha al artículo seleccionado actualmente"
        '
        'FrmPictureViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 575)
        Me.Controls.Add(Me.SecondaryToolStrip)
        Me.Controls.Add(Me.MainLayout)
        Me.DB = Me.TImagenes
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigoImagen
        Me.Name = "FrmPictureViewer"
        Me.Text = "Editar imágenes de Artículos"
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        Me.Controls.SetChildIndex(Me.SecondaryToolStrip, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.TsImageMenu.ResumeLayout(False)
        Me.TsImageMenu.PerformLayout()
        Me.PictureBoxPanel.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryToolStrip.ResumeLayout(False)
        Me.SecondaryToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TImagenes As FENLEREN.Data.Maestros.Articulos.Imagenes
    Friend WithEvents LblCodigoImagen As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtCodigoImagen As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents LblArticulo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtArticulo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblDescripcion As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtDescripcion As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents LblTitulo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtTitulo As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TsImageMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents LblAjustesImagen As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TsReplaceImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsViewMode As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MnuZoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAutoSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBoxPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TArticulos As FENLEREN.Data.Maestros.Articulos.Articulos
    Friend WithEvents SecondaryToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsLock As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchButton1 As Pribeza.WinForms.SearchButton
    Friend WithEvents TsRotateLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsRotateRight As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents CmdSaveImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmbFormato As FENLEREN.Windows.BaseControls.ComboBox
    Friend WithEvents TxtTamaño As FENLEREN.Windows.BaseControls.NumericTextBox
    Friend WithEvents LblFormato As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTamaño As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
