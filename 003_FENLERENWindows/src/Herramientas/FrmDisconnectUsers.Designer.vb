Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDisconnectUsers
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TsRefresh = New System.Windows.Forms.ToolStripButton()
        Me.TsDisconnect = New System.Windows.Forms.ToolStripButton()
        Me.ClMachineName = New System.Windows.Forms.ColumnHeader()
        Me.ClUserName = New System.Windows.Forms.ColumnHeader()
        Me.ClIpAddress = New System.Windows.Forms.ColumnHeader()
        Me.ClUpTime = New System.Windows.Forms.ColumnHeader()
        Me.LstUsuarios = New FENLEREN.Windows.BaseControls.ListView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LbLUsuarios = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMaxUsers = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsRefresh, Me.TsDisconnect})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(800, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsRefresh
        '
        Me.TsRefresh.Image = My.Resources.Resources.Refresh
        Me.TsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRefresh.Name = "TsRefresh"
        Me.TsRefresh.Size = New System.Drawing.Size(155, 28)
        Me.TsRefresh.Text = "Actualizar Información"
        '
        'TsDisconnect
        '
        Me.TsDisconnect.Image = My.Resources.Resources.Deny
        Me.TsDisconnect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDisconnect.Name = "TsDisconnect"
        Me.TsDisconnect.Size = New System.Drawing.Size(143, 28)
        Me.TsDisconnect.Text = "Desconectar Usuario"
        '
        'ClMachineName
        '
        Me.LstUsuarios.SetHeaderToolTip(Me.ClMachineName, "")
        Me.LstUsuarios.SetSortDataType(Me.ClMachineName, "String")
        Me.ClMachineName.Text = "Nombre de equipo"
        Me.ClMachineName.Width = 108
        '
        'ClUserName
        '
        Me.LstUsuarios.SetHeaderToolTip(Me.ClUserName, "")
        Me.LstUsuarios.SetSortDataType(Me.ClUserName, "String")
        Me.ClUserName.Text = "Nombre de Usuario"
        Me.ClUserName.Width = 126
        '
        'ClIpAddress
        '
        Me.LstUsuarios.SetHeaderToolTip(Me.ClIpAddress, "")
        Me.LstUsuarios.SetSortDataType(Me.ClIpAddress, "String")
        Me.ClIpAddress.Text = "Dirección IP"
        Me.ClIpAddress.Width = 141
        '
        'ClUpTime
        '
        Me.LstUsuarios.SetHeaderToolTip(Me.ClUpTime, "")
        Me.LstUsuarios.SetSortDataType(Me.ClUpTime, "String")
        Me.ClUpTime.Text = "Tiempo conectado"
        Me.ClUpTime.Width = 159
        '
        'LstUsuarios
        '
        Me.LstUsuarios.AllowRemove = False
        Me.LstUsuarios.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClMachineName, Me.ClUserName, Me.ClIpAddress, Me.ClUpTime})
        Me.LstUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstUsuarios.FullRowSelect = True
        Me.LstUsuarios.HideSelection = False
        Me.LstUsuarios.Location = New System.Drawing.Point(0, 31)
        Me.LstUsuarios.MultiSelect = False
        Me.LstUsuarios.Name = "LstUsuarios"
        Me.LstUsuarios.Size = New System.Drawing.Size(800, 397)
        Me.LstUsuarios.TabIndex = 1
        Me.LstUsuarios.UseCompatibleStateImageBehavior = False
        Me.LstUsuarios.View = System.Windows.Forms.View.Details
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LbLUsuarios, Me.LblMaxUsers})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 428)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(800, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LbLUsuarios
        '
        Me.LbLUsuarios.Name = "LbLUsuarios"
        Me.LbLUsuarios.Size = New System.Drawing.Size(112, 19)
        Me.LbLUsuarios.Text = "0 usuarios en la lista"
        '
        'LblMaxUsers
        '
        Me.LblMaxUsers.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.LblMaxUsers.Name = "LblMaxUsers"
        Me.LblMaxUsers.Size = New System.Drawing.Size(4, 17)
        '
        'FrmDisconnectUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.LstUsuarios)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "FrmDisconnectUsers"
        Me.Text = "Desconectar Usuarios"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TsRefresh As ToolStripButton
    Friend WithEvents TsDisconnect As ToolStripButton
    Friend WithEvents LstUsuarios As BaseControls.ListView
    Friend WithEvents ClMachineName As ColumnHeader
    Friend WithEvents ClUserName As ColumnHeader
    Friend WithEvents ClIpAddress As ColumnHeader
    Friend WithEvents ClUpTime As ColumnHeader
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents LbLUsuarios As ToolStripStatusLabel
    Friend WithEvents LblMaxUsers As ToolStripStatusLabel
End Class
End Namespace
