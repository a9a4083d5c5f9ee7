Namespace Devices.WIA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgProfiles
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
        Me.LstProfiles = New System.Windows.Forms.ListBox()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.CmdNewProfile = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LstProfiles
        '
        Me.LstProfiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstProfiles.FormattingEnabled = True
        Me.LstProfiles.Location = New System.Drawing.Point(12, 12)
        Me.LstProfiles.Name = "LstProfiles"
        Me.LstProfiles.Size = New System.Drawing.Size(212, 225)
        Me.LstProfiles.Sorted = True
        Me.LstProfiles.TabIndex = 0
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(160, 250)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(64, 23)
        Me.CmdCancel.TabIndex = 1
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Enabled = False
        Me.CmdAccept.Location = New System.Drawing.Point(90, 250)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(64, 23)
        Me.CmdAccept.TabIndex = 1
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'CmdNewProfile
        '
        Me.CmdNewProfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdNewProfile.Location = New System.Drawing.Point(12, 250)
        Me.CmdNewProfile.Name = "CmdNewProfile"
        Me.CmdNewProfile.Size = New System.Drawing.Size(64, 23)
        Me.CmdNewProfile.TabIndex = 1
        Me.CmdNewProfile.Text = "Nuevo"
        Me.CmdNewProfile.UseVisualStyleBackColor = True
        '
        'DlgProfiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 285)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdNewProfile)
        Me.Controls.Add(Me.CmdAccept)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.LstProfiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "DlgProfiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perfiles Disponibles"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LstProfiles As System.Windows.Forms.ListBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents CmdNewProfile As System.Windows.Forms.Button
End Class
End Namespace
