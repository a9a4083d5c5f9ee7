Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCuentaBanco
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
        Me.TxtBanco = New Pribeza.WinForms.TextBox()
        Me.LblBanco = New Pribeza.WinForms.Label()
        Me.TxtSucursal = New Pribeza.WinForms.TextBox()
        Me.LblSucursal = New Pribeza.WinForms.Label()
        Me.TxtDC = New Pribeza.WinForms.TextBox()
        Me.LblDC = New Pribeza.WinForms.Label()
        Me.TxtCuenta = New Pribeza.WinForms.TextBox()
        Me.LblCuenta = New Pribeza.WinForms.Label()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtBanco
        '
        Me.TxtBanco.AutoFill = True
        Me.TxtBanco.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBanco.DataBaseField = Nothing
        Me.TxtBanco.DataBaseValue = ""
        Me.TxtBanco.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtBanco.IsRequired = True
        Me.TxtBanco.Location = New System.Drawing.Point(15, 25)
        Me.TxtBanco.MaxLength = 4
        Me.TxtBanco.Name = "TxtBanco"
        Me.TxtBanco.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtBanco.RelatedForm = Nothing
        Me.TxtBanco.RelatedTable = Nothing
        Me.TxtBanco.Size = New System.Drawing.Size(67, 20)
        Me.TxtBanco.TabIndex = 1
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.Location = New System.Drawing.Point(12, 9)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(38, 13)
        Me.LblBanco.TabIndex = 0
        Me.LblBanco.Text = "Banco"
        '
        'TxtSucursal
        '
        Me.TxtSucursal.AutoFill = True
        Me.TxtSucursal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSucursal.DataBaseField = Nothing
        Me.TxtSucursal.DataBaseValue = ""
        Me.TxtSucursal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSucursal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSucursal.IsRequired = True
        Me.TxtSucursal.Location = New System.Drawing.Point(88, 25)
        Me.TxtSucursal.MaxLength = 4
        Me.TxtSucursal.Name = "TxtSucursal"
        Me.TxtSucursal.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtSucursal.RelatedForm = Nothing
        Me.TxtSucursal.RelatedTable = Nothing
        Me.TxtSucursal.Size = New System.Drawing.Size(67, 20)
        Me.TxtSucursal.TabIndex = 3
        '
        'LblSucursal
        '
        Me.LblSucursal.AutoSize = True
        Me.LblSucursal.Location = New System.Drawing.Point(85, 9)
        Me.LblSucursal.Name = "LblSucursal"
        Me.LblSucursal.Size = New System.Drawing.Size(48, 13)
        Me.LblSucursal.TabIndex = 2
        Me.LblSucursal.Text = "Sucursal"
        '
        'TxtDC
        '
        Me.TxtDC.AutoFill = True
        Me.TxtDC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDC.DataBaseField = Nothing
        Me.TxtDC.DataBaseValue = ""
        Me.TxtDC.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDC.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDC.Location = New System.Drawing.Point(161, 25)
        Me.TxtDC.MaxLength = 2
        Me.TxtDC.Name = "TxtDC"
        Me.TxtDC.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtDC.RelatedForm = Nothing
        Me.TxtDC.RelatedTable = Nothing
        Me.TxtDC.Size = New System.Drawing.Size(36, 20)
        Me.TxtDC.TabIndex = 5
        '
        'LblDC
        '
        Me.LblDC.AutoSize = True
        Me.LblDC.Location = New System.Drawing.Point(158, 9)
        Me.LblDC.Name = "LblDC"
        Me.LblDC.Size = New System.Drawing.Size(28, 13)
        Me.LblDC.TabIndex = 4
        Me.LblDC.Text = "D.C."
        '
        'TxtCuenta
        '
        Me.TxtCuenta.AutoFill = True
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.IsRequired = True
        Me.TxtCuenta.Location = New System.Drawing.Point(203, 25)
        Me.TxtCuenta.MaxLength = 10
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCuenta.RelatedForm = Nothing
        Me.TxtCuenta.RelatedTable = Nothing
        Me.TxtCuenta.Size = New System.Drawing.Size(177, 20)
        Me.TxtCuenta.TabIndex = 7
        '
        'LblCuenta
        '
        Me.LblCuenta.AutoSize = True
        Me.LblCuenta.Location = New System.Drawing.Point(200, 9)
        Me.LblCuenta.Name = "LblCuenta"
        Me.LblCuenta.Size = New System.Drawing.Size(41, 13)
        Me.LblCuenta.TabIndex = 6
        Me.LblCuenta.Text = "Cuenta"
        '
        'CmdCancelar
        '
        Me.CmdCancelar.CausesValidation = False
        Me.CmdCancelar.Location = New System.Drawing.Point(305, 51)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancelar.TabIndex = 9
        Me.CmdCancelar.Text = "Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(224, 51)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(75, 23)
        Me.CmdAceptar.TabIndex = 8
        Me.CmdAceptar.Text = "Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'DlgCuentaBanco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 85)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.LblCuenta)
        Me.Controls.Add(Me.LblDC)
        Me.Controls.Add(Me.LblSucursal)
        Me.Controls.Add(Me.LblBanco)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Controls.Add(Me.TxtDC)
        Me.Controls.Add(Me.TxtSucursal)
        Me.Controls.Add(Me.TxtBanco)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgCuentaBanco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cuenta Bancaria"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtBanco As Pribeza.WinForms.TextBox
    Friend WithEvents LblBanco As Pribeza.WinForms.Label
    Friend WithEvents TxtSucursal As Pribeza.WinForms.TextBox
    Friend WithEvents LblSucursal As Pribeza.WinForms.Label
    Friend WithEvents TxtDC As Pribeza.WinForms.TextBox
    Friend WithEvents LblDC As Pribeza.WinForms.Label
    Friend WithEvents TxtCuenta As Pribeza.WinForms.TextBox
    Friend WithEvents LblCuenta As Pribeza.WinForms.Label
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
End Class
End Namespace
