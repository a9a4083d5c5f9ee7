Namespace Herramientas.Dialogos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBloqueos
    Inherits FENLEREN.Windows.Components.BaseDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBloqueos))
        Dim DGVTextBoxCell13 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell14 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell15 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell3 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVTextBoxCell16 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell17 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Me.LstEmpresas = New Pribeza.WinForms.ListView()
        Me.ClCodigoEmpresa = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClEmpresa = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsVentanas = New System.Windows.Forms.ToolStripButton()
        Me.TsInformes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsDiseñar = New System.Windows.Forms.ToolStripButton()
        Me.TsCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEmpresa = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsEmpresaNoAsignar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsEmpresaPermitir = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsEmpresaDenegar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsGrupo = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsGrupoSinAsignar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsGrupoPermitir = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsGrupoDenegar = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsGrupoClave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainSplitter = New System.Windows.Forms.SplitContainer()
        Me.LblEmpresa = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.DgvBloqueos = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClGrupo = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClPrevio = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClPermiso = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClClave = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClObjectName = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.LblBloqueos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TPermisos = New FENLEREN.Data.MainTables.Permisos()
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.LblGroupLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblGroupID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblGroupName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblUserLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblUserID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainToolStrip.SuspendLayout()
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplitter.Panel1.SuspendLayout()
        Me.MainSplitter.Panel2.SuspendLayout()
        Me.MainSplitter.SuspendLayout()
        CType(Me.DgvBloqueos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainStatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstEmpresas
        '
        Me.LstEmpresas.AllowRemove = False
        Me.LstEmpresas.AllowSort = False
        Me.LstEmpresas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCodigoEmpresa, Me.ClEmpresa})
        Me.LstEmpresas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstEmpresas.FullRowSelect = True
        Me.LstEmpresas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstEmpresas.HideSelection = False
        Me.LstEmpresas.Location = New System.Drawing.Point(0, 20)
        Me.LstEmpresas.MultiSelect = False
        Me.LstEmpresas.Name = "LstEmpresas"
        Me.LstEmpresas.Size = New System.Drawing.Size(280, 550)
        Me.LstEmpresas.TabIndex = 1
        Me.LstEmpresas.UseCompatibleStateImageBehavior = False
        Me.LstEmpresas.View = System.Windows.Forms.View.Details
        Me.LstEmpresas.SetHeaderToolTip(Me.ClCodigoEmpresa, "Código de la empresa a la que se aplican los permisos indicados en el cuadro de l" &
        "a derecha.")
        Me.LstEmpresas.SetSortDataType(Me.ClCodigoEmpresa, "String")
        Me.ClCodigoEmpresa.Text = "Codigo"
        Me.LstEmpresas.SetHeaderToolTip(Me.ClEmpresa, "Nombre Fiscal de la empresa a la que se aplican los permisos indicados en el cuadro " &
        "de la derecha.")
        Me.LstEmpresas.SetSortDataType(Me.ClEmpresa, "String")
        Me.ClEmpresa.Text = "Nombre Empresa"
        Me.ClEmpresa.Width = 201
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsVentanas, Me.TsInformes, Me.ToolStripSeparator1, Me.TsDiseñar, Me.TsCerrar, Me.ToolStripSeparator2, Me.TsEmpresa, Me.TsGrupo})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Size = New System.Drawing.Size(1039, 31)
        Me.MainToolStrip.TabIndex = 0
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsVentanas
        '
        Me.TsVentanas.Checked = True
        Me.TsVentanas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TsVentanas.Image = CType(resources.GetObject("TsVentanas.Image"), System.Drawing.Image)
        Me.TsVentanas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVentanas.Name = "TsVentanas"
        Me.TsVentanas.Size = New System.Drawing.Size(82, 28)
        Me.TsVentanas.Text = "Ventanas"
        Me.TsVentanas.ToolTipText = "Muestra la lista de ventanas en la rejilla de edición de permisos."
        '
        'TsInformes
        '
        Me.TsInformes.Image = CType(resources.GetObject("TsInformes.Image"), System.Drawing.Image)
        Me.TsInformes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsInformes.Name = "TsInformes"
        Me.TsInformes.Size = New System.Drawing.Size(82, 28)
        Me.TsInformes.Text = "Informes"
        Me.TsInformes.ToolTipText = "Muestra la lista de informes en la rejilla de edición de permisos."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsDiseñar
        '
        Me.TsDiseñar.Image = CType(resources.GetObject("TsDiseñar.Image"), System.Drawing.Image)
        Me.TsDiseñar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDiseñar.Name = "TsDiseñar"
        Me.TsDiseñar.Size = New System.Drawing.Size(119, 28)
        Me.TsDiseñar.Text = "Diseñar ventana"
        Me.TsDiseñar.ToolTipText = "Pulsando este botón tras situarse en una ventana en la lista de ventanas," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se muestra un diseñador para limitar las a" &
        "cciones del usuario," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "campo a campo, botón a botón, dentro de la propia ventana."
        '
        'TsCerrar
        '
        Me.TsCerrar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsCerrar.Image = CType(resources.GetObject("TsCerrar.Image"), System.Drawing.Image)
        Me.TsCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCerrar.Name = "TsCerrar"
        Me.TsCerrar.Size = New System.Drawing.Size(112, 28)
        Me.TsCerrar.Text = "Cerrar ventana"
        Me.TsCerrar.ToolTipText = "Cierra esta ventana."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsEmpresa
        '
        Me.TsEmpresa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsEmpresaNoAsignar, Me.TsEmpresaPermitir, Me.TsEmpresaDenegar})
        Me.TsEmpresa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Key_Edit
        Me.TsEmpresa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEmpresa.Name = "TsEmpresa"
        Me.TsEmpresa.Size = New System.Drawing.Size(139, 28)
        Me.TsEmpresa.Text = "Acceso a Empresa"
        Me.TsEmpresa.ToolTipText = "Cambia los permisos de acceso a la empresa seleccionada." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La opción seleccionada se muestra con un check." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La opción predeterminada se muestra" &
            " con texto en color azul."
        '
        'TsEmpresaNoAsignar
        '
        Me.TsEmpresaNoAsignar.Name = "TsEmpresaNoAsignar"
        Me.TsEmpresaNoAsignar.Size = New System.Drawing.Size(180, 22)
        Me.TsEmpresaNoAsignar.Text = "Sin Asignar"
        '
        'TsEmpresaPermitir
        '
        Me.TsEmpresaPermitir.Name = "TsEmpresaPermitir"
        Me.TsEmpresaPermitir.Size = New System.Drawing.Size(180, 22)
        Me.TsEmpresaPermitir.Text = "Permitir"
        '
        'TsEmpresaDenegar
        '
        Me.TsEmpresaDenegar.Name = "TsEmpresaDenegar"
        Me.TsEmpresaDenegar.Size = New System.Drawing.Size(180, 22)
        Me.TsEmpresaDenegar.Text = "Denegar"
        '
        'TsGrupo
        '
        Me.TsGrupo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsGrupoSinAsignar, Me.TsGrupoPermitir, Me.TsGrupoDenegar, Me.TsGrupoClave})
        Me.TsGrupo.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit
        Me.TsGrupo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsGrupo.Name = "TsGrupo"
        Me.TsGrupo.Size = New System.Drawing.Size(125, 28)
        Me.TsGrupo.Text = "Cambiar Grupo"
        Me.TsGrupo.ToolTipText = "Cambia todas las ventanas o informes del grupo seleccionado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a la opción que elija dentro del menú desp" &
            "legable."
        '
        'TsGrupoSinAsignar
        '
        Me.TsGrupoSinAsignar.Name = "TsGrupoSinAsignar"
        Me.TsGrupoSinAsignar.Size = New System.Drawing.Size(133, 22)
        Me.TsGrupoSinAsignar.Text = "Sin Asignar"
        '
        'TsGrupoPermitir
        '
        Me.TsGrupoPermitir.Name = "TsGrupoPermitir"
        Me.TsGrupoPermitir.Size = New System.Drawing.Size(133, 22)
        Me.TsGrupoPermitir.Text = "Permitir"
        '
        'TsGrupoDenegar
        '
        Me.TsGrupoDenegar.Name = "TsGrupoDenegar"
        Me.TsGrupoDenegar.Size = New System.Drawing.Size(133, 22)
        Me.TsGrupoDenegar.Text = "Denegar"
        '
        'TsGrupoClave
        '
        Me.TsGrupoClave.Name = "TsGrupoClave"
        Me.TsGrupoClave.Size = New System.Drawing.Size(133, 22)
        Me.TsGrupoClave.Text = "Pedir Clave"
        '
        'MainSplitter
        '
        Me.MainSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitter.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.MainSplitter.Location = New System.Drawing.Point(0, 31)
        Me.MainSplitter.Name = "MainSplitter"
        '
        'MainSplitter.Panel1
        '
        Me.MainSplitter.Panel1.Controls.Add(Me.LstEmpresas)
        Me.MainSplitter.Panel1.Controls.Add(Me.LblEmpresa)
        '
        'MainSplitter.Panel2
        '
        Me.MainSplitter.Panel2.Controls.Add(Me.DgvBloqueos)
        Me.MainSplitter.Panel2.Controls.Add(Me.LblBloqueos)
        Me.MainSplitter.Size = New System.Drawing.Size(1039, 570)
        Me.MainSplitter.SplitterDistance = 280
        Me.MainSplitter.TabIndex = 1
        '
        'LblEmpresa
        '
        Me.LblEmpresa.BackColor = System.Drawing.Color.LightGreen
        Me.LblEmpresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmpresa.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblEmpresa.ForeColor = System.Drawing.Color.Navy
        Me.LblEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.LblEmpresa.Name = "LblEmpresa"
        Me.LblEmpresa.Size = New System.Drawing.Size(280, 20)
        Me.LblEmpresa.TabIndex = 0
        Me.LblEmpresa.Text = "Seleccione la empresa"
        Me.LblEmpresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvBloqueos
        '
        Me.DgvBloqueos.AllowUserToAddRows = False
        Me.DgvBloqueos.AllowUserToDeleteRows = False
        Me.DgvBloqueos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvBloqueos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvBloqueos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvBloqueos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvBloqueos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvBloqueos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvBloqueos.Columns.Add(Me.ClGrupo)
        Me.DgvBloqueos.Columns.Add(Me.ClDescripcion)
        Me.DgvBloqueos.Columns.Add(Me.ClPrevio)
        Me.DgvBloqueos.Columns.Add(Me.ClPermiso)
        Me.DgvBloqueos.Columns.Add(Me.ClClave)
        Me.DgvBloqueos.Columns.Add(Me.ClObjectName)
        Me.DgvBloqueos.DataTable = Nothing
        Me.DgvBloqueos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvBloqueos.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvBloqueos.DefaultCellStyle.Font = Nothing
        Me.DgvBloqueos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvBloqueos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvBloqueos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvBloqueos.EditorValue = Nothing
        Me.DgvBloqueos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvBloqueos.HeaderHeight = 25
        Me.DgvBloqueos.Location = New System.Drawing.Point(0, 20)
        Me.DgvBloqueos.MarkFormAsModified = True
        Me.DgvBloqueos.Name = "DgvBloqueos"
        Me.DgvBloqueos.ReadOnly = False
        Me.DgvBloqueos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvBloqueos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvBloqueos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvBloqueos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvBloqueos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvBloqueos.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvBloqueos.RowsEditingCellStyle.Font = Nothing
        Me.DgvBloqueos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvBloqueos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvBloqueos.Size = New System.Drawing.Size(755, 550)
        Me.DgvBloqueos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvBloqueos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvBloqueos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvBloqueos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvBloqueos.TabIndex = 1
        '
        'ClGrupo
        '
        Me.ClGrupo.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClGrupo.ButtonImage = Nothing
        Me.ClGrupo.ColumnTitle = "Grupo"
        Me.ClGrupo.DataBaseField = Nothing
        Me.ClGrupo.DataTable = Nothing
        Me.ClGrupo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClGrupo.DefaultCellStyle.Font = Nothing
        Me.ClGrupo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClGrupo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClGrupo.FillWeight = CType(35, Byte)
        Me.ClGrupo.Name = "ClGrupo"
        Me.ClGrupo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClGrupo.ReadOnly = True
        Me.ClGrupo.RelatedForm = Nothing
        DGVTextBoxCell13.DataTable = Nothing
        DGVTextBoxCell13.DataValue = ""
        DGVTextBoxCell13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell13.ShowButton = False
        Me.ClGrupo.SummaryCell = DGVTextBoxCell13
        Me.ClGrupo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClGrupo.SummaryCellStyle.Font = Nothing
        Me.ClGrupo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClGrupo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClGrupo.ToolTipText = "Nombre del grupo al que pertenece la ventana o informe." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede ordenar por grupo para obtener la lista " &
            "de objetos por el grupo al que pertenecen."
        Me.ClGrupo.Width = 152
        '
        'ClDescripcion
        '
        Me.ClDescripcion.AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = Nothing
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(65, Byte)
        Me.ClDescripcion.Name = "ClDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.ReadOnly = True
        Me.ClDescripcion.RelatedForm = Nothing
        DGVTextBoxCell14.DataTable = Nothing
        DGVTextBoxCell14.DataValue = ""
        DGVTextBoxCell14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell14.ShowButton = False
        Me.ClDescripcion.SummaryCell = DGVTextBoxCell14
        Me.ClDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción del informe o ventana que va a ser bloqueado."
        Me.ClDescripcion.Width = 281
        '
        'ClPrevio
        '
        Me.ClPrevio.ButtonImage = Nothing
        Me.ClPrevio.ColumnTitle = "Herencia"
        Me.ClPrevio.ContentType = CType(1, Pribeza.WinForms.DbContentType)
        Me.ClPrevio.DataBaseField = Nothing
        Me.ClPrevio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrevio.DefaultCellStyle.Font = Nothing
        Me.ClPrevio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrevio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrevio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClPrevio.FillWeight = CType(100, Byte)
        Me.ClPrevio.Items.Add("Sin Asignar")
        Me.ClPrevio.Items.Add("Permitir")
        Me.ClPrevio.Items.Add("Denegar")
        Me.ClPrevio.Items.Add("Pedir Clave")
        Me.ClPrevio.Name = "ClPrevio"
        Me.ClPrevio.ReadOnly = True
        DGVTextBoxCell15.DataTable = Nothing
        DGVTextBoxCell15.DataValue = ""
        DGVTextBoxCell15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell15.ShowButton = False
        Me.ClPrevio.SummaryCell = DGVTextBoxCell15
        Me.ClPrevio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrevio.SummaryCellStyle.Font = Nothing
        Me.ClPrevio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrevio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrevio.ToolTipText = resources.GetString("ClPrevio.ToolTipText")
        '
        'ClPermiso
        '
        Me.ClPermiso.ButtonImage = Nothing
        Me.ClPermiso.CanDelete = False
        Me.ClPermiso.ColumnTitle = "Permiso"
        Me.ClPermiso.ContentType = CType(1, Pribeza.WinForms.DbContentType)
        Me.ClPermiso.DataBaseField = Nothing
        Me.ClPermiso.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPermiso.DefaultCellStyle.Font = Nothing
        Me.ClPermiso.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPermiso.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPermiso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClPermiso.FillWeight = CType(100, Byte)
        Me.ClPermiso.Items.Add("Sin Asignar")
        Me.ClPermiso.Items.Add("Permitir")
        Me.ClPermiso.Items.Add("Denegar")
        Me.ClPermiso.Items.Add("Pedir Clave")
        Me.ClPermiso.Name = "ClPermiso"
        DGVComboBoxCell3.DataValue = ""
        DGVComboBoxCell3.ShowButton = False
        Me.ClPermiso.SummaryCell = DGVComboBoxCell3
        Me.ClPermiso.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPermiso.SummaryCellStyle.Font = Nothing
        Me.ClPermiso.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPermiso.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPermiso.ToolTipText = "Elige el tipo de acceso que tendrá el usuario o grupo actual en la ventana y empr" &
    "esa seleccionada."
        Me.ClPermiso.Width = 120
        '
        'ClClave
        '
        Me.ClClave.ButtonImage = Nothing
        Me.ClClave.ColumnTitle = "Clave Acceso"
        Me.ClClave.DataBaseField = Nothing
        Me.ClClave.DataTable = Nothing
        Me.ClClave.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClClave.DefaultCellStyle.Font = Nothing
        Me.ClClave.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClClave.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClClave.FillWeight = CType(100, Byte)
        Me.ClClave.MaxLenght = 50
        Me.ClClave.Name = "ClClave"
        Me.ClClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClClave.RelatedForm = Nothing
        DGVTextBoxCell16.DataTable = Nothing
        DGVTextBoxCell16.DataValue = ""
        DGVTextBoxCell16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell16.ShowButton = False
        Me.ClClave.SummaryCell = DGVTextBoxCell16
        Me.ClClave.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClClave.SummaryCellStyle.Font = Nothing
        Me.ClClave.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClClave.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClClave.ToolTipText = "Contraseña que deberá introducir el usuario para poder acceder a la ventana"
        '
        'ClObjectName
        '
        Me.ClObjectName.ButtonImage = Nothing
        Me.ClObjectName.ColumnTitle = "Nombre del objeto"
        Me.ClObjectName.DataBaseField = Nothing
        Me.ClObjectName.DataTable = Nothing
        Me.ClObjectName.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClObjectName.DefaultCellStyle.Font = Nothing
        Me.ClObjectName.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClObjectName.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClObjectName.FillWeight = CType(100, Byte)
        Me.ClObjectName.Name = "ClObjectName"
        Me.ClObjectName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClObjectName.RelatedForm = Nothing
        DGVTextBoxCell17.DataTable = Nothing
        DGVTextBoxCell17.DataValue = ""
        DGVTextBoxCell17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell17.ShowButton = False
        Me.ClObjectName.SummaryCell = DGVTextBoxCell17
        Me.ClObjectName.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClObjectName.SummaryCellStyle.Font = Nothing
        Me.ClObjectName.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClObjectName.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClObjectName.ToolTipText = Nothing
        Me.ClObjectName.Visible = False
        '
        'LblBloqueos
        '
        Me.LblBloqueos.BackColor = System.Drawing.Color.LightGreen
        Me.LblBloqueos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBloqueos.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblBloqueos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblBloqueos.ForeColor = System.Drawing.Color.Navy
        Me.LblBloqueos.Location = New System.Drawing.Point(0, 0)
        Me.LblBloqueos.Name = "LblBloqueos"
        Me.LblBloqueos.Size = New System.Drawing.Size(755, 20)
        Me.LblBloqueos.TabIndex = 0
        Me.LblBloqueos.Text = "Detalle de los permisos de acceso en la empresa seleccionada"
        Me.LblBloqueos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TPermisos
        '
        Me.TPermisos.MaxIdLenght = CType(6, Byte)
        Me.TPermisos.TableName = "Permisos"
        '
        'MainStatusStrip
        '
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblGroupLabel, Me.LblGroupID, Me.LblGroupName, Me.LblUserLabel, Me.LblUserID, Me.LblUserName})
        Me.MainStatusStrip.Location = New System.Drawing.Point(0, 601)
        Me.MainStatusStrip.Name = "MainStatusStrip"
        Me.MainStatusStrip.Size = New System.Drawing.Size(1039, 24)
        Me.MainStatusStrip.TabIndex = 2
        Me.MainStatusStrip.Text = "StatusStrip1"
        '
        'LblGroupLabel
        '
        Me.LblGroupLabel.Name = "LblGroupLabel"
        Me.LblGroupLabel.Size = New System.Drawing.Size(43, 19)
        Me.LblGroupLabel.Text = "Grupo:"
        '
        'LblGroupID
        '
        Me.LblGroupID.Name = "LblGroupID"
        Me.LblGroupID.Size = New System.Drawing.Size(25, 19)
        Me.LblGroupID.Text = "001"
        '
        'LblGroupName
        '
        Me.LblGroupName.Name = "LblGroupName"
        Me.LblGroupName.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.LblGroupName.Size = New System.Drawing.Size(161, 19)
        Me.LblGroupName.Text = "Administradores del sistema"
        '
        'LblUserLabel
        '
        Me.LblUserLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.LblUserLabel.Name = "LblUserLabel"
        Me.LblUserLabel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LblUserLabel.Size = New System.Drawing.Size(59, 19)
        Me.LblUserLabel.Text = "Usuario:"
        '
        'LblUserID
        '
        Me.LblUserID.Name = "LblUserID"
        Me.LblUserID.Size = New System.Drawing.Size(46, 19)
        Me.LblUserID.Text = "ADMIN"
        '
        'LblUserName
        '
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(145, 19)
        Me.LblUserName.Text = "Administrador del sistema"
        '
        'FrmBloqueos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 625)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.MainStatusStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBloqueos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurar bloqueos por usuario / grupo / empresa"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainSplitter.Panel1.ResumeLayout(False)
        Me.MainSplitter.Panel2.ResumeLayout(False)
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplitter.ResumeLayout(False)
        CType(Me.DgvBloqueos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected Friend WithEvents LstEmpresas As Pribeza.WinForms.ListView
    Protected Friend WithEvents ClEmpresa As System.Windows.Forms.ColumnHeader
    Protected Friend WithEvents DgvBloqueos As FENLEREN.Windows.BaseControls.DataGridView
    Protected Friend WithEvents ClGrupo As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClDescripcion As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClPrevio As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClPermiso As Pribeza.WinForms.DGVComboBoxColumn
    Protected Friend WithEvents ClObjectName As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents ClClave As Pribeza.WinForms.DGVTextBoxColumn
    Protected Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents TsVentanas As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsInformes As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsDiseñar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents TsCerrar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents TsGrupo As System.Windows.Forms.ToolStripDropDownButton
    Protected Friend WithEvents TsGrupoSinAsignar As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents TsGrupoPermitir As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents TsGrupoDenegar As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents TsGrupoClave As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Protected Friend WithEvents LblEmpresa As FENLEREN.Windows.BaseControls.DgvTitle
    Protected Friend WithEvents LblBloqueos As FENLEREN.Windows.BaseControls.DgvTitle

#Region " Tables "

    Protected Friend WithEvents TPermisos As FENLEREN.Data.MainTables.Permisos

#End Region

    Protected Friend WithEvents MainStatusStrip As StatusStrip
    Protected Friend WithEvents LblGroupLabel As ToolStripStatusLabel
    Protected Friend WithEvents LblGroupID As ToolStripStatusLabel
    Protected Friend WithEvents LblGroupName As ToolStripStatusLabel
    Protected Friend WithEvents LblUserLabel As ToolStripStatusLabel
    Protected Friend WithEvents LblUserID As ToolStripStatusLabel
    Protected Friend WithEvents LblUserName As ToolStripStatusLabel
    Protected Friend WithEvents ClCodigoEmpresa As ColumnHeader
    Protected Friend WithEvents TsEmpresa As ToolStripDropDownButton
    Protected Friend WithEvents TsEmpresaNoAsignar As ToolStripMenuItem
    Protected Friend WithEvents TsEmpresaPermitir As ToolStripMenuItem
    Protected Friend WithEvents TsEmpresaDenegar As ToolStripMenuItem
End Class
End Namespace
