Namespace Movimientos.TPV
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCodigoErroneo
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
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTexto = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdAceptar = New FENLEREN.Windows.BaseControls.Label()
        Me.PnMarcoRojo = New System.Windows.Forms.Panel()
        Me.PnMarcoGris = New System.Windows.Forms.Panel()
        Me.PnMarcoRojo.SuspendLayout()
        Me.PnMarcoGris.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitulo
        '
        Me.LblTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.Color.DarkRed
        Me.LblTitulo.Location = New System.Drawing.Point(5, 6)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(418, 37)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "¡Código Incorrecto!"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTexto
        '
        Me.LblTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTexto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTexto.Location = New System.Drawing.Point(5, 39)
        Me.LblTexto.Name = "LblTexto"
        Me.LblTexto.Size = New System.Drawing.Size(418, 109)
        Me.LblTexto.TabIndex = 1
        Me.LblTexto.Text = "El código de artículo o código de barras introducido no se corresponde con ningún" & _
            " artículo en su base de datos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta ventana impide " & _
            "que siga introduciendo códigos adicionales sin darse cuenta."
        Me.LblTexto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CmdAceptar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.ForeColor = System.Drawing.Color.DarkGreen
        Me.CmdAceptar.Location = New System.Drawing.Point(118, 161)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(193, 37)
        Me.CmdAceptar.TabIndex = 0
        Me.CmdAceptar.Text = "ACEPTAR (ESC)"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnMarcoRojo
        '
        Me.PnMarcoRojo.BackColor = System.Drawing.Color.Red
        Me.PnMarcoRojo.Controls.Add(Me.PnMarcoGris)
        Me.PnMarcoRojo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnMarcoRojo.Location = New System.Drawing.Point(0, 0)
        Me.PnMarcoRojo.Name = "PnMarcoRojo"
        Me.PnMarcoRojo.Size = New System.Drawing.Size(442, 219)
        Me.PnMarcoRojo.TabIndex = 2
        '
        'PnMarcoGris
        '
        Me.PnMarcoGris.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnMarcoGris.BackColor = System.Drawing.SystemColors.Control
        Me.PnMarcoGris.Controls.Add(Me.LblTitulo)
        Me.PnMarcoGris.Controls.Add(Me.CmdAceptar)
        Me.PnMarcoGris.Controls.Add(Me.LblTexto)
        Me.PnMarcoGris.Location = New System.Drawing.Point(7, 7)
        Me.PnMarcoGris.Name = "PnMarcoGris"
        Me.PnMarcoGris.Size = New System.Drawing.Size(428, 205)
        Me.PnMarcoGris.TabIndex = 0
        '
        'DlgCodigoErroneo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 219)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnMarcoRojo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCodigoErroneo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Código incorrecto"
        Me.PnMarcoRojo.ResumeLayout(False)
        Me.PnMarcoGris.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitulo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents LblTexto As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents CmdAceptar As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents PnMarcoRojo As System.Windows.Forms.Panel
    Friend WithEvents PnMarcoGris As System.Windows.Forms.Panel
End Class
End Namespace
