Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgUnhandledException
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

    'NOTE: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgUnhandledException))
        Me.LblInforma = New System.Windows.Forms.Label()
        Me.PbCatapum = New System.Windows.Forms.PictureBox()
        Me.CmdCerrar = New System.Windows.Forms.Button()
        Me.CmdEnviar = New System.Windows.Forms.Button()
        Me.CmdDetalles = New System.Windows.Forms.Button()
        Me.TxtDetalles = New System.Windows.Forms.TextBox()
        Me.GbDetalles = New System.Windows.Forms.GroupBox()
        CType(Me.PbCatapum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbDetalles.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblInforma
        '
        Me.LblInforma.AutoSize = True
        Me.LblInforma.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInforma.Location = New System.Drawing.Point(116, 12)
        Me.LblInforma.Name = "LblInforma"
        Me.LblInforma.Size = New System.Drawing.Size(644, 100)
        Me.LblInforma.TabIndex = 0
        Me.LblInforma.Text = resources.GetString("LblInforma.Text")
        '
        'PbCatapum
        '
        Me.PbCatapum.Image = CType(resources.GetObject("PbCatapum.Image"), System.Drawing.Image)
        Me.PbCatapum.Location = New System.Drawing.Point(12, 12)
        Me.PbCatapum.Name = "PbCatapum"
        Me.PbCatapum.Size = New System.Drawing.Size(98, 100)
        Me.PbCatapum.TabIndex = 1
        Me.PbCatapum.TabStop = False
        '
        'CmdCerrar
        '
        Me.CmdCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerrar.Location = New System.Drawing.Point(659, 127)
        Me.CmdCerrar.Name = "CmdCerrar"
        Me.CmdCerrar.Size = New System.Drawing.Size(113, 29)
        Me.CmdCerrar.TabIndex = 3
        Me.CmdCerrar.Text = "&Cerrar"
        Me.CmdCerrar.UseVisualStyleBackColor = True
        '
        'CmdEnviar
        '
        Me.CmdEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEnviar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEnviar.Location = New System.Drawing.Point(516, 127)
        Me.CmdEnviar.Name = "CmdEnviar"
        Me.CmdEnviar.Size = New System.Drawing.Size(137, 29)
        Me.CmdEnviar.TabIndex = 2
        Me.CmdEnviar.Text = "&Enviar Mensaje"
        Me.CmdEnviar.UseVisualStyleBackColor = True
        '
        'CmdDetalles
        '
        Me.CmdDetalles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDetalles.Location = New System.Drawing.Point(12, 127)
        Me.CmdDetalles.Name = "CmdDetalles"
        Me.CmdDetalles.Size = New System.Drawing.Size(98, 29)
        Me.CmdDetalles.TabIndex = 4
        Me.CmdDetalles.Text = "&Ver detalles"
        Me.CmdDetalles.UseVisualStyleBackColor = True
        '
        'TxtDetalles
        '
        Me.TxtDetalles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDetalles.Location = New System.Drawing.Point(6, 19)
        Me.TxtDetalles.Multiline = True
        Me.TxtDetalles.Name = "TxtDetalles"
        Me.TxtDetalles.ReadOnly = True
        Me.TxtDetalles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDetalles.Size = New System.Drawing.Size(748, 0)
        Me.TxtDetalles.TabIndex = 3
        Me.TxtDetalles.TabStop = False
        '
        'GbDetalles
        '
        Me.GbDetalles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbDetalles.Controls.Add(Me.TxtDetalles)
        Me.GbDetalles.Location = New System.Drawing.Point(12, 118)
        Me.GbDetalles.Name = "GbDetalles"
        Me.GbDetalles.Size = New System.Drawing.Size(760, 3)
        Me.GbDetalles.TabIndex = 1
        Me.GbDetalles.TabStop = False
        Me.GbDetalles.Text = "Detalles del mensaje de error"
        Me.GbDetalles.Visible = False
        '
        'DlgUnhandledException
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 168)
        Me.Controls.Add(Me.GbDetalles)
        Me.Controls.Add(Me.CmdDetalles)
        Me.Controls.Add(Me.CmdEnviar)
        Me.Controls.Add(Me.CmdCerrar)
        Me.Controls.Add(Me.PbCatapum)
        Me.Controls.Add(Me.LblInforma)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgUnhandledException"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error grave de aplicación"
        CType(Me.PbCatapum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbDetalles.ResumeLayout(False)
        Me.GbDetalles.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblInforma As System.Windows.Forms.Label
    Friend WithEvents PbCatapum As System.Windows.Forms.PictureBox
    Friend WithEvents CmdCerrar As System.Windows.Forms.Button
    Friend WithEvents CmdEnviar As System.Windows.Forms.Button
    Friend WithEvents CmdDetalles As System.Windows.Forms.Button
    Friend WithEvents TxtDetalles As System.Windows.Forms.TextBox
    Friend WithEvents GbDetalles As System.Windows.Forms.GroupBox
End Class
End Namespace
