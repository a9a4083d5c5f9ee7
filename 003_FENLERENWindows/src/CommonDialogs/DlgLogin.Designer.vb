Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLogin
    Inherits Pribeza.Language.LanguageForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgLogin))
        Me.LblConfiguracion = New Pribeza.WinForms.Label()
        Me.CmbConfig = New Pribeza.WinForms.ComboBox()
        Me.TXTNomUsu = New Pribeza.WinForms.TextBox()
        Me.TXTPass = New Pribeza.WinForms.TextBox()
        Me.LblNombreUsuario = New Pribeza.WinForms.Label()
        Me.LblPassword = New Pribeza.WinForms.Label()
        Me.BtnAceptar = New System.Windows.Forms.Button()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.ChkRememberPassword = New System.Windows.Forms.CheckBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ChkAutoconectar = New System.Windows.Forms.CheckBox()
        Me.MnuOpciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuNuevaConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEditaConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuImportConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExportConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRemoveConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuLockConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnOpciones = New System.Windows.Forms.Button()
        Me.LblNombreProducto = New Pribeza.WinForms.Label()
        Me.LblVersion = New Pribeza.WinForms.Label()
        Me.ChkAdvanced = New System.Windows.Forms.CheckBox()
        Me.LblLicenciaLocal = New Pribeza.WinForms.Label()
        Me.MnuOpciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblConfiguracion
        '
        Me.LblConfiguracion.AutoSize = True
        Me.LblConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.LblConfiguracion.ForeColor = System.Drawing.Color.Black
        Me.LblConfiguracion.Location = New System.Drawing.Point(64, 335)
        Me.LblConfiguracion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblConfiguracion.Name = "LblConfiguracion"
        Me.LblConfiguracion.Size = New System.Drawing.Size(58, 16)
        Me.LblConfiguracion.TabIndex = 2
        Me.LblConfiguracion.Text = "Servidor"
        Me.LblConfiguracion.Visible = False
        '
        'CmbConfig
        '
        Me.CmbConfig.BackColor = System.Drawing.SystemColors.Window
        Me.CmbConfig.ContentType = Pribeza.WinForms.DbContentType.None
        Me.CmbConfig.DataBaseField = Nothing
        Me.CmbConfig.DataBaseValue = ""
        Me.CmbConfig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbConfig.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbConfig.FormattingEnabled = True
        Me.CmbConfig.Location = New System.Drawing.Point(133, 330)
        Me.CmbConfig.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbConfig.Name = "CmbConfig"
        Me.CmbConfig.RelatedForm = Nothing
        Me.CmbConfig.Size = New System.Drawing.Size(213, 24)
        Me.CmbConfig.Sorted = True
        Me.CmbConfig.TabIndex = 3
        Me.CmbConfig.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbConfig, "Nombre de configuración con la que se conectarse al servidor de datos")
        Me.CmbConfig.Visible = False
        '
        'TXTNomUsu
        '
        Me.TXTNomUsu.BackColor = System.Drawing.SystemColors.Window
        Me.TXTNomUsu.DataBaseField = Nothing
        Me.TXTNomUsu.DataBaseValue = ""
        Me.TXTNomUsu.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TXTNomUsu.FocusedBackColor = System.Drawing.Color.Azure
        Me.TXTNomUsu.Location = New System.Drawing.Point(133, 363)
        Me.TXTNomUsu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TXTNomUsu.MaxLength = 40
        Me.TXTNomUsu.Name = "TXTNomUsu"
        Me.TXTNomUsu.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TXTNomUsu.RelatedForm = Nothing
        Me.TXTNomUsu.RelatedTable = Nothing
        Me.TXTNomUsu.Size = New System.Drawing.Size(253, 22)
        Me.TXTNomUsu.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TXTNomUsu, "Nombre de usuario para conectarse al servidor de datos")
        '
        'TXTPass
        '
        Me.TXTPass.BackColor = System.Drawing.SystemColors.Window
        Me.TXTPass.DataBaseField = Nothing
        Me.TXTPass.DataBaseValue = ""
        Me.TXTPass.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TXTPass.FocusedBackColor = System.Drawing.Color.Azure
        Me.TXTPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPass.Location = New System.Drawing.Point(133, 395)
        Me.TXTPass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TXTPass.MaxLength = 20
        Me.TXTPass.Name = "TXTPass"
        Me.TXTPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXTPass.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TXTPass.RelatedForm = Nothing
        Me.TXTPass.RelatedTable = Nothing
        Me.TXTPass.Size = New System.Drawing.Size(253, 20)
        Me.TXTPass.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TXTPass, "Contraseña asociada al nombre de usuario")
        '
        'LblNombreUsuario
        '
        Me.LblNombreUsuario.AutoSize = True
        Me.LblNombreUsuario.BackColor = System.Drawing.Color.Transparent
        Me.LblNombreUsuario.ForeColor = System.Drawing.Color.Black
        Me.LblNombreUsuario.Location = New System.Drawing.Point(68, 368)
        Me.LblNombreUsuario.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreUsuario.Name = "LblNombreUsuario"
        Me.LblNombreUsuario.Size = New System.Drawing.Size(54, 16)
        Me.LblNombreUsuario.TabIndex = 5
        Me.LblNombreUsuario.Text = "Usuario"
        '
        'LblPassword
        '
        Me.LblPassword.AutoSize = True
        Me.LblPassword.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword.ForeColor = System.Drawing.Color.Black
        Me.LblPassword.Location = New System.Drawing.Point(44, 401)
        Me.LblPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(76, 16)
        Me.LblPassword.TabIndex = 7
        Me.LblPassword.Text = "Contraseña"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(133, 427)
        Me.BtnAceptar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(100, 31)
        Me.BtnAceptar.TabIndex = 9
        Me.BtnAceptar.Text = "Aceptar"
        Me.MainToolTip.SetToolTip(Me.BtnAceptar, "Conecta con el servidor de datos usando el usuario y contraseña proporcionados.")
        Me.BtnAceptar.UseVisualStyleBackColor = True
        '
        'BtnCancelar
        '
        Me.BtnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancelar.Location = New System.Drawing.Point(240, 427)
        Me.BtnCancelar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(100, 31)
        Me.BtnCancelar.TabIndex = 10
        Me.BtnCancelar.Text = "Cancelar"
        Me.MainToolTip.SetToolTip(Me.BtnCancelar, "Cancela y cierra la aplicación")
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'ChkRememberPassword
        '
        Me.ChkRememberPassword.AutoSize = True
        Me.ChkRememberPassword.BackColor = System.Drawing.Color.Transparent
        Me.ChkRememberPassword.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ChkRememberPassword.Location = New System.Drawing.Point(420, 401)
        Me.ChkRememberPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkRememberPassword.Name = "ChkRememberPassword"
        Me.ChkRememberPassword.Size = New System.Drawing.Size(155, 20)
        Me.ChkRememberPassword.TabIndex = 13
        Me.ChkRememberPassword.Text = "&Recordar Contraseña"
        Me.MainToolTip.SetToolTip(Me.ChkRememberPassword, "Si marca esta casilla no tendrá que escribir la contraseña la próxima vez que inic" & _
        "ie la aplicación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por favor, tenga en cuenta que esto reducirá la segurida" & _
        "d de acceso a los datos de su empresa.")
        Me.ChkRememberPassword.UseVisualStyleBackColor = False
        Me.ChkRememberPassword.Visible = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "Butano.chm"
        '
        'ChkAutoconectar
        '
        Me.ChkAutoconectar.AutoSize = True
        Me.ChkAutoconectar.BackColor = System.Drawing.Color.Transparent
        Me.ChkAutoconectar.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ChkAutoconectar.Location = New System.Drawing.Point(420, 363)
        Me.ChkAutoconectar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkAutoconectar.Name = "ChkAutoconectar"
        Me.ChkAutoconectar.Size = New System.Drawing.Size(153, 20)
        Me.ChkAutoconectar.TabIndex = 12
        Me.ChkAutoconectar.Text = "&Autoconectar al inicio"
        Me.MainToolTip.SetToolTip(Me.ChkAutoconectar, resources.GetString("ChkAutoconectar.ToolTip"))
        Me.ChkAutoconectar.UseVisualStyleBackColor = False
        Me.ChkAutoconectar.Visible = False
        '
        'MnuOpciones
        '
        Me.MnuOpciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNuevaConfig, Me.MnuEditaConfig, Me.MnuSeparator2, Me.MnuImportConfig, Me.MnuExportConfig, Me.MnuSeparator1, Me.MnuRemoveConfig, Me.ToolStripMenuItem1, Me.MnuLockConfig})
        Me.MnuOpciones.Name = "MnuOpciones"
        Me.MnuOpciones.Size = New System.Drawing.Size(256, 154)
        '
        'MnuNuevaConfig
        '
        Me.MnuNuevaConfig.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit_Add
        Me.MnuNuevaConfig.Name = "MnuNuevaConfig"
        Me.MnuNuevaConfig.Size = New System.Drawing.Size(255, 22)
        Me.MnuNuevaConfig.Text = "Nueva Configuración"
        '
        'MnuEditaConfig
        '
        Me.MnuEditaConfig.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit
        Me.MnuEditaConfig.Name = "MnuEditaConfig"
        Me.MnuEditaConfig.Size = New System.Drawing.Size(255, 22)
        Me.MnuEditaConfig.Text = "Editar Configuración"
        '
        'MnuSeparator2
        '
        Me.MnuSeparator2.Name = "MnuSeparator2"
        Me.MnuSeparator2.Size = New System.Drawing.Size(252, 6)
        '
        'MnuImportConfig
        '
        Me.MnuImportConfig.Image = Global.FENLEREN.Windows.My.Resources.Resources.OpenFile_Small
        Me.MnuImportConfig.Name = "MnuImportConfig"
        Me.MnuImportConfig.Size = New System.Drawing.Size(255, 22)
        Me.MnuImportConfig.Text = "Importar Configuración"
        '
        'MnuExportConfig
        '
        Me.MnuExportConfig.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save_as
        Me.MnuExportConfig.Name = "MnuExportConfig"
        Me.MnuExportConfig.Size = New System.Drawing.Size(255, 22)
        Me.MnuExportConfig.Text = "Exportar Configuración"
        '
        'MnuSeparator1
        '
        Me.MnuSeparator1.Name = "MnuSeparator1"
        Me.MnuSeparator1.Size = New System.Drawing.Size(252, 6)
        '
        'MnuRemoveConfig
        '
        Me.MnuRemoveConfig.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.MnuRemoveConfig.Name = "MnuRemoveConfig"
        Me.MnuRemoveConfig.Size = New System.Drawing.Size(255, 22)
        Me.MnuRemoveConfig.Text = "Borrar Configuración"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(252, 6)
        '
        'MnuLockConfig
        '
        Me.MnuLockConfig.Image = Global.FENLEREN.Windows.My.Resources.Resources.Lock
        Me.MnuLockConfig.Name = "MnuLockConfig"
        Me.MnuLockConfig.Size = New System.Drawing.Size(255, 22)
        Me.MnuLockConfig.Text = "Bloqueo automático de aplicación"
        '
        'BtnOpciones
        '
        Me.BtnOpciones.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.wizard
        Me.BtnOpciones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOpciones.Location = New System.Drawing.Point(356, 329)
        Me.BtnOpciones.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOpciones.Name = "BtnOpciones"
        Me.BtnOpciones.Size = New System.Drawing.Size(32, 28)
        Me.BtnOpciones.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.BtnOpciones, "Editar la configuración de servidor")
        Me.BtnOpciones.UseVisualStyleBackColor = True
        Me.BtnOpciones.Visible = False
        '
        'LblNombreProducto
        '
        Me.LblNombreProducto.AutoSize = True
        Me.LblNombreProducto.BackColor = System.Drawing.Color.Transparent
        Me.LblNombreProducto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreProducto.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LblNombreProducto.Location = New System.Drawing.Point(16, 11)
        Me.LblNombreProducto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreProducto.Name = "LblNombreProducto"
        Me.LblNombreProducto.Size = New System.Drawing.Size(165, 17)
        Me.LblNombreProducto.TabIndex = 0
        Me.LblNombreProducto.Text = "Nombre de aplicación"
        Me.LblNombreProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.BackColor = System.Drawing.Color.Transparent
        Me.LblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersion.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LblVersion.Location = New System.Drawing.Point(16, 34)
        Me.LblVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(117, 15)
        Me.LblVersion.TabIndex = 1
        Me.LblVersion.Text = "Versión del software"
        Me.LblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkAdvanced
        '
        Me.ChkAdvanced.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkAdvanced.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ChkAdvanced.Image = CType(resources.GetObject("ChkAdvanced.Image"), System.Drawing.Image)
        Me.ChkAdvanced.Location = New System.Drawing.Point(348, 427)
        Me.ChkAdvanced.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ChkAdvanced.Name = "ChkAdvanced"
        Me.ChkAdvanced.Size = New System.Drawing.Size(40, 31)
        Me.ChkAdvanced.TabIndex = 11
        Me.ChkAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.MainToolTip.SetToolTip(Me.ChkAdvanced, "Mostrar / Ocultar la configuración avanzada.")
        Me.ChkAdvanced.UseVisualStyleBackColor = True
        '
        'LblLicenciaLocal
        '
        Me.LblLicenciaLocal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblLicenciaLocal.AutoSize = True
        Me.LblLicenciaLocal.BackColor = System.Drawing.Color.Transparent
        Me.LblLicenciaLocal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblLicenciaLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLicenciaLocal.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LblLicenciaLocal.Location = New System.Drawing.Point(701, 463)
        Me.LblLicenciaLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLicenciaLocal.Name = "LblLicenciaLocal"
        Me.LblLicenciaLocal.Size = New System.Drawing.Size(262, 15)
        Me.LblLicenciaLocal.TabIndex = 1
        Me.LblLicenciaLocal.Text = "Instalar una licencia de aplicación local"
        Me.LblLicenciaLocal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MainToolTip.SetToolTip(Me.LblLicenciaLocal, resources.GetString("LblLicenciaLocal.ToolTip"))
        Me.LblLicenciaLocal.Visible = False
        '
        'DlgLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.FENLEREN.Windows.My.Resources.Resources.PribezaSoft
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1067, 492)
        Me.Controls.Add(Me.LblConfiguracion)
        Me.Controls.Add(Me.CmbConfig)
        Me.Controls.Add(Me.BtnOpciones)
        Me.Controls.Add(Me.ChkAdvanced)
        Me.Controls.Add(Me.ChkAutoconectar)
        Me.Controls.Add(Me.LblLicenciaLocal)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.ChkRememberPassword)
        Me.Controls.Add(Me.LblNombreProducto)
        Me.Controls.Add(Me.LblNombreUsuario)
        Me.Controls.Add(Me.BtnCancelar)
        Me.Controls.Add(Me.LblPassword)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.TXTPass)
        Me.Controls.Add(Me.TXTNomUsu)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpProvider1.SetHelpKeyword(Me, "Inicio de Sesion")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgLogin"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login de Usuario"
        Me.MnuOpciones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents MnuOpciones As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuNuevaConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuEditaConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuRemoveConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuImportConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuExportConfig As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents LblConfiguracion As Pribeza.WinForms.Label
    Public WithEvents CmbConfig As Pribeza.WinForms.ComboBox
    Public WithEvents TXTNomUsu As Pribeza.WinForms.TextBox
    Public WithEvents TXTPass As Pribeza.WinForms.TextBox
    Public WithEvents LblNombreUsuario As Pribeza.WinForms.Label
    Public WithEvents LblPassword As Pribeza.WinForms.Label
    Public WithEvents BtnAceptar As System.Windows.Forms.Button
    Public WithEvents BtnCancelar As System.Windows.Forms.Button
    Public WithEvents ChkRememberPassword As System.Windows.Forms.CheckBox
    Public WithEvents BtnOpciones As System.Windows.Forms.Button
    Public WithEvents ChkAutoconectar As System.Windows.Forms.CheckBox
    Public WithEvents LblNombreProducto As Pribeza.WinForms.Label
    Public WithEvents LblVersion As Pribeza.WinForms.Label
    Public WithEvents ChkAdvanced As System.Windows.Forms.CheckBox
    Public WithEvents LblLicenciaLocal As Pribeza.WinForms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuLockConfig As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
