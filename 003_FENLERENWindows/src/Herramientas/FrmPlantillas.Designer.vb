Namespace Herramientas
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlantillas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlantillas))
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsNew = New System.Windows.Forms.ToolStripButton()
        Me.TsEdit = New System.Windows.Forms.ToolStripButton()
        Me.TsDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsDownload = New System.Windows.Forms.ToolStripButton()
        Me.TsSaveFile = New System.Windows.Forms.ToolStripButton()
        Me.TsUpdatePlantilla = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsRefresh = New System.Windows.Forms.ToolStripButton()
        Me.LstPlantillas = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClCodigo = New System.Windows.Forms.ColumnHeader()
        Me.ClNombre = New System.Windows.Forms.ColumnHeader()
        Me.ClTipo = New System.Windows.Forms.ColumnHeader()
        Me.PnPlantillas = New System.Windows.Forms.Panel()
        Me.PnDownload = New System.Windows.Forms.Panel()
        Me.DownloadStrip = New System.Windows.Forms.ToolStrip()
        Me.TsBack = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsPreview = New System.Windows.Forms.ToolStripButton()
        Me.TsInstall = New System.Windows.Forms.ToolStripButton()
        Me.TsUpdate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsRefreshFtp = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtDetalles = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDetalles = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtTitulo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblVersionRemota = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtVersionRemota = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblAutor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblVersionLocal = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAutor = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtVersionLocal = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblTamaño = New FENLEREN.Windows.BaseControls.Label()
        Me.LblAsunto = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtAsunto = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTamaño = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtFecha = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblDocumento = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDocuments = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TreeDocuments = New System.Windows.Forms.TreeView()
        Me.TPlantillas = New FENLEREN.Data.Maestros.Otros.Plantillas()
        Me.MainToolStrip.SuspendLayout()
        Me.PnPlantillas.SuspendLayout()
        Me.PnDownload.SuspendLayout()
        Me.DownloadStrip.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsNew, Me.TsEdit, Me.TsDelete, Me.ToolStripSeparator1, Me.TsDownload, Me.TsSaveFile, Me.TsUpdatePlantilla, Me.ToolStripSeparator2, Me.TsRefresh})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(885, 31)
        Me.MainToolStrip.TabIndex = 0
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsDownload
        '
        Me.TsDownload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDownload.Image = CType(resources.GetObject("TsDownload.Image"), System.Drawing.Image)
        Me.TsDownload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDownload.Name = "TsDownload"
        Me.TsDownload.Size = New System.Drawing.Size(28, 28)
        Me.TsDownload.Text = "Refrescar"
        Me.TsDownload.ToolTipText = "Muestra la lista de plantillas disponibles en linea"
        '
        'TsSaveFile
        '
        Me.TsSaveFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSaveFile.Image = My.Resources.Resources.Save
        Me.TsSaveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSaveFile.Name = "TsSaveFile"
        Me.TsSaveFile.Size = New System.Drawing.Size(28, 28)
        Me.TsSaveFile.Text = "Guardar a disco"
        Me.TsSaveFile.ToolTipText = "Exporta el contenido de la plantilla como un archivo rpt a disco"
        '
        'TsUpdatePlantilla
        '
        Me.TsUpdatePlantilla.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsUpdatePlantilla.Image = My.Resources.Resources.OpenFolder
        Me.TsUpdatePlantilla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsUpdatePlantilla.Name = "TsUpdatePlantilla"
        Me.TsUpdatePlantilla.Size = New System.Drawing.Size(28, 28)
        Me.TsUpdatePlantilla.Text = "Cargar desde Disco"
        Me.TsUpdatePlantilla.ToolTipText = "Actualiza el contenido de la plantilla con un documento de plantilla en disco."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsRefresh
        '
        Me.TsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRefresh.Image = My.Resources.Resources.Vincular
        Me.TsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRefresh.Name = "TsRefresh"
        Me.TsRefresh.Size = New System.Drawing.Size(28, 28)
        Me.TsRefresh.Text = "Refrescar"
        Me.TsRefresh.ToolTipText = "Refresca el contenido de la lista"
        '
        'LstPlantillas
        '
        Me.LstPlantillas.AllowRemove = False
        Me.LstPlantillas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCodigo, Me.ClNombre, Me.ClTipo})
        Me.LstPlantillas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPlantillas.FullRowSelect = True
        Me.LstPlantillas.Location = New System.Drawing.Point(0, 31)
        Me.LstPlantillas.MultiSelect = False
        Me.LstPlantillas.Name = "LstPlantillas"
        Me.LstPlantillas.Size = New System.Drawing.Size(885, 566)
        Me.LstPlantillas.TabIndex = 1
        Me.LstPlantillas.UseCompatibleStateImageBehavior = False
        Me.LstPlantillas.View = System.Windows.Forms.View.Details
        '
        'ClCodigo
        '
        Me.LstPlantillas.SetHeaderToolTip(Me.ClCodigo, "Código que identifica la plantilla en la base de datos")
        Me.LstPlantillas.SetSortDataType(Me.ClCodigo, "String")
        Me.ClCodigo.Text = "Código"
        Me.ClCodigo.Width = 73
        '
        'ClNombre
        '
        Me.LstPlantillas.SetHeaderToolTip(Me.ClNombre, "Nombre descriptivo de la plantilla")
        Me.LstPlantillas.SetSortDataType(Me.ClNombre, "String")
        Me.ClNombre.Text = "Descripción"
        Me.ClNombre.Width = 450
        '
        'ClTipo
        '
        Me.LstPlantillas.SetHeaderToolTip(Me.ClTipo, "El tipo de plantilla indica con que documento es compatible")
        Me.LstPlantillas.SetSortDataType(Me.ClTipo, "String")
        Me.ClTipo.Text = "Tipo de Plantilla"
        Me.ClTipo.Width = 132
        '
        'PnPlantillas
        '
        Me.PnPlantillas.Controls.Add(Me.LstPlantillas)
        Me.PnPlantillas.Controls.Add(Me.MainToolStrip)
        Me.PnPlantillas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnPlantillas.Location = New System.Drawing.Point(0, 0)
        Me.PnPlantillas.Name = "PnPlantillas"
        Me.PnPlantillas.Size = New System.Drawing.Size(885, 597)
        Me.PnPlantillas.TabIndex = 2
        '
        'PnDownload
        '
        Me.PnDownload.Controls.Add(Me.DownloadStrip)
        Me.PnDownload.Controls.Add(Me.TableLayoutPanel1)
        Me.PnDownload.Controls.Add(Me.LblDocumento)
        Me.PnDownload.Controls.Add(Me.LblDocuments)
        Me.PnDownload.Controls.Add(Me.TreeDocuments)
        Me.PnDownload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnDownload.Location = New System.Drawing.Point(0, 0)
        Me.PnDownload.Name = "PnDownload"
        Me.PnDownload.Size = New System.Drawing.Size(885, 597)
        Me.PnDownload.TabIndex = 3
        Me.PnDownload.Visible = False
        '
        'DownloadStrip
        '
        Me.DownloadStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.DownloadStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.DownloadStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBack, Me.ToolStripSeparator3, Me.TsPreview, Me.TsInstall, Me.TsUpdate, Me.ToolStripSeparator4, Me.TsRefreshFtp})
        Me.DownloadStrip.Location = New System.Drawing.Point(0, 0)
        Me.DownloadStrip.Name = "DownloadStrip"
        Me.DownloadStrip.Padding = New System.Windows.Forms.Padding(10, 0, 1, 0)
        Me.DownloadStrip.Size = New System.Drawing.Size(885, 31)
        Me.DownloadStrip.TabIndex = 7
        Me.DownloadStrip.Text = "ToolStrip1"
        '
        'TsBack
        '
        Me.TsBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsBack.Image = My.Resources.Resources.Back
        Me.TsBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBack.Name = "TsBack"
        Me.TsBack.Size = New System.Drawing.Size(28, 28)
        Me.TsBack.Text = "Volver"
        Me.TsBack.ToolTipText = "Vuelve a la lista de plantillas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsPreview
        '
        Me.TsPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreview.Enabled = False
        Me.TsPreview.Image = My.Resources.Resources.PrintPreview
        Me.TsPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreview.Name = "TsPreview"
        Me.TsPreview.Size = New System.Drawing.Size(28, 28)
        Me.TsPreview.Text = "Editar"
        Me.TsPreview.ToolTipText = "Muestra una previsualización de la plantilla con datos de ejemplo"
        '
        'TsInstall
        '
        Me.TsInstall.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsInstall.Enabled = False
        Me.TsInstall.Image = My.Resources.Resources.Download
        Me.TsInstall.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsInstall.Name = "TsInstall"
        Me.TsInstall.Size = New System.Drawing.Size(28, 28)
        Me.TsInstall.Text = "Descargar"
        Me.TsInstall.ToolTipText = "Descarga e instala la plantilla seleccionada"
        '
        'TsUpdate
        '
        Me.TsUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsUpdate.Enabled = False
        Me.TsUpdate.Image = My.Resources.Resources.Sync
        Me.TsUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsUpdate.Name = "TsUpdate"
        Me.TsUpdate.Size = New System.Drawing.Size(28, 28)
        Me.TsUpdate.Text = "Actualizar"
        Me.TsUpdate.ToolTipText = "Actualiza la plantilla seleccionada a la última versión"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'TsRefreshFtp
        '
        Me.TsRefreshFtp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRefreshFtp.Image = My.Resources.Resources.Vincular
        Me.TsRefreshFtp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRefreshFtp.Name = "TsRefreshFtp"
        Me.TsRefreshFtp.Size = New System.Drawing.Size(28, 28)
        Me.TsRefreshFtp.Text = "Refrescar"
        Me.TsRefreshFtp.ToolTipText = "Refresca el contenido de la lista"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTitulo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDetalles, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDetalles, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTitulo, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblVersionRemota, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtVersionRemota, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAutor, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblVersionLocal, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtAutor, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtVersionLocal, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTamaño, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAsunto, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtAsunto, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTamaño, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFecha, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtFecha, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(367, 37)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(506, 548)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTitulo.Location = New System.Drawing.Point(3, 0)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(84, 26)
        Me.LblTitulo.TabIndex = 0
        Me.LblTitulo.Text = "Título"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTitulo.ThemeEnabled = False
        '
        'TxtDetalles
        '
        Me.TxtDetalles.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDetalles, 3)
        Me.TxtDetalles.DataBaseField = Nothing
        Me.TxtDetalles.DataBaseValue = ""
        Me.TxtDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDetalles.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDetalles.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDetalles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDetalles.Location = New System.Drawing.Point(93, 133)
        Me.TxtDetalles.Multiline = True
        Me.TxtDetalles.Name = "TxtDetalles"
        Me.TxtDetalles.ReadOnly = True
        Me.TxtDetalles.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtDetalles.RelatedForm = Nothing
        Me.TxtDetalles.RelatedTable = Nothing
        Me.TableLayoutPanel1.SetRowSpan(Me.TxtDetalles, 2)
        Me.TxtDetalles.Size = New System.Drawing.Size(410, 412)
        Me.TxtDetalles.TabIndex = 15
        '
        'LblDetalles
        '
        Me.LblDetalles.AutoSize = True
        Me.LblDetalles.BackColor = System.Drawing.SystemColors.Control
        Me.LblDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetalles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDetalles.Location = New System.Drawing.Point(3, 130)
        Me.LblDetalles.Name = "LblDetalles"
        Me.LblDetalles.Size = New System.Drawing.Size(84, 26)
        Me.LblDetalles.TabIndex = 14
        Me.LblDetalles.Text = "Detalles"
        Me.LblDetalles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblDetalles.ThemeEnabled = False
        '
        'TxtTitulo
        '
        Me.TxtTitulo.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtTitulo, 3)
        Me.TxtTitulo.DataBaseField = Nothing
        Me.TxtTitulo.DataBaseValue = ""
        Me.TxtTitulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTitulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTitulo.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTitulo.Location = New System.Drawing.Point(93, 3)
        Me.TxtTitulo.Name = "TxtTitulo"
        Me.TxtTitulo.ReadOnly = True
        Me.TxtTitulo.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtTitulo.RelatedForm = Nothing
        Me.TxtTitulo.RelatedTable = Nothing
        Me.TxtTitulo.Size = New System.Drawing.Size(410, 20)
        Me.TxtTitulo.TabIndex = 1
        '
        'LblVersionRemota
        '
        Me.LblVersionRemota.AutoSize = True
        Me.LblVersionRemota.BackColor = System.Drawing.SystemColors.Control
        Me.LblVersionRemota.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVersionRemota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersionRemota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVersionRemota.Location = New System.Drawing.Point(256, 104)
        Me.LblVersionRemota.Name = "LblVersionRemota"
        Me.LblVersionRemota.Size = New System.Drawing.Size(84, 26)
        Me.LblVersionRemota.TabIndex = 12
        Me.LblVersionRemota.Text = "Versión Remota"
        Me.LblVersionRemota.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblVersionRemota.ThemeEnabled = False
        '
        'TxtVersionRemota
        '
        Me.TxtVersionRemota.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVersionRemota.DataBaseField = Nothing
        Me.TxtVersionRemota.DataBaseValue = ""
        Me.TxtVersionRemota.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVersionRemota.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVersionRemota.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtVersionRemota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVersionRemota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVersionRemota.Location = New System.Drawing.Point(346, 107)
        Me.TxtVersionRemota.Name = "TxtVersionRemota"
        Me.TxtVersionRemota.ReadOnly = True
        Me.TxtVersionRemota.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtVersionRemota.RelatedForm = Nothing
        Me.TxtVersionRemota.RelatedTable = Nothing
        Me.TxtVersionRemota.Size = New System.Drawing.Size(157, 20)
        Me.TxtVersionRemota.TabIndex = 13
        '
        'LblAutor
        '
        Me.LblAutor.AutoSize = True
        Me.LblAutor.BackColor = System.Drawing.SystemColors.Control
        Me.LblAutor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAutor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAutor.Location = New System.Drawing.Point(3, 26)
        Me.LblAutor.Name = "LblAutor"
        Me.LblAutor.Size = New System.Drawing.Size(84, 26)
        Me.LblAutor.TabIndex = 2
        Me.LblAutor.Text = "Autor"
        Me.LblAutor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAutor.ThemeEnabled = False
        '
        'LblVersionLocal
        '
        Me.LblVersionLocal.AutoSize = True
        Me.LblVersionLocal.BackColor = System.Drawing.SystemColors.Control
        Me.LblVersionLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVersionLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVersionLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVersionLocal.Location = New System.Drawing.Point(3, 104)
        Me.LblVersionLocal.Name = "LblVersionLocal"
        Me.LblVersionLocal.Size = New System.Drawing.Size(84, 26)
        Me.LblVersionLocal.TabIndex = 10
        Me.LblVersionLocal.Text = "Versión Local"
        Me.LblVersionLocal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblVersionLocal.ThemeEnabled = False
        '
        'TxtAutor
        '
        Me.TxtAutor.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtAutor, 3)
        Me.TxtAutor.DataBaseField = Nothing
        Me.TxtAutor.DataBaseValue = ""
        Me.TxtAutor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAutor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAutor.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAutor.Location = New System.Drawing.Point(93, 29)
        Me.TxtAutor.Name = "TxtAutor"
        Me.TxtAutor.ReadOnly = True
        Me.TxtAutor.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtAutor.RelatedForm = Nothing
        Me.TxtAutor.RelatedTable = Nothing
        Me.TxtAutor.Size = New System.Drawing.Size(410, 20)
        Me.TxtAutor.TabIndex = 3
        '
        'TxtVersionLocal
        '
        Me.TxtVersionLocal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVersionLocal.DataBaseField = Nothing
        Me.TxtVersionLocal.DataBaseValue = ""
        Me.TxtVersionLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVersionLocal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVersionLocal.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtVersionLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVersionLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVersionLocal.Location = New System.Drawing.Point(93, 107)
        Me.TxtVersionLocal.Name = "TxtVersionLocal"
        Me.TxtVersionLocal.ReadOnly = True
        Me.TxtVersionLocal.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtVersionLocal.RelatedForm = Nothing
        Me.TxtVersionLocal.RelatedTable = Nothing
        Me.TxtVersionLocal.Size = New System.Drawing.Size(157, 20)
        Me.TxtVersionLocal.TabIndex = 11
        '
        'LblTamaño
        '
        Me.LblTamaño.AutoSize = True
        Me.LblTamaño.BackColor = System.Drawing.SystemColors.Control
        Me.LblTamaño.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTamaño.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTamaño.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTamaño.Location = New System.Drawing.Point(256, 78)
        Me.LblTamaño.Name = "LblTamaño"
        Me.LblTamaño.Size = New System.Drawing.Size(84, 26)
        Me.LblTamaño.TabIndex = 8
        Me.LblTamaño.Text = "Tamaño"
        Me.LblTamaño.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTamaño.ThemeEnabled = False
        '
        'LblAsunto
        '
        Me.LblAsunto.AutoSize = True
        Me.LblAsunto.BackColor = System.Drawing.SystemColors.Control
        Me.LblAsunto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAsunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAsunto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAsunto.Location = New System.Drawing.Point(3, 52)
        Me.LblAsunto.Name = "LblAsunto"
        Me.LblAsunto.Size = New System.Drawing.Size(84, 26)
        Me.LblAsunto.TabIndex = 4
        Me.LblAsunto.Text = "Asunto"
        Me.LblAsunto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblAsunto.ThemeEnabled = False
        '
        'TxtAsunto
        '
        Me.TxtAsunto.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtAsunto, 3)
        Me.TxtAsunto.DataBaseField = Nothing
        Me.TxtAsunto.DataBaseValue = ""
        Me.TxtAsunto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAsunto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAsunto.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtAsunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAsunto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAsunto.Location = New System.Drawing.Point(93, 55)
        Me.TxtAsunto.Name = "TxtAsunto"
        Me.TxtAsunto.ReadOnly = True
        Me.TxtAsunto.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtAsunto.RelatedForm = Nothing
        Me.TxtAsunto.RelatedTable = Nothing
        Me.TxtAsunto.Size = New System.Drawing.Size(410, 20)
        Me.TxtAsunto.TabIndex = 5
        '
        'TxtTamaño
        '
        Me.TxtTamaño.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTamaño.DataBaseField = Nothing
        Me.TxtTamaño.DataBaseValue = ""
        Me.TxtTamaño.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTamaño.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTamaño.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtTamaño.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTamaño.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTamaño.Location = New System.Drawing.Point(346, 81)
        Me.TxtTamaño.Name = "TxtTamaño"
        Me.TxtTamaño.ReadOnly = True
        Me.TxtTamaño.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtTamaño.RelatedForm = Nothing
        Me.TxtTamaño.RelatedTable = Nothing
        Me.TxtTamaño.Size = New System.Drawing.Size(157, 20)
        Me.TxtTamaño.TabIndex = 9
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(3, 78)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(84, 26)
        Me.LblFecha.TabIndex = 6
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFecha.ThemeEnabled = False
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = Nothing
        Me.TxtFecha.DataBaseValue = ""
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFecha.FocusedBackColor = System.Drawing.SystemColors.Info
        Me.TxtFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFecha.Location = New System.Drawing.Point(93, 81)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.ReadOnly = True
        Me.TxtFecha.ReadOnlyBackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.RelatedForm = Nothing
        Me.TxtFecha.RelatedTable = Nothing
        Me.TxtFecha.Size = New System.Drawing.Size(157, 20)
        Me.TxtFecha.TabIndex = 7
        '
        'LblDocumento
        '
        Me.LblDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDocumento.BackColor = System.Drawing.Color.LightGreen
        Me.LblDocumento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDocumento.ForeColor = System.Drawing.Color.Navy
        Me.LblDocumento.Location = New System.Drawing.Point(367, 9)
        Me.LblDocumento.Name = "LblDocumento"
        Me.LblDocumento.Size = New System.Drawing.Size(506, 22)
        Me.LblDocumento.TabIndex = 2
        Me.LblDocumento.Text = "Detalles del documento seleccionado"
        Me.LblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDocuments
        '
        Me.LblDocuments.BackColor = System.Drawing.Color.LightGreen
        Me.LblDocuments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocuments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDocuments.ForeColor = System.Drawing.Color.Navy
        Me.LblDocuments.Location = New System.Drawing.Point(12, 9)
        Me.LblDocuments.Name = "LblDocuments"
        Me.LblDocuments.Size = New System.Drawing.Size(349, 22)
        Me.LblDocuments.TabIndex = 0
        Me.LblDocuments.Text = "Lista de documentos disponibles para descargar"
        Me.LblDocuments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TreeDocuments
        '
        Me.TreeDocuments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeDocuments.HideSelection = False
        Me.TreeDocuments.Location = New System.Drawing.Point(12, 37)
        Me.TreeDocuments.Name = "TreeDocuments"
        Me.TreeDocuments.Size = New System.Drawing.Size(349, 548)
        Me.TreeDocuments.TabIndex = 1
        '
        'TPlantillas
        '
        Me.TPlantillas.MaxIdLenght = CType(3, Byte)
        Me.TPlantillas.TableName = "Plantillas"
        '
        'FrmPlantillas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 597)
        Me.Controls.Add(Me.PnPlantillas)
        Me.Controls.Add(Me.PnDownload)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPlantillas"
        Me.Text = "Plantillas de Documentos"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.PnPlantillas.ResumeLayout(False)
        Me.PnPlantillas.PerformLayout()
        Me.PnDownload.ResumeLayout(False)
        Me.PnDownload.PerformLayout()
        Me.DownloadStrip.ResumeLayout(False)
        Me.DownloadStrip.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainToolStrip As ToolStrip
    Friend WithEvents TsNew As ToolStripButton
    Friend WithEvents TsDelete As ToolStripButton
    Friend WithEvents LstPlantillas As BaseControls.ListView
    Friend WithEvents ClCodigo As ColumnHeader
    Friend WithEvents ClNombre As ColumnHeader
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TPlantillas As FENLEREN.Data.Maestros.Otros.Plantillas
    Friend WithEvents TsRefresh As ToolStripButton
    Friend WithEvents TsEdit As ToolStripButton
    Friend WithEvents TsSaveFile As ToolStripButton
    Friend WithEvents ClTipo As ColumnHeader
    Friend WithEvents TsDownload As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents PnPlantillas As Panel
    Friend WithEvents PnDownload As Panel
    Friend WithEvents LblDocuments As BaseControls.DgvTitle
    Friend WithEvents TreeDocuments As TreeView
    Friend WithEvents TxtAsunto As BaseControls.TextBox
    Friend WithEvents LblAsunto As BaseControls.Label
    Friend WithEvents TxtAutor As BaseControls.TextBox
    Friend WithEvents LblAutor As BaseControls.Label
    Friend WithEvents TxtTitulo As BaseControls.TextBox
    Friend WithEvents LblTitulo As BaseControls.Label
    Friend WithEvents LblDocumento As BaseControls.DgvTitle
    Friend WithEvents TxtFecha As BaseControls.TextBox
    Friend WithEvents LblFecha As BaseControls.Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TxtDetalles As BaseControls.TextBox
    Friend WithEvents LblDetalles As BaseControls.Label
    Friend WithEvents LblVersionRemota As BaseControls.Label
    Friend WithEvents TxtVersionRemota As BaseControls.TextBox
    Friend WithEvents LblVersionLocal As BaseControls.Label
    Friend WithEvents TxtVersionLocal As BaseControls.TextBox
    Friend WithEvents LblTamaño As BaseControls.Label
    Friend WithEvents TxtTamaño As BaseControls.TextBox
    Friend WithEvents DownloadStrip As ToolStrip
    Friend WithEvents TsBack As ToolStripButton
    Friend WithEvents TsPreview As ToolStripButton
    Friend WithEvents TsRefreshFtp As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents TsInstall As ToolStripButton
    Friend WithEvents TsUpdate As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents TsUpdatePlantilla As ToolStripButton
End Class
End Namespace
