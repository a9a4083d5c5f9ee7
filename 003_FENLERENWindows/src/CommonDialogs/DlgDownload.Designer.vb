Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDownload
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
        Me.PgbInfo = New System.Windows.Forms.ProgressBar()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PgbInfo
        '
        Me.PgbInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgbInfo.Location = New System.Drawing.Point(12, 28)
        Me.PgbInfo.Name = "PgbInfo"
        Me.PgbInfo.Size = New System.Drawing.Size(358, 23)
        Me.PgbInfo.TabIndex = 0
        '
        'LblInfo
        '
        Me.LblInfo.AutoSize = True
        Me.LblInfo.Location = New System.Drawing.Point(12, 9)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(189, 13)
        Me.LblInfo.TabIndex = 1
        Me.LblInfo.Text = "Descargando archivo de actualización"
        '
        'DlgDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 63)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblInfo)
        Me.Controls.Add(Me.PgbInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DlgDownload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Progreso de descarga"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PgbInfo As System.Windows.Forms.ProgressBar
    Friend WithEvents LblInfo As System.Windows.Forms.Label
End Class
End Namespace
