Namespace Devices.WIA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class FrmScanImage
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmScanImage))
        Me.TbBrillo = New System.Windows.Forms.TrackBar()
        Me.TbContraste = New System.Windows.Forms.TrackBar()
        Me.TbResolucion = New System.Windows.Forms.TrackBar()
        Me.CmdPreview = New System.Windows.Forms.Button()
        Me.CmdDigitalizar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.PbPreview = New System.Windows.Forms.PictureBox()
        Me.TbUmbral = New System.Windows.Forms.TrackBar()
        Me.CmdSaveProfile = New System.Windows.Forms.Button()
        Me.CmdCarpeta = New System.Windows.Forms.Button()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.LblProfile = New Pribeza.WinForms.Label()
        Me.CmbUmbral = New Pribeza.WinForms.ComboBox()
        Me.Shapes1 = New Pribeza.WinForms.Shapes()
        Me.CmbContraste = New Pribeza.WinForms.ComboBox()
        Me.HorizontalLine1 = New Pribeza.WinForms.Shapes()
        Me.CmbBrillo = New Pribeza.WinForms.ComboBox()
        Me.TxtUmbral = New Pribeza.WinForms.NumericUpdown()
        Me.CmbResolucion = New Pribeza.WinForms.ComboBox()
        Me.TxtContraste = New Pribeza.WinForms.NumericUpdown()
        Me.TxtResolucion = New Pribeza.WinForms.NumericUpdown()
        Me.TxtBrillo = New Pribeza.WinForms.NumericUpdown()
        Me.LblFileType = New Pribeza.WinForms.Label()
        Me.Label2 = New Pribeza.WinForms.Label()
        Me.LblBrillo = New Pribeza.WinForms.Label()
        Me.LblContraste = New Pribeza.WinForms.Label()
        Me.ChkDuplex = New Pribeza.WinForms.CheckBox()
        Me.LblUmbral = New Pribeza.WinForms.Label()
        Me.TxtPaginas = New Pribeza.WinForms.NumericUpdown()
        Me.LblResolucion = New Pribeza.WinForms.Label()
        Me.CmbColorFormat = New Pribeza.WinForms.ComboBox()
        Me.LblScanner = New Pribeza.WinForms.Label()
        Me.CmbFileType = New Pribeza.WinForms.ComboBox()
        Me.LblAlimentacion = New Pribeza.WinForms.Label()
        Me.LblColorFormat = New Pribeza.WinForms.Label()
        Me.LblOrigen = New Pribeza.WinForms.Label()
        Me.CmbOrigen = New Pribeza.WinForms.ComboBox()
        Me.CmbProfile = New Pribeza.WinForms.ComboBox()
        Me.CmbAlimentacion = New Pribeza.WinForms.ComboBox()
        Me.CmbEscanner = New Pribeza.WinForms.ComboBox()
        CType(Me.TbBrillo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbContraste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbResolucion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbUmbral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        CType(Me.TxtUmbral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtContraste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtResolucion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBrillo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPaginas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TbBrillo
        '
        Me.TbBrillo.AutoSize = False
        Me.TbBrillo.Location = New System.Drawing.Point(131, 279)
        Me.TbBrillo.Maximum = 127
        Me.TbBrillo.Minimum = -127
        Me.TbBrillo.Name = "TbBrillo"
        Me.TbBrillo.Size = New System.Drawing.Size(129, 24)
        Me.TbBrillo.TabIndex = 22
        Me.TbBrillo.TickFrequency = 100
        Me.TbBrillo.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TbContraste
        '
        Me.TbContraste.AutoSize = False
        Me.TbContraste.Location = New System.Drawing.Point(131, 305)
        Me.TbContraste.Maximum = 127
        Me.TbContraste.Minimum = -127
        Me.TbContraste.Name = "TbContraste"
        Me.TbContraste.Size = New System.Drawing.Size(129, 24)
        Me.TbContraste.TabIndex = 25
        Me.TbContraste.TickFrequency = 100
        Me.TbContraste.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'TbResolucion
        '
        Me.TbResolucion.AutoSize = False
        Me.TbResolucion.Location = New System.Drawing.Point(131, 253)
        Me.TbResolucion.Maximum = 600
        Me.TbResolucion.Minimum = 50
        Me.TbResolucion.Name = "TbResolucion"
        Me.TbResolucion.Size = New System.Drawing.Size(129, 24)
        Me.TbResolucion.TabIndex = 19
        Me.TbResolucion.TickFrequency = 100
        Me.TbResolucion.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TbResolucion.Value = 300
        '
        'CmdPreview
        '
        Me.CmdPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdPreview.Enabled = False
        Me.CmdPreview.Location = New System.Drawing.Point(69, 417)
        Me.CmdPreview.Name = "CmdPreview"
        Me.CmdPreview.Size = New System.Drawing.Size(81, 24)
        Me.CmdPreview.TabIndex = 31
        Me.CmdPreview.Text = "Vista Previa"
        Me.CmdPreview.UseVisualStyleBackColor = True
        '
        'CmdDigitalizar
        '
        Me.CmdDigitalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdDigitalizar.Enabled = False
        Me.CmdDigitalizar.Location = New System.Drawing.Point(156, 417)
        Me.CmdDigitalizar.Name = "CmdDigitalizar"
        Me.CmdDigitalizar.Size = New System.Drawing.Size(81, 24)
        Me.CmdDigitalizar.TabIndex = 32
        Me.CmdDigitalizar.Text = "Digitalizar"
        Me.CmdDigitalizar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdCancelar.Location = New System.Drawing.Point(243, 417)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(81, 24)
        Me.CmdCancelar.TabIndex = 33
        Me.CmdCancelar.Text = "Salir"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'PbPreview
        '
        Me.PbPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbPreview.BackColor = System.Drawing.Color.White
        Me.PbPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PbPreview.Location = New System.Drawing.Point(330, 12)
        Me.PbPreview.Name = "PbPreview"
        Me.PbPreview.Size = New System.Drawing.Size(268, 429)
        Me.PbPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PbPreview.TabIndex = 9
        Me.PbPreview.TabStop = False
        '
        'TbUmbral
        '
        Me.TbUmbral.AutoSize = False
        Me.TbUmbral.Location = New System.Drawing.Point(131, 331)
        Me.TbUmbral.Maximum = 127
        Me.TbUmbral.Minimum = -127
        Me.TbUmbral.Name = "TbUmbral"
        Me.TbUmbral.Size = New System.Drawing.Size(129, 24)
        Me.TbUmbral.TabIndex = 28
        Me.TbUmbral.TickFrequency = 100
        Me.TbUmbral.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'CmdSaveProfile
        '
        Me.CmdSaveProfile.Location = New System.Drawing.Point(205, 39)
        Me.CmdSaveProfile.Name = "CmdSaveProfile"
        Me.CmdSaveProfile.Size = New System.Drawing.Size(119, 24)
        Me.CmdSaveProfile.TabIndex = 2
        Me.CmdSaveProfile.Text = "Guardar Perfil"
        Me.CmdSaveProfile.UseVisualStyleBackColor = True
        '
        'CmdCarpeta
        '
        Me.CmdCarpeta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdCarpeta.Location = New System.Drawing.Point(135, 216)
        Me.CmdCarpeta.Name = "CmdCarpeta"
        Me.CmdCarpeta.Size = New System.Drawing.Size(189, 23)
        Me.CmdCarpeta.TabIndex = 34
        Me.CmdCarpeta.Text = "Button1"
        Me.CmdCarpeta.UseVisualStyleBackColor = True
        '
        'MainPanel
        '
        Me.MainPanel.Controls.Add(Me.LblProfile)
        Me.MainPanel.Controls.Add(Me.CmdCarpeta)
        Me.MainPanel.Controls.Add(Me.CmbUmbral)
        Me.MainPanel.Controls.Add(Me.Shapes1)
        Me.MainPanel.Controls.Add(Me.CmbContraste)
        Me.MainPanel.Controls.Add(Me.HorizontalLine1)
        Me.MainPanel.Controls.Add(Me.CmbBrillo)
        Me.MainPanel.Controls.Add(Me.TxtUmbral)
        Me.MainPanel.Controls.Add(Me.CmbResolucion)
        Me.MainPanel.Controls.Add(Me.TxtContraste)
        Me.MainPanel.Controls.Add(Me.TbBrillo)
        Me.MainPanel.Controls.Add(Me.TxtResolucion)
        Me.MainPanel.Controls.Add(Me.TbResolucion)
        Me.MainPanel.Controls.Add(Me.TxtBrillo)
        Me.MainPanel.Controls.Add(Me.TbContraste)
        Me.MainPanel.Controls.Add(Me.PbPreview)
        Me.MainPanel.Controls.Add(Me.TbUmbral)
        Me.MainPanel.Controls.Add(Me.CmdSaveProfile)
        Me.MainPanel.Controls.Add(Me.LblFileType)
        Me.MainPanel.Controls.Add(Me.CmdCancelar)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.CmdDigitalizar)
        Me.MainPanel.Controls.Add(Me.LblBrillo)
        Me.MainPanel.Controls.Add(Me.CmdPreview)
        Me.MainPanel.Controls.Add(Me.LblContraste)
        Me.MainPanel.Controls.Add(Me.ChkDuplex)
        Me.MainPanel.Controls.Add(Me.LblUmbral)
        Me.MainPanel.Controls.Add(Me.TxtPaginas)
        Me.MainPanel.Controls.Add(Me.LblResolucion)
        Me.MainPanel.Controls.Add(Me.CmbColorFormat)
        Me.MainPanel.Controls.Add(Me.LblScanner)
        Me.MainPanel.Controls.Add(Me.CmbFileType)
        Me.MainPanel.Controls.Add(Me.LblAlimentacion)
        Me.MainPanel.Controls.Add(Me.LblColorFormat)
        Me.MainPanel.Controls.Add(Me.LblOrigen)
        Me.MainPanel.Controls.Add(Me.CmbOrigen)
        Me.MainPanel.Controls.Add(Me.CmbProfile)
        Me.MainPanel.Controls.Add(Me.CmbAlimentacion)
        Me.MainPanel.Controls.Add(Me.CmbEscanner)
        Me.MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(610, 454)
        Me.MainPanel.TabIndex = 35
        '
        'LblProfile
        '
        Me.LblProfile.Location = New System.Drawing.Point(12, 12)
        Me.LblProfile.Name = "LblProfile"
        Me.LblProfile.Size = New System.Drawing.Size(117, 21)
        Me.LblProfile.TabIndex = 0
        Me.LblProfile.Text = "Perfil"
        Me.LblProfile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbUmbral
        '
        Me.CmbUmbral.BackColor = System.Drawing.SystemColors.Window
        Me.CmbUmbral.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbUmbral.DataBaseField = Nothing
        Me.CmbUmbral.DataBaseValue = ""
        Me.CmbUmbral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbUmbral.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbUmbral.FormattingEnabled = True
        Me.CmbUmbral.Location = New System.Drawing.Point(135, 333)
        Me.CmbUmbral.Name = "CmbUmbral"
        Me.CmbUmbral.RelatedForm = Nothing
        Me.CmbUmbral.Size = New System.Drawing.Size(189, 21)
        Me.CmbUmbral.TabIndex = 1
        Me.CmbUmbral.Visible = False
        '
        'Shapes1
        '
        Me.Shapes1.Location = New System.Drawing.Point(12, 243)
        Me.Shapes1.Name = "Shapes1"
        Me.Shapes1.Shape = Pribeza.WinForms.Shapes.ShapesEnum.HorizontalLine
        Me.Shapes1.Size = New System.Drawing.Size(312, 6)
        Me.Shapes1.TabIndex = 17
        '
        'CmbContraste
        '
        Me.CmbContraste.BackColor = System.Drawing.SystemColors.Window
        Me.CmbContraste.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbContraste.DataBaseField = Nothing
        Me.CmbContraste.DataBaseValue = ""
        Me.CmbContraste.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbContraste.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbContraste.FormattingEnabled = True
        Me.CmbContraste.Location = New System.Drawing.Point(135, 307)
        Me.CmbContraste.Name = "CmbContraste"
        Me.CmbContraste.RelatedForm = Nothing
        Me.CmbContraste.Size = New System.Drawing.Size(189, 21)
        Me.CmbContraste.TabIndex = 1
        Me.CmbContraste.Visible = False
        '
        'HorizontalLine1
        '
        Me.HorizontalLine1.Location = New System.Drawing.Point(12, 69)
        Me.HorizontalLine1.Name = "HorizontalLine1"
        Me.HorizontalLine1.Shape = Pribeza.WinForms.Shapes.ShapesEnum.HorizontalLine
        Me.HorizontalLine1.Size = New System.Drawing.Size(312, 6)
        Me.HorizontalLine1.TabIndex = 3
        '
        'CmbBrillo
        '
        Me.CmbBrillo.BackColor = System.Drawing.SystemColors.Window
        Me.CmbBrillo.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbBrillo.DataBaseField = Nothing
        Me.CmbBrillo.DataBaseValue = ""
        Me.CmbBrillo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBrillo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbBrillo.FormattingEnabled = True
        Me.CmbBrillo.Location = New System.Drawing.Point(135, 281)
        Me.CmbBrillo.Name = "CmbBrillo"
        Me.CmbBrillo.RelatedForm = Nothing
        Me.CmbBrillo.Size = New System.Drawing.Size(189, 21)
        Me.CmbBrillo.TabIndex = 1
        Me.CmbBrillo.Visible = False
        '
        'TxtUmbral
        '
        Me.TxtUmbral.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUmbral.DataBaseField = ""
        Me.TxtUmbral.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtUmbral.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtUmbral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUmbral.Location = New System.Drawing.Point(266, 333)
        Me.TxtUmbral.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.TxtUmbral.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.TxtUmbral.Name = "TxtUmbral"
        Me.TxtUmbral.Size = New System.Drawing.Size(58, 21)
        Me.TxtUmbral.TabIndex = 29
        '
        'CmbResolucion
        '
        Me.CmbResolucion.BackColor = System.Drawing.SystemColors.Window
        Me.CmbResolucion.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbResolucion.DataBaseField = Nothing
        Me.CmbResolucion.DataBaseValue = ""
        Me.CmbResolucion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbResolucion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbResolucion.FormattingEnabled = True
        Me.CmbResolucion.Location = New System.Drawing.Point(135, 255)
        Me.CmbResolucion.Name = "CmbResolucion"
        Me.CmbResolucion.RelatedForm = Nothing
        Me.CmbResolucion.Size = New System.Drawing.Size(189, 21)
        Me.CmbResolucion.TabIndex = 1
        Me.CmbResolucion.Visible = False
        '
        'TxtContraste
        '
        Me.TxtContraste.BackColor = System.Drawing.SystemColors.Window
        Me.TxtContraste.DataBaseField = ""
        Me.TxtContraste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtContraste.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtContraste.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtContraste.Location = New System.Drawing.Point(266, 307)
        Me.TxtContraste.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.TxtContraste.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.TxtContraste.Name = "TxtContraste"
        Me.TxtContraste.Size = New System.Drawing.Size(58, 21)
        Me.TxtContraste.TabIndex = 26
        '
        'TxtResolucion
        '
        Me.TxtResolucion.BackColor = System.Drawing.SystemColors.Window
        Me.TxtResolucion.DataBaseField = ""
        Me.TxtResolucion.DataBaseValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtResolucion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtResolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtResolucion.Location = New System.Drawing.Point(266, 255)
        Me.TxtResolucion.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.TxtResolucion.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.TxtResolucion.Name = "TxtResolucion"
        Me.TxtResolucion.Size = New System.Drawing.Size(58, 21)
        Me.TxtResolucion.TabIndex = 20
        Me.TxtResolucion.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'TxtBrillo
        '
        Me.TxtBrillo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBrillo.DataBaseField = ""
        Me.TxtBrillo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBrillo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBrillo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBrillo.Location = New System.Drawing.Point(266, 281)
        Me.TxtBrillo.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.TxtBrillo.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.TxtBrillo.Name = "TxtBrillo"
        Me.TxtBrillo.Size = New System.Drawing.Size(58, 21)
        Me.TxtBrillo.TabIndex = 23
        '
        'LblFileType
        '
        Me.LblFileType.Location = New System.Drawing.Point(12, 188)
        Me.LblFileType.Name = "LblFileType"
        Me.LblFileType.Size = New System.Drawing.Size(117, 21)
        Me.LblFileType.TabIndex = 13
        Me.LblFileType.Text = "Tipo de Archivo:"
        Me.LblFileType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 21)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Almacenar en:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBrillo
        '
        Me.LblBrillo.Location = New System.Drawing.Point(12, 279)
        Me.LblBrillo.Name = "LblBrillo"
        Me.LblBrillo.Size = New System.Drawing.Size(117, 21)
        Me.LblBrillo.TabIndex = 21
        Me.LblBrillo.Text = "Brillo"
        Me.LblBrillo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblContraste
        '
        Me.LblContraste.Location = New System.Drawing.Point(12, 306)
        Me.LblContraste.Name = "LblContraste"
        Me.LblContraste.Size = New System.Drawing.Size(117, 21)
        Me.LblContraste.TabIndex = 24
        Me.LblContraste.Text = "Contraste"
        Me.LblContraste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkDuplex
        '
        Me.ChkDuplex.AutoSize = True
        Me.ChkDuplex.DataBaseField = Nothing
        Me.ChkDuplex.DataBaseValue = False
        Me.ChkDuplex.Location = New System.Drawing.Point(135, 361)
        Me.ChkDuplex.Name = "ChkDuplex"
        Me.ChkDuplex.Size = New System.Drawing.Size(134, 17)
        Me.ChkDuplex.TabIndex = 30
        Me.ChkDuplex.Text = "Escanear a doble Cara"
        Me.ChkDuplex.UseVisualStyleBackColor = True
        Me.ChkDuplex.Visible = False
        '
        'LblUmbral
        '
        Me.LblUmbral.Location = New System.Drawing.Point(12, 332)
        Me.LblUmbral.Name = "LblUmbral"
        Me.LblUmbral.Size = New System.Drawing.Size(117, 21)
        Me.LblUmbral.TabIndex = 27
        Me.LblUmbral.Text = "Umbral"
        Me.LblUmbral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtPaginas
        '
        Me.TxtPaginas.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPaginas.DataBaseField = ""
        Me.TxtPaginas.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaginas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPaginas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaginas.Location = New System.Drawing.Point(272, 135)
        Me.TxtPaginas.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.TxtPaginas.Name = "TxtPaginas"
        Me.TxtPaginas.Size = New System.Drawing.Size(52, 21)
        Me.TxtPaginas.TabIndex = 10
        '
        'LblResolucion
        '
        Me.LblResolucion.Location = New System.Drawing.Point(12, 253)
        Me.LblResolucion.Name = "LblResolucion"
        Me.LblResolucion.Size = New System.Drawing.Size(117, 21)
        Me.LblResolucion.TabIndex = 18
        Me.LblResolucion.Text = "Resolución (ppp)"
        Me.LblResolucion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbColorFormat
        '
        Me.CmbColorFormat.BackColor = System.Drawing.SystemColors.Window
        Me.CmbColorFormat.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbColorFormat.DataBaseField = Nothing
        Me.CmbColorFormat.DataBaseValue = ""
        Me.CmbColorFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColorFormat.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbColorFormat.FormattingEnabled = True
        Me.CmbColorFormat.Items.AddRange(New Object() {"Color", "Escala de grises", "Blanco y Negro"})
        Me.CmbColorFormat.Location = New System.Drawing.Point(135, 162)
        Me.CmbColorFormat.Name = "CmbColorFormat"
        Me.CmbColorFormat.RelatedForm = Nothing
        Me.CmbColorFormat.Size = New System.Drawing.Size(189, 21)
        Me.CmbColorFormat.TabIndex = 12
        '
        'LblScanner
        '
        Me.LblScanner.Location = New System.Drawing.Point(12, 81)
        Me.LblScanner.Name = "LblScanner"
        Me.LblScanner.Size = New System.Drawing.Size(117, 21)
        Me.LblScanner.TabIndex = 4
        Me.LblScanner.Text = "Escaner:"
        Me.LblScanner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbFileType
        '
        Me.CmbFileType.BackColor = System.Drawing.SystemColors.Window
        Me.CmbFileType.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbFileType.DataBaseField = Nothing
        Me.CmbFileType.DataBaseValue = ""
        Me.CmbFileType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFileType.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbFileType.FormattingEnabled = True
        Me.CmbFileType.Items.AddRange(New Object() {"Mapa de Bits (BMP)", "Portable Network Graphics (PNG)", "Tagged Image File Format (TIFF)", "Joint Photografic Experts Group (JPEG)", "Portable Document Format (PDF)"})
        Me.CmbFileType.Location = New System.Drawing.Point(135, 189)
        Me.CmbFileType.Name = "CmbFileType"
        Me.CmbFileType.RelatedForm = Nothing
        Me.CmbFileType.Size = New System.Drawing.Size(189, 21)
        Me.CmbFileType.TabIndex = 14
        '
        'LblAlimentacion
        '
        Me.LblAlimentacion.Location = New System.Drawing.Point(12, 135)
        Me.LblAlimentacion.Name = "LblAlimentacion"
        Me.LblAlimentacion.Size = New System.Drawing.Size(117, 21)
        Me.LblAlimentacion.TabIndex = 8
        Me.LblAlimentacion.Text = "Alimentar"
        Me.LblAlimentacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblColorFormat
        '
        Me.LblColorFormat.Location = New System.Drawing.Point(12, 162)
        Me.LblColorFormat.Name = "LblColorFormat"
        Me.LblColorFormat.Size = New System.Drawing.Size(117, 21)
        Me.LblColorFormat.TabIndex = 11
        Me.LblColorFormat.Text = "Formato del color:"
        Me.LblColorFormat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrigen
        '
        Me.LblOrigen.Location = New System.Drawing.Point(12, 108)
        Me.LblOrigen.Name = "LblOrigen"
        Me.LblOrigen.Size = New System.Drawing.Size(117, 21)
        Me.LblOrigen.TabIndex = 6
        Me.LblOrigen.Text = "Origen del Documento:"
        Me.LblOrigen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbOrigen
        '
        Me.CmbOrigen.BackColor = System.Drawing.SystemColors.Window
        Me.CmbOrigen.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbOrigen.DataBaseField = Nothing
        Me.CmbOrigen.DataBaseValue = ""
        Me.CmbOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOrigen.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbOrigen.FormattingEnabled = True
        Me.CmbOrigen.Location = New System.Drawing.Point(135, 108)
        Me.CmbOrigen.Name = "CmbOrigen"
        Me.CmbOrigen.RelatedForm = Nothing
        Me.CmbOrigen.Size = New System.Drawing.Size(189, 21)
        Me.CmbOrigen.TabIndex = 7
        '
        'CmbProfile
        '
        Me.CmbProfile.BackColor = System.Drawing.SystemColors.Window
        Me.CmbProfile.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbProfile.DataBaseField = Nothing
        Me.CmbProfile.DataBaseValue = ""
        Me.CmbProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProfile.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProfile.FormattingEnabled = True
        Me.CmbProfile.Items.AddRange(New Object() {"<Personalizado>"})
        Me.CmbProfile.Location = New System.Drawing.Point(135, 12)
        Me.CmbProfile.Name = "CmbProfile"
        Me.CmbProfile.RelatedForm = Nothing
        Me.CmbProfile.Size = New System.Drawing.Size(189, 21)
        Me.CmbProfile.TabIndex = 1
        '
        'CmbAlimentacion
        '
        Me.CmbAlimentacion.BackColor = System.Drawing.SystemColors.Window
        Me.CmbAlimentacion.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbAlimentacion.DataBaseField = Nothing
        Me.CmbAlimentacion.DataBaseValue = ""
        Me.CmbAlimentacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAlimentacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbAlimentacion.FormattingEnabled = True
        Me.CmbAlimentacion.Items.AddRange(New Object() {"Todas las páginas", "Hasta la página...."})
        Me.CmbAlimentacion.Location = New System.Drawing.Point(135, 135)
        Me.CmbAlimentacion.Name = "CmbAlimentacion"
        Me.CmbAlimentacion.RelatedForm = Nothing
        Me.CmbAlimentacion.Size = New System.Drawing.Size(131, 21)
        Me.CmbAlimentacion.TabIndex = 9
        '
        'CmbEscanner
        '
        Me.CmbEscanner.BackColor = System.Drawing.SystemColors.Window
        Me.CmbEscanner.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbEscanner.DataBaseField = Nothing
        Me.CmbEscanner.DataBaseValue = ""
        Me.CmbEscanner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEscanner.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbEscanner.FormattingEnabled = True
        Me.CmbEscanner.Location = New System.Drawing.Point(135, 81)
        Me.CmbEscanner.Name = "CmbEscanner"
        Me.CmbEscanner.RelatedForm = Nothing
        Me.CmbEscanner.Size = New System.Drawing.Size(189, 21)
        Me.CmbEscanner.TabIndex = 5
        '
        'FrmScanImage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 453)
        Me.Controls.Add(Me.MainPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(650, 450)
        Me.Name = "FrmScanImage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nueva digitalización"
        CType(Me.TbBrillo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbContraste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbResolucion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbUmbral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.TxtUmbral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtContraste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtResolucion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBrillo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPaginas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblOrigen As WinForms.Label
    Friend WithEvents CmbOrigen As WinForms.ComboBox
    Friend WithEvents LblColorFormat As WinForms.Label
    Friend WithEvents CmbColorFormat As WinForms.ComboBox
    Friend WithEvents LblFileType As WinForms.Label
    Friend WithEvents CmbFileType As WinForms.ComboBox
    Friend WithEvents TbBrillo As TrackBar
    Friend WithEvents TxtBrillo As WinForms.NumericUpdown
    Friend WithEvents TbContraste As TrackBar
    Friend WithEvents TxtContraste As WinForms.NumericUpdown
    Friend WithEvents LblBrillo As WinForms.Label
    Friend WithEvents LblContraste As WinForms.Label
    Friend WithEvents LblResolucion As WinForms.Label
    Friend WithEvents TbResolucion As TrackBar
    Friend WithEvents TxtResolucion As WinForms.NumericUpdown
    Friend WithEvents ChkDuplex As WinForms.CheckBox
    Friend WithEvents TxtPaginas As WinForms.NumericUpdown
    Friend WithEvents CmdPreview As Button
    Friend WithEvents CmdDigitalizar As Button
    Friend WithEvents CmdCancelar As Button
    Friend WithEvents CmbEscanner As WinForms.ComboBox
    Friend WithEvents LblScanner As WinForms.Label
    Friend WithEvents PbPreview As PictureBox
    Friend WithEvents LblUmbral As WinForms.Label
    Friend WithEvents TbUmbral As TrackBar
    Friend WithEvents TxtUmbral As WinForms.NumericUpdown
    Friend WithEvents CmbUmbral As WinForms.ComboBox
    Friend WithEvents CmbContraste As WinForms.ComboBox
    Friend WithEvents CmbBrillo As WinForms.ComboBox
    Friend WithEvents CmbResolucion As WinForms.ComboBox
    Friend WithEvents CmbAlimentacion As WinForms.ComboBox
    Friend WithEvents LblAlimentacion As WinForms.Label
    Friend WithEvents CmbProfile As WinForms.ComboBox
    Friend WithEvents LblProfile As WinForms.Label
    Friend WithEvents HorizontalLine1 As WinForms.Shapes
    Friend WithEvents Shapes1 As WinForms.Shapes
    Friend WithEvents CmdSaveProfile As System.Windows.Forms.Button
    Friend WithEvents Label2 As WinForms.Label
    Friend WithEvents CmdCarpeta As Button
    Friend WithEvents MainPanel As Panel
End Class
End Namespace
