Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgChangePassword
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Me.LblActual = New System.Windows.Forms.Label()
        Me.TxtActual = New System.Windows.Forms.TextBox()
        Me.LblNueva = New System.Windows.Forms.Label()
        Me.TxtNueva = New System.Windows.Forms.TextBox()
        Me.LblConfirmar = New System.Windows.Forms.Label()
        Me.TxtConfirmar = New System.Windows.Forms.TextBox()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.CmdCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblActual
        '
        Me.LblActual.AutoSize = True
        Me.LblActual.Location = New System.Drawing.Point(12, 18)
        Me.LblActual.Name = "LblActual"
        Me.LblActual.Size = New System.Drawing.Size(98, 13)
        Me.LblActual.TabIndex = 0
        Me.LblActual.Text = "Contraseña actual:"
        '
        'TxtActual
        '
        Me.TxtActual.Location = New System.Drawing.Point(140, 15)
        Me.TxtActual.MaxLength = 50
        Me.TxtActual.Name = "TxtActual"
        Me.TxtActual.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtActual.Size = New System.Drawing.Size(180, 20)
        Me.TxtActual.TabIndex = 1
        '
        'LblNueva
        '
        Me.LblNueva.AutoSize = True
        Me.LblNueva.Location = New System.Drawing.Point(12, 48)
        Me.LblNueva.Name = "LblNueva"
        Me.LblNueva.Size = New System.Drawing.Size(96, 13)
        Me.LblNueva.TabIndex = 2
        Me.LblNueva.Text = "Nueva contraseña:"
        '
        'TxtNueva
        '
        Me.TxtNueva.Location = New System.Drawing.Point(140, 45)
        Me.TxtNueva.MaxLength = 50
        Me.TxtNueva.Name = "TxtNueva"
        Me.TxtNueva.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNueva.Size = New System.Drawing.Size(180, 20)
        Me.TxtNueva.TabIndex = 3
        '
        'LblConfirmar
        '
        Me.LblConfirmar.AutoSize = True
        Me.LblConfirmar.Location = New System.Drawing.Point(12, 78)
        Me.LblConfirmar.Name = "LblConfirmar"
        Me.LblConfirmar.Size = New System.Drawing.Size(122, 13)
        Me.LblConfirmar.TabIndex = 4
        Me.LblConfirmar.Text = "Confirmar contraseña:"
        '
        'TxtConfirmar
        '
        Me.TxtConfirmar.Location = New System.Drawing.Point(140, 75)
        Me.TxtConfirmar.MaxLength = 50
        Me.TxtConfirmar.Name = "TxtConfirmar"
        Me.TxtConfirmar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtConfirmar.Size = New System.Drawing.Size(180, 20)
        Me.TxtConfirmar.TabIndex = 5
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Location = New System.Drawing.Point(164, 112)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(75, 23)
        Me.CmdAceptar.TabIndex = 6
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.UseVisualStyleBackColor = True
        '
        'CmdCancelar
        '
        Me.CmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancelar.Location = New System.Drawing.Point(245, 112)
        Me.CmdCancelar.Name = "CmdCancelar"
        Me.CmdCancelar.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancelar.TabIndex = 7
        Me.CmdCancelar.Text = "&Cancelar"
        Me.CmdCancelar.UseVisualStyleBackColor = True
        '
        'DlgChangePassword
        '
        Me.AcceptButton = Me.CmdAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdCancelar
        Me.ClientSize = New System.Drawing.Size(334, 147)
        Me.Controls.Add(Me.CmdCancelar)
        Me.Controls.Add(Me.CmdAceptar)
        Me.Controls.Add(Me.TxtConfirmar)
        Me.Controls.Add(Me.LblConfirmar)
        Me.Controls.Add(Me.TxtNueva)
        Me.Controls.Add(Me.LblNueva)
        Me.Controls.Add(Me.TxtActual)
        Me.Controls.Add(Me.LblActual)
        Me.Name = "DlgChangePassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cambiar contraseña"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblActual As System.Windows.Forms.Label
    Friend WithEvents TxtActual As System.Windows.Forms.TextBox
    Friend WithEvents LblNueva As System.Windows.Forms.Label
    Friend WithEvents TxtNueva As System.Windows.Forms.TextBox
    Friend WithEvents LblConfirmar As System.Windows.Forms.Label
    Friend WithEvents TxtConfirmar As System.Windows.Forms.TextBox
    Friend WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents CmdCancelar As System.Windows.Forms.Button
End Class
End Namespace
