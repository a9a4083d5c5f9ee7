Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms
Namespace Herramientas
Partial Class FrmConfiguracion
    Inherits DataForm

#Region "Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim RadioBoxGroupItem1 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem2 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem3 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem4 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem5 As New RadioBoxGroupItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguracion))
        Dim RadioBoxGroupItem6 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem7 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem8 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem9 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem10 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem11 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem12 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem13 As New RadioBoxGroupItem()
        Dim RadioBoxGroupItem14 As New RadioBoxGroupItem()
        Me.txtTelfContacto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtTelfContacto.RelatedForm = Nothing
        Me.txtTelfContacto.RelatedTable = Nothing
        Me.txtTelfContacto.Size = New System.Drawing.Size(515, 22)
        Me.txtTelfContacto.TabIndex = 33
        Me.MainToolTip.SetToolTip(Me.txtTelfContacto, "Teléfono de contacto para los datos enviados a la AEAT")
        Me.TxtTelefono.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtTelefono.BackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.DataBaseField = "Tlf"
        Me.TxtTelefono.DataBaseValue = ""
        Me.TxtTelefono.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelefono.Location = New System.Drawing.Point(858, 128)
        Me.TxtTelefono.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTelefono.MaxLength = 25
        Me.TxtTelefono.Name = "TxtTelefono"
        Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelefono.RelatedForm = Nothing
        Me.TxtTelefono.RelatedTable = Nothing
        Me.TxtTelefono.Size = New System.Drawing.Size(212, 22)
        Me.TxtTelefono.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtTelefono, "Teléfono de contacto")
        Me.LblDomicilio.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(766, 158)
        Me.LblDomicilio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(63, 16)
        Me.LblDomicilio.TabIndex = 22
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtFax.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.TxtFax.BackColor = System.Drawing.Color.Empty
        Me.TxtFax.DataBaseField = "Fax"
        Me.TxtFax.DataBaseValue = ""
        Me.TxtFax.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFax.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFax.Location = New System.Drawing.Point(1079, 128)
        Me.TxtFax.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFax.MaxLength = 15
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(201, 22)
        Me.TxtFax.TabIndex = 19
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Número de Fax")
        Me.TbpMasDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpMasDatos.Controls.Add(Me.RadioBoxGroup2)
        Me.TbpMasDatos.Controls.Add(Me.PnCertificado)
        Me.TbpMasDatos.Controls.Add(Me.GbColorMenu)
        Me.TbpMasDatos.Controls.Add(Me.LblCertificado)
        Me.TbpMasDatos.Controls.Add(Me.LblLOPD)
        Me.TbpMasDatos.Controls.Add(Me.TxtLopd)
        Me.TbpMasDatos.Controls.Add(Me.PnLogotipo)
        Me.TbpMasDatos.Controls.Add(Me.LblLogotipo)
        Me.TbpMasDatos.Location = New System.Drawing.Point(4, 25)
        Me.TbpMasDatos.Margin = New System.Windows.Forms.Padding(4)
        Me.TbpMasDatos.Name = "TbpMasDatos"
        Me.TbpMasDatos.Padding = New System.Windows.Forms.Padding(4)
        Me.TbpMasDatos.Size = New System.Drawing.Size(1306, 572)
        Me.TbpMasDatos.TabIndex = 4
        Me.TbpMasDatos.Text = "Configuración Adicional"
        Me.RadioBoxGroup2.DataBaseField = "DefaultImageFormat"
        RadioBoxGroupItem1.Enabled = True
        RadioBoxGroupItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem1.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem1.Text = "Original"
        RadioBoxGroupItem2.Enabled = True
        RadioBoxGroupItem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem2.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem2.Text = "Png"
        RadioBoxGroupItem3.Enabled = True
        RadioBoxGroupItem3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem3.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem3.Text = "Jpeg"
        RadioBoxGroupItem4.Enabled = True
        RadioBoxGroupItem4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem4.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem4.Text = "Gif"
        RadioBoxGroupItem5.Enabled = True
        RadioBoxGroupItem5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem5.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem5.Text = "Tiff"
        Me.RadioBoxGroup2.Items.Add(RadioBoxGroupItem1)
        Me.RadioBoxGroup2.Items.Add(RadioBoxGroupItem2)
        Me.RadioBoxGroup2.Items.Add(RadioBoxGroupItem3)
        Me.RadioBoxGroup2.Items.Add(RadioBoxGroupItem4)
        Me.RadioBoxGroup2.Items.Add(RadioBoxGroupItem5)
        Me.RadioBoxGroup2.Location = New System.Drawing.Point(888, 321)
        Me.RadioBoxGroup2.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBoxGroup2.Name = "RadioBoxGroup2"
        Me.RadioBoxGroup2.SelectedIndex = -1
        Me.RadioBoxGroup2.Size = New System.Drawing.Size(276, 90)
        Me.RadioBoxGroup2.TabIndex = 7
        Me.RadioBoxGroup2.Text = "Formato preferido de imágen"
        Me.MainToolTip.SetToolTip(Me.RadioBoxGroup2, resources.GetString("RadioBoxGroup2.ToolTip"))
        Me.PnCertificado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnCertificado.Controls.Add(Me.TxtCaducaCert)
        Me.PnCertificado.Controls.Add(Me.TxtEmisorCert)
        Me.PnCertificado.Controls.Add(Me.LblCaducaCert)
        Me.PnCertificado.Controls.Add(Me.TxtNombreCert)
        Me.PnCertificado.Controls.Add(Me.LblEmisorCert)
        Me.PnCertificado.Controls.Add(Me.ToolCertificado)
        Me.PnCertificado.Controls.Add(Me.LblNombreCert)
        Me.PnCertificado.Location = New System.Drawing.Point(11, 213)
        Me.PnCertificado.Margin = New System.Windows.Forms.Padding(4)
        Me.PnCertificado.Name = "PnCertificado"
        Me.PnCertificado.Size = New System.Drawing.Size(826, 198)
        Me.PnCertificado.TabIndex = 5
        Me.TxtCaducaCert.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCaducaCert.DataBaseField = Nothing
        Me.TxtCaducaCert.DataBaseValue = ""
        Me.TxtCaducaCert.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCaducaCert.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCaducaCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCaducaCert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCaducaCert.Location = New System.Drawing.Point(100, 159)
        Me.TxtCaducaCert.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCaducaCert.Name = "TxtCaducaCert"
        Me.TxtCaducaCert.ReadOnly = True
        Me.TxtCaducaCert.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCaducaCert.RelatedForm = Nothing
        Me.TxtCaducaCert.RelatedTable = Nothing
        Me.TxtCaducaCert.Size = New System.Drawing.Size(676, 22)
        Me.TxtCaducaCert.TabIndex = 5
        Me.TxtCaducaCert.TabStop = False
        Me.TxtEmisorCert.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEmisorCert.DataBaseField = Nothing
        Me.TxtEmisorCert.DataBaseValue = ""
        Me.TxtEmisorCert.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmisorCert.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEmisorCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmisorCert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmisorCert.Location = New System.Drawing.Point(100, 96)
        Me.TxtEmisorCert.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtEmisorCert.Multiline = True
        Me.TxtEmisorCert.Name = "TxtEmisorCert"
        Me.TxtEmisorCert.ReadOnly = True
        Me.TxtEmisorCert.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEmisorCert.RelatedForm = Nothing
        Me.TxtEmisorCert.RelatedTable = Nothing
        Me.TxtEmisorCert.Size = New System.Drawing.Size(676, 54)
        Me.TxtEmisorCert.TabIndex = 3
        Me.TxtEmisorCert.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtEmisorCert, "Información de la entidad certificadora que emite el certificado de la empresa")
        Me.LblCaducaCert.AutoSize = True
        Me.LblCaducaCert.BackColor = System.Drawing.SystemColors.Control
        Me.LblCaducaCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaducaCert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCaducaCert.Location = New System.Drawing.Point(19, 164)
        Me.LblCaducaCert.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCaducaCert.Name = "LblCaducaCert"
        Me.LblCaducaCert.Size = New System.Drawing.Size(68, 16)
        Me.LblCaducaCert.TabIndex = 4
        Me.LblCaducaCert.Text = "Caduca el"
        Me.LblCaducaCert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtNombreCert.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCert.DataBaseField = Nothing
        Me.TxtNombreCert.DataBaseValue = ""
        Me.TxtNombreCert.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCert.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCert.Location = New System.Drawing.Point(100, 11)
        Me.TxtNombreCert.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNombreCert.Multiline = True
        Me.TxtNombreCert.Name = "TxtNombreCert"
        Me.TxtNombreCert.ReadOnly = True
        Me.TxtNombreCert.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCert.RelatedForm = Nothing
        Me.TxtNombreCert.RelatedTable = Nothing
        Me.TxtNombreCert.Size = New System.Drawing.Size(676, 77)
        Me.TxtNombreCert.TabIndex = 1
        Me.TxtNombreCert.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCert, "Información acerca del contenido del certificado de representación de la empresa.")
        Me.LblEmisorCert.AutoSize = True
        Me.LblEmisorCert.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmisorCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmisorCert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmisorCert.Location = New System.Drawing.Point(37, 102)
        Me.LblEmisorCert.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmisorCert.Name = "LblEmisorCert"
        Me.LblEmisorCert.Size = New System.Drawing.Size(49, 16)
        Me.LblEmisorCert.TabIndex = 2
        Me.LblEmisorCert.Text = "Emisor"
        Me.LblEmisorCert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolCertificado.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolCertificado.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolCertificado.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolCertificado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsOpenCert, Me.TsDeleteCert})
        Me.ToolCertificado.Location = New System.Drawing.Point(799, 0)
        Me.ToolCertificado.Name = "ToolCertificado"
        Me.ToolCertificado.Size = New System.Drawing.Size(25, 196)
        Me.ToolCertificado.TabIndex = 4
        Me.ToolCertificado.Text = "ToolStrip1"
        Me.TsOpenCert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsOpenCert.Image = Global.FENLEREN.Windows.My.Resources.Resources.OpenFile_Small
        Me.TsOpenCert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsOpenCert.Name = "TsOpenCert"
        Me.TsOpenCert.Size = New System.Drawing.Size(22, 24)
        Me.TsOpenCert.Text = "TsOpenCert"
        Me.TsOpenCert.ToolTipText = "Seleccionar un archivo de certificado"
        Me.TsDeleteCert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDeleteCert.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.TsDeleteCert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDeleteCert.Name = "TsDeleteCert"
        Me.TsDeleteCert.Size = New System.Drawing.Size(22, 24)
        Me.TsDeleteCert.Text = "Borrar Imágen"
        Me.TsDeleteCert.ToolTipText = "Borrar el certificado seleccionado"
        Me.LblNombreCert.AutoSize = True
        Me.LblNombreCert.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCert.Location = New System.Drawing.Point(16, 16)
        Me.LblNombreCert.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreCert.Name = "LblNombreCert"
        Me.LblNombreCert.Size = New System.Drawing.Size(71, 16)
        Me.LblNombreCert.TabIndex = 0
        Me.LblNombreCert.Text = "Certificado"
        Me.LblNombreCert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GbColorMenu.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.GbColorMenu.Controls.Add(Me.CmdMenuColor)
        Me.GbColorMenu.Controls.Add(Me.ChkMenuColor)
        Me.GbColorMenu.Location = New System.Drawing.Point(887, 214)
        Me.GbColorMenu.Margin = New System.Windows.Forms.Padding(4)
        Me.GbColorMenu.Name = "GbColorMenu"
        Me.GbColorMenu.Padding = New System.Windows.Forms.Padding(4)
        Me.GbColorMenu.Size = New System.Drawing.Size(411, 98)
        Me.GbColorMenu.TabIndex = 6
        Me.GbColorMenu.TabStop = False
        Me.GbColorMenu.Text = "Color de fondo personalizado en el menú principal"
        Me.CmdMenuColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdMenuColor.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMenuColor.Enabled = False
        Me.CmdMenuColor.Location = New System.Drawing.Point(56, 48)
        Me.CmdMenuColor.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdMenuColor.Name = "CmdMenuColor"
        Me.CmdMenuColor.Size = New System.Drawing.Size(289, 43)
        Me.CmdMenuColor.TabIndex = 1
        Me.CmdMenuColor.Text = "Pulse aquí para elegir el color"
        Me.MainToolTip.SetToolTip(Me.CmdMenuColor, "Use un color personalizado si desea direfenciar las empresas por color, de forma m" &
        "ás llamativa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Active la casilla " &
        "de verificación y use este botón para elegir el color que desea usar en el menú.")
        Me.CmdMenuColor.UseVisualStyleBackColor = False
        Me.ChkMenuColor.AutoSize = True
        Me.ChkMenuColor.Location = New System.Drawing.Point(8, 23)
        Me.ChkMenuColor.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkMenuColor.Name = "ChkMenuColor"
        Me.ChkMenuColor.Size = New System.Drawing.Size(250, 20)
        Me.ChkMenuColor.TabIndex = 0
        Me.ChkMenuColor.Text = "Usar un color de fondo personalizado"
        Me.MainToolTip.SetToolTip(Me.ChkMenuColor, "Use un color personalizado si desea direfenciar las empresas por color, de forma m" &
        "ás llamativa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Active esta casilla " &
        "y use el botón inferior para elegir el color que desea usar en el menú.")
        Me.ChkMenuColor.UseVisualStyleBackColor = True
        Me.LblCertificado.AutoSize = True
        Me.LblCertificado.BackColor = System.Drawing.SystemColors.Control
        Me.LblCertificado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCertificado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCertificado.Location = New System.Drawing.Point(12, 190)
        Me.LblCertificado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCertificado.Name = "LblCertificado"
        Me.LblCertificado.Size = New System.Drawing.Size(200, 16)
        Me.LblCertificado.TabIndex = 4
        Me.LblCertificado.Text = "Certificado digital de la empresa"
        Me.LblCertificado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblLOPD.AutoSize = True
        Me.LblLOPD.BackColor = System.Drawing.SystemColors.Control
        Me.LblLOPD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLOPD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLOPD.Location = New System.Drawing.Point(12, 12)
        Me.LblLOPD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLOPD.Name = "LblLOPD"
        Me.LblLOPD.Size = New System.Drawing.Size(80, 16)
        Me.LblLOPD.TabIndex = 0
        Me.LblLOPD.Text = "Texto LOPD"
        Me.LblLOPD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtLopd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtLopd.BackColor = System.Drawing.Color.Empty
        Me.TxtLopd.DataBaseField = "LOPD"
        Me.TxtLopd.DataBaseValue = ""
        Me.TxtLopd.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtLopd.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtLopd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLopd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLopd.Location = New System.Drawing.Point(11, 32)
        Me.TxtLopd.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLopd.MaxLength = 2000
        Me.TxtLopd.Multiline = True
        Me.TxtLopd.Name = "TxtLopd"
        Me.TxtLopd.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtLopd.RelatedForm = Nothing
        Me.TxtLopd.RelatedTable = Nothing
        Me.TxtLopd.Size = New System.Drawing.Size(867, 149)
        Me.TxtLopd.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtLopd, "Texto de la Ley Orgánica de protección de datos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si s" &
        "e especifica, se incluirá en todos los documentos impresos de almacén.")
        Me.PnLogotipo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.PnLogotipo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnLogotipo.Controls.Add(Me.ImgLogotipo)
        Me.PnLogotipo.Controls.Add(Me.ToolLogotipo)
        Me.PnLogotipo.Location = New System.Drawing.Point(887, 32)
        Me.PnLogotipo.Margin = New System.Windows.Forms.Padding(4)
        Me.PnLogotipo.Name = "PnLogotipo"
        Me.PnLogotipo.Size = New System.Drawing.Size(411, 150)
        Me.PnLogotipo.TabIndex = 3
        Me.ImgLogotipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImgLogotipo.Location = New System.Drawing.Point(0, 0)
        Me.ImgLogotipo.Margin = New System.Windows.Forms.Padding(4)
        Me.ImgLogotipo.Name = "ImgLogotipo"
        Me.ImgLogotipo.Size = New System.Drawing.Size(384, 148)
        Me.ImgLogotipo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgLogotipo.TabIndex = 26
        Me.ImgLogotipo.TabStop = False
        Me.MainToolTip.SetToolTip(Me.ImgLogotipo, "Imágen que se usará como logotipo en la impresión de documentos de almacén.")
        Me.ToolLogotipo.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolLogotipo.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolLogotipo.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolLogotipo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdOpenLogotipo, Me.CmdDeleteLogotipo})
        Me.ToolLogotipo.Location = New System.Drawing.Point(384, 0)
        Me.ToolLogotipo.Name = "ToolLogotipo"
        Me.ToolLogotipo.Size = New System.Drawing.Size(25, 148)
        Me.ToolLogotipo.TabIndex = 0
        Me.ToolLogotipo.Text = "ToolStrip1"
        Me.CmdOpenLogotipo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdOpenLogotipo.Image = Global.FENLEREN.Windows.My.Resources.Resources.OpenFile_Small
        Me.CmdOpenLogotipo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdOpenLogotipo.Name = "CmdOpenLogotipo"
        Me.CmdOpenLogotipo.Size = New System.Drawing.Size(22, 24)
        Me.CmdOpenLogotipo.Text = "Importar Imágen"
        Me.CmdDeleteLogotipo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdDeleteLogotipo.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.CmdDeleteLogotipo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdDeleteLogotipo.Name = "CmdDeleteLogotipo"
        Me.CmdDeleteLogotipo.Size = New System.Drawing.Size(22, 24)
        Me.CmdDeleteLogotipo.Text = "Borrar Imágen"
        Me.LblLogotipo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LblLogotipo.AutoSize = True
        Me.LblLogotipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblLogotipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLogotipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLogotipo.Location = New System.Drawing.Point(885, 12)
        Me.LblLogotipo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLogotipo.Name = "LblLogotipo"
        Me.LblLogotipo.Size = New System.Drawing.Size(136, 16)
        Me.LblLogotipo.TabIndex = 2
        Me.LblLogotipo.Text = "Logotipo de empresa"
        Me.LblLogotipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TbpConfiguracion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpConfiguracion.Controls.Add(Me.GbComportamientos)
        Me.TbpConfiguracion.Controls.Add(Me.GbOpcDefectoGeneral)
        Me.TbpConfiguracion.Controls.Add(Me.GbSeries)
        Me.TbpConfiguracion.Controls.Add(Me.GbTPV)
        Me.TbpConfiguracion.Location = New System.Drawing.Point(4, 25)
        Me.TbpConfiguracion.Margin = New System.Windows.Forms.Padding(4)
        Me.TbpConfiguracion.Name = "TbpConfiguracion"
        Me.TbpConfiguracion.Padding = New System.Windows.Forms.Padding(4)
        Me.TbpConfiguracion.Size = New System.Drawing.Size(1306, 572)
        Me.TbpConfiguracion.TabIndex = 1
        Me.TbpConfiguracion.Text = "Opciones de Almacén y facturación"
        Me.GbComportamientos.Controls.Add(Me.CheckBox1)
        Me.GbComportamientos.Controls.Add(Me.ChkColoreaPreciosManuales)
        Me.GbComportamientos.Controls.Add(Me.ChkPrecioPorCantidad)
        Me.GbComportamientos.Controls.Add(Me.ChkMostrarMargenesMovimientos)
        Me.GbComportamientos.Controls.Add(Me.TxtDiasEntregaPedidos)
        Me.GbComportamientos.Controls.Add(Me.TxtDiasValidezPresupuestos)
        Me.GbComportamientos.Controls.Add(Me.ChkLongitudFijaArticulo)
        Me.GbComportamientos.Controls.Add(Me.RadioBoxGroup1)
        Me.GbComportamientos.Controls.Add(Me.RbDtosEnLinea)
        Me.GbComportamientos.Controls.Add(Me.ChkAlbaranesIVAIncluido)
        Me.GbComportamientos.Controls.Add(Me.ChkUbicacion)
        Me.GbComportamientos.Controls.Add(Me.RbTipoNombreFiscal)
        Me.GbComportamientos.Controls.Add(Me.LblDiasEntregaPedidos)
        Me.GbComportamientos.Controls.Add(Me.LblDiasValidezPresupuestos)
        Me.GbComportamientos.Controls.Add(Me.LblUds)
        Me.GbComportamientos.Controls.Add(Me.RbLoteAutomatico)
        Me.GbComportamientos.Controls.Add(Me.ChkUdMedida)
        Me.GbComportamientos.Controls.Add(Me.LblPrecioVenta)
        Me.GbComportamientos.Controls.Add(Me.ChkServirPedido_Sin_AlmacenAutomatico)
        Me.GbComportamientos.Controls.Add(Me.ChkAlmacenPorLinea)
        Me.GbComportamientos.Controls.Add(Me.TxtDecimalesUds)
        Me.GbComportamientos.Controls.Add(Me.ChkVariantes)
        Me.GbComportamientos.Controls.Add(Me.TxtDtoCompra)
        Me.GbComportamientos.Controls.Add(Me.ChkRoturaStock)
        Me.GbComportamientos.Controls.Add(Me.LblDtoCompra)
        Me.GbComportamientos.Controls.Add(Me.LblPrecioCompra)
        Me.GbComportamientos.Controls.Add(Me.TxtDtoVenta)
        Me.GbComportamientos.Controls.Add(Me.TxtDecimalesVenta)
        Me.GbComportamientos.Controls.Add(Me.TxtCdarChars)
        Me.GbComportamientos.Controls.Add(Me.TxtDecimalesCompra)
        Me.GbComportamientos.Controls.Add(Me.ChkFechaCad)
        Me.GbComportamientos.Controls.Add(Me.LblIvaPortes)
        Me.GbComportamientos.Controls.Add(Me.ChkUsaLote)
        Me.GbComportamientos.Controls.Add(Me.LblDtoVenta)
        Me.GbComportamientos.Controls.Add(Me.CmbIvaPortes)
        Me.GbComportamientos.Location = New System.Drawing.Point(11, 7)
        Me.GbComportamientos.Margin = New System.Windows.Forms.Padding(4)
        Me.GbComportamientos.Name = "GbComportamientos"
        Me.GbComportamientos.Padding = New System.Windows.Forms.Padding(4)
        Me.GbComportamientos.Size = New System.Drawing.Size(936, 404)
        Me.GbComportamientos.TabIndex = 0
        Me.GbComportamientos.TabStop = False
        Me.GbComportamientos.Text = "Visibilidad de Campos y comportamientos"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.DataBaseField = "BloqueCambioArticuloTickets"
        Me.CheckBox1.DataBaseValue = False
        Me.CheckBox1.Location = New System.Drawing.Point(357, 360)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(265, 36)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Text = "Impedir el cambio de código de articulo " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en las " &
    "lineas de tickets ya existentes"
        Me.MainToolTip.SetToolTip(Me.CheckBox1, resources.GetString("CheckBox1.ToolTip"))
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.ChkColoreaPreciosManuales.AutoSize = True
        Me.ChkColoreaPreciosManuales.DataBaseField = "ColoreaPreciosManuales"
        Me.ChkColoreaPreciosManuales.DataBaseValue = False
        Me.ChkColoreaPreciosManuales.Location = New System.Drawing.Point(13, 336)
        Me.ChkColoreaPreciosManuales.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkColoreaPreciosManuales.Name = "ChkColoreaPreciosManuales"
        Me.ChkColoreaPreciosManuales.Size = New System.Drawing.Size(313, 20)
        Me.ChkColoreaPreciosManuales.TabIndex = 18
        Me.ChkColoreaPreciosManuales.Text = "Resaltar precios distintos de la tarifa por defecto"
        Me.MainToolTip.SetToolTip(Me.ChkColoreaPreciosManuales, resources.GetString("ChkColoreaPreciosManuales.ToolTip"))
        Me.ChkColoreaPreciosManuales.UseVisualStyleBackColor = True
        Me.ChkPrecioPorCantidad.AutoSize = True
        Me.ChkPrecioPorCantidad.DataBaseField = "PrecioPorCantidad"
        Me.ChkPrecioPorCantidad.DataBaseValue = False
        Me.ChkPrecioPorCantidad.Location = New System.Drawing.Point(357, 336)
        Me.ChkPrecioPorCantidad.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkPrecioPorCantidad.Name = "ChkPrecioPorCantidad"
        Me.ChkPrecioPorCantidad.Size = New System.Drawing.Size(283, 20)
        Me.ChkPrecioPorCantidad.TabIndex = 29
        Me.ChkPrecioPorCantidad.Text = "Permitir precios escalonados por unidades"
        Me.MainToolTip.SetToolTip(Me.ChkPrecioPorCantidad, resources.GetString("ChkPrecioPorCantidad.ToolTip"))
        Me.ChkPrecioPorCantidad.UseVisualStyleBackColor = True
        Me.ChkMostrarMargenesMovimientos.AutoSize = True
        Me.ChkMostrarMargenesMovimientos.DataBaseField = "MostrarMargenesMovimientos"
        Me.ChkMostrarMargenesMovimientos.DataBaseValue = False
        Me.ChkMostrarMargenesMovimientos.Location = New System.Drawing.Point(357, 308)
        Me.ChkMostrarMargenesMovimientos.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkMostrarMargenesMovimientos.Name = "ChkMostrarMargenesMovimientos"
        Me.ChkMostrarMargenesMovimientos.Size = New System.Drawing.Size(253, 20)
        Me.ChkMostrarMargenesMovimientos.TabIndex = 28
        Me.ChkMostrarMargenesMovimientos.Text = "Mostrar Margenes en los Movimientos"
        Me.MainToolTip.SetToolTip(Me.ChkMostrarMargenesMovimientos, "Se muestran 2 columnas extras en los movimientos de venta, donde aparecen los " &
        "Margenes de la venta.")
        Me.ChkMostrarMargenesMovimientos.UseVisualStyleBackColor = True
        Me.TxtDiasEntregaPedidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDiasEntregaPedidos.DataBaseField = "DiasEntregaPedidos"
        Me.TxtDiasEntregaPedidos.DataBaseValue = Nothing
        Me.TxtDiasEntregaPedidos.Decimals = CType(0, Byte)
        Me.TxtDiasEntregaPedidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDiasEntregaPedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiasEntregaPedidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiasEntregaPedidos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDiasEntregaPedidos.Location = New System.Drawing.Point(251, 293)
        Me.TxtDiasEntregaPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiasEntregaPedidos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDiasEntregaPedidos.Maxvalue = New Decimal(New Integer() {250, 0, 0, 0})
        Me.TxtDiasEntregaPedidos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiasEntregaPedidos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiasEntregaPedidos.Name = "TxtDiasEntregaPedidos"
        Me.TxtDiasEntregaPedidos.Nullable = True
        Me.TxtDiasEntregaPedidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDiasEntregaPedidos.Size = New System.Drawing.Size(80, 22)
        Me.TxtDiasEntregaPedidos.TabIndex = 17
        Me.TxtDiasEntregaPedidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDiasEntregaPedidos, "Días que se agrega a la fecha de los pedidos de venta para calcular la fecha de e" &
        "ntrega de forma automática." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si se deja " &
        "el campo en blanco, no se calculará la fecha de entrega de forma automática.")
        Me.TxtDiasEntregaPedidos.Value = Nothing
        Me.TxtDiasValidezPresupuestos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDiasValidezPresupuestos.DataBaseField = "DiasValidezPresupuestos"
        Me.TxtDiasValidezPresupuestos.DataBaseValue = Nothing
        Me.TxtDiasValidezPresupuestos.Decimals = CType(0, Byte)
        Me.TxtDiasValidezPresupuestos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDiasValidezPresupuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiasValidezPresupuestos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiasValidezPresupuestos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDiasValidezPresupuestos.Location = New System.Drawing.Point(251, 261)
        Me.TxtDiasValidezPresupuestos.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiasValidezPresupuestos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDiasValidezPresupuestos.Maxvalue = New Decimal(New Integer() {250, 0, 0, 0})
        Me.TxtDiasValidezPresupuestos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiasValidezPresupuestos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiasValidezPresupuestos.Name = "TxtDiasValidezPresupuestos"
        Me.TxtDiasValidezPresupuestos.Nullable = True
        Me.TxtDiasValidezPresupuestos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDiasValidezPresupuestos.Size = New System.Drawing.Size(80, 22)
        Me.TxtDiasValidezPresupuestos.TabIndex = 15
        Me.TxtDiasValidezPresupuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDiasValidezPresupuestos, "Días que se agrega a la fecha de los presupuestos para calcular la fecha de vali" &
        "dez de forma automática." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si se deja el camp" &
        "o en blanco, no se calculará la fecha de validez de forma automática.")
        Me.TxtDiasValidezPresupuestos.Value = Nothing
        Me.ChkLongitudFijaArticulo.AutoSize = True
        Me.ChkLongitudFijaArticulo.Checked = True
        Me.ChkLongitudFijaArticulo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkLongitudFijaArticulo.DataBaseField = "CdArFixed"
        Me.ChkLongitudFijaArticulo.DataBaseValue = True
        Me.ChkLongitudFijaArticulo.Location = New System.Drawing.Point(13, 37)
        Me.ChkLongitudFijaArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkLongitudFijaArticulo.Name = "ChkLongitudFijaArticulo"
        Me.ChkLongitudFijaArticulo.Size = New System.Drawing.Size(208, 20)
        Me.ChkLongitudFijaArticulo.TabIndex = 0
        Me.ChkLongitudFijaArticulo.Text = "Codigo de artículo, longitud fija"
        Me.MainToolTip.SetToolTip(Me.ChkLongitudFijaArticulo, "Indica si la longitud del código de artículo será siempre fija.")
        Me.ChkLongitudFijaArticulo.UseVisualStyleBackColor = True
        Me.RadioBoxGroup1.DataBaseField = "TipoDtoClientes"
        RadioBoxGroupItem6.Enabled = True
        RadioBoxGroupItem6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem6.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem6.Text = "Prevalecen sobre la tarifa"
        RadioBoxGroupItem7.Enabled = True
        RadioBoxGroupItem7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem7.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem7.Text = "Se agregan en cascada"
        Me.RadioBoxGroup1.Items.Add(RadioBoxGroupItem6)
        Me.RadioBoxGroup1.Items.Add(RadioBoxGroupItem7)
        Me.RadioBoxGroup1.Location = New System.Drawing.Point(661, 309)
        Me.RadioBoxGroup1.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioBoxGroup1.Name = "RadioBoxGroup1"
        Me.RadioBoxGroup1.SelectedIndex = -1
        Me.RadioBoxGroup1.Size = New System.Drawing.Size(267, 86)
        Me.RadioBoxGroup1.TabIndex = 34
        Me.RadioBoxGroup1.Text = "Descuentos de cliente"
        Me.MainToolTip.SetToolTip(Me.RadioBoxGroup1, resources.GetString("RadioBoxGroup1.ToolTip"))
        Me.RbDtosEnLinea.DataBaseField = "TipoCalculoDtos"
        RadioBoxGroupItem8.Enabled = True
        RadioBoxGroupItem8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem8.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem8.Text = "Aplicar sobre el precio"
        RadioBoxGroupItem9.Enabled = True
        RadioBoxGroupItem9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem9.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem9.Text = "Aplicar sobre el importe  (FACE)"
        Me.RbDtosEnLinea.Items.Add(RadioBoxGroupItem8)
        Me.RbDtosEnLinea.Items.Add(RadioBoxGroupItem9)
        Me.RbDtosEnLinea.Location = New System.Drawing.Point(661, 215)
        Me.RbDtosEnLinea.Margin = New System.Windows.Forms.Padding(4)
        Me.RbDtosEnLinea.Name = "RbDtosEnLinea"
        Me.RbDtosEnLinea.SelectedIndex = -1
        Me.RbDtosEnLinea.Size = New System.Drawing.Size(267, 86)
        Me.RbDtosEnLinea.TabIndex = 33
        Me.RbDtosEnLinea.Text = "Descuentos en linea"
        Me.MainToolTip.SetToolTip(Me.RbDtosEnLinea, resources.GetString("RbDtosEnLinea.ToolTip"))
        Me.ChkAlbaranesIVAIncluido.AutoSize = True
        Me.ChkAlbaranesIVAIncluido.DataBaseField = "IvaIncluidoAlbaranes"
        Me.ChkAlbaranesIVAIncluido.DataBaseValue = False
        Me.ChkAlbaranesIVAIncluido.Location = New System.Drawing.Point(357, 279)
        Me.ChkAlbaranesIVAIncluido.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkAlbaranesIVAIncluido.Name = "ChkAlbaranesIVAIncluido"
        Me.ChkAlbaranesIVAIncluido.Size = New System.Drawing.Size(233, 20)
        Me.ChkAlbaranesIVAIncluido.TabIndex = 27
        Me.ChkAlbaranesIVAIncluido.Text = "Permitir albaranes con IVA incluido"
        Me.MainToolTip.SetToolTip(Me.ChkAlbaranesIVAIncluido, resources.GetString("ChkAlbaranesIVAIncluido.ToolTip"))
        Me.ChkAlbaranesIVAIncluido.UseVisualStyleBackColor = True
        Me.ChkUbicacion.AutoSize = True
        Me.ChkUbicacion.DataBaseField = "UbicacionesCaoticas"
        Me.ChkUbicacion.DataBaseValue = False
        Me.ChkUbicacion.Location = New System.Drawing.Point(357, 251)
        Me.ChkUbicacion.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkUbicacion.Name = "ChkUbicacion"
        Me.ChkUbicacion.Size = New System.Drawing.Size(208, 20)
        Me.ChkUbicacion.TabIndex = 26
        Me.ChkUbicacion.Text = "Mostrar columna de Ubicación"
        Me.MainToolTip.SetToolTip(Me.ChkUbicacion, resources.GetString("ChkUbicacion.ToolTip"))
        Me.ChkUbicacion.UseVisualStyleBackColor = True
        Me.RbTipoNombreFiscal.DataBaseField = "TipoNombreFiscal"
        RadioBoxGroupItem10.Enabled = True
        RadioBoxGroupItem10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem10.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem10.Text = "Nombre y Apellidos"
        RadioBoxGroupItem11.Enabled = True
        RadioBoxGroupItem11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem11.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem11.Text = "Apellidos, Nombre"
        Me.RbTipoNombreFiscal.Items.Add(RadioBoxGroupItem10)
        Me.RbTipoNombreFiscal.Items.Add(RadioBoxGroupItem11)
        Me.RbTipoNombreFiscal.Location = New System.Drawing.Point(661, 122)
        Me.RbTipoNombreFiscal.Margin = New System.Windows.Forms.Padding(4)
        Me.RbTipoNombreFiscal.Name = "RbTipoNombreFiscal"
        Me.RbTipoNombreFiscal.SelectedIndex = -1
        Me.RbTipoNombreFiscal.Size = New System.Drawing.Size(267, 86)
        Me.RbTipoNombreFiscal.TabIndex = 32
        Me.RbTipoNombreFiscal.Text = "Calculo del Nombre Fiscal"
        Me.MainToolTip.SetToolTip(Me.RbTipoNombreFiscal, "Indica la forma en la que se presentarán los nombres fiscales de las personas fís" &
        "icas")
        Me.LblDiasEntregaPedidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblDiasEntregaPedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiasEntregaPedidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDiasEntregaPedidos.Location = New System.Drawing.Point(16, 293)
        Me.LblDiasEntregaPedidos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDiasEntregaPedidos.Name = "LblDiasEntregaPedidos"
        Me.LblDiasEntregaPedidos.Size = New System.Drawing.Size(223, 25)
        Me.LblDiasEntregaPedidos.TabIndex = 16
        Me.LblDiasEntregaPedidos.Text = "Dias para Entrega de Pedidos"
        Me.LblDiasEntregaPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDiasValidezPresupuestos.BackColor = System.Drawing.SystemColors.Control
        Me.LblDiasValidezPresupuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiasValidezPresupuestos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDiasValidezPresupuestos.Location = New System.Drawing.Point(16, 261)
        Me.LblDiasValidezPresupuestos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDiasValidezPresupuestos.Name = "LblDiasValidezPresupuestos"
        Me.LblDiasValidezPresupuestos.Size = New System.Drawing.Size(223, 25)
        Me.LblDiasValidezPresupuestos.TabIndex = 14
        Me.LblDiasValidezPresupuestos.Text = "Dias para Validez Presupuestos"
        Me.LblDiasValidezPresupuestos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblUds.BackColor = System.Drawing.SystemColors.Control
        Me.LblUds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUds.Location = New System.Drawing.Point(36, 196)
        Me.LblUds.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUds.Name = "LblUds"
        Me.LblUds.Size = New System.Drawing.Size(203, 25)
        Me.LblUds.TabIndex = 10
        Me.LblUds.Text = "Decimales Unidades y Stock"
        Me.LblUds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RbLoteAutomatico.DataBaseField = "LoteAutomatico"
        RadioBoxGroupItem12.Enabled = True
        RadioBoxGroupItem12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem12.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem12.Text = "NO"
        RadioBoxGroupItem13.Enabled = False
        RadioBoxGroupItem13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem13.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem13.Text = "FIFO"
        RadioBoxGroupItem14.Enabled = False
        RadioBoxGroupItem14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem14.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem14.Text = "Caducidad"
        Me.RbLoteAutomatico.Items.Add(RadioBoxGroupItem12)
        Me.RbLoteAutomatico.Items.Add(RadioBoxGroupItem13)
        Me.RbLoteAutomatico.Items.Add(RadioBoxGroupItem14)
        Me.RbLoteAutomatico.Location = New System.Drawing.Point(661, 23)
        Me.RbLoteAutomatico.Margin = New System.Windows.Forms.Padding(4)
        Me.RbLoteAutomatico.Name = "RbLoteAutomatico"
        Me.RbLoteAutomatico.SelectedIndex = -1
        Me.RbLoteAutomatico.Size = New System.Drawing.Size(267, 86)
        Me.RbLoteAutomatico.TabIndex = 31
        Me.RbLoteAutomatico.Text = "Lote Automático"
        Me.MainToolTip.SetToolTip(Me.RbLoteAutomatico, resources.GetString("RbLoteAutomatico.ToolTip"))
        Me.ChkUdMedida.AutoSize = True
        Me.ChkUdMedida.DataBaseField = "GestionaUdMedida"
        Me.ChkUdMedida.DataBaseValue = False
        Me.ChkUdMedida.Location = New System.Drawing.Point(357, 223)
        Me.ChkUdMedida.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkUdMedida.Name = "ChkUdMedida"
        Me.ChkUdMedida.Size = New System.Drawing.Size(259, 20)
        Me.ChkUdMedida.TabIndex = 25
        Me.ChkUdMedida.Text = "Mostrar columna de Unidad de Medida"
        Me.MainToolTip.SetToolTip(Me.ChkUdMedida, resources.GetString("ChkUdMedida.ToolTip"))
        Me.ChkUdMedida.UseVisualStyleBackColor = True
        Me.LblPrecioVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblPrecioVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub


#End Region

End Class
End Namespace
