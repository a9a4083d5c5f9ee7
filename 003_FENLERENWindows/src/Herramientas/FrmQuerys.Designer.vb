Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQuerys
    Inherits FENLEREN.Windows.Components.BaseDialog

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmQuerys))
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.TsNew = New System.Windows.Forms.ToolStripButton
        Me.TsEdit = New System.Windows.Forms.ToolStripButton
        Me.TsDelete = New System.Windows.Forms.ToolStripButton
        Me.TsRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TsDeshabilitar = New System.Windows.Forms.ToolStripButton
        Me.TlGeneral = New System.Windows.Forms.TableLayoutPanel
        Me.LstTipoPlantilla = New FENLEREN.Windows.BaseControls.ListView
        Me.ClTipoPlantilla = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ClNombrePlantilla = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ClNumTipoPlantilla = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.LstQuerys = New FENLEREN.Windows.BaseControls.ListView
        Me.ClCodigo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ClNombre = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ClTipo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ClDataSet = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ClDeshabilitado = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.TQuerys = New FENLEREN.Data.Maestros.Otros.Querys
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainToolStrip.SuspendLayout()
        Me.TlGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsNew, Me.TsEdit, Me.TsDelete, Me.TsRefresh, Me.ToolStripSeparator1, Me.TsDeshabilitar})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(777, 31)
        Me.MainToolStrip.TabIndex = 1
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsNew
        '
        Me.TsNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsNew.Image = My.Resources.Resources.NewDocument
        Me.TsNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsNew.Name = "TsNew"
        Me.TsNew.Size = New System.Drawing.Size(28, 28)
        Me.TsNew.Text = "Nuevo"
        Me.TsNew.ToolTipText = "Agrega un nuego documento de plantilla desde Disco"
        '
        'TsEdit
        '
        Me.TsEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEdit.Enabled = False
        Me.TsEdit.Image = My.Resources.Resources.Edit
        Me.TsEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEdit.Name = "TsEdit"
        Me.TsEdit.Size = New System.Drawing.Size(28, 28)
        Me.TsEdit.Text = "Editar"
        Me.TsEdit.ToolTipText = "Edita el nombre de la plantilla seleccionada"
        '
        'TsDelete
        '
        Me.TsDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDelete.Enabled = False
        Me.TsDelete.Image = My.Resources.Resources.delete
        Me.TsDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDelete.Name = "TsDelete"
        Me.TsDelete.Size = New System.Drawing.Size(28, 28)
        Me.TsDelete.Text = "Borrar"
        Me.TsDelete.ToolTipText = "Borrar la plantilla seleccionada"
        '
        'TsRefresh
        '
        Me.TsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRefresh.Image = My.Resources.Resources.Refresh
        Me.TsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRefresh.Name = "TsRefresh"
        Me.TsRefresh.Size = New System.Drawing.Size(28, 28)
        Me.TsRefresh.Text = "Refresca"
        Me.TsRefresh.ToolTipText = "Refresca los datos en pantalla"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsDeshabilitar
        '
        Me.TsDeshabilitar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDeshabilitar.Image = My.Resources.Resources.Lock
        Me.TsDeshabilitar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDeshabilitar.Name = "TsDeshabilitar"
        Me.TsDeshabilitar.Size = New System.Drawing.Size(28, 28)
        Me.TsDeshabilitar.Text = "Deshabilitar query"
        Me.TsDeshabilitar.ToolTipText = "Deshabilitar la Query seleccionada"
        '
        'TlGeneral
        '
        Me.TlGeneral.ColumnCount = 2
        Me.TlGeneral.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TlGeneral.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlGeneral.Controls.Add(Me.LstTipoPlantilla, 0, 0)
        Me.TlGeneral.Controls.Add(Me.LstQuerys, 1, 0)
        Me.TlGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlGeneral.Location = New System.Drawing.Point(0, 31)
        Me.TlGeneral.Name = "TlGeneral"
        Me.TlGeneral.RowCount = 1
        Me.TlGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlGeneral.Size = New System.Drawing.Size(777, 443)
        Me.TlGeneral.TabIndex = 2
        '
        'LstTipoPlantilla
        '
        Me.LstTipoPlantilla.AllowRemove = False
        Me.LstTipoPlantilla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClTipoPlantilla, Me.ClNombrePlantilla, Me.ClNumTipoPlantilla})
        Me.LstTipoPlantilla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstTipoPlantilla.FullRowSelect = True
        Me.LstTipoPlantilla.HideSelection = False
        Me.LstTipoPlantilla.Location = New System.Drawing.Point(3, 3)
        Me.LstTipoPlantilla.MultiSelect = False
        Me.LstTipoPlantilla.Name = "LstTipoPlantilla"
        Me.LstTipoPlantilla.Size = New System.Drawing.Size(194, 437)
        Me.LstTipoPlantilla.TabIndex = 3
        Me.LstTipoPlantilla.UseCompatibleStateImageBehavior = False
        Me.LstTipoPlantilla.View = System.Windows.Forms.View.Details
        '
        'ClTipoPlantilla
        '
        Me.LstTipoPlantilla.SetHeaderToolTip(Me.ClTipoPlantilla, "El tipo de plantilla indica con que documento es compatible")
        Me.LstTipoPlantilla.SetSortDataType(Me.ClTipoPlantilla, "String")
        Me.ClTipoPlantilla.Text = "ID"
        Me.ClTipoPlantilla.Width = 0
        '
        'ClNombrePlantilla
        '
        Me.LstTipoPlantilla.SetHeaderToolTip(Me.ClNombrePlantilla, "")
        Me.LstTipoPlantilla.SetSortDataType(Me.ClNombrePlantilla, "String")
        Me.ClNombrePlantilla.Text = "Tipo Plantilla"
        Me.ClNombrePlantilla.Width = 160
        '
        'ClNumTipoPlantilla
        '
        Me.LstTipoPlantilla.SetHeaderToolTip(Me.ClNumTipoPlantilla, "")
        Me.LstTipoPlantilla.SetSortDataType(Me.ClNumTipoPlantilla, "String")
        Me.ClNumTipoPlantilla.Text = "Nº"
        Me.ClNumTipoPlantilla.Width = 30
        '
        'LstQuerys
        '
        Me.LstQuerys.AllowRemove = False
        Me.LstQuerys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCodigo, Me.ClNombre, Me.ClTipo, Me.ClDataSet, Me.ClDeshabilitado})
        Me.LstQuerys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstQuerys.FullRowSelect = True
        Me.LstQuerys.HideSelection = False
        Me.LstQuerys.Location = New System.Drawing.Point(203, 3)
        Me.LstQuerys.Name = "LstQuerys"
        Me.LstQuerys.Size = New System.Drawing.Size(571, 437)
        Me.LstQuerys.TabIndex = 2
        Me.LstQuerys.UseCompatibleStateImageBehavior = False
        Me.LstQuerys.View = System.Windows.Forms.View.Details
        '
        'ClCodigo
        '
        Me.LstQuerys.SetHeaderToolTip(Me.ClCodigo, "Código que identifica la plantilla en la base de datos")
        Me.LstQuerys.SetSortDataType(Me.ClCodigo, "String")
        Me.ClCodigo.Text = "Código"
        Me.ClCodigo.Width = 73
        '
        'ClNombre
        '
        Me.LstQuerys.SetHeaderToolTip(Me.ClNombre, "Nombre descriptivo de la plantilla")
        Me.LstQuerys.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Descripción"
        Me.ClNombre.Width = 180
        '
        'ClTipo
        '
        Me.LstQuerys.SetHeaderToolTip(Me.ClTipo, "El tipo de plantilla indica con que documento es compatible")
        Me.LstQuerys.SetSortDataType(Me.ClTipo, "String")
        Me.ClTipo.Text = "Tipo de Plantilla"
        Me.ClTipo.Width = 132
        '
        'ClDataSet
        '
        Me.LstQuerys.SetHeaderToolTip(Me.ClDataSet, "")
        Me.LstQuerys.SetSortDataType(Me.ClDataSet, "String")
        Me.ClDataSet.Text = "DataSet"
        Me.ClDataSet.Width = 100
        '
        'ClDeshabilitado
        '
        Me.LstQuerys.SetHeaderToolTip(Me.ClDeshabilitado, "")
        Me.LstQuerys.SetSortDataType(Me.ClDeshabilitado, "String")
        Me.ClDeshabilitado.Text = "Deshabilitado"
        Me.ClDeshabilitado.Width = 80
        '
        'TQuerys
        '
        Me.TQuerys.MaxIdLenght = CType(6, Byte)
        Me.TQuerys.TableName = "Querys"
        '
        'FrmQuerys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(777, 474)
        Me.Controls.Add(Me.TlGeneral)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(793, 513)
        Me.Name = "FrmQuerys"
        Me.Text = "Definición Querys Impresión"
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.TlGeneral.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TQuerys As FENLEREN.Data.Maestros.Otros.Querys
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TsNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents TlGeneral As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LstQuerys As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDataSet As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDeshabilitado As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstTipoPlantilla As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClTipoPlantilla As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNumTipoPlantilla As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombrePlantilla As System.Windows.Forms.ColumnHeader
    Friend WithEvents TsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsDeshabilitar As System.Windows.Forms.ToolStripButton
End Class
End Namespace
