Namespace Maestros.Contabilidad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCCoste
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCCoste))
        Me.MainLayOut = New System.Windows.Forms.TableLayoutPanel()
        Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.lblNombre = New FENLEREN.Windows.BaseControls.Label()
        Me.lblObservaciones = New FENLEREN.Windows.BaseControls.Label()
        Me.txtId = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.txtNombre = New FENLEREN.Windows.BaseControls.TextBox()
        Me.txtObservaciones = New FENLEREN.Windows.BaseControls.TextBox()
        Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSaldoActual = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblSaldoAnterior = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstSaldoActual = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClMesActual = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDebeActual = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHaberActual = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClSaldoActual = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAcumuladoActual = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstSaldoAnterior = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClMesAnterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDebeAnterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClHaberAnterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClSaldoAnterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAcumuladoAnterior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.TbpGeneral = New System.Windows.Forms.TabPage()
        Me.TbpAnalitica = New System.Windows.Forms.TabPage()
        Me.LayOutAnalitica = New System.Windows.Forms.TableLayoutPanel()
        Me.LblAnalitica = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDetalleAnalitica = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstAnalitica = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClAnaliticaCcoste = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAnaliticaNombre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAnaliticaDebe = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAnaliticaHaber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClAnaliticaSaldo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstDetalleAnalitica = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDetAnaMes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDetAnaDebe = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDetAnaHaber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDetAnaSaldo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClDetAnaAcumulado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmdTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.LblTitulo = New System.Windows.Forms.ToolStripLabel()
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayOut.SuspendLayout()
        Me.Row01.SuspendLayout()
        Me.Row02.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.TbpGeneral.SuspendLayout()
        Me.TbpAnalitica.SuspendLayout()
        Me.LayOutAnalitica.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayOut
        '
        Me.MainLayOut.ColumnCount = 1
        Me.MainLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayOut.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayOut.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayOut.Location = New System.Drawing.Point(3, 3)
        Me.MainLayOut.Name = "MainLayOut"
        Me.MainLayOut.RowCount = 2
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.MainLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayOut.Size = New System.Drawing.Size(834, 397)
        Me.MainLayOut.TabIndex = 1
        '
        'Row01
        '
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row01.Controls.Add(Me.lblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.lblNombre, 1, 0)
        Me.Row01.Controls.Add(Me.lblObservaciones, 2, 0)
        Me.Row01.Controls.Add(Me.txtId, 0, 1)
        Me.Row01.Controls.Add(Me.txtNombre, 1, 1)
        Me.Row01.Controls.Add(Me.txtObservaciones, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(834, 45)
        Me.Row01.TabIndex = 0
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodigo.Location = New System.Drawing.Point(3, 0)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(114, 18)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Text = "Código"
        Me.lblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.lblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNombre.Location = New System.Drawing.Point(123, 0)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(279, 18)
        Me.lblNombre.TabIndex = 2
        Me.lblNombre.Text = "Nombre"
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblObservaciones
        '
        Me.lblObservaciones.AutoSize = True
        Me.lblObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.lblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblObservaciones.Location = New System.Drawing.Point(408, 0)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(423, 18)
        Me.lblObservaciones.TabIndex = 4
        Me.lblObservaciones.Text = "Observaciones"
        Me.lblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtId
        '
        Me.txtId.AcceptsReturn = False
        Me.txtId.AcceptsTab = False
        Me.txtId.AutoCompleteCustomSource = False
        Me.txtId.AutoCompleteMode = False
        Me.txtId.AutoCompleteSource = False
        Me.txtId.AutoFill = False
        Me.txtId.BackColor = System.Drawing.SystemColors.Window
        Me.txtId.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtId.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtId.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtId.FocusedBackColor = System.Drawing.Color.Azure
        Me.txtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtId.Lines = False
        Me.txtId.Location = New System.Drawing.Point(3, 21)
        Me.txtId.MaxLength = 4
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.txtId.ScrollBars = False
        Me.txtId.Size = New System.Drawing.Size(114, 20)
        Me.txtId.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtId, "Código del centro de coste")
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.Empty
        Me.txtNombre.DataBaseField = "Nombre"
        Me.txtNombre.DataBaseValue = ""
        Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Location = New System.Drawing.Point(123, 21)
        Me.txtNombre.MaxLength = 60
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtNombre.RelatedForm = Nothing
        Me.txtNombre.RelatedTable = Nothing
        Me.txtNombre.Size = New System.Drawing.Size(279, 20)
        Me.txtNombre.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.txtNombre, "Nombre descriptivo del centro de coste")
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.Empty
        Me.txtObservaciones.DataBaseField = "Observaciones"
        Me.txtObservaciones.DataBaseValue = ""
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtObservaciones.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtObservaciones.Location = New System.Drawing.Point(408, 21)
        Me.txtObservaciones.MaxLength = 200
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.txtObservaciones.RelatedForm = Nothing
        Me.txtObservaciones.RelatedTable = Nothing
        Me.txtObservaciones.Size = New System.Drawing.Size(423, 20)
        Me.txtObservaciones.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.txtObservaciones, "Observaciones referentes al centro de coste")
        '
        'Row02
        '
        Me.Row02.ColumnCount = 2
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row02.Controls.Add(Me.LblSaldoActual, 0, 0)
        Me.Row02.Controls.Add(Me.LblSaldoAnterior, 1, 0)
        Me.Row02.Controls.Add(Me.LstSaldoActual, 0, 1)
        Me.Row02.Controls.Add(Me.LstSaldoAnterior, 1, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 48)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(828, 346)
        Me.Row02.TabIndex = 1
        '
        'LblSaldoActual
        '
        Me.LblSaldoActual.AutoSize = True
        Me.LblSaldoActual.BackColor = System.Drawing.Color.LightGreen
        Me.LblSaldoActual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldoActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSaldoActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblSaldoActual.ForeColor = System.Drawing.Color.Navy
        Me.LblSaldoActual.Location = New System.Drawing.Point(3, 0)
        Me.LblSaldoActual.Name = "LblSaldoActual"
        Me.LblSaldoActual.Size = New System.Drawing.Size(408, 25)
        Me.LblSaldoActual.TabIndex = 0
        Me.LblSaldoActual.Text = "Cuadro de saldos por mes Ejercicio 2019"
        Me.LblSaldoActual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblSaldoAnterior
        '
        Me.LblSaldoAnterior.AutoSize = True
        Me.LblSaldoAnterior.BackColor = System.Drawing.Color.LightGreen
        Me.LblSaldoAnterior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSaldoAnterior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSaldoAnterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblSaldoAnterior.ForeColor = System.Drawing.Color.Navy
        Me.LblSaldoAnterior.Location = New System.Drawing.Point(417, 0)
        Me.LblSaldoAnterior.Name = "LblSaldoAnterior"
        Me.LblSaldoAnterior.Size = New System.Drawing.Size(408, 25)
        Me.LblSaldoAnterior.TabIndex = 2
        Me.LblSaldoAnterior.Text = "Cuadro de saldos por mes Ejercicio 2018"
        Me.LblSaldoAnterior.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstSaldoActual
        '
        Me.LstSaldoActual.AllowRemove = False
        Me.LstSaldoActual.AllowSort = False
        Me.LstSaldoActual.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClMesActual, Me.ClDebeActual, Me.ClHaberActual, Me.ClSaldoActual, Me.ClAcumuladoActual})
        Me.LstSaldoActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstSaldoActual.FullRowSelect = True
        Me.LstSaldoActual.HideSelection = False
        Me.LstSaldoActual.Location = New System.Drawing.Point(3, 28)
        Me.LstSaldoActual.MultiSelect = False
        Me.LstSaldoActual.Name = "LstSaldoActual"
        Me.LstSaldoActual.Scrollable = False
        Me.LstSaldoActual.Size = New System.Drawing.Size(408, 315)
        Me.LstSaldoActual.TabIndex = 1
        Me.LstSaldoActual.TabStop = False
        Me.LstSaldoActual.UseCompatibleStateImageBehavior = False
        Me.LstSaldoActual.View = System.Windows.Forms.View.Details
        '
        'ClMesActual
        '
        Me.LstSaldoActual.SetHeaderToolTip(Me.ClMesActual, "")
        Me.LstSaldoActual.SetSortDataType(Me.ClMesActual, "String")
        Me.ClMesActual.Text = "Mes"
        '
        'ClDebeActual
        '
        Me.LstSaldoActual.SetHeaderToolTip(Me.ClDebeActual, "")
        Me.LstSaldoActual.SetSortDataType(Me.ClDebeActual, "String")
        Me.ClDebeActual.Text = "Debe"
        Me.ClDebeActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHaberActual
        '
        Me.LstSaldoActual.SetHeaderToolTip(Me.ClHaberActual, "")
        Me.LstSaldoActual.SetSortDataType(Me.ClHaberActual, "String")
        Me.ClHaberActual.Text = "Haber"
        Me.ClHaberActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClSaldoActual
        '
        Me.LstSaldoActual.SetHeaderToolTip(Me.ClSaldoActual, "")
        Me.LstSaldoActual.SetSortDataType(Me.ClSaldoActual, "String")
        Me.ClSaldoActual.Text = "Saldo"
        Me.ClSaldoActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAcumuladoActual
        '
        Me.LstSaldoActual.SetHeaderToolTip(Me.ClAcumuladoActual, "")
        Me.LstSaldoActual.SetSortDataType(Me.ClAcumuladoActual, "String")
        Me.ClAcumuladoActual.Text = "Acumulado"
        Me.ClAcumuladoActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LstSaldoAnterior
        '
        Me.LstSaldoAnterior.AllowRemove = False
        Me.LstSaldoAnterior.AllowSort = False
        Me.LstSaldoAnterior.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClMesAnterior, Me.ClDebeAnterior, Me.ClHaberAnterior, Me.ClSaldoAnterior, Me.ClAcumuladoAnterior})
        Me.LstSaldoAnterior.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstSaldoAnterior.FullRowSelect = True
        Me.LstSaldoAnterior.HideSelection = False
        Me.LstSaldoAnterior.Location = New System.Drawing.Point(417, 28)
        Me.LstSaldoAnterior.MultiSelect = False
        Me.LstSaldoAnterior.Name = "LstSaldoAnterior"
        Me.LstSaldoAnterior.Scrollable = False
        Me.LstSaldoAnterior.Size = New System.Drawing.Size(408, 315)
        Me.LstSaldoAnterior.TabIndex = 3
        Me.LstSaldoAnterior.TabStop = False
        Me.LstSaldoAnterior.UseCompatibleStateImageBehavior = False
        Me.LstSaldoAnterior.View = System.Windows.Forms.View.Details
        '
        'ClMesAnterior
        '
        Me.LstSaldoAnterior.SetHeaderToolTip(Me.ClMesAnterior, "")
        Me.LstSaldoAnterior.SetSortDataType(Me.ClMesAnterior, "String")
        Me.ClMesAnterior.Text = "Mes"
        '
        'ClDebeAnterior
        '
        Me.LstSaldoAnterior.SetHeaderToolTip(Me.ClDebeAnterior, "")
        Me.LstSaldoAnterior.SetSortDataType(Me.ClDebeAnterior, "String")
        Me.ClDebeAnterior.Text = "Debe"
        Me.ClDebeAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHaberAnterior
        '
        Me.LstSaldoAnterior.SetHeaderToolTip(Me.ClHaberAnterior, "")
        Me.LstSaldoAnterior.SetSortDataType(Me.ClHaberAnterior, "String")
        Me.ClHaberAnterior.Text = "Haber"
        Me.ClHaberAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClSaldoAnterior
        '
        Me.LstSaldoAnterior.SetHeaderToolTip(Me.ClSaldoAnterior, "")
        Me.LstSaldoAnterior.SetSortDataType(Me.ClSaldoAnterior, "String")
        Me.ClSaldoAnterior.Text = "Saldo"
        Me.ClSaldoAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAcumuladoAnterior
        '
        Me.LstSaldoAnterior.SetHeaderToolTip(Me.ClAcumuladoAnterior, "")
        Me.LstSaldoAnterior.SetSortDataType(Me.ClAcumuladoAnterior, "String")
        Me.ClAcumuladoAnterior.Text = "Acumulado"
        Me.ClAcumuladoAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpGeneral)
        Me.MainTabControl.Controls.Add(Me.TbpAnalitica)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(848, 429)
        Me.MainTabControl.TabIndex = 0
        '
        'TbpGeneral
        '
        Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.TbpGeneral.Controls.Add(Me.MainLayOut)
        Me.TbpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TbpGeneral.Name = "TbpGeneral"
        Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpGeneral.Size = New System.Drawing.Size(840, 403)
        Me.TbpGeneral.TabIndex = 0
        Me.TbpGeneral.Text = "General"
        '
        'TbpAnalitica
        '
        Me.TbpAnalitica.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAnalitica.Controls.Add(Me.LayOutAnalitica)
        Me.TbpAnalitica.Controls.Add(Me.SecondaryStrip)
        Me.TbpAnalitica.Location = New System.Drawing.Point(4, 22)
        Me.TbpAnalitica.Name = "TbpAnalitica"
        Me.TbpAnalitica.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAnalitica.Size = New System.Drawing.Size(840, 403)
        Me.TbpAnalitica.TabIndex = 1
        Me.TbpAnalitica.Text = "Analítica"
        '
        'LayOutAnalitica
        '
        Me.LayOutAnalitica.ColumnCount = 2
        Me.LayOutAnalitica.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayOutAnalitica.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayOutAnalitica.Controls.Add(Me.LblAnalitica, 0, 0)
        Me.LayOutAnalitica.Controls.Add(Me.LblDetalleAnalitica, 1, 0)
        Me.LayOutAnalitica.Controls.Add(Me.LstAnalitica, 0, 1)
        Me.LayOutAnalitica.Controls.Add(Me.LstDetalleAnalitica, 1, 1)
        Me.LayOutAnalitica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayOutAnalitica.Location = New System.Drawing.Point(3, 3)
        Me.LayOutAnalitica.Name = "LayOutAnalitica"
        Me.LayOutAnalitica.RowCount = 2
        Me.LayOutAnalitica.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.LayOutAnalitica.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayOutAnalitica.Size = New System.Drawing.Size(834, 397)
        Me.LayOutAnalitica.TabIndex = 12
        '
        'LblAnalitica
        '
        Me.LblAnalitica.AutoSize = True
        Me.LblAnalitica.BackColor = System.Drawing.Color.LightGreen
        Me.LblAnalitica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAnalitica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAnalitica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblAnalitica.ForeColor = System.Drawing.Color.Navy
        Me.LblAnalitica.Location = New System.Drawing.Point(3, 0)
        Me.LblAnalitica.Name = "LblAnalitica"
        Me.LblAnalitica.Size = New System.Drawing.Size(411, 25)
        Me.LblAnalitica.TabIndex = 0
        Me.LblAnalitica.Text = "Cuadro de saldos por Centro de coste"
        Me.LblAnalitica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDetalleAnalitica
        '
        Me.LblDetalleAnalitica.AutoSize = True
        Me.LblDetalleAnalitica.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalleAnalitica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDetalleAnalitica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleAnalitica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalleAnalitica.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalleAnalitica.Location = New System.Drawing.Point(420, 0)
        Me.LblDetalleAnalitica.Name = "LblDetalleAnalitica"
        Me.LblDetalleAnalitica.Size = New System.Drawing.Size(411, 25)
        Me.LblDetalleAnalitica.TabIndex = 2
        Me.LblDetalleAnalitica.Text = "Cuadro de saldos por mes para el centro de coste seleccionado"
        Me.LblDetalleAnalitica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstAnalitica
        '
        Me.LstAnalitica.AllowRemove = False
        Me.LstAnalitica.AllowSort = False
        Me.LstAnalitica.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClAnaliticaCcoste, Me.ClAnaliticaNombre, Me.ClAnaliticaDebe, Me.ClAnaliticaHaber, Me.ClAnaliticaSaldo})
        Me.LstAnalitica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstAnalitica.FullRowSelect = True
        Me.LstAnalitica.HideSelection = False
        Me.LstAnalitica.Location = New System.Drawing.Point(3, 28)
        Me.LstAnalitica.MultiSelect = False
        Me.LstAnalitica.Name = "LstAnalitica"
        Me.LstAnalitica.Scrollable = False
        Me.LstAnalitica.Size = New System.Drawing.Size(411, 366)
        Me.LstAnalitica.TabIndex = 1
        Me.LstAnalitica.TabStop = False
        Me.LstAnalitica.UseCompatibleStateImageBehavior = False
        Me.LstAnalitica.View = System.Windows.Forms.View.Details
        '
        'ClAnaliticaCcoste
        '
        Me.LstAnalitica.SetHeaderToolTip(Me.ClAnaliticaCcoste, "")
        Me.LstAnalitica.SetSortDataType(Me.ClAnaliticaCcoste, "String")
        Me.ClAnaliticaCcoste.Text = "Centro de coste"
        '
        'ClAnaliticaNombre
        '
        Me.LstAnalitica.SetHeaderToolTip(Me.ClAnaliticaNombre, "")
        Me.LstAnalitica.SetSortDataType(Me.ClAnaliticaNombre, "String")
        Me.ClAnaliticaNombre.Text = "Nombre"
        '
        'ClAnaliticaDebe
        '
        Me.LstAnalitica.SetHeaderToolTip(Me.ClAnaliticaDebe, "")
        Me.LstAnalitica.SetSortDataType(Me.ClAnaliticaDebe, "String")
        Me.ClAnaliticaDebe.Text = "Debe"
        Me.ClAnaliticaDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAnaliticaHaber
        '
        Me.LstAnalitica.SetHeaderToolTip(Me.ClAnaliticaHaber, "")
        Me.LstAnalitica.SetSortDataType(Me.ClAnaliticaHaber, "String")
        Me.ClAnaliticaHaber.Text = "Haber"
        Me.ClAnaliticaHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAnaliticaSaldo
        '
        Me.LstAnalitica.SetHeaderToolTip(Me.ClAnaliticaSaldo, "")
        Me.LstAnalitica.SetSortDataType(Me.ClAnaliticaSaldo, "String")
        Me.ClAnaliticaSaldo.Text = "Saldo"
        Me.ClAnaliticaSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LstDetalleAnalitica
        '
        Me.LstDetalleAnalitica.AllowRemove = False
        Me.LstDetalleAnalitica.AllowSort = False
        Me.LstDetalleAnalitica.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDetAnaMes, Me.ClDetAnaDebe, Me.ClDetAnaHaber, Me.ClDetAnaSaldo, Me.ClDetAnaAcumulado})
        Me.LstDetalleAnalitica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalleAnalitica.FullRowSelect = True
        Me.LstDetalleAnalitica.HideSelection = False
        Me.LstDetalleAnalitica.Location = New System.Drawing.Point(420, 28)
        Me.LstDetalleAnalitica.MultiSelect = False
        Me.LstDetalleAnalitica.Name = "LstDetalleAnalitica"
        Me.LstDetalleAnalitica.Scrollable = False
        Me.LstDetalleAnalitica.Size = New System.Drawing.Size(411, 366)
        Me.LstDetalleAnalitica.TabIndex = 3
        Me.LstDetalleAnalitica.TabStop = False
        Me.LstDetalleAnalitica.UseCompatibleStateImageBehavior = False
        Me.LstDetalleAnalitica.View = System.Windows.Forms.View.Details
        '
        'ClDetAnaMes
        '
        Me.LstDetalleAnalitica.SetHeaderToolTip(Me.ClDetAnaMes, "")
        Me.LstDetalleAnalitica.SetSortDataType(Me.ClDetAnaMes, "String")
        Me.ClDetAnaMes.Text = "Mes"
        '
        'ClDetAnaDebe
        '
        Me.LstDetalleAnalitica.SetHeaderToolTip(Me.ClDetAnaDebe, "")
        Me.LstDetalleAnalitica.SetSortDataType(Me.ClDetAnaDebe, "String")
        Me.ClDetAnaDebe.Text = "Debe"
        Me.ClDetAnaDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDetAnaHaber
        '
        Me.LstDetalleAnalitica.SetHeaderToolTip(Me.ClDetAnaHaber, "")
        Me.LstDetalleAnalitica.SetSortDataType(Me.ClDetAnaHaber, "String")
        Me.ClDetAnaHaber.Text = "Haber"
        Me.ClDetAnaHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDetAnaSaldo
        '
        Me.LstDetalleAnalitica.SetHeaderToolTip(Me.ClDetAnaSaldo, "")
        Me.LstDetalleAnalitica.SetSortDataType(Me.ClDetAnaSaldo, "String")
        Me.ClDetAnaSaldo.Text = "Saldo"
        Me.ClDetAnaSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDetAnaAcumulado
        '
        Me.LstDetalleAnalitica.SetHeaderToolTip(Me.ClDetAnaAcumulado, "")
        Me.LstDetalleAnalitica.SetSortDataType(Me.ClDetAnaAcumulado, "String")
        Me.ClDetAnaAcumulado.Text = "Acumulado"
        Me.ClDetAnaAcumulado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdTools, Me.LblTitulo})
        Me.SecondaryStrip.Location = New System.Drawing.Point(3, 3)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(854, 31)
        Me.SecondaryStrip.TabIndex = 11
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdTools
        '
        Me.CmdTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdTools.Image = CType(resources.GetObject("CmdTools.Image"), System.Drawing.Image)
        Me.CmdTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdTools.Name = "CmdTools"
        Me.CmdTools.Size = New System.Drawing.Size(37, 28)
        Me.CmdTools.Text = "Herramientas"
        '
        'LblTitulo
        '
        Me.LblTitulo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(25, 28)
        Me.LblTitulo.Text = "      "
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.TableName = "CCoste"
        '
        'FrmCCoste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(700, 450)
        Me.ClientSize = New System.Drawing.Size(848, 460)
        Me.Controls.Add(Me.MainTabControl)
        Me.DB = Me.TCCoste
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.txtId
        Me.Name = "FrmCCoste"
        Me.Text = "Centros de coste"
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayOut.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpGeneral.ResumeLayout(False)
        Me.TbpAnalitica.ResumeLayout(False)
        Me.TbpAnalitica.PerformLayout()
        Me.LayOutAnalitica.ResumeLayout(False)
        Me.LayOutAnalitica.PerformLayout()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainLayOut As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Row01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCodigo As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblNombre As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents lblObservaciones As FENLEREN.Windows.BaseControls.Label
    Friend WithEvents txtId As FENLEREN.Windows.BaseControls.IDTextBox
    Friend WithEvents txtNombre As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents txtObservaciones As FENLEREN.Windows.BaseControls.TextBox
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents Row02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblSaldoActual As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblSaldoAnterior As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LstSaldoActual As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClMesActual As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDebeActual As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClHaberActual As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClSaldoActual As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAcumuladoActual As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstSaldoAnterior As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClMesAnterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDebeAnterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClHaberAnterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClSaldoAnterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAcumuladoAnterior As System.Windows.Forms.ColumnHeader
    Friend WithEvents TbpAnalitica As System.Windows.Forms.TabPage
    Friend WithEvents SecondaryStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmdTools As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents LblTitulo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LayOutAnalitica As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblAnalitica As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LblDetalleAnalitica As FENLEREN.Windows.BaseControls.DgvTitle
    Friend WithEvents LstAnalitica As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClAnaliticaCcoste As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAnaliticaNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAnaliticaDebe As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAnaliticaHaber As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClAnaliticaSaldo As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstDetalleAnalitica As FENLEREN.Windows.BaseControls.ListView
    Friend WithEvents ClDetAnaMes As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDetAnaDebe As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDetAnaHaber As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDetAnaSaldo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClDetAnaAcumulado As System.Windows.Forms.ColumnHeader
    Friend WithEvents TCCoste As FENLEREN.Data.Maestros.Contabilidad.CCoste
End Class
End Namespace
