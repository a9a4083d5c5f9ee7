Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAbout
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgAbout))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblEmpresa = New System.Windows.Forms.Label()
        Me.LblAiko = New System.Windows.Forms.Label()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpLicencia = New System.Windows.Forms.TabPage()
        Me.RtbLicense = New System.Windows.Forms.RichTextBox()
        Me.TbpSistema = New System.Windows.Forms.TabPage()
        Me.RtbSystem = New System.Windows.Forms.RichTextBox()
        Me.TbpEvolucion = New System.Windows.Forms.TabPage()
        Me.RtbVersion = New System.Windows.Forms.RichTextBox()
        Me.CmdClose = New System.Windows.Forms.Button()
        Me.LblTelefono = New System.Windows.Forms.Label()
        Me.LblMail = New System.Windows.Forms.LinkLabel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.TbpLicencia.SuspendLayout()
        Me.TbpSistema.SuspendLayout()
        Me.TbpEvolucion.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.LogoAiko
        Me.PictureBox1.Location = New System.Drawing.Point(16, 15)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(176, 145)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LblEmpresa
        '
        Me.LblEmpresa.AutoSize = True
        Me.LblEmpresa.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmpresa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblEmpresa.Location = New System.Drawing.Point(200, 76)
        Me.LblEmpresa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblEmpresa.Name = "LblEmpresa"
        Me.LblEmpresa.Size = New System.Drawing.Size(353, 34)
        Me.LblEmpresa.TabIndex = 1
        Me.LblEmpresa.Text = "Juan Pérez García"
        '
        'LblAiko
        '
        Me.LblAiko.AutoSize = True
        Me.LblAiko.Font = New System.Drawing.Font("Times New Roman", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAiko.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.LblAiko.Location = New System.Drawing.Point(200, 34)
        Me.LblAiko.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAiko.Name = "LblAiko"
        Me.LblAiko.Size = New System.Drawing.Size(143, 35)
        Me.LblAiko.TabIndex = 0
        Me.LblAiko.Text = "Aiko ERP"
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.TbpLicencia)
        Me.MainTabControl.Controls.Add(Me.TbpSistema)
        Me.MainTabControl.Controls.Add(Me.TbpEvolucion)
        Me.MainTabControl.Location = New System.Drawing.Point(16, 167)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(880, 401)
        Me.MainTabControl.TabIndex = 4
        '
        'TbpLicencia
        '
        Me.TbpLicencia.Controls.Add(Me.RtbLicense)
        Me.TbpLicencia.Location = New System.Drawing.Point(4, 25)
        Me.TbpLicencia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpLicencia.Name = "TbpLicencia"
        Me.TbpLicencia.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpLicencia.Size = New System.Drawing.Size(872, 372)
        Me.TbpLicencia.TabIndex = 0
        Me.TbpLicencia.Text = "Contrato de licencia"
        Me.TbpLicencia.UseVisualStyleBackColor = True
        '
        'RtbLicense
        '
        Me.RtbLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbLicense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbLicense.Location = New System.Drawing.Point(4, 4)
        Me.RtbLicense.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RtbLicense.Name = "RtbLicense"
        Me.RtbLicense.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RtbLicense.Size = New System.Drawing.Size(864, 364)
        Me.RtbLicense.TabIndex = 0
        Me.RtbLicense.Text = ""
        '
        'TbpSistema
        '
        Me.TbpSistema.Controls.Add(Me.RtbSystem)
        Me.TbpSistema.Location = New System.Drawing.Point(4, 25)
        Me.TbpSistema.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpSistema.Name = "TbpSistema"
        Me.TbpSistema.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpSistema.Size = New System.Drawing.Size(872, 372)
        Me.TbpSistema.TabIndex = 1
        Me.TbpSistema.Text = "Información del sistema"
        Me.TbpSistema.UseVisualStyleBackColor = True
        '
        'RtbSystem
        '
        Me.RtbSystem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbSystem.Location = New System.Drawing.Point(4, 4)
        Me.RtbSystem.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RtbSystem.Name = "RtbSystem"
        Me.RtbSystem.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RtbSystem.Size = New System.Drawing.Size(864, 364)
        Me.RtbSystem.TabIndex = 1
        Me.RtbSystem.Text = ""
        '
        'TbpEvolucion
        '
        Me.TbpEvolucion.Controls.Add(Me.RtbVersion)
        Me.TbpEvolucion.Location = New System.Drawing.Point(4, 25)
        Me.TbpEvolucion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpEvolucion.Name = "TbpEvolucion"
        Me.TbpEvolucion.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpEvolucion.Size = New System.Drawing.Size(872, 372)
        Me.TbpEvolucion.TabIndex = 2
        Me.TbpEvolucion.Text = "Información de versiones"
        Me.TbpEvolucion.UseVisualStyleBackColor = True
        '
        'RtbVersion
        '
        Me.RtbVersion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RtbVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RtbVersion.Location = New System.Drawing.Point(4, 4)
        Me.RtbVersion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RtbVersion.Name = "RtbVersion"
        Me.RtbVersion.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RtbVersion.Size = New System.Drawing.Size(864, 364)
        Me.RtbVersion.TabIndex = 2
        Me.RtbVersion.Text = ""
        '
        'CmdClose
        '
        Me.CmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdClose.Location = New System.Drawing.Point(749, 576)
        Me.CmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.Size = New System.Drawing.Size(141, 38)
        Me.CmdClose.TabIndex = 5
        Me.CmdClose.Text = "Cerrar"
        Me.CmdClose.UseVisualStyleBackColor = True
        '
        'LblTelefono
        '
        Me.LblTelefono.AutoSize = True
        Me.LblTelefono.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(123, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTelefono.Location = New System.Drawing.Point(203, 118)
        Me.LblTelefono.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTelefono.Name = "LblTelefono"
        Me.LblTelefono.Size = New System.Drawing.Size(156, 19)
        Me.LblTelefono.TabIndex = 2
        Me.LblTelefono.Text = "Contacto: 600 00 00 00"
        '
        'LblMail
        '
        Me.LblMail.AutoSize = True
        Me.LblMail.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMail.Location = New System.Drawing.Point(408, 118)
        Me.LblMail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMail.Name = "LblMail"
        Me.LblMail.Size = New System.Drawing.Size(182, 19)
        Me.LblMail.TabIndex = 3
        Me.LblMail.TabStop = True
        Me.LblMail.Text = "soporte@ejemplo.example"
        '
        'DlgAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 629)
        Me.Controls.Add(Me.LblMail)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.LblAiko)
        Me.Controls.Add(Me.LblTelefono)
        Me.Controls.Add(Me.LblEmpresa)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acerca de"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpLicencia.ResumeLayout(False)
        Me.TbpSistema.ResumeLayout(False)
        Me.TbpEvolucion.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblEmpresa As System.Windows.Forms.Label
    Friend WithEvents LblAiko As System.Windows.Forms.Label
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpLicencia As System.Windows.Forms.TabPage
    Friend WithEvents TbpSistema As System.Windows.Forms.TabPage
    Friend WithEvents CmdClose As System.Windows.Forms.Button
    Friend WithEvents RtbLicense As System.Windows.Forms.RichTextBox
    Friend WithEvents RtbSystem As System.Windows.Forms.RichTextBox
    Friend WithEvents TbpEvolucion As System.Windows.Forms.TabPage
    Friend WithEvents LblTelefono As System.Windows.Forms.Label
    Friend WithEvents LblMail As LinkLabel
    Friend WithEvents RtbVersion As RichTextBox
End Class
End Namespace
