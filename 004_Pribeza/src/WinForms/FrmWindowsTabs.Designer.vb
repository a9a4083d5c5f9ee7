Namespace WinForms
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Class FrmWindowsTabs
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()>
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
        <System.Diagnostics.DebuggerStepThrough()>
        Private Sub InitializeComponent()
            Me.TabControl = New Pribeza.WinForms.TabWindows()
            Me.SuspendLayout()
            '
            'TabControl
            '
            Me.TabControl.BackColor = System.Drawing.SystemColors.Control
            Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TabControl.Location = New System.Drawing.Point(0, 0)
            Me.TabControl.Name = "TabControl"
            Me.TabControl.SelectedIndex = 0
            Me.TabControl.Size = New System.Drawing.Size(284, 261)
            Me.TabControl.TabIndex = 0
            Me.TabControl.TabMaxWidth = CType(200UI, UInteger)
            Me.TabControl.TabMinWidth = CType(60UI, UInteger)
            Me.TabControl.Text = "TabWindows1"
            '
            'FrmWindowsTabs
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(284, 261)
            Me.Controls.Add(Me.TabControl)
            Me.Name = "FrmWindowsTabs"
            Me.Text = "FrmWindowsTabs"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents TabControl As TabWindows
    End Class
End Namespace
