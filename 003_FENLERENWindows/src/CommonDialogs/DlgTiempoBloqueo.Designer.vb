Namespace CommonDialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTiempoBloqueo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgTiempoBloqueo))
        Me.CmdAccept = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.ChkLock = New System.Windows.Forms.CheckBox()
        Me.TxtSeconds = New System.Windows.Forms.NumericUpDown()
        Me.LblSeconds = New FENLEREN.Windows.BaseControls.Label()
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.TxtSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdAccept
        '
        Me.CmdAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAccept.Location = New System.Drawing.Point(328, 46)
        Me.CmdAccept.Name = "CmdAccept"
        Me.CmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.CmdAccept.TabIndex = 3
        Me.CmdAccept.Text = "Aceptar"
        Me.CmdAccept.UseVisualStyleBackColor = True
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Location = New System.Drawing.Point(409, 46)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.CmdCancel.TabIndex = 4
        Me.CmdCancel.Text = "Cancelar"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'ChkLock
        '
        Me.ChkLock.AutoSize = True
        Me.ChkLock.Location = New System.Drawing.Point(12, 12)
        Me.ChkLock.Name = "ChkLock"
        Me.ChkLock.Size = New System.Drawing.Size(347, 17)
        Me.ChkLock.TabIndex = 0
        Me.ChkLock.Text = "Bloquear la aplicación si no se detecta actividad del usuario durante"
        Me.MainToolTip.SetToolTip(Me.ChkLock, resources.GetString("ChkLock.ToolTip"))
        Me.ChkLock.UseVisualStyleBackColor = True
        '
        'TxtSeconds
        '
        Me.TxtSeconds.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSeconds.Enabled = False
        Me.TxtSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeconds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeconds.Location = New System.Drawing.Point(365, 9)
        Me.TxtSeconds.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.TxtSeconds.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtSeconds.Name = "TxtSeconds"
        Me.TxtSeconds.Size = New System.Drawing.Size(60, 20)
        Me.TxtSeconds.TabIndex = 1
        Me.TxtSeconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtSeconds, "Tiempo de inactividad, en segundos, tras el cual se bloquea la aplicación.")
        Me.TxtSeconds.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'LblSeconds
        '
        Me.LblSeconds.AutoSize = True
        Me.LblSeconds.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeconds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeconds.Location = New System.Drawing.Point(431, 13)
        Me.LblSeconds.Name = "LblSeconds"
        Me.LblSeconds.Size = New System.Drawing.Size(56, 13)
        Me.LblSeconds.TabIndex = 2
        Me.LblSeconds.Text = "segundos."
        Me.LblSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DlgTiempoBloqueo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 81)
        Me.Controls.Add(Me.LblSeconds)
        Me.Controls.Add(Me.TxtSeconds)
        Me.Controls.Add(Me.ChkLock)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdAccept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgTiempoBloqueo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bloqueo automático de aplicación"
        CType(Me.TxtSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdAccept As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents ChkLock As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblSeconds As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
End Class
End Namespace
