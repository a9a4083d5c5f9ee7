Namespace Components
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseWindow
    Inherits Pribeza.WinForms.DataForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseWindow))
        Me.MainStrip = New System.Windows.Forms.ToolStrip()
        Me.CmdNew = New System.Windows.Forms.ToolStripButton()
        Me.CmdRefresh = New System.Windows.Forms.ToolStripButton()
        Me.CmdSave = New System.Windows.Forms.ToolStripButton()
        Me.CmdDelete = New System.Windows.Forms.ToolStripButton()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdFirst = New System.Windows.Forms.ToolStripButton()
        Me.CmdPrevious = New System.Windows.Forms.ToolStripButton()
        Me.CmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.CmdNext = New System.Windows.Forms.ToolStripButton()
        Me.CmdLast = New System.Windows.Forms.ToolStripButton()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.WarningProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.MainStrip.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainToolTip
        '
        Me.MainToolTip.AutoPopDelay = 10000
        Me.MainToolTip.InitialDelay = 500
        Me.MainToolTip.IsBalloon = True
        Me.MainToolTip.ReshowDelay = 100
        Me.MainToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.MainToolTip.ToolTipTitle = "Información"
        '
        'MainStrip
        '
        Me.MainStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdNew, Me.CmdRefresh, Me.CmdSave, Me.CmdDelete, Me.Separator1, Me.CmdFirst, Me.CmdPrevious, Me.CmdSearch, Me.CmdNext, Me.CmdLast})
        Me.MainStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainStrip.Name = "MainStrip"
        Me.MainStrip.Size = New System.Drawing.Size(507, 31)
        Me.MainStrip.TabIndex = 0
        Me.MainStrip.Text = "Barra Tareas"
        '
        'CmdNew
        '
        Me.CmdNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdNew.Image = CType(resources.GetObject("CmdNew.Image"), System.Drawing.Image)
        Me.CmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(28, 28)
        Me.CmdNew.Text = "Nuevo Registro"
        Me.CmdNew.ToolTipText = "Nuevo Registro (F4)"
        '
        'CmdRefresh
        '
        Me.CmdRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdRefresh.Image = Global.FENLEREN.Windows.My.Resources.Resources.Refresh
        Me.CmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdRefresh.Name = "CmdRefresh"
        Me.CmdRefresh.Size = New System.Drawing.Size(28, 28)
        Me.CmdRefresh.Text = "Refrescar"
        Me.CmdRefresh.ToolTipText = "Refresca los datos del Registro en pantalla desde el servidor (SHIFT + F4)"
        '
        'CmdSave
        '
        Me.CmdSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSave.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save
        Me.CmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(28, 28)
        Me.CmdSave.Text = "Grabar Cambios"
        Me.CmdSave.ToolTipText = "Grabar Cambios (F5)"
        '
        'CmdDelete
        '
        Me.CmdDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdDelete.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.CmdDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(28, 28)
        Me.CmdDelete.Text = "Borrar"
        Me.CmdDelete.ToolTipText = "Borrar (F12)"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdFirst
        '
        Me.CmdFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdFirst.Image = CType(resources.GetObject("CmdFirst.Image"), System.Drawing.Image)
        Me.CmdFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdFirst.Name = "CmdFirst"
        Me.CmdFirst.Size = New System.Drawing.Size(28, 28)
        Me.CmdFirst.Text = "Ir al primero"
        Me.CmdFirst.ToolTipText = "Ir al primer registro (ALT + Inicio)"
        '
        'CmdPrevious
        '
        Me.CmdPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrevious.Image = Global.FENLEREN.Windows.My.Resources.Resources.Previous
        Me.CmdPrevious.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrevious.Name = "CmdPrevious"
        Me.CmdPrevious.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrevious.Text = "Ir al anterior"
        Me.CmdPrevious.ToolTipText = "Ir al registro anterior (ALT + Flecha Izquierda)"
        '
        'CmdSearch
        '
        Me.CmdSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSearch.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearch.Name = "CmdSearch"
        Me.CmdSearch.Size = New System.Drawing.Size(28, 28)
        Me.CmdSearch.Text = "Buscar"
        Me.CmdSearch.ToolTipText = "Buscar (F3)"
        '
        'CmdNext
        '
        Me.CmdNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdNext.Image = CType(resources.GetObject("CmdNext.Image"), System.Drawing.Image)
        Me.CmdNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(28, 28)
        Me.CmdNext.Text = "Ir al Siguiente"
        Me.CmdNext.ToolTipText = "Ir al Siguiente registro (ALT + Flecha Derecha)"
        '
        'CmdLast
        '
        Me.CmdLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdLast.Image = Global.FENLEREN.Windows.My.Resources.Resources.Last
        Me.CmdLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdLast.Name = "CmdLast"
        Me.CmdLast.Size = New System.Drawing.Size(28, 28)
        Me.CmdLast.Text = "Ir al Último"
        Me.CmdLast.ToolTipText = "Ir al Último registro (ALT + Fin)"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'WarningProvider
        '
        Me.WarningProvider.ContainerControl = Me
        Me.WarningProvider.Icon = CType(resources.GetObject("WarningProvider.Icon"), System.Drawing.Icon)
        '
        'BaseWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 381)
        Me.Controls.Add(Me.MainStrip)
        Me.KeyPreview = True
        Me.Name = "BaseWindow"
        Me.Text = "BaseWindow"
        Me.MainStrip.ResumeLayout(False)
        Me.MainStrip.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CmdNew As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdSave As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdSearch As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdDelete As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdFirst As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdPrevious As System.Windows.Forms.ToolStripButton
    Public WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents CmdNext As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdLast As System.Windows.Forms.ToolStripButton
    Public WithEvents MainStrip As System.Windows.Forms.ToolStrip
    Public WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents WarningProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents CmdRefresh As System.Windows.Forms.ToolStripButton
End Class
End Namespace
