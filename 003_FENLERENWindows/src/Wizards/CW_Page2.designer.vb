Namespace Wizards
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CW_Page2
    Inherits Pribeza.WinForms.WizardPage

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
        Me.GbSqlServer = New System.Windows.Forms.GroupBox
        Me.TxtSqlPassword = New Pribeza.WinForms.TextBox
        Me.CmbSqlInstance = New Pribeza.WinForms.ComboBox
        Me.TxtUsuario = New Pribeza.WinForms.TextBox
        Me.LblSqlPassword = New FENLEREN.Windows.BaseControls.Label
        Me.LblUsuario = New FENLEREN.Windows.BaseControls.Label
        Me.CmdSearchServers = New System.Windows.Forms.Button
        Me.RbAuthSql = New System.Windows.Forms.RadioButton
        Me.Label1 = New FENLEREN.Windows.BaseControls.Label
        Me.LblSql = New FENLEREN.Windows.BaseControls.Label
        Me.RBAuthWindows = New System.Windows.Forms.RadioButton
        Me.GbLicenseServer = New System.Windows.Forms.GroupBox
        Me.TxtLicenseServerPort = New Pribeza.WinForms.NumericTextBox
        Me.TxtLicenseServer = New Pribeza.WinForms.TextBox
        Me.LblLicenseServerPort = New FENLEREN.Windows.BaseControls.Label
        Me.LblLicenseServer = New FENLEREN.Windows.BaseControls.Label
        Me.GbSqlServer.SuspendLayout()
        Me.GbLicenseServer.SuspendLayout()
        Me.SuspendLayout()
        '
        'GbSqlServer
        '
        Me.GbSqlServer.Controls.Add(Me.TxtSqlPassword)
        Me.GbSqlServer.Controls.Add(Me.CmbSqlInstance)
        Me.GbSqlServer.Controls.Add(Me.TxtUsuario)
        Me.GbSqlServer.Controls.Add(Me.LblSqlPassword)
        Me.GbSqlServer.Controls.Add(Me.LblUsuario)
        Me.GbSqlServer.Controls.Add(Me.CmdSearchServers)
        Me.GbSqlServer.Controls.Add(Me.RbAuthSql)
        Me.GbSqlServer.Controls.Add(Me.Label1)
        Me.GbSqlServer.Controls.Add(Me.LblSql)
        Me.GbSqlServer.Controls.Add(Me.RBAuthWindows)
        Me.GbSqlServer.Location = New System.Drawing.Point(9, 8)
        Me.GbSqlServer.Name = "GbSqlServer"
        Me.GbSqlServer.Size = New System.Drawing.Size(346, 142)
        Me.GbSqlServer.TabIndex = 0
        Me.GbSqlServer.TabStop = False
        Me.GbSqlServer.Text = "Configuración SQL Server"
        '
        'TxtSqlPassword
        '
        Me.TxtSqlPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSqlPassword.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSqlPassword.DataBaseField = Nothing
        Me.TxtSqlPassword.DataBaseValue = CType("", Object)
        Me.TxtSqlPassword.Enabled = False
        Me.TxtSqlPassword.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSqlPassword.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSqlPassword.Location = New System.Drawing.Point(84, 107)
        Me.TxtSqlPassword.Name = "TxtSqlPassword"
        Me.TxtSqlPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtSqlPassword.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtSqlPassword.RelatedForm = Nothing
        Me.TxtSqlPassword.RelatedTable = Nothing
        Me.TxtSqlPassword.Size = New System.Drawing.Size(243, 20)
        Me.TxtSqlPassword.TabIndex = 9
        '
        'CmbSqlInstance
        '
        Me.CmbSqlInstance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSqlInstance.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSqlInstance.ContentType = Pribeza.WinForms.DbContentType.CharType
        Me.CmbSqlInstance.DataBaseField = Nothing
        Me.CmbSqlInstance.DataBaseValue = CType("", Object)
        Me.CmbSqlInstance.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbSqlInstance.FormattingEnabled = True
        Me.CmbSqlInstance.Location = New System.Drawing.Point(84, 54)
        Me.CmbSqlInstance.Name = "CmbSqlInstance"
        Me.CmbSqlInstance.RelatedForm = Nothing
        Me.CmbSqlInstance.Size = New System.Drawing.Size(182, 21)
        Me.CmbSqlInstance.TabIndex = 4
        '
        'TxtUsuario
        '
        Me.TxtUsuario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtUsuario.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUsuario.DataBaseField = Nothing
        Me.TxtUsuario.DataBaseValue = CType("", Object)
        Me.TxtUsuario.Enabled = False
        Me.TxtUsuario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtUsuario.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtUsuario.Location = New System.Drawing.Point(84, 81)
        Me.TxtUsuario.Name = "TxtUsuario"
        Me.TxtUsuario.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtUsuario.RelatedForm = Nothing
        Me.TxtUsuario.RelatedTable = Nothing
        Me.TxtUsuario.Size = New System.Drawing.Size(243, 20)
        Me.TxtUsuario.TabIndex = 7
        '
        'LblSqlPassword
        '
        Me.LblSqlPassword.AutoSize = True
        Me.LblSqlPassword.BackColor = System.Drawing.SystemColors.Control
        Me.LblSqlPassword.Enabled = False
        Me.LblSqlPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSqlPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSqlPassword.Location = New System.Drawing.Point(17, 111)
        Me.LblSqlPassword.Name = "LblSqlPassword"
        Me.LblSqlPassword.Size = New System.Drawing.Size(61, 13)
        Me.LblSqlPassword.TabIndex = 8
        Me.LblSqlPassword.Text = "Contraseña"
        Me.LblSqlPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUsuario
        '
        Me.LblUsuario.AutoSize = True
        Me.LblUsuario.BackColor = System.Drawing.SystemColors.Control
        Me.LblUsuario.Enabled = False
        Me.LblUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUsuario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUsuario.Location = New System.Drawing.Point(35, 85)
        Me.LblUsuario.Name = "LblUsuario"
        Me.LblUsuario.Size = New System.Drawing.Size(43, 13)
        Me.LblUsuario.TabIndex = 6
        Me.LblUsuario.Text = "Usuario"
        Me.LblUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchServers
        '
        Me.CmdSearchServers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSearchServers.Location = New System.Drawing.Point(272, 54)
        Me.CmdSearchServers.Name = "CmdSearchServers"
        Me.CmdSearchServers.Size = New System.Drawing.Size(55, 21)
        Me.CmdSearchServers.TabIndex = 5
        Me.CmdSearchServers.TabStop = False
        Me.CmdSearchServers.Text = "&Buscar"
        Me.MainToolTip.SetToolTip(Me.CmdSearchServers, "Busca servidores SQL en la red local." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Este proceso puede tardar unos minutos en completarse.")
        Me.CmdSearchServers.UseVisualStyleBackColor = True
        '
        'RbAuthSql
        '
        Me.RbAuthSql.AutoSize = True
        Me.RbAuthSql.Location = New System.Drawing.Point(159, 26)
        Me.RbAuthSql.Name = "RbAuthSql"
        Me.RbAuthSql.Size = New System.Drawing.Size(83, 17)
        Me.RbAuthSql.TabIndex = 2
        Me.RbAuthSql.Text = " SQL Server"
        Me.RbAuthSql.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Autenticación"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSql
        '
        Me.LblSql.AutoSize = True
        Me.LblSql.BackColor = System.Drawing.SystemColors.Control
        Me.LblSql.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSql.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSql.Location = New System.Drawing.Point(28, 62)
        Me.LblSql.Name = "LblSql"
        Me.LblSql.Size = New System.Drawing.Size(50, 13)
        Me.LblSql.TabIndex = 3
        Me.LblSql.Text = "Instancia" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LblSql.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RBAuthWindows
        '
        Me.RBAuthWindows.AutoSize = True
        Me.RBAuthWindows.Checked = True
        Me.RBAuthWindows.Location = New System.Drawing.Point(84, 26)
        Me.RBAuthWindows.Name = "RBAuthWindows"
        Me.RBAuthWindows.Size = New System.Drawing.Size(69, 17)
        Me.RBAuthWindows.TabIndex = 1
        Me.RBAuthWindows.TabStop = True
        Me.RBAuthWindows.Text = "Windows"
        Me.RBAuthWindows.UseVisualStyleBackColor = True
        '
        'GbLicenseServer
        '
        Me.GbLicenseServer.Controls.Add(Me.TxtLicenseServerPort)
        Me.GbLicenseServer.Controls.Add(Me.TxtLicenseServer)
        Me.GbLicenseServer.Controls.Add(Me.LblLicenseServerPort)
        Me.GbLicenseServer.Controls.Add(Me.LblLicenseServer)
        Me.GbLicenseServer.Location = New System.Drawing.Point(9, 156)
        Me.GbLicenseServer.Name = "GbLicenseServer"
        Me.GbLicenseServer.Size = New System.Drawing.Size(346, 53)
        Me.GbLicenseServer.TabIndex = 1
        Me.GbLicenseServer.TabStop = False
        Me.GbLicenseServer.Text = "Servidor de licencias"
        '
        'TxtLicenseServerPort
        '
        Me.TxtLicenseServerPort.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLicenseServerPort.DataBaseField = ""
        Me.TxtLicenseServerPort.DataBaseValue = CType(55442, Decimal)
        Me.TxtLicenseServerPort.Decimals = CType(0, Byte)
        Me.TxtLicenseServerPort.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLicenseServerPort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLicenseServerPort.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtLicenseServerPort.Location = New System.Drawing.Point(282, 24)
        Me.TxtLicenseServerPort.MaxRecommendedValue = CType(65535, Decimal)
        Me.TxtLicenseServerPort.Maxvalue = CType(65535, Decimal)
        Me.TxtLicenseServerPort.MinRecommendedValue = CType(0, Decimal)
        Me.TxtLicenseServerPort.MinValue = CType(1, Decimal)
        Me.TxtLicenseServerPort.Name = "TxtLicenseServerPort"
        Me.TxtLicenseServerPort.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtLicenseServerPort.Size = New System.Drawing.Size(45, 20)
        Me.TxtLicenseServerPort.TabIndex = 3
        Me.TxtLicenseServerPort.Text = "55.442"
        Me.TxtLicenseServerPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLicenseServerPort.Value = New Decimal(New Integer() {55442, 0, 0, 0})
        '
        'TxtLicenseServer
        '
        Me.TxtLicenseServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtLicenseServer.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLicenseServer.DataBaseField = Nothing
        Me.TxtLicenseServer.DataBaseValue = CType("", Object)
        Me.TxtLicenseServer.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtLicenseServer.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtLicenseServer.Location = New System.Drawing.Point(84, 24)
        Me.TxtLicenseServer.Name = "TxtLicenseServer"
        Me.TxtLicenseServer.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtLicenseServer.RelatedForm = Nothing
        Me.TxtLicenseServer.RelatedTable = Nothing
        Me.TxtLicenseServer.Size = New System.Drawing.Size(148, 20)
        Me.TxtLicenseServer.TabIndex = 1
        '
        'LblLicenseServerPort
        '
        Me.LblLicenseServerPort.AutoSize = True
        Me.LblLicenseServerPort.BackColor = System.Drawing.SystemColors.Control
        Me.LblLicenseServerPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenseServerPort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLicenseServerPort.Location = New System.Drawing.Point(238, 28)
        Me.LblLicenseServerPort.Name = "LblLicenseServerPort"
        Me.LblLicenseServerPort.Size = New System.Drawing.Size(38, 13)
        Me.LblLicenseServerPort.TabIndex = 2
        Me.LblLicenseServerPort.Text = "Puerto"
        Me.LblLicenseServerPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLicenseServer
        '
        Me.LblLicenseServer.AutoSize = True
        Me.LblLicenseServer.BackColor = System.Drawing.SystemColors.Control
        Me.LblLicenseServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenseServer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLicenseServer.Location = New System.Drawing.Point(13, 28)
        Me.LblLicenseServer.Name = "LblLicenseServer"
        Me.LblLicenseServer.Size = New System.Drawing.Size(65, 13)
        Me.LblLicenseServer.TabIndex = 0
        Me.LblLicenseServer.Text = "Nombre / IP"
        Me.LblLicenseServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CW_Page2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 221)
        Me.Controls.Add(Me.GbSqlServer)
        Me.Controls.Add(Me.GbLicenseServer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "CW_Page2"
        Me.Text = "CW_Page2"
        Me.GbSqlServer.ResumeLayout(False)
        Me.GbSqlServer.PerformLayout()
        Me.GbLicenseServer.ResumeLayout(False)
        Me.GbLicenseServer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblSql As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmbSqlInstance As Pribeza.WinForms.ComboBox
    Friend WithEvents TxtSqlPassword As Pribeza.WinForms.TextBox
    Friend WithEvents TxtUsuario As Pribeza.WinForms.TextBox
    Friend WithEvents LblSqlPassword As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblUsuario As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents RbAuthSql As System.Windows.Forms.RadioButton
    Friend WithEvents RBAuthWindows As System.Windows.Forms.RadioButton
    Friend WithEvents CmdSearchServers As System.Windows.Forms.Button
    Friend WithEvents GbLicenseServer As System.Windows.Forms.GroupBox
    Friend WithEvents GbSqlServer As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents TxtLicenseServer As Pribeza.WinForms.TextBox
    Friend WithEvents TxtLicenseServerPort As Pribeza.WinForms.NumericTextBox
    Friend WithEvents LblLicenseServerPort As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblLicenseServer As FENLEREN.Windows.BaseControls.Label
End Class
End Namespace
