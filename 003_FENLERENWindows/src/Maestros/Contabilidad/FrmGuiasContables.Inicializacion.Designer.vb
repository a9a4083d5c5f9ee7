Namespace Maestros.Contabilidad
Partial Class FrmGuiasContables
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Requerido por el Diseñador de Windows Forms
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGuiasContables))
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DGVComboBoxCell3 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtNombreCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtTitulo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtDescripcion = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCodigo = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtCodigo = New FENLEREN.Windows.BaseControls.IDTextBox()
        Me.MainContainer = New System.Windows.Forms.SplitContainer()
        Me.TrvNodos = New System.Windows.Forms.TreeView()
        Me.SecondaryStrip = New System.Windows.Forms.ToolStrip()
        Me.TsAddNode = New System.Windows.Forms.ToolStripSplitButton()
        Me.MnuAddNodeNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAddNodePrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAddNodeUnder = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsRemoveNode = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsMoveUp = New System.Windows.Forms.ToolStripButton()
        Me.TsMoveDown = New System.Windows.Forms.ToolStripButton()
        Me.TsMoveLeft = New System.Windows.Forms.ToolStripButton()
        Me.TsMoveRight = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsCollapse = New System.Windows.Forms.ToolStripButton()
        Me.TsExpand = New System.Windows.Forms.ToolStripButton()
        Me.DgvOperaciones = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClCodigo = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClDescripcion = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClOperacion = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.ClCondicion = New Pribeza.WinForms.DGVComboBoxColumn()
        Me.LblOperaciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.PnApariencia = New System.Windows.Forms.Panel()
        Me.CmdAddColor = New Pribeza.WinForms.SearchButton()
        Me.TxtTamañoFuente = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.CmbColor = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.LblTamañoFuente = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkOculto = New Pribeza.WinForms.CheckBox()
        Me.ChkNoSuprimir = New Pribeza.WinForms.CheckBox()
        Me.ChkRoturaPagina = New Pribeza.WinForms.CheckBox()
        Me.ChkNodosOcultos = New Pribeza.WinForms.CheckBox()
        Me.ChkNegrita = New Pribeza.WinForms.CheckBox()
        Me.ChkSubrayado = New Pribeza.WinForms.CheckBox()
        Me.LblColor = New FENLEREN.Windows.BaseControls.Label()
        Me.LblApariencia = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.PnNodoSeleccionado = New System.Windows.Forms.Panel()
        Me.CmbCondicion = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.CmbTipoCalculo = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.ChkDetallaSubCuentas = New Pribeza.WinForms.CheckBox()
        Me.TxtCodigoNodo = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtNotas = New FENLEREN.Windows.BaseControls.TextBox()
        Me.LblCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTitulo = New FENLEREN.Windows.BaseControls.Label()
        Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton()
        Me.LblCodigoNodo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNotas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCondicion = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNombreCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoCalculo = New FENLEREN.Windows.BaseControls.Label()
        Me.LblNodoSeleccionado = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDescripcion = New FENLEREN.Windows.BaseControls.Label()
        Me.TGuiaBalances = New FENLEREN.Data.Maestros.Contabilidad.GuiaBalances()
        Me.TDetalle = New FENLEREN.Data.Maestros.Contabilidad.DetalleGuiaBalances()
        Me.TFormulas = New FENLEREN.Data.Maestros.Contabilidad.FormulasGuiaBalances()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainContainer.Panel1.SuspendLayout()
        Me.MainContainer.Panel2.SuspendLayout()
        Me.MainContainer.SuspendLayout()
        Me.SecondaryStrip.SuspendLayout()
        CType(Me.DgvOperaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnApariencia.SuspendLayout()
        Me.PnNodoSeleccionado.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNombreCuenta
        '
        Me.TxtNombreCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNombreCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCuenta.DataBaseField = Nothing
        Me.TxtNombreCuenta.DataBaseValue = ""
        Me.TxtNombreCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuenta.Location = New System.Drawing.Point(142, 26)
        Me.TxtNombreCuenta.Name = "TxtNombreCuenta"
        Me.TxtNombreCuenta.ReadOnly = True
        Me.TxtNombreCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCuenta.RelatedForm = Nothing
        Me.TxtNombreCuenta.RelatedTable = Nothing
        Me.TxtNombreCuenta.Size = New System.Drawing.Size(368, 20)
        Me.TxtNombreCuenta.TabIndex = 4
        Me.TxtNombreCuenta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuenta, "Descripción de la cuenta contable seleccionada")
        '
        'TxtTitulo
        '
        Me.TxtTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTitulo.DataBaseField = Nothing
        Me.TxtTitulo.DataBaseValue = ""
        Me.TxtTitulo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTitulo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTitulo.Location = New System.Drawing.Point(6, 65)
        Me.TxtTitulo.MaxLength = 200
        Me.TxtTitulo.Name = "TxtTitulo"
        Me.TxtTitulo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTitulo.RelatedForm = Nothing
        Me.TxtTitulo.RelatedTable = Nothing
        Me.TxtTitulo.Size = New System.Drawing.Size(504, 20)
        Me.TxtTitulo.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtTitulo, "Indica el texto que se usará como título del nodo")
        '
        'TxtDescripcion
        '
        Me.TxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDescripcion.DataBaseField = "Nombre"
        Me.TxtDescripcion.DataBaseValue = ""
        Me.TxtDescripcion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDescripcion.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDescripcion.Location = New System.Drawing.Point(72, 58)
        Me.TxtDescripcion.MaxLength = 100
        Me.TxtDescripcion.Name = "TxtDescripcion"
        Me.TxtDescripcion.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDescripcion.RelatedForm = Nothing
        Me.TxtDescripcion.RelatedTable = Nothing
        Me.TxtDescripcion.Size = New System.Drawing.Size(1009, 20)
        Me.TxtDescripcion.TabIndex = 4
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(12, 42)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(40, 13)
        Me.LblCodigo.TabIndex = 1
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = CType(False, Object)
        Me.TxtCodigo.AcceptsTab = CType(False, Object)
        Me.TxtCodigo.AutoCompleteCustomSource = CType(False, Object)
        Me.TxtCodigo.AutoCompleteMode = CType(False, Object)
        Me.TxtCodigo.AutoCompleteSource = CType(False, Object)
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = CType(False, Object)
        Me.TxtCodigo.Location = New System.Drawing.Point(12, 58)
        Me.TxtCodigo.MaxLength = 3
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = CType(False, Object)
        Me.TxtCodigo.Size = New System.Drawing.Size(54, 20)
        Me.TxtCodigo.TabIndex = 2
        '
        'MainContainer
        '
        Me.MainContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainContainer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.MainContainer.Location = New System.Drawing.Point(12, 84)
        Me.MainContainer.Name = "MainContainer"
        '
        'MainContainer.Panel1
        '
        Me.MainContainer.Panel1.Controls.Add(Me.TrvNodos)
        Me.MainContainer.Panel1.Controls.Add(Me.SecondaryStrip)
        '
        'MainContainer.Panel2
        '
        Me.MainContainer.Panel2.Controls.Add(Me.DgvOperaciones)
        Me.MainContainer.Panel2.Controls.Add(Me.LblOperaciones)
        Me.MainContainer.Panel2.Controls.Add(Me.PnApariencia)
        Me.MainContainer.Panel2.Controls.Add(Me.LblApariencia)
        Me.MainContainer.Panel2.Controls.Add(Me.PnNodoSeleccionado)
        Me.MainContainer.Panel2.Controls.Add(Me.LblNodoSeleccionado)
        Me.MainContainer.Panel2.Enabled = False
        Me.MainContainer.Size = New System.Drawing.Size(1069, 557)
        Me.MainContainer.SplitterDistance = 243
        Me.MainContainer.TabIndex = 5
        '
        'TrvNodos
        '
        Me.TrvNodos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrvNodos.HideSelection = False
        Me.TrvNodos.Location = New System.Drawing.Point(0, 25)
        Me.TrvNodos.Name = "TrvNodos"
        Me.TrvNodos.Size = New System.Drawing.Size(243, 532)
        Me.TrvNodos.TabIndex = 1
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsAddNode, Me.TsRemoveNode, Me.ToolStripSeparator2, Me.TsMoveUp, Me.TsMoveDown, Me.TsMoveLeft, Me.TsMoveRight, Me.ToolStripSeparator1, Me.TsCollapse, Me.TsExpand})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 0)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(243, 25)
        Me.SecondaryStrip.TabIndex = 0
        Me.SecondaryStrip.Text = "ToolStrip1"
        '
        'TsAddNode
        '
        Me.TsAddNode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAddNode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAddNodeNext, Me.MnuAddNodePrevious, Me.ToolStripMenuItem1, Me.MnuAddNodeUnder})
        Me.TsAddNode.Image = My.Resources.Resources.Edit_Add
        Me.TsAddNode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAddNode.Name = "TsAddNode"
        Me.TsAddNode.Size = New System.Drawing.Size(32, 22)
        Me.TsAddNode.Text = "Agregar nodo"
        Me.TsAddNode.ToolTipText = "Agrega un nodo nuevo a continuación del nodo seleccionado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Botón Insertar situado sobre el control."
        '
        'MnuAddNodeNext
        '
        Me.MnuAddNodeNext.Name = "MnuAddNodeNext"
        Me.MnuAddNodeNext.ShortcutKeyDisplayString = "Ctrl+Insert"
        Me.MnuAddNodeNext.Size = New System.Drawing.Size(272, 22)
        Me.MnuAddNodeNext.Text = "A continuación del actual"
        '
        'MnuAddNodePrevious
        '
        Me.MnuAddNodePrevious.Name = "MnuAddNodePrevious"
        Me.MnuAddNodePrevious.ShortcutKeyDisplayString = "Insert"
        Me.MnuAddNodePrevious.Size = New System.Drawing.Size(272, 22)
        Me.MnuAddNodePrevious.Text = "Antes del actual"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(269, 6)
        '
        'MnuAddNodeUnder
        '
        Me.MnuAddNodeUnder.Name = "MnuAddNodeUnder"
        Me.MnuAddNodeUnder.ShortcutKeyDisplayString = "Mayús.+Insert"
        Me.MnuAddNodeUnder.Size = New System.Drawing.Size(272, 22)
        Me.MnuAddNodeUnder.Text = "Por debajo del actual"
        '
        'TsRemoveNode
        '
        Me.TsRemoveNode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsRemoveNode.Enabled = False
        Me.TsRemoveNode.Image = My.Resources.Resources.Remove
        Me.TsRemoveNode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRemoveNode.Name = "TsRemoveNode"
        Me.TsRemoveNode.Size = New System.Drawing.Size(23, 22)
        Me.TsRemoveNode.Text = "Borrar Nodo"
        Me.TsRemoveNode.ToolTipText = "Borra el nodo seleccionado y todos sus nodos hijos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Botón Suprimir (Delete) situad" & _
            "o sobre el control."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'TsMoveUp
        '
        Me.TsMoveUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsMoveUp.Enabled = False
        Me.TsMoveUp.Image = My.Resources.Resources.SortUp
        Me.TsMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsMoveUp.Name = "TsMoveUp"
        Me.TsMoveUp.Size = New System.Drawing.Size(23, 22)
        Me.TsMoveUp.Text = "Mover Arriba"
        Me.TsMoveUp.ToolTipText = "Intercambia la posición del nodo actual con el anterior, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "subiéndolo así un nivel en el orden que sigu" & _
            "en." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control + Flecha Arriba (Situado sobre el control)"
        '
        'TsMoveDown
        '
        Me.TsMoveDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsMoveDown.Enabled = False
        Me.TsMoveDown.Image = My.Resources.Resources.SortDown
        Me.TsMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsMoveDown.Name = "TsMoveDown"
        Me.TsMoveDown.Size = New System.Drawing.Size(23, 22)
        Me.TsMoveDown.Text = "Mover abajo"
        Me.TsMoveDown.ToolTipText = "Intercambia la posición del nodo actual con el siguiente, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bajándolo así un nivel en el orden que siguen." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control + Flecha Abajo (Situado sobre el control)"
        '
        'TsMoveLeft
        '
        Me.TsMoveLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsMoveLeft.Enabled = False
        Me.TsMoveLeft.Image = My.Resources.Resources.SortLeft
        Me.TsMoveLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsMoveLeft.Name = "TsMoveLeft"
        Me.TsMoveLeft.Size = New System.Drawing.Size(23, 22)
        Me.TsMoveLeft.Text = "Reducir nivel"
        Me.TsMoveLeft.ToolTipText = resources.GetString("TsMoveLeft.ToolTipText")
        '
        'TsMoveRight
        '
        Me.TsMoveRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsMoveRight.Enabled = False
        Me.TsMoveRight.Image = My.Resources.Resources.SortRight
        Me.TsMoveRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsMoveRight.Name = "TsMoveRight"
        Me.TsMoveRight.Size = New System.Drawing.Size(23, 22)
        Me.TsMoveRight.Text = "Aumentar Nivel"
        Me.TsMoveRight.ToolTipText = "Convierte el nodo seleccionado en hijo del nodo siguiente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El nodo se dispondrá como primer n" & _
            "odo dentro del nodo que le sigue." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control + (con el cursor situado en el" & _
            " control)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TsCollapse
        '
        Me.TsCollapse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsCollapse.Image = My.Resources.Resources.Collapse
        Me.TsCollapse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsCollapse.Name = "TsCollapse"
        Me.TsCollapse.Size = New System.Drawing.Size(23, 22)
        Me.TsCollapse.Text = "Contraer"
        Me.TsCollapse.ToolTipText = "Contrae todos los nodos del árbol"
        '
        'TsExpand
        '
        Me.TsExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsExpand.Image = My.Resources.Resources.Expand
        Me.TsExpand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsExpand.Name = "TsExpand"
        Me.TsExpand.Size = New System.Drawing.Size(23, 22)
        Me.TsExpand.Text = "Expandir"
        Me.TsExpand.ToolTipText = "Expande todos los nodos del árbol"
        '
        'DgvOperaciones
        '
        Me.DgvOperaciones.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperaciones.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.BOTTOM
        Me.DgvOperaciones.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvOperaciones.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperaciones.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperaciones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvOperaciones.Columns.Add(Me.ClCodigo)
        Me.DgvOperaciones.Columns.Add(Me.ClDescripcion)
        Me.DgvOperaciones.Columns.Add(Me.ClOperacion)
        Me.DgvOperaciones.Columns.Add(Me.ClCondicion)
        Me.DgvOperaciones.DataTable = Nothing
        Me.DgvOperaciones.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperaciones.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.BOTTOM
        Me.DgvOperaciones.DefaultCellStyle.Font = Nothing
        Me.DgvOperaciones.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperaciones.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOperaciones.EditorValue = Nothing
        Me.DgvOperaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvOperaciones.Location = New System.Drawing.Point(0, 232)
        Me.DgvOperaciones.MarkFormAsModified = True
        Me.DgvOperaciones.Name = "DgvOperaciones"
        Me.DgvOperaciones.ReadOnly = False
        Me.DgvOperaciones.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvOperaciones.RowsDefaultCellStyle.Font = Nothing
        Me.DgvOperaciones.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvOperaciones.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvOperaciones.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvOperaciones.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.BOX
        Me.DgvOperaciones.RowsEditingCellStyle.Font = Nothing
        Me.DgvOperaciones.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvOperaciones.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvOperaciones.Size = New System.Drawing.Size(822, 325)
        Me.DgvOperaciones.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvOperaciones.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvOperaciones.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvOperaciones.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvOperaciones.TabIndex = 5
        '
        'ClCodigo
        '
        Me.ClCodigo.ButtonImage = Nothing
        Me.ClCodigo.ColumnTitle = "Código"
        Me.ClCodigo.ContentType = Pribeza.WinForms.DbContentType.TEXT
        Me.ClCodigo.DataBaseField = Nothing
        Me.ClCodigo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodigo.DefaultCellStyle.Font = Nothing
        Me.ClCodigo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodigo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodigo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClCodigo.FillWeight = CType(100, Byte)
        Me.ClCodigo.Name = "ClCodigo"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClCodigo.SummaryCell = DGVComboBoxCell1
        Me.ClCodigo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCodigo.SummaryCellStyle.Font = Nothing
        Me.ClCodigo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCodigo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCodigo.ToolTipText = resources.GetString("ClCodigo.ToolTipText")
        '
        'ClDescripcion
        '
        Me.ClDescripcion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FILL
        Me.ClDescripcion.ButtonImage = Nothing
        Me.ClDescripcion.ColumnTitle = "Descripción"
        Me.ClDescripcion.DataBaseField = Nothing
        Me.ClDescripcion.DataTable = Nothing
        Me.ClDescripcion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.Font = Nothing
        Me.ClDescripcion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.FillWeight = CType(100, Byte)
        Me.ClDescripcion.Name = "ClDescripcion"
        Me.ClDescripcion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDescripcion.ReadOnly = True
        Me.ClDescripcion.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClDescripcion.SummaryCell = DGVTextBoxCell1
        Me.ClDescripcion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.Font = Nothing
        Me.ClDescripcion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDescripcion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDescripcion.ToolTipText = "Descripción del nodo seleccionado en el desplegable de la columna ""Código"""
        Me.ClDescripcion.Width = 520
        '
        'ClOperacion
        '
        Me.ClOperacion.ButtonImage = Nothing
        Me.ClOperacion.ColumnTitle = "Operación"
        Me.ClOperacion.ContentType = Pribeza.WinForms.DbContentType.DATE
        Me.ClOperacion.DataBaseField = Nothing
        Me.ClOperacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClOperacion.DefaultCellStyle.Font = Nothing
        Me.ClOperacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClOperacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClOperacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClOperacion.FillWeight = CType(100, Byte)
        Me.ClOperacion.IsRequired = True
        Me.ClOperacion.Items.Add("Suma")
        Me.ClOperacion.Items.Add("Resta")
        Me.ClOperacion.Items.Add("Multiplicación")
        Me.ClOperacion.Items.Add("División")
        Me.ClOperacion.Items.Add("Porcentual")
        Me.ClOperacion.Name = "ClOperacion"
        DGVComboBoxCell2.DataValue = ""
        DGVComboBoxCell2.ShowButton = False
        Me.ClOperacion.SummaryCell = DGVComboBoxCell2
        Me.ClOperacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClOperacion.SummaryCellStyle.Font = Nothing
        Me.ClOperacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClOperacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClOperacion.ToolTipText = resources.GetString("ClOperacion.ToolTipText")
        '
        'ClCondicion
        '
        Me.ClCondicion.ButtonImage = Nothing
        Me.ClCondicion.ColumnTitle = "Condición"
        Me.ClCondicion.ContentType = Pribeza.WinForms.DbContentType.DATE
        Me.ClCondicion.DataBaseField = Nothing
        Me.ClCondicion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCondicion.DefaultCellStyle.Font = Nothing
        Me.ClCondicion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCondicion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCondicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClCondicion.FillWeight = CType(100, Byte)
        Me.ClCondicion.IsRequired = True
        Me.ClCondicion.Items.Add("Siempre")
        Me.ClCondicion.Items.Add("Origen Positivo")
        Me.ClCondicion.Items.Add("Origen Negativo")
        Me.ClCondicion.Name = "ClCondicion"
        DGVComboBoxCell3.DataValue = ""
        DGVComboBoxCell3.ShowButton = False
        Me.ClCondicion.SummaryCell = DGVComboBoxCell3
        Me.ClCondicion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCondicion.SummaryCellStyle.Font = Nothing
        Me.ClCondicion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCondicion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCondicion.ToolTipText = "Indica la condición para que se evalúe la operación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por ejemplo, si se selecciona ""Origen P" & _
            "ositivo"", solo se evaluará la operación si el Saldo del Nodo seleccionado en Códig" & _
            "o es positivo."
        '
        'LblOperaciones
        '
        Me.LblOperaciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblOperaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOperaciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblOperaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblOperaciones.ForeColor = System.Drawing.Color.Navy
        Me.LblOperaciones.Location = New System.Drawing.Point(0, 208)
        Me.LblOperaciones.Name = "LblOperaciones"
        Me.LblOperaciones.Size = New System.Drawing.Size(822, 24)
        Me.LblOperaciones.TabIndex = 4
        Me.LblOperaciones.Text = "Operaciones con otros nodos"
        Me.LblOperaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnApariencia
        '
        Me.PnApariencia.Controls.Add(Me.CmdAddColor)
        Me.PnApariencia.Controls.Add(Me.TxtTamañoFuente)
        Me.PnApariencia.Controls.Add(Me.CmbColor)
        Me.PnApariencia.Controls.Add(Me.LblTamañoFuente)
        Me.PnApariencia.Controls.Add(Me.ChkOculto)
        Me.PnApariencia.Controls.Add(Me.ChkNoSuprimir)
        Me.PnApariencia.Controls.Add(Me.ChkRoturaPagina)
        Me.PnApariencia.Controls.Add(Me.ChkNodosOcultos)
        Me.PnApariencia.Controls.Add(Me.ChkNegrita)
        Me.PnApariencia.Controls.Add(Me.ChkSubrayado)
        Me.PnApariencia.Controls.Add(Me.LblColor)
        Me.PnApariencia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnApariencia.Location = New System.Drawing.Point(0, 146)
        Me.PnApariencia.Margin = New System.Windows.Forms.Padding(0)
        Me.PnApariencia.Name = "PnApariencia"
        Me.PnApariencia.Size = New System.Drawing.Size(822, 62)
        Me.PnApariencia.TabIndex = 3
        '
        'CmdAddColor
        '
        Me.CmdAddColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAddColor.Image = My.Resources.Resources.Edit_Add
        Me.CmdAddColor.Location = New System.Drawing.Point(379, 22)
        Me.CmdAddColor.Name = "CmdAddColor"
        Me.CmdAddColor.Size = New System.Drawing.Size(21, 21)
        Me.CmdAddColor.TabIndex = 2
        Me.CmdAddColor.Text = "SearchButton2"
        Me.CmdAddColor.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdAddColor, "Use este botón para agregar un color personalizado a la lista")
        '
        'TxtTamañoFuente
        '
        Me.TxtTamañoFuente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTamañoFuente.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTamañoFuente.DataBaseField = ""
        Me.TxtTamañoFuente.DataBaseValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TxtTamañoFuente.Decimals = CType(0, Byte)
        Me.TxtTamañoFuente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTamañoFuente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTamañoFuente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTamañoFuente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtTamañoFuente.Location = New System.Drawing.Point(406, 22)
        Me.TxtTamañoFuente.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtTamañoFuente.Maxvalue = New Decimal(New Integer() {36, 0, 0, 0})
        Me.TxtTamañoFuente.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTamañoFuente.MinValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.TxtTamañoFuente.Name = "TxtTamañoFuente"
        Me.TxtTamañoFuente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtTamañoFuente.Size = New System.Drawing.Size(85, 20)
        Me.TxtTamañoFuente.TabIndex = 4
        Me.TxtTamañoFuente.Text = "10"
        Me.TxtTamañoFuente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTamañoFuente, "Indique el tamaño de la fuente para el nodo seleccionado")
        Me.TxtTamañoFuente.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'CmbColor
        '
        Me.CmbColor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbColor.BackColor = System.Drawing.Color.Empty
        Me.CmbColor.ContentType = Pribeza.WinForms.DbContentType.TEXT
        Me.CmbColor.DataBaseField = Nothing
        Me.CmbColor.DataBaseValue = ""
        Me.CmbColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColor.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbColor.Location = New System.Drawing.Point(6, 22)
        Me.CmbColor.Name = "CmbColor"
        Me.CmbColor.RelatedForm = Nothing
        Me.CmbColor.Size = New System.Drawing.Size(367, 21)
        Me.CmbColor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbColor, "Seleccione el color de la fuente para este nodo")
        '
        'LblTamañoFuente
        '
        Me.LblTamañoFuente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTamañoFuente.AutoSize = True
        Me.LblTamañoFuente.BackColor = System.Drawing.SystemColors.Control
        Me.LblTamañoFuente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTamañoFuente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTamañoFuente.Location = New System.Drawing.Point(406, 6)
        Me.LblTamañoFuente.Name = "LblTamañoFuente"
        Me.LblTamañoFuente.Size = New System.Drawing.Size(82, 13)
        Me.LblTamañoFuente.TabIndex = 3
        Me.LblTamañoFuente.Text = "Tamaño Fuente"
        Me.LblTamañoFuente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkOculto
        '
        Me.ChkOculto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkOculto.AutoSize = True
        Me.ChkOculto.DataBaseField = Nothing
        Me.ChkOculto.DataBaseValue = CType(False, Object)
        Me.ChkOculto.Location = New System.Drawing.Point(702, 11)
        Me.ChkOculto.Name = "ChkOculto"
        Me.ChkOculto.Size = New System.Drawing.Size(110, 17)
        Me.ChkOculto.TabIndex = 9
        Me.ChkOculto.TabStop = False
        Me.ChkOculto.Text = "Ocultar este nodo"
        Me.MainToolTip.SetToolTip(Me.ChkOculto, "Indica que el nodo seleccionado (y todos los nodos hijos) no será visible." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OJO: Este comportamiento no " & _
                "es compatible con la opción de ""No Suprimir""")
        Me.ChkOculto.UseVisualStyleBackColor = True
        '
        'ChkNoSuprimir
        '
        Me.ChkNoSuprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkNoSuprimir.AutoSize = True
        Me.ChkNoSuprimir.DataBaseField = Nothing
        Me.ChkNoSuprimir.DataBaseValue = CType(False, Object)
        Me.ChkNoSuprimir.Location = New System.Drawing.Point(588, 11)
        Me.ChkNoSuprimir.Name = "ChkNoSuprimir"
        Me.ChkNoSuprimir.Size = New System.Drawing.Size(80, 17)
        Me.ChkNoSuprimir.TabIndex = 7
        Me.ChkNoSuprimir.TabStop = False
        Me.ChkNoSuprimir.Text = "No Suprimir"
        Me.MainToolTip.SetToolTip(Me.ChkNoSuprimir, "Indica que no se suprimirá el nodo cuando el saldo del mismo sea cero." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use esta opción para garantizar que " & _
                "se muestran los nodos de título.")
        Me.ChkNoSuprimir.UseVisualStyleBackColor = True
        '
        'ChkRoturaPagina
        '
        Me.ChkRoturaPagina.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkRoturaPagina.AutoSize = True
        Me.ChkRoturaPagina.DataBaseField = Nothing
        Me.ChkRoturaPagina.DataBaseValue = CType(False, Object)
        Me.ChkRoturaPagina.Location = New System.Drawing.Point(588, 34)
        Me.ChkRoturaPagina.Name = "ChkRoturaPagina"
        Me.ChkRoturaPagina.Size = New System.Drawing.Size(108, 17)
        Me.ChkRoturaPagina.TabIndex = 8
        Me.ChkRoturaPagina.TabStop = False
        Me.ChkRoturaPagina.Text = "Rotura de página"
        Me.MainToolTip.SetToolTip(Me.ChkRoturaPagina, "Indica que se producirá una rotura de página previo a la impresión de este nodo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use esta opción par" & _
                "a separar la información en distintas páginas.")
        Me.ChkRoturaPagina.UseVisualStyleBackColor = True
        '
        'ChkNodosOcultos
        '
        Me.ChkNodosOcultos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkNodosOcultos.AutoSize = True
        Me.ChkNodosOcultos.DataBaseField = Nothing
        Me.ChkNodosOcultos.DataBaseValue = CType(False, Object)
        Me.ChkNodosOcultos.Location = New System.Drawing.Point(702, 34)
        Me.ChkNodosOcultos.Name = "ChkNodosOcultos"
        Me.ChkNodosOcultos.Size = New System.Drawing.Size(116, 17)
        Me.ChkNodosOcultos.TabIndex = 10
        Me.ChkNodosOcultos.TabStop = False
        Me.ChkNodosOcultos.Text = "Ocultar nodos hijos"
        Me.MainToolTip.SetToolTip(Me.ChkNodosOcultos, "Indica que los nodos hijos de este no serán impresos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use esta opción para evitar tener que mar" & _
                "car una a una la opción ""Ocultar este nodo"" en cada nodo hijo.")
        Me.ChkNodosOcultos.UseVisualStyleBackColor = True
        '
        'ChkNegrita
        '
        Me.ChkNegrita.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkNegrita.AutoSize = True
        Me.ChkNegrita.DataBaseField = Nothing
        Me.ChkNegrita.DataBaseValue = CType(False, Object)
        Me.ChkNegrita.Location = New System.Drawing.Point(505, 11)
        Me.ChkNegrita.Name = "ChkNegrita"
        Me.ChkNegrita.Size = New System.Drawing.Size(60, 17)
        Me.ChkNegrita.TabIndex = 5
        Me.ChkNegrita.TabStop = False
        Me.ChkNegrita.Text = "Negrita"
        Me.MainToolTip.SetToolTip(Me.ChkNegrita, "Indica que el nodo se imprimirá en negrita")
        Me.ChkNegrita.UseMnemonic = False
        Me.ChkNegrita.UseVisualStyleBackColor = True
        '
        'ChkSubrayado
        '
        Me.ChkSubrayado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkSubrayado.AutoSize = True
        Me.ChkSubrayado.DataBaseField = Nothing
        Me.ChkSubrayado.DataBaseValue = CType(False, Object)
        Me.ChkSubrayado.Location = New System.Drawing.Point(505, 34)
        Me.ChkSubrayado.Name = "ChkSubrayado"
        Me.ChkSubrayado.Size = New System.Drawing.Size(77, 17)
        Me.ChkSubrayado.TabIndex = 6
        Me.ChkSubrayado.TabStop = False
        Me.ChkSubrayado.Text = "Subrayado"
        Me.MainToolTip.SetToolTip(Me.ChkSubrayado, "Indica que el nodo se imprimirá subrayado")
        Me.ChkSubrayado.UseVisualStyleBackColor = True
        '
        'LblColor
        '
        Me.LblColor.AutoSize = True
        Me.LblColor.BackColor = System.Drawing.SystemColors.Control
        Me.LblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblColor.Location = New System.Drawing.Point(6, 6)
        Me.LblColor.Name = "LblColor"
        Me.LblColor.Size = New System.Drawing.Size(90, 13)
        Me.LblColor.TabIndex = 0
        Me.LblColor.Text = "Color de la fuente"
        Me.LblColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApariencia
        '
        Me.LblApariencia.BackColor = System.Drawing.Color.LightGreen
        Me.LblApariencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblApariencia.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblApariencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblApariencia.ForeColor = System.Drawing.Color.Navy
        Me.LblApariencia.Location = New System.Drawing.Point(0, 122)
        Me.LblApariencia.Name = "LblApariencia"
        Me.LblApariencia.Size = New System.Drawing.Size(822, 24)
        Me.LblApariencia.TabIndex = 2
        Me.LblApariencia.Text = "Apariencia del nodo seleccionado"
        Me.LblApariencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnNodoSeleccionado
        '
        Me.PnNodoSeleccionado.Controls.Add(Me.TxtTitulo)
        Me.PnNodoSeleccionado.Controls.Add(Me.CmbCondicion)
        Me.PnNodoSeleccionado.Controls.Add(Me.TxtCuenta)
        Me.PnNodoSeleccionado.Controls.Add(Me.CmbTipoCalculo)
        Me.PnNodoSeleccionado.Controls.Add(Me.ChkDetallaSubCuentas)
        Me.PnNodoSeleccionado.Controls.Add(Me.TxtCodigoNodo)
        Me.PnNodoSeleccionado.Controls.Add(Me.TxtNotas)
        Me.PnNodoSeleccionado.Controls.Add(Me.TxtNombreCuenta)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblCuenta)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblTitulo)
        Me.PnNodoSeleccionado.Controls.Add(Me.CmdSearchCuenta)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblCodigoNodo)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblNotas)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblCondicion)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblNombreCuenta)
        Me.PnNodoSeleccionado.Controls.Add(Me.LblTipoCalculo)
        Me.PnNodoSeleccionado.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnNodoSeleccionado.Location = New System.Drawing.Point(0, 24)
        Me.PnNodoSeleccionado.Margin = New System.Windows.Forms.Padding(0)
        Me.PnNodoSeleccionado.Name = "PnNodoSeleccionado"
        Me.PnNodoSeleccionado.Size = New System.Drawing.Size(822, 98)
        Me.PnNodoSeleccionado.TabIndex = 1
        '
        'CmbCondicion
        '
        Me.CmbCondicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbCondicion.BackColor = System.Drawing.Color.Empty
        Me.CmbCondicion.ContentType = Pribeza.WinForms.DbContentType.TEXT
        Me.CmbCondicion.DataBaseField = Nothing
        Me.CmbCondicion.DataBaseValue = ""
        Me.CmbCondicion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbCondicion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCondicion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbCondicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbCondicion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbCondicion.Items.AddRange(New Object() {"Siempre", "Si es positivo", "Si es negativo"})
        Me.CmbCondicion.Location = New System.Drawing.Point(670, 26)
        Me.CmbCondicion.Name = "CmbCondicion"
        Me.CmbCondicion.RelatedForm = Nothing
        Me.CmbCondicion.Size = New System.Drawing.Size(148, 21)
        Me.CmbCondicion.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbCondicion, "Condición que debe cumplir el saldo de origen para que sea sumado al nodo")
        '
        'TxtCuenta
        '
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuenta.Location = New System.Drawing.Point(6, 26)
        Me.TxtCuenta.MaxLength = 0
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCuenta
        Me.TxtCuenta.RelatedFields.Add(FieldRelation1)
        Me.TxtCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCuenta.RelatedTable = Me.TPgc
        Me.TxtCuenta.Size = New System.Drawing.Size(106, 20)
        Me.TxtCuenta.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCuenta, "Cuenta contable de la que se obtiene el saldo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El saldo de sumará al nodo actual y de" & _
                " forma escalada a cada uno de sus nodos padre.")
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.TableName = "PGC"
        '
        'CmbTipoCalculo
        '
        Me.CmbTipoCalculo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbTipoCalculo.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoCalculo.ContentType = Pribeza.WinForms.DbContentType.TEXT
        Me.CmbTipoCalculo.DataBaseField = Nothing
        Me.CmbTipoCalculo.DataBaseValue = ""
        Me.CmbTipoCalculo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoCalculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoCalculo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoCalculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoCalculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoCalculo.Items.AddRange(New Object() {"Debe - Haber", "Haber - Debe", "Debe", "Haber", "Debe * (-1)", "Habber * (-1)"})
        Me.CmbTipoCalculo.Location = New System.Drawing.Point(516, 26)
        Me.CmbTipoCalculo.Name = "CmbTipoCalculo"
        Me.CmbTipoCalculo.RelatedForm = Nothing
        Me.CmbTipoCalculo.Size = New System.Drawing.Size(148, 21)
        Me.CmbTipoCalculo.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbTipoCalculo, "Indica como se obtiene el saldo de la cuenta seleccionada")
        '
        'ChkDetallaSubCuentas
        '
        Me.ChkDetallaSubCuentas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkDetallaSubCuentas.AutoSize = True
        Me.ChkDetallaSubCuentas.DataBaseField = Nothing
        Me.ChkDetallaSubCuentas.DataBaseValue = CType(False, Object)
        Me.ChkDetallaSubCuentas.Enabled = False
        Me.ChkDetallaSubCuentas.Location = New System.Drawing.Point(390, 6)
        Me.ChkDetallaSubCuentas.Name = "ChkDetallaSubCuentas"
        Me.ChkDetallaSubCuentas.Size = New System.Drawing.Size(120, 17)
        Me.ChkDetallaSubCuentas.TabIndex = 9
        Me.ChkDetallaSubCuentas.TabStop = False
        Me.ChkDetallaSubCuentas.Text = "Detallar subcuentas"
        Me.MainToolTip.SetToolTip(Me.ChkDetallaSubCuentas, "Si se marca esta casilla, se detallarán todas las subcuentas de la cuenta seleccio" & _
                "nada." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Las subcuentas se imprimirán con las mismas condiciones indicadas para est" & _
                "a cuenta.")
        Me.ChkDetallaSubCuentas.UseVisualStyleBackColor = True
        '
        'TxtCodigoNodo
        '
        Me.TxtCodigoNodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCodigoNodo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigoNodo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigoNodo.DataBaseField = Nothing
        Me.TxtCodigoNodo.DataBaseValue = ""
        Me.TxtCodigoNodo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigoNodo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigoNodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigoNodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigoNodo.Location = New System.Drawing.Point(516, 65)
        Me.TxtCodigoNodo.MaxLength = 5
        Me.TxtCodigoNodo.Name = "TxtCodigoNodo"
        Me.TxtCodigoNodo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigoNodo.RelatedForm = Nothing
        Me.TxtCodigoNodo.RelatedTable = Nothing
        Me.TxtCodigoNodo.Size = New System.Drawing.Size(148, 20)
        Me.TxtCodigoNodo.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.TxtCodigoNodo, resources.GetString("TxtCodigoNodo.ToolTip"))
        '
        'TxtNotas
        '
        Me.TxtNotas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNotas.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNotas.DataBaseField = Nothing
        Me.TxtNotas.DataBaseValue = ""
        Me.TxtNotas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNotas.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNotas.Location = New System.Drawing.Point(670, 65)
        Me.TxtNotas.MaxLength = 200
        Me.TxtNotas.Name = "TxtNotas"
        Me.TxtNotas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNotas.RelatedForm = Nothing
        Me.TxtNotas.RelatedTable = Nothing
        Me.TxtNotas.Size = New System.Drawing.Size(148, 20)
        Me.TxtNotas.TabIndex = 14
        Me.MainToolTip.SetToolTip(Me.TxtNotas, "Nota para referenciar en la memoria anual.")
        '
        'LblCuenta
        '
        Me.LblCuenta.AutoSize = True
        Me.LblCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuenta.Location = New System.Drawing.Point(6, 10)
        Me.LblCuenta.Name = "LblCuenta"
        Me.LblCuenta.Size = New System.Drawing.Size(86, 13)
        Me.LblCuenta.TabIndex = 0
        Me.LblCuenta.Text = "Cuenta Contable"
        Me.LblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTitulo
        '
        Me.LblTitulo.AutoSize = True
        Me.LblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTitulo.Location = New System.Drawing.Point(6, 49)
        Me.LblTitulo.Name = "LblTitulo"
        Me.LblTitulo.Size = New System.Drawing.Size(35, 13)
        Me.LblTitulo.TabIndex = 9
        Me.LblTitulo.Text = "Título"
        Me.LblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchCuenta
        '
        Me.CmdSearchCuenta.Image = CType(resources.GetObject("CmdSearchCuenta.Image"), System.Drawing.Image)
        Me.CmdSearchCuenta.Location = New System.Drawing.Point(116, 26)
        Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
        Me.CmdSearchCuenta.Size = New System.Drawing.Size(20, 20)
        Me.CmdSearchCuenta.TabIndex = 2
        Me.CmdSearchCuenta.Text = "SearchButton1"
        Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
        '
        'LblCodigoNodo
        '
        Me.LblCodigoNodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCodigoNodo.AutoSize = True
        Me.LblCodigoNodo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigoNodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigoNodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigoNodo.Location = New System.Drawing.Point(516, 49)
        Me.LblCodigoNodo.Name = "LblCodigoNodo"
        Me.LblCodigoNodo.Size = New System.Drawing.Size(40, 13)
        Me.LblCodigoNodo.TabIndex = 11
        Me.LblCodigoNodo.Text = "Código"
        Me.LblCodigoNodo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNotas
        '
        Me.LblNotas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNotas.AutoSize = True
        Me.LblNotas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNotas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNotas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNotas.Location = New System.Drawing.Point(670, 49)
        Me.LblNotas.Name = "LblNotas"
        Me.LblNotas.Size = New System.Drawing.Size(35, 13)
        Me.LblNotas.TabIndex = 13
        Me.LblNotas.Text = "Notas"
        Me.LblNotas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCondicion
        '
        Me.LblCondicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCondicion.AutoSize = True
        Me.LblCondicion.BackColor = System.Drawing.SystemColors.Control
        Me.LblCondicion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCondicion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCondicion.Location = New System.Drawing.Point(670, 10)
        Me.LblCondicion.Name = "LblCondicion"
        Me.LblCondicion.Size = New System.Drawing.Size(54, 13)
        Me.LblCondicion.TabIndex = 7
        Me.LblCondicion.Text = "Condición"
        Me.LblCondicion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCuenta
        '
        Me.LblNombreCuenta.AutoSize = True
        Me.LblNombreCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCuenta.Location = New System.Drawing.Point(139, 10)
        Me.LblNombreCuenta.Name = "LblNombreCuenta"
        Me.LblNombreCuenta.Size = New System.Drawing.Size(63, 13)
        Me.LblNombreCuenta.TabIndex = 3
        Me.LblNombreCuenta.Text = "Descripción"
        Me.LblNombreCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoCalculo
        '
        Me.LblTipoCalculo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTipoCalculo.AutoSize = True
        Me.LblTipoCalculo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoCalculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoCalculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoCalculo.Location = New System.Drawing.Point(516, 10)
        Me.LblTipoCalculo.Name = "LblTipoCalculo"
        Me.LblTipoCalculo.Size = New System.Drawing.Size(81, 13)
        Me.LblTipoCalculo.TabIndex = 5
        Me.LblTipoCalculo.Text = "Tipo de Cálculo"
        Me.LblTipoCalculo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNodoSeleccionado
        '
        Me.LblNodoSeleccionado.BackColor = System.Drawing.Color.LightGreen
        Me.LblNodoSeleccionado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNodoSeleccionado.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblNodoSeleccionado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblNodoSeleccionado.ForeColor = System.Drawing.Color.Navy
        Me.LblNodoSeleccionado.Location = New System.Drawing.Point(0, 0)
        Me.LblNodoSeleccionado.Name = "LblNodoSeleccionado"
        Me.LblNodoSeleccionado.Size = New System.Drawing.Size(822, 24)
        Me.LblNodoSeleccionado.TabIndex = 0
        Me.LblNodoSeleccionado.Text = "Datos del nodo seleccionado"
        Me.LblNodoSeleccionado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDescripcion
        '
        Me.LblDescripcion.AutoSize = True
        Me.LblDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcion.Location = New System.Drawing.Point(70, 42)
        Me.LblDescripcion.Name = "LblDescripcion"
        Me.LblDescripcion.Size = New System.Drawing.Size(63, 13)
        Me.LblDescripcion.TabIndex = 3
        Me.LblDescripcion.Text = "Descripción"
        Me.LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TGuiaBalances
        '
        Me.TGuiaBalances.MaxIdLenght = CType(3, Byte)
        Me.TGuiaBalances.TableName = "GuiaBalances"
        '
        'TDetalle
        '
        Me.TDetalle.MaxIdLenght = CType(6, Byte)
        Me.TDetalle.TableName = "DetalleGuiaBalances"
        '
        'TFormulas
        '
        Me.TFormulas.MaxIdLenght = CType(10, Byte)
        Me.TFormulas.TableName = "FormulasGuiaBalances"
        '
        'FrmGuiasContables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(980, 500)
        Me.ClientSize = New System.Drawing.Size(1093, 653)
        Me.Controls.Add(Me.MainContainer)
        Me.Controls.Add(Me.TxtDescripcion)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.LblDescripcion)
        Me.Controls.Add(Me.LblCodigo)
        Me.DB = Me.TGuiaBalances
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmGuiasContables"
        Me.Text = "Lista de guías contables"
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblDescripcion, 0)
        Me.Controls.SetChildIndex(Me.TxtCodigo, 0)
        Me.Controls.SetChildIndex(Me.TxtDescripcion, 0)
        Me.Controls.SetChildIndex(Me.MainContainer, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainContainer.Panel1.ResumeLayout(False)
        Me.MainContainer.Panel1.PerformLayout()
        Me.MainContainer.Panel2.ResumeLayout(False)
        CType(Me.MainContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainContainer.ResumeLayout(False)
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        CType(Me.DgvOperaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnApariencia.ResumeLayout(False)
        Me.PnApariencia.PerformLayout()
        Me.PnNodoSeleccionado.ResumeLayout(False)
        Me.PnNodoSeleccionado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
