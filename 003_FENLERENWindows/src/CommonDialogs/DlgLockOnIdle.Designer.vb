Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLockOnIdle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgLockOnIdle))
        Me.TxtPassword = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTítulo = New System.Windows.Forms.Label()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.CmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TxtPassword
        '
        Me.TxtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPassword.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPassword.DataBaseField = Nothing
        Me.TxtPassword.DataBaseValue = ""
        Me.TxtPassword.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPassword.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPassword.Location = New System.Drawing.Point(12, 98)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPassword.RelatedForm = Nothing
        Me.TxtPassword.RelatedTable = Nothing
        Me.TxtPassword.Size = New System.Drawing.Size(733, 20)
        Me.TxtPassword.TabIndex = 1
        Me.TxtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTítulo
        '
        Me.LblTítulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTítulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTítulo.Location = New System.Drawing.Point(12, 9)
        Me.LblTítulo.Name = "LblTítulo"
        Me.LblTítulo.Size = New System.Drawing.Size(733, 86)
        Me.LblTítulo.TabIndex = 0
        Me.LblTítulo.Text = resources.GetString("LblTítulo.Text")
        Me.LblTítulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(670, 138)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.CmdAccept.TabIndex = 2
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'CmdClose
        '
        Me.CmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdClose.Location = New System.Drawing.Point(12, 138)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.Size = New System.Drawing.Size(119, 23)
        Me.CmdClose.TabIndex = 3
        Me.CmdClose.Text = "Cerrar aplicación"
        Me.CmdClose.UseVisualStyleBackColor = True
        '
        'DlgLockOnIdle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 173)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.LblTítulo)
        Me.Controls.Add(Me.TxtPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgLockOnIdle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desbloquear aplicación"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TxtPassword As BaseControls.TextBox
    Friend WithEvents LblTítulo As System.Windows.Forms.Label
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents CmdClose As System.Windows.Forms.Button
End Class
End Namespace
