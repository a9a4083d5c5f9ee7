Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLicencia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgLicencia))
        Me.CmdOk = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.TxtLicenseNumber = New System.Windows.Forms.TextBox()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.LblLicenseRequired = New Pribeza.WinForms.Label()
        Me.Lblemail = New FENLEREN.Windows.BaseControls.Label()
        Me.LblLicenseNumber = New FENLEREN.Windows.BaseControls.Label()
        Me.LblLicenseText = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdDemo = New System.Windows.Forms.Button()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdOk
        '
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.Location = New System.Drawing.Point(306, 511)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(81, 24)
        Me.CmdOk.TabIndex = 6
        Me.CmdOk.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.CmdOk, resources.GetString("CmdOk.ToolTip"))
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(393, 511)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(81, 24)
        Me.CmdCancel.TabIndex = 7
        Me.CmdCancel.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.CmdCancel, "Cancela la instalación de la licencia local.")
        '
        'TxtLicenseNumber
        '
        Me.TxtLicenseNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtLicenseNumber.Location = New System.Drawing.Point(12, 485)
        Me.TxtLicenseNumber.Name = "TxtLicenseNumber"
        Me.TxtLicenseNumber.Size = New System.Drawing.Size(142, 20)
        Me.TxtLicenseNumber.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtLicenseNumber, "Número de licencia que le ha sido asignado para el uso de esta aplicación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El núm" & _
                "ero de licencia es un número de 10 cifras que le habrá sido proporcionado por su" & _
                " distribuidor de software.")
        '
        'TxtEmail
        '
        Me.TxtEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEmail.Location = New System.Drawing.Point(160, 485)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(314, 20)
        Me.TxtEmail.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de correo electrónico asociado a su número de licencia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es una medida de seg" & _
                "uridad para impedir que otros hagan uso de sus licencias.")
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Butano.chm"
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.White
        Me.Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Logo.Dock = System.Windows.Forms.DockStyle.Top
        Me.Logo.Image = Global.FENLEREN.Windows.My.Resources.Resources.PribezaSoft
        Me.Logo.Location = New System.Drawing.Point(0, 28)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(486, 246)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 7
        Me.Logo.TabStop = False
        '
        'LblLicenseRequired
        '
        Me.LblLicenseRequired.BackColor = System.Drawing.Color.Brown
        Me.LblLicenseRequired.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLicenseRequired.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenseRequired.ForeColor = System.Drawing.Color.White
        Me.LblLicenseRequired.Location = New System.Drawing.Point(0, 0)
        Me.LblLicenseRequired.Name = "LblLicenseRequired"
        Me.LblLicenseRequired.Size = New System.Drawing.Size(486, 28)
        Me.LblLicenseRequired.TabIndex = 0
        Me.LblLicenseRequired.Text = "LICENCIA REQUERIDA"
        Me.LblLicenseRequired.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lblemail
        '
        Me.Lblemail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lblemail.AutoSize = True
        Me.Lblemail.BackColor = System.Drawing.SystemColors.Control
        Me.Lblemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblemail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblemail.Location = New System.Drawing.Point(161, 469)
        Me.Lblemail.Name = "Lblemail"
        Me.Lblemail.Size = New System.Drawing.Size(94, 13)
        Me.Lblemail.TabIndex = 4
        Me.Lblemail.Text = "Correo Electrónico"
        Me.Lblemail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLicenseNumber
        '
        Me.LblLicenseNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblLicenseNumber.AutoSize = True
        Me.LblLicenseNumber.BackColor = System.Drawing.SystemColors.Control
        Me.LblLicenseNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenseNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLicenseNumber.Location = New System.Drawing.Point(11, 469)
        Me.LblLicenseNumber.Name = "LblLicenseNumber"
        Me.LblLicenseNumber.Size = New System.Drawing.Size(77, 13)
        Me.LblLicenseNumber.TabIndex = 2
        Me.LblLicenseNumber.Text = "Nº de Licencia"
        Me.LblLicenseNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLicenseText
        '
        Me.LblLicenseText.BackColor = System.Drawing.SystemColors.Control
        Me.LblLicenseText.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblLicenseText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenseText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLicenseText.Location = New System.Drawing.Point(0, 274)
        Me.LblLicenseText.Name = "LblLicenseText"
        Me.LblLicenseText.Size = New System.Drawing.Size(486, 174)
        Me.LblLicenseText.TabIndex = 1
        Me.LblLicenseText.Text = resources.GetString("LblLicenseText.Text")
        Me.LblLicenseText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdDemo
        '
        Me.CmdDemo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdDemo.Location = New System.Drawing.Point(12, 511)
        Me.CmdDemo.Name = "CmdDemo"
        Me.CmdDemo.Size = New System.Drawing.Size(81, 24)
        Me.CmdDemo.TabIndex = 8
        Me.CmdDemo.Text = "&Demostración"
        Me.MainToolTip.SetToolTip(Me.CmdDemo, "Activa una licencia en modo demostración." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El modo demostración estará activo por 3" & _
                "0 días vinculado al hardware del equipo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Una vez transcurrido este tiem" & _
                "po deberá introducir una licencia adquirida.")
        '
        'DlgLicencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 547)
        Me.Controls.Add(Me.CmdDemo)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.Lblemail)
        Me.Controls.Add(Me.TxtEmail)
        Me.Controls.Add(Me.LblLicenseNumber)
        Me.Controls.Add(Me.TxtLicenseNumber)
        Me.Controls.Add(Me.LblLicenseText)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.LblLicenseRequired)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "Licencia")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgLicencia"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserte la Clave del Programa"
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblLicenseRequired As Pribeza.WinForms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Public WithEvents Logo As System.Windows.Forms.PictureBox
    Public WithEvents LblLicenseText As FENLEREN.Windows.BaseControls.Label
    Public WithEvents CmdOk As System.Windows.Forms.Button
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents TxtLicenseNumber As System.Windows.Forms.TextBox
    Public WithEvents LblLicenseNumber As BaseControls.Label
    Public WithEvents Lblemail As BaseControls.Label
    Public WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Public WithEvents CmdDemo As Button
End Class
End Namespace
