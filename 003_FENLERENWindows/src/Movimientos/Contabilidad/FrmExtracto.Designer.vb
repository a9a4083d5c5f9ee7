Namespace Movimientos.Contabilidad
Partial Class FrmExtracto
    Inherits Pribeza.Language.LanguageForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DgvTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DgvDatePickerCell2 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvCheckBoxCell1 As Pribeza.WinForms.DgvCheckBoxCell = New Pribeza.WinForms.DgvCheckBoxCell()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExtracto))
        Me.TxtNombreCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TsPrimero = New System.Windows.Forms.ToolStripButton()
        Me.TsAnterior = New System.Windows.Forms.ToolStripButton()
        Me.TsActualizar = New System.Windows.Forms.ToolStripButton()
        Me.TsSiguiente = New System.Windows.Forms.ToolStripButton()
        Me.TsUltimo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsImprimir = New System.Windows.Forms.ToolStripButton()
        Me.TsVistaPrevia = New System.Windows.Forms.ToolStripButton()
        Me.TsExportarPdf = New System.Windows.Forms.ToolStripButton()
        Me.TsExportarXls = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsPuntear = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsPuntearIguales = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsPuntearRango = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShpHorizontalLine = New Pribeza.WinForms.Shapes()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.LblPunteados = New Pribeza.WinForms.Label()
        Me.LblRecuento = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSaldoPunteado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtHaberPunteado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDebePunteado = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.DgvApuntes = New FENLEREN.Windows.BaseControls.DataGridView()
        Me.ClIDApunte = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClEjercicio = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClAsiento = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClFechaAsiento = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClFechaValor = New Pribeza.WinForms.DGVDatePickerColumn()
        Me.ClDocumento = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClComentario = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClCCoste = New Pribeza.WinForms.DGVTextBoxColumn()
        Me.ClDebe = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClHaber = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClSaldo = New Pribeza.WinForms.DGVNumericColumn()
        Me.ClPunteado = New Pribeza.WinForms.DGVCheckBoxColumn()
        Me.TxtHastaEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtDesdeEjercicio = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.CmbRevisados = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmbPartidas = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.CmdSearchDesdeCoste = New Pribeza.WinForms.SearchButton()
        Me.TxtDesdeCoste = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
        Me.CmdSearchCuenta = New Pribeza.WinForms.SearchButton()
        Me.TxtCuenta = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TPgc = New FENLEREN.Data.Maestros.Contabilidad.PGC()
        Me.CmdSearchHastaCoste = New Pribeza.WinForms.SearchButton()
        Me.TxtHastaCoste = New FENLEREN.Windows.BaseControls.TextBox()
        Me.TxtHastaFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.TxtDesdeFecha = New FENLEREN.Windows.BaseControls.DatePicker()
        Me.LblNombreCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblHastaFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblHastaCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDesdeCoste = New FENLEREN.Windows.BaseControls.Label()
        Me.LblRevisados = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDesdeFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.LblHastaEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblPartidas = New FENLEREN.Windows.BaseControls.Label()
        Me.LblDesdeEjercicio = New FENLEREN.Windows.BaseControls.Label()
        Me.LblCuenta = New FENLEREN.Windows.BaseControls.Label()
        Me.LblTipoFecha = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbTipoFecha = New FENLEREN.Windows.BaseControls.ComboBox()
        Me.MainToolStrip.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvApuntes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtNombreCuenta
        '
        Me.TxtNombreCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreCuenta.DataBaseField = Nothing
        Me.TxtNombreCuenta.DataBaseValue = ""
        Me.TxtNombreCuenta.FillCharacter = "0"c
        Me.TxtNombreCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuenta.Location = New System.Drawing.Point(146, 69)
        Me.TxtNombreCuenta.Name = "TxtNombreCuenta"
        Me.TxtNombreCuenta.ReadOnly = True
        Me.TxtNombreCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreCuenta.RelatedForm = Nothing
        Me.TxtNombreCuenta.RelatedTable = Nothing
        Me.TxtNombreCuenta.Size = New System.Drawing.Size(415, 20)
        Me.TxtNombreCuenta.TabIndex = 5
        Me.TxtNombreCuenta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuenta, "Descripción de la cuenta contable seleccionada")
        '
        'MainToolStrip
        '
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsPrimero, Me.TsAnterior, Me.TsActualizar, Me.TsSiguiente, Me.TsUltimo, Me.ToolStripSeparator1, Me.TsImprimir, Me.TsVistaPrevia, Me.TsExportarPdf, Me.TsExportarXls, Me.ToolStripSeparator2, Me.TsPuntear})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Name = "MainToolStrip"
        Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MainToolStrip.Size = New System.Drawing.Size(1106, 46)
        Me.MainToolStrip.TabIndex = 0
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'TsPrimero
        '
        Me.TsPrimero.Image = My.Resources.Resources.First
        Me.TsPrimero.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrimero.Name = "TsPrimero"
        Me.TsPrimero.Size = New System.Drawing.Size(53, 43)
        Me.TsPrimero.Text = "Primero"
        Me.TsPrimero.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsPrimero.ToolTipText = "Selecciona la primera cuenta con movimientos según los filtros introducidos (ALT +" & _
    " Inicio)"
        '
        'TsAnterior
        '
        Me.TsAnterior.Image = My.Resources.Resources.Previous
        Me.TsAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAnterior.Name = "TsAnterior"
        Me.TsAnterior.Size = New System.Drawing.Size(54, 43)
        Me.TsAnterior.Text = "Anterior"
        Me.TsAnterior.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsAnterior.ToolTipText = "Selecciona la cuenta anterior a la actual con movimientos según los filtros introd" & _
    "ucidos (ALT + Flecha Izquierda)"
        '
        'TsActualizar
        '
        Me.TsActualizar.Image = My.Resources.Resources.Refresh
        Me.TsActualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsActualizar.Name = "TsActualizar"
        Me.TsActualizar.Size = New System.Drawing.Size(63, 43)
        Me.TsActualizar.Text = "Actualizar"
        Me.TsActualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsActualizar.ToolTipText = "Refresca el contenido de la lista desde el servidor de datos (F5)"
        '
        'TsSiguiente
        '
        Me.TsSiguiente.Image = My.Resources.Resources._Next
        Me.TsSiguiente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSiguiente.Name = "TsSiguiente"
        Me.TsSiguiente.Size = New System.Drawing.Size(60, 43)
        Me.TsSiguiente.Text = "Siguiente"
        Me.TsSiguiente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsSiguiente.ToolTipText = "Selecciona la cuenta siguiente a la actual con movimientos según los filtros intro" & _
    "ducidos (ALT + Flecha Derecha)"
        '
        'TsUltimo
        '
        Me.TsUltimo.Image = My.Resources.Resources.Last
        Me.TsUltimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsUltimo.Name = "TsUltimo"
        Me.TsUltimo.Size = New System.Drawing.Size(47, 43)
        Me.TsUltimo.Text = "Último"
        Me.TsUltimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsUltimo.ToolTipText = "Selecciona la última cuenta con movimientos según los filtros introducidos (ALT + " & _
    "Fin)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 46)
        '
        'TsImprimir
        '
        Me.TsImprimir.Image = My.Resources.Resources.Printer
        Me.TsImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsImprimir.Name = "TsImprimir"
        Me.TsImprimir.Size = New System.Drawing.Size(57, 43)
        Me.TsImprimir.Text = "Imprimir"
        Me.TsImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsImprimir.ToolTipText = "Imprime el extracto actual (F8)"
        '
        'TsVistaPrevia
        '
        Me.TsVistaPrevia.Image = My.Resources.Resources.PrintPreview
        Me.TsVistaPrevia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVistaPrevia.Name = "TsVistaPrevia"
        Me.TsVistaPrevia.Size = New System.Drawing.Size(71, 43)
        Me.TsVistaPrevia.Text = "Vista Previa"
        Me.TsVistaPrevia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsVistaPrevia.ToolTipText = "Vista previa de impresión para el extracto actual (F7)"
        '
        'TsExportarPdf
        '
        Me.TsExportarPdf.Image = My.Resources.Resources.pdf
        Me.TsExportarPdf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsExportarPdf.Name = "TsExportarPdf"
        Me.TsExportarPdf.Size = New System.Drawing.Size(55, 43)
        Me.TsExportarPdf.Text = "Exportar"
        Me.TsExportarPdf.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsExportarPdf.ToolTipText = "Exporta el extracto actual a formato PDF (F9)"
        '
        'TsExportarXls
        '
        Me.TsExportarXls.Image = My.Resources.Resources.Excel
        Me.TsExportarXls.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsExportarXls.Name = "TsExportarXls"
        Me.TsExportarXls.Size = New System.Drawing.Size(55, 43)
        Me.TsExportarXls.Text = "Exportar"
        Me.TsExportarXls.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsExportarXls.ToolTipText = "Exporta el extracto actual a un archivo de excel (Control + F9)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 46)
        '
        'TsPuntear
        '
        Me.TsPuntear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsPuntearIguales, Me.TsPuntearRango})
        Me.TsPuntear.Image = My.Resources.Resources.CheckBoxes
        Me.TsPuntear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPuntear.Name = "TsPuntear"
        Me.TsPuntear.Size = New System.Drawing.Size(64, 43)
        Me.TsPuntear.Text = "Puntear"
        Me.TsPuntear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TsPuntear.ToolTipText = "Alterna el punteo del registro seleccionado (F6)"
        '
        'TsPuntearIguales
        '
        Me.TsPuntearIguales.Name = "TsPuntearIguales"
        Me.TsPuntearIguales.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.TsPuntearIguales.Size = New System.Drawing.Size(285, 22)
        Me.TsPuntearIguales.Text = "Puntear iguales al seleccionado"
        '
        'TsPuntearRango
        '
        Me.TsPuntearRango.Name = "TsPuntearRango"
        Me.TsPuntearRango.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.TsPuntearRango.Size = New System.Drawing.Size(285, 22)
        Me.TsPuntearRango.Text = "Puntear Rango"
        '
        'ShpHorizontalLine
        '
        Me.ShpHorizontalLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ShpHorizontalLine.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.ShpHorizontalLine.Location = New System.Drawing.Point(-1, 139)
        Me.ShpHorizontalLine.Name = "ShpHorizontalLine"
        Me.ShpHorizontalLine.Shape = Pribeza.WinForms.Shapes.ShapesEnum.HorizontalLine
        Me.ShpHorizontalLine.Size = New System.Drawing.Size(1106, 13)
        Me.ShpHorizontalLine.TabIndex = 26
        '
        'ErrorProvider
        '
        Me.ErrorProvider.ContainerControl = Me
        '
        'LblPunteados
        '
        Me.LblPunteados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPunteados.AutoSize = True
        Me.LblPunteados.BackColor = System.Drawing.SystemColors.Control
        Me.LblPunteados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPunteados.ForeColor = System.Drawing.Color.Black
        Me.LblPunteados.Location = New System.Drawing.Point(584, 590)
        Me.LblPunteados.Name = "LblPunteados"
        Me.LblPunteados.Size = New System.Drawing.Size(122, 13)
        Me.LblPunteados.TabIndex = 29
        Me.LblPunteados.Text = "Importes punteados:"
        Me.LblPunteados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRecuento
        '
        Me.LblRecuento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblRecuento.BackColor = System.Drawing.SystemColors.Control
        Me.LblRecuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRecuento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRecuento.Location = New System.Drawing.Point(12, 593)
        Me.LblRecuento.Name = "LblRecuento"
        Me.LblRecuento.Size = New System.Drawing.Size(539, 13)
        Me.LblRecuento.TabIndex = 28
        Me.LblRecuento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSaldoPunteado
        '
        Me.TxtSaldoPunteado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSaldoPunteado.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSaldoPunteado.DataBaseField = ""
        Me.TxtSaldoPunteado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtSaldoPunteado.Decimals = CType(2, Byte)
        Me.TxtSaldoPunteado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSaldoPunteado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSaldoPunteado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSaldoPunteado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtSaldoPunteado.Location = New System.Drawing.Point(950, 586)
        Me.TxtSaldoPunteado.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtSaldoPunteado.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtSaldoPunteado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtSaldoPunteado.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtSaldoPunteado.Name = "TxtSaldoPunteado"
        Me.TxtSaldoPunteado.ReadOnly = True
        Me.TxtSaldoPunteado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSaldoPunteado.Size = New System.Drawing.Size(95, 20)
        Me.TxtSaldoPunteado.TabIndex = 32
        Me.TxtSaldoPunteado.TabStop = False
        Me.TxtSaldoPunteado.Text = "0,00"
        Me.TxtSaldoPunteado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtSaldoPunteado, "Saldo que ha sido punteado")
        Me.TxtSaldoPunteado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtHaberPunteado
        '
        Me.TxtHaberPunteado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtHaberPunteado.BackColor = System.Drawing.SystemColors.Control
        Me.TxtHaberPunteado.DataBaseField = ""
        Me.TxtHaberPunteado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtHaberPunteado.Decimals = CType(2, Byte)
        Me.TxtHaberPunteado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHaberPunteado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHaberPunteado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtHaberPunteado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtHaberPunteado.Location = New System.Drawing.Point(850, 586)
        Me.TxtHaberPunteado.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtHaberPunteado.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtHaberPunteado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtHaberPunteado.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtHaberPunteado.Name = "TxtHaberPunteado"
        Me.TxtHaberPunteado.ReadOnly = True
        Me.TxtHaberPunteado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtHaberPunteado.Size = New System.Drawing.Size(94, 20)
        Me.TxtHaberPunteado.TabIndex = 31
        Me.TxtHaberPunteado.TabStop = False
        Me.TxtHaberPunteado.Text = "0,00"
        Me.TxtHaberPunteado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtHaberPunteado, "Importe total al haber que ha sido punteado")
        Me.TxtHaberPunteado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtDebePunteado
        '
        Me.TxtDebePunteado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDebePunteado.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDebePunteado.DataBaseField = ""
        Me.TxtDebePunteado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDebePunteado.Decimals = CType(2, Byte)
        Me.TxtDebePunteado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDebePunteado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDebePunteado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDebePunteado.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDebePunteado.Location = New System.Drawing.Point(749, 586)
        Me.TxtDebePunteado.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtDebePunteado.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtDebePunteado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDebePunteado.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtDebePunteado.Name = "TxtDebePunteado"
        Me.TxtDebePunteado.ReadOnly = True
        Me.TxtDebePunteado.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDebePunteado.Size = New System.Drawing.Size(95, 20)
        Me.TxtDebePunteado.TabIndex = 30
        Me.TxtDebePunteado.TabStop = False
        Me.TxtDebePunteado.Text = "0,00"
        Me.TxtDebePunteado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDebePunteado, "Importe total al debe que ha sido punteado")
        Me.TxtDebePunteado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'DgvApuntes
        '
        Me.DgvApuntes.AllowUserToAddRows = False
        Me.DgvApuntes.AllowUserToCloneRow = False
        Me.DgvApuntes.AllowUserToDeleteRows = False
        Me.DgvApuntes.AllowUserToResizeColumns = False
        Me.DgvApuntes.AllowUserToSort = False
        Me.DgvApuntes.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvApuntes.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvApuntes.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvApuntes.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvApuntes.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvApuntes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvApuntes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvApuntes.Columns.Add(Me.ClIDApunte)
        Me.DgvApuntes.Columns.Add(Me.ClEjercicio)
        Me.DgvApuntes.Columns.Add(Me.ClAsiento)
        Me.DgvApuntes.Columns.Add(Me.ClFechaAsiento)
        Me.DgvApuntes.Columns.Add(Me.ClFechaValor)
        Me.DgvApuntes.Columns.Add(Me.ClDocumento)
        Me.DgvApuntes.Columns.Add(Me.ClComentario)
        Me.DgvApuntes.Columns.Add(Me.ClCCoste)
        Me.DgvApuntes.Columns.Add(Me.ClDebe)
        Me.DgvApuntes.Columns.Add(Me.ClHaber)
        Me.DgvApuntes.Columns.Add(Me.ClSaldo)
        Me.DgvApuntes.Columns.Add(Me.ClPunteado)
        Me.DgvApuntes.DataTable = Nothing
        Me.DgvApuntes.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvApuntes.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvApuntes.DefaultCellStyle.Font = Nothing
        Me.DgvApuntes.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvApuntes.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvApuntes.EditorValue = Nothing
        Me.DgvApuntes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvApuntes.Location = New System.Drawing.Point(12, 158)
        Me.DgvApuntes.MarkFormAsModified = True
        Me.DgvApuntes.Name = "DgvApuntes"
        Me.DgvApuntes.ReadOnly = True
        Me.DgvApuntes.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvApuntes.RowsDefaultCellStyle.Font = Nothing
        Me.DgvApuntes.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvApuntes.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvApuntes.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvApuntes.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Highlight
        Me.DgvApuntes.RowsEditingCellStyle.Font = Nothing
        Me.DgvApuntes.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvApuntes.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvApuntes.Size = New System.Drawing.Size(1082, 422)
        Me.DgvApuntes.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvApuntes.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvApuntes.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvApuntes.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvApuntes.TabIndex = 27
        '
        'ClIDApunte
        '
        Me.ClIDApunte.ButtonImage = Nothing
        Me.ClIDApunte.ColumnTitle = "ID Apunte"
        Me.ClIDApunte.DataBaseField = Nothing
        Me.ClIDApunte.DataTable = Nothing
        Me.ClIDApunte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.DefaultCellStyle.Font = Nothing
        Me.ClIDApunte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIDApunte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.FillWeight = CType(100, Byte)
        Me.ClIDApunte.Name = "ClIDApunte"
        Me.ClIDApunte.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClIDApunte.RelatedForm = Nothing
        DgvTextBoxCell1.DataTable = Nothing
        DgvTextBoxCell1.DataValue = ""
        DgvTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell1.ShowButton = False
        Me.ClIDApunte.SummaryCell = DgvTextBoxCell1
        Me.ClIDApunte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.SummaryCellStyle.Font = Nothing
        Me.ClIDApunte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClIDApunte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClIDApunte.ToolTipText = Nothing
        Me.ClIDApunte.Visible = False
        '
        'ClEjercicio
        '
        Me.ClEjercicio.ButtonImage = Nothing
        Me.ClEjercicio.ColumnTitle = "Ejercicio"
        Me.ClEjercicio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClEjercicio.DataBaseField = Nothing
        Me.ClEjercicio.Decimals = CType(0, Byte)
        Me.ClEjercicio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEjercicio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.DefaultCellStyle.Font = Nothing
        Me.ClEjercicio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEjercicio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.FillWeight = CType(100, Byte)
        Me.ClEjercicio.MaxRangeValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClEjercicio.MaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ClEjercicio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClEjercicio.Name = "ClEjercicio"
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClEjercicio.SummaryCell = DgvNumericCell1
        Me.ClEjercicio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClEjercicio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.SummaryCellStyle.Font = Nothing
        Me.ClEjercicio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClEjercicio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClEjercicio.ToolTipText = "Ejercicio al que pertenece el apunte"
        Me.ClEjercicio.Width = 60
        '
        'ClAsiento
        '
        Me.ClAsiento.ButtonImage = Nothing
        Me.ClAsiento.ColumnTitle = "Nº Asiento"
        Me.ClAsiento.DataBaseField = Nothing
        Me.ClAsiento.DataTable = Nothing
        Me.ClAsiento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAsiento.DefaultCellStyle.Font = Nothing
        Me.ClAsiento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAsiento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAsiento.FillWeight = CType(100, Byte)
        Me.ClAsiento.Name = "ClAsiento"
        Me.ClAsiento.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClAsiento.RelatedForm = Nothing
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClAsiento.SummaryCell = DgvTextBoxCell2
        Me.ClAsiento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAsiento.SummaryCellStyle.Font = Nothing
        Me.ClAsiento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAsiento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAsiento.ToolTipText = "Número de asiento del apunte"
        Me.ClAsiento.Width = 70
        '
        'ClFechaAsiento
        '
        Me.ClFechaAsiento.ButtonImage = Nothing
        Me.ClFechaAsiento.ColumnTitle = "Fecha"
        Me.ClFechaAsiento.DataBaseField = Nothing
        Me.ClFechaAsiento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.DefaultCellStyle.Font = Nothing
        Me.ClFechaAsiento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.FillWeight = CType(100, Byte)
        Me.ClFechaAsiento.Name = "ClFechaAsiento"
        DgvDatePickerCell1.DataValue = Nothing
        DgvDatePickerCell1.ShowButton = False
        Me.ClFechaAsiento.SummaryCell = DgvDatePickerCell1
        Me.ClFechaAsiento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.SummaryCellStyle.Font = Nothing
        Me.ClFechaAsiento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaAsiento.ToolTipText = "Fecha de Asiento"
        Me.ClFechaAsiento.Width = 80
        '
        'ClFechaValor
        '
        Me.ClFechaValor.ButtonImage = Nothing
        Me.ClFechaValor.ColumnTitle = "Fecha Valor"
        Me.ClFechaValor.DataBaseField = Nothing
        Me.ClFechaValor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.DefaultCellStyle.Font = Nothing
        Me.ClFechaValor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaValor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.FillWeight = CType(100, Byte)
        Me.ClFechaValor.Name = "ClFechaValor"
        DgvDatePickerCell2.DataValue = Nothing
        DgvDatePickerCell2.ShowButton = False
        Me.ClFechaValor.SummaryCell = DgvDatePickerCell2
        Me.ClFechaValor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.SummaryCellStyle.Font = Nothing
        Me.ClFechaValor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClFechaValor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClFechaValor.ToolTipText = "Fecha valor del Asiento"
        Me.ClFechaValor.Width = 80
        '
        'ClDocumento
        '
        Me.ClDocumento.ButtonImage = Nothing
        Me.ClDocumento.ColumnTitle = "Nº Documento"
        Me.ClDocumento.DataBaseField = Nothing
        Me.ClDocumento.DataTable = Nothing
        Me.ClDocumento.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDocumento.DefaultCellStyle.Font = Nothing
        Me.ClDocumento.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDocumento.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDocumento.FillWeight = CType(100, Byte)
        Me.ClDocumento.Name = "ClDocumento"
        Me.ClDocumento.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClDocumento.RelatedForm = Nothing
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClDocumento.SummaryCell = DgvTextBoxCell3
        Me.ClDocumento.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDocumento.SummaryCellStyle.Font = Nothing
        Me.ClDocumento.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDocumento.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDocumento.ToolTipText = "Número de documento del asiento"
        '
        'ClComentario
        '
        Me.ClComentario.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClComentario.ButtonImage = Nothing
        Me.ClComentario.ColumnTitle = "Comentario"
        Me.ClComentario.DataBaseField = Nothing
        Me.ClComentario.DataTable = Nothing
        Me.ClComentario.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.Font = Nothing
        Me.ClComentario.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.FillWeight = CType(100, Byte)
        Me.ClComentario.Name = "ClComentario"
        Me.ClComentario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClComentario.RelatedForm = Nothing
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClComentario.SummaryCell = DgvTextBoxCell4
        Me.ClComentario.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.Font = Nothing
        Me.ClComentario.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClComentario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClComentario.ToolTipText = "Comentario descriptivo del apunte"
        Me.ClComentario.Width = 285
        '
        'ClCCoste
        '
        Me.ClCCoste.ButtonImage = Nothing
        Me.ClCCoste.ColumnTitle = "C. Coste"
        Me.ClCCoste.DataBaseField = Nothing
        Me.ClCCoste.DataTable = Nothing
        Me.ClCCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.Font = Nothing
        Me.ClCCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.FillWeight = CType(100, Byte)
        Me.ClCCoste.Name = "ClCCoste"
        Me.ClCCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClCCoste.RelatedForm = Nothing
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClCCoste.SummaryCell = DgvTextBoxCell5
        Me.ClCCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.Font = Nothing
        Me.ClCCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCCoste.ToolTipText = "Centro de coste al que pertenece el apunte"
        Me.ClCCoste.Width = 60
        '
        'ClDebe
        '
        Me.ClDebe.ButtonImage = Nothing
        Me.ClDebe.ColumnTitle = "Debe"
        Me.ClDebe.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDebe.DataBaseField = Nothing
        Me.ClDebe.Decimals = CType(2, Byte)
        Me.ClDebe.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.Font = Nothing
        Me.ClDebe.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.FillWeight = CType(100, Byte)
        Me.ClDebe.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClDebe.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClDebe.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDebe.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClDebe.Name = "ClDebe"
        Me.ClDebe.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(2, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell2.ShowButton = False
        Me.ClDebe.SummaryCell = DgvNumericCell2
        Me.ClDebe.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClDebe.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.Font = Nothing
        Me.ClDebe.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDebe.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDebe.ToolTipText = "Importe al debe"
        '
        'ClHaber
        '
        Me.ClHaber.ButtonImage = Nothing
        Me.ClHaber.ColumnTitle = "Haber"
        Me.ClHaber.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClHaber.DataBaseField = Nothing
        Me.ClHaber.Decimals = CType(2, Byte)
        Me.ClHaber.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.Font = Nothing
        Me.ClHaber.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.FillWeight = CType(100, Byte)
        Me.ClHaber.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClHaber.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClHaber.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClHaber.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClHaber.Name = "ClHaber"
        Me.ClHaber.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(2, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell3.ShowButton = False
        Me.ClHaber.SummaryCell = DgvNumericCell3
        Me.ClHaber.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClHaber.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.Font = Nothing
        Me.ClHaber.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClHaber.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClHaber.ToolTipText = "Importe al haber"
        '
        'ClSaldo
        '
        Me.ClSaldo.ButtonImage = Nothing
        Me.ClSaldo.ColumnTitle = "Saldo"
        Me.ClSaldo.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClSaldo.DataBaseField = Nothing
        Me.ClSaldo.Decimals = CType(2, Byte)
        Me.ClSaldo.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSaldo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSaldo.DefaultCellStyle.Font = Nothing
        Me.ClSaldo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSaldo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSaldo.FillWeight = CType(100, Byte)
        Me.ClSaldo.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSaldo.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClSaldo.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClSaldo.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClSaldo.Name = "ClSaldo"
        Me.ClSaldo.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(2, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        DgvNumericCell4.ShowButton = False
        Me.ClSaldo.SummaryCell = DgvNumericCell4
        Me.ClSaldo.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClSaldo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClSaldo.SummaryCellStyle.Font = Nothing
        Me.ClSaldo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClSaldo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClSaldo.ToolTipText = "Saldo arrastrado (debe-haber acumulado por cada fila)"
        '
        'ClPunteado
        '
        Me.ClPunteado.ButtonImage = Nothing
        Me.ClPunteado.ColumnTitle = "Punteo"
        Me.ClPunteado.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.ClPunteado.DataBaseField = Nothing
        Me.ClPunteado.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClPunteado.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPunteado.DefaultCellStyle.Font = Nothing
        Me.ClPunteado.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPunteado.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPunteado.FillWeight = CType(100, Byte)
        Me.ClPunteado.Name = "ClPunteado"
        DgvCheckBoxCell1.DataValue = False
        DgvCheckBoxCell1.ShowButton = False
        Me.ClPunteado.SummaryCell = DgvCheckBoxCell1
        Me.ClPunteado.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleCenter
        Me.ClPunteado.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPunteado.SummaryCellStyle.Font = Nothing
        Me.ClPunteado.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPunteado.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPunteado.ToolTipText = "Indica si el apunte ha sido marcado como punteado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar F6 o la barra espaciadora para acti" & _
    "var / desactivar el punteo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar Intro para ver el as" & _
    "iento completo en una nueva ventana."
        Me.ClPunteado.Width = 45
        '
        'TxtHastaEjercicio
        '
        Me.TxtHastaEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtHastaEjercicio.DataBaseField = ""
        Me.TxtHastaEjercicio.DataBaseValue = New Decimal(New Integer() {1950, 0, 0, 0})
        Me.TxtHastaEjercicio.Decimals = CType(0, Byte)
        Me.TxtHastaEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHastaEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHastaEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtHastaEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtHastaEjercicio.Location = New System.Drawing.Point(755, 113)
        Me.TxtHastaEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtHastaEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtHastaEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtHastaEjercicio.MinValue = New Decimal(New Integer() {1950, 0, 0, 0})
        Me.TxtHastaEjercicio.Name = "TxtHastaEjercicio"
        Me.TxtHastaEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtHastaEjercicio.Size = New System.Drawing.Size(76, 20)
        Me.TxtHastaEjercicio.TabIndex = 25
        Me.TxtHastaEjercicio.Text = "1.950"
        Me.TxtHastaEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtHastaEjercicio, "Filtra los apuntes por ejercicio")
        Me.TxtHastaEjercicio.Value = New Decimal(New Integer() {1950, 0, 0, 0})
        '
        'TxtDesdeEjercicio
        '
        Me.TxtDesdeEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDesdeEjercicio.DataBaseField = ""
        Me.TxtDesdeEjercicio.DataBaseValue = New Decimal(New Integer() {1950, 0, 0, 0})
        Me.TxtDesdeEjercicio.Decimals = CType(0, Byte)
        Me.TxtDesdeEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDesdeEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesdeEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDesdeEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDesdeEjercicio.Location = New System.Drawing.Point(673, 113)
        Me.TxtDesdeEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDesdeEjercicio.Maxvalue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.TxtDesdeEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDesdeEjercicio.MinValue = New Decimal(New Integer() {1950, 0, 0, 0})
        Me.TxtDesdeEjercicio.Name = "TxtDesdeEjercicio"
        Me.TxtDesdeEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDesdeEjercicio.Size = New System.Drawing.Size(76, 20)
        Me.TxtDesdeEjercicio.TabIndex = 23
        Me.TxtDesdeEjercicio.Text = "1.950"
        Me.TxtDesdeEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDesdeEjercicio, "Filtra los apuntes por ejercicio")
        Me.TxtDesdeEjercicio.Value = New Decimal(New Integer() {1950, 0, 0, 0})
        '
        'CmbRevisados
        '
        Me.CmbRevisados.BackColor = System.Drawing.Color.Empty
        Me.CmbRevisados.ContentType = Pribeza.WinForms.DbContentType.LongText
        Me.CmbRevisados.DataBaseField = Nothing
        Me.CmbRevisados.DataBaseValue = -1
        Me.CmbRevisados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRevisados.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRevisados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRevisados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRevisados.Items.AddRange(New Object() {"Todos", "NO", "SI"})
        Me.CmbRevisados.Location = New System.Drawing.Point(567, 69)
        Me.CmbRevisados.Name = "CmbRevisados"
        Me.CmbRevisados.RelatedForm = Nothing
        Me.CmbRevisados.Size = New System.Drawing.Size(100, 21)
        Me.CmbRevisados.TabIndex = 7
        Me.CmbRevisados.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbRevisados, "Indica si desea ver solo los apuntes revisados o los pendientes de revisar")
        '
        'CmbPartidas
        '
        Me.CmbPartidas.BackColor = System.Drawing.Color.Empty
        Me.CmbPartidas.ContentType = Pribeza.WinForms.DbContentType.LongText
        Me.CmbPartidas.DataBaseField = Nothing
        Me.CmbPartidas.DataBaseValue = -1
        Me.CmbPartidas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPartidas.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPartidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPartidas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPartidas.Items.AddRange(New Object() {"Ambas", "Debe", "Haber"})
        Me.CmbPartidas.Location = New System.Drawing.Point(673, 69)
        Me.CmbPartidas.Name = "CmbPartidas"
        Me.CmbPartidas.RelatedForm = Nothing
        Me.CmbPartidas.Size = New System.Drawing.Size(158, 21)
        Me.CmbPartidas.TabIndex = 9
        Me.CmbPartidas.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbPartidas, "Indica si desea filtrar las partidas para ver solo aquellas que tienen importe al " & _
        "debe o al haber (o ambas)")
        '
        'CmdSearchDesdeCoste
        '
        Me.CmdSearchDesdeCoste.Image = CType(resources.GetObject("CmdSearchDesdeCoste.Image"), System.Drawing.Image)
        Me.CmdSearchDesdeCoste.Location = New System.Drawing.Point(542, 113)
        Me.CmdSearchDesdeCoste.Name = "CmdSearchDesdeCoste"
        Me.CmdSearchDesdeCoste.Size = New System.Drawing.Size(19, 19)
        Me.CmdSearchDesdeCoste.TabIndex = 18
        Me.CmdSearchDesdeCoste.Text = "SearchButton1"
        Me.CmdSearchDesdeCoste.TextBox = Me.TxtDesdeCoste
        '
        'TxtDesdeCoste
        '
        Me.TxtDesdeCoste.AutoFill = True
        Me.TxtDesdeCoste.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDesdeCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDesdeCoste.DataBaseField = Nothing
        Me.TxtDesdeCoste.DataBaseValue = ""
        Me.TxtDesdeCoste.FillCharacter = "0"c
        Me.TxtDesdeCoste.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDesdeCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesdeCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDesdeCoste.Location = New System.Drawing.Point(460, 112)
        Me.TxtDesdeCoste.MaxLength = 4
        Me.TxtDesdeCoste.Name = "TxtDesdeCoste"
        Me.TxtDesdeCoste.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDesdeCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.TxtDesdeCoste.RelatedTable = Me.TCCoste
        Me.TxtDesdeCoste.Size = New System.Drawing.Size(78, 20)
        Me.TxtDesdeCoste.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtDesdeCoste, "Filtra los apuntes por centro de coste")
        '
        'TCCoste
        '
        Me.TCCoste.MaxIdLenght = CType(4, Byte)
        Me.TCCoste.QuickMaxRegisters = CType(30, Short)
        Me.TCCoste.TableName = "CCoste"
        '
        'CmdSearchCuenta
        '
        Me.CmdSearchCuenta.Image = CType(resources.GetObject("CmdSearchCuenta.Image"), System.Drawing.Image)
        Me.CmdSearchCuenta.Location = New System.Drawing.Point(121, 69)
        Me.CmdSearchCuenta.Name = "CmdSearchCuenta"
        Me.CmdSearchCuenta.Size = New System.Drawing.Size(19, 19)
        Me.CmdSearchCuenta.TabIndex = 3
        Me.CmdSearchCuenta.Text = "SearchButton1"
        Me.CmdSearchCuenta.TextBox = Me.TxtCuenta
        '
        'TxtCuenta
        '
        Me.TxtCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCuenta.DataBaseField = Nothing
        Me.TxtCuenta.DataBaseValue = ""
        Me.TxtCuenta.FillCharacter = "0"c
        Me.TxtCuenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCuenta.Location = New System.Drawing.Point(12, 69)
        Me.TxtCuenta.MaxLength = 0
        Me.TxtCuenta.Name = "TxtCuenta"
        Me.TxtCuenta.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCuenta
        Me.TxtCuenta.RelatedFields.Add(FieldRelation1)
        Me.TxtCuenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCuenta.RelatedTable = Me.TPgc
        Me.TxtCuenta.Size = New System.Drawing.Size(106, 20)
        Me.TxtCuenta.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtCuenta, "Indica la cuenta contable de la cuál se quiere obtener el extracto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El campo es obligatorio pa" & _
        "ra poder ver datos.")
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'CmdSearchHastaCoste
        '
        Me.CmdSearchHastaCoste.Image = CType(resources.GetObject("CmdSearchHastaCoste.Image"), System.Drawing.Image)
        Me.CmdSearchHastaCoste.Location = New System.Drawing.Point(648, 112)
        Me.CmdSearchHastaCoste.Name = "CmdSearchHastaCoste"
        Me.CmdSearchHastaCoste.Size = New System.Drawing.Size(19, 19)
        Me.CmdSearchHastaCoste.TabIndex = 21
        Me.CmdSearchHastaCoste.Text = "SearchButton1"
        Me.CmdSearchHastaCoste.TextBox = Me.TxtHastaCoste
        '
        'TxtHastaCoste
        '
        Me.TxtHastaCoste.AutoFill = True
        Me.TxtHastaCoste.BackColor = System.Drawing.SystemColors.Control
        Me.TxtHastaCoste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtHastaCoste.DataBaseField = Nothing
        Me.TxtHastaCoste.DataBaseValue = ""
        Me.TxtHastaCoste.FillCharacter = "0"c
        Me.TxtHastaCoste.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHastaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHastaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtHastaCoste.Location = New System.Drawing.Point(567, 112)
        Me.TxtHastaCoste.MaxLength = 4
        Me.TxtHastaCoste.Name = "TxtHastaCoste"
        Me.TxtHastaCoste.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtHastaCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
        Me.TxtHastaCoste.RelatedTable = Me.TCCoste
        Me.TxtHastaCoste.Size = New System.Drawing.Size(78, 20)
        Me.TxtHastaCoste.TabIndex = 20
        Me.MainToolTip.SetToolTip(Me.TxtHastaCoste, "Filtra los apuntes por centro de coste")
        '
        'TxtHastaFecha
        '
        Me.TxtHastaFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHastaFecha.DataBaseField = Nothing
        Me.TxtHastaFecha.DateValue = Nothing
        Me.TxtHastaFecha.DropDownHeight = 1
        Me.TxtHastaFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHastaFecha.IntegralHeight = False
        Me.TxtHastaFecha.Location = New System.Drawing.Point(348, 112)
        Me.TxtHastaFecha.Name = "TxtHastaFecha"
        Me.TxtHastaFecha.Size = New System.Drawing.Size(106, 21)
        Me.TxtHastaFecha.TabIndex = 15
        Me.MainToolTip.SetToolTip(Me.TxtHastaFecha, "Muestra los apuntes con fecha inferior a la indicada")
        '
        'TxtDesdeFecha
        '
        Me.TxtDesdeFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDesdeFecha.DataBaseField = Nothing
        Me.TxtDesdeFecha.DateValue = Nothing
        Me.TxtDesdeFecha.DropDownHeight = 1
        Me.TxtDesdeFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDesdeFecha.IntegralHeight = False
        Me.TxtDesdeFecha.Location = New System.Drawing.Point(236, 112)
        Me.TxtDesdeFecha.Name = "TxtDesdeFecha"
        Me.TxtDesdeFecha.Size = New System.Drawing.Size(106, 21)
        Me.TxtDesdeFecha.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtDesdeFecha, "Muestra solo los apuntes con fecha superior a la indicada")
        '
        'LblNombreCuenta
        '
        Me.LblNombreCuenta.AutoSize = True
        Me.LblNombreCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCuenta.Location = New System.Drawing.Point(146, 53)
        Me.LblNombreCuenta.Name = "LblNombreCuenta"
        Me.LblNombreCuenta.Size = New System.Drawing.Size(115, 13)
        Me.LblNombreCuenta.TabIndex = 4
        Me.LblNombreCuenta.Text = "Descripción de Cuenta"
        Me.LblNombreCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblHastaFecha
        '
        Me.LblHastaFecha.AutoSize = True
        Me.LblHastaFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblHastaFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHastaFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHastaFecha.Location = New System.Drawing.Point(348, 96)
        Me.LblHastaFecha.Name = "LblHastaFecha"
        Me.LblHastaFecha.Size = New System.Drawing.Size(68, 13)
        Me.LblHastaFecha.TabIndex = 14
        Me.LblHastaFecha.Text = "Hasta Fecha"
        Me.LblHastaFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblHastaCoste
        '
        Me.LblHastaCoste.AutoSize = True
        Me.LblHastaCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblHastaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHastaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHastaCoste.Location = New System.Drawing.Point(567, 96)
        Me.LblHastaCoste.Name = "LblHastaCoste"
        Me.LblHastaCoste.Size = New System.Drawing.Size(75, 13)
        Me.LblHastaCoste.TabIndex = 19
        Me.LblHastaCoste.Text = "Hasta C.Coste"
        Me.LblHastaCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDesdeCoste
        '
        Me.LblDesdeCoste.AutoSize = True
        Me.LblDesdeCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblDesdeCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesdeCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDesdeCoste.Location = New System.Drawing.Point(460, 96)
        Me.LblDesdeCoste.Name = "LblDesdeCoste"
        Me.LblDesdeCoste.Size = New System.Drawing.Size(78, 13)
        Me.LblDesdeCoste.TabIndex = 16
        Me.LblDesdeCoste.Text = "Desde C.Coste"
        Me.LblDesdeCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRevisados
        '
        Me.LblRevisados.AutoSize = True
        Me.LblRevisados.BackColor = System.Drawing.SystemColors.Control
        Me.LblRevisados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRevisados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRevisados.Location = New System.Drawing.Point(567, 53)
        Me.LblRevisados.Name = "LblRevisados"
        Me.LblRevisados.Size = New System.Drawing.Size(57, 13)
        Me.LblRevisados.TabIndex = 6
        Me.LblRevisados.Text = "Revisados"
        Me.LblRevisados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDesdeFecha
        '
        Me.LblDesdeFecha.AutoSize = True
        Me.LblDesdeFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblDesdeFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesdeFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDesdeFecha.Location = New System.Drawing.Point(236, 96)
        Me.LblDesdeFecha.Name = "LblDesdeFecha"
        Me.LblDesdeFecha.Size = New System.Drawing.Size(71, 13)
        Me.LblDesdeFecha.TabIndex = 12
        Me.LblDesdeFecha.Text = "Desde Fecha"
        Me.LblDesdeFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblHastaEjercicio
        '
        Me.LblHastaEjercicio.AutoSize = True
        Me.LblHastaEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblHastaEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHastaEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHastaEjercicio.Location = New System.Drawing.Point(755, 98)
        Me.LblHastaEjercicio.Name = "LblHastaEjercicio"
        Me.LblHastaEjercicio.Size = New System.Drawing.Size(78, 13)
        Me.LblHastaEjercicio.TabIndex = 24
        Me.LblHastaEjercicio.Text = "Hasta Ejercicio"
        Me.LblHastaEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPartidas
        '
        Me.LblPartidas.AutoSize = True
        Me.LblPartidas.BackColor = System.Drawing.SystemColors.Control
        Me.LblPartidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPartidas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPartidas.Location = New System.Drawing.Point(673, 53)
        Me.LblPartidas.Name = "LblPartidas"
        Me.LblPartidas.Size = New System.Drawing.Size(45, 13)
        Me.LblPartidas.TabIndex = 8
        Me.LblPartidas.Text = "Partidas"
        Me.LblPartidas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDesdeEjercicio
        '
        Me.LblDesdeEjercicio.AutoSize = True
        Me.LblDesdeEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDesdeEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesdeEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDesdeEjercicio.Location = New System.Drawing.Point(673, 98)
        Me.LblDesdeEjercicio.Name = "LblDesdeEjercicio"
        Me.LblDesdeEjercicio.Size = New System.Drawing.Size(81, 13)
        Me.LblDesdeEjercicio.TabIndex = 22
        Me.LblDesdeEjercicio.Text = "Desde Ejercicio"
        Me.LblDesdeEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCuenta
        '
        Me.LblCuenta.AutoSize = True
        Me.LblCuenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuenta.Location = New System.Drawing.Point(12, 53)
        Me.LblCuenta.Name = "LblCuenta"
        Me.LblCuenta.Size = New System.Drawing.Size(86, 13)
        Me.LblCuenta.TabIndex = 1
        Me.LblCuenta.Text = "Cuenta Contable"
        Me.LblCuenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoFecha
        '
        Me.LblTipoFecha.AutoSize = True
        Me.LblTipoFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoFecha.Location = New System.Drawing.Point(12, 96)
        Me.LblTipoFecha.Name = "LblTipoFecha"
        Me.LblTipoFecha.Size = New System.Drawing.Size(111, 13)
        Me.LblTipoFecha.TabIndex = 10
        Me.LblTipoFecha.Text = "Orden y filtro de fecha"
        Me.LblTipoFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoFecha
        '
        Me.CmbTipoFecha.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoFecha.ContentType = Pribeza.WinForms.DbContentType.MediumText
        Me.CmbTipoFecha.DataBaseField = Nothing
        Me.CmbTipoFecha.DataBaseValue = -1
        Me.CmbTipoFecha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoFecha.Items.AddRange(New Object() {"Por fecha de asiento", "Por fecha valor"})
        Me.CmbTipoFecha.Location = New System.Drawing.Point(12, 112)
        Me.CmbTipoFecha.Name = "CmbTipoFecha"
        Me.CmbTipoFecha.RelatedForm = Nothing
        Me.CmbTipoFecha.Size = New System.Drawing.Size(218, 21)
        Me.CmbTipoFecha.TabIndex = 11
        Me.CmbTipoFecha.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbTipoFecha, resources.GetString("CmbTipoFecha.ToolTip"))
        '
        'FrmExtracto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(1000, 400)
        Me.ClientSize = New System.Drawing.Size(1106, 618)
        Me.Controls.Add(Me.LblRecuento)
        Me.Controls.Add(Me.LblPunteados)
        Me.Controls.Add(Me.TxtSaldoPunteado)
        Me.Controls.Add(Me.TxtHaberPunteado)
        Me.Controls.Add(Me.TxtDebePunteado)
        Me.Controls.Add(Me.DgvApuntes)
        Me.Controls.Add(Me.TxtHastaEjercicio)
        Me.Controls.Add(Me.TxtDesdeEjercicio)
        Me.Controls.Add(Me.CmbRevisados)
        Me.Controls.Add(Me.CmbTipoFecha)
        Me.Controls.Add(Me.CmbPartidas)
        Me.Controls.Add(Me.CmdSearchDesdeCoste)
        Me.Controls.Add(Me.CmdSearchCuenta)
        Me.Controls.Add(Me.CmdSearchHastaCoste)
        Me.Controls.Add(Me.TxtHastaFecha)
        Me.Controls.Add(Me.TxtDesdeFecha)
        Me.Controls.Add(Me.TxtNombreCuenta)
        Me.Controls.Add(Me.LblNombreCuenta)
        Me.Controls.Add(Me.LblHastaFecha)
        Me.Controls.Add(Me.TxtHastaCoste)
        Me.Controls.Add(Me.TxtDesdeCoste)
        Me.Controls.Add(Me.LblHastaCoste)
        Me.Controls.Add(Me.TxtCuenta)
        Me.Controls.Add(Me.LblDesdeCoste)
        Me.Controls.Add(Me.LblRevisados)
        Me.Controls.Add(Me.LblDesdeFecha)
        Me.Controls.Add(Me.LblTipoFecha)
        Me.Controls.Add(Me.LblHastaEjercicio)
        Me.Controls.Add(Me.LblPartidas)
        Me.Controls.Add(Me.LblDesdeEjercicio)
        Me.Controls.Add(Me.LblCuenta)
        Me.Controls.Add(Me.ShpHorizontalLine)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmExtracto"
        Me.Text = "Extracto de cuentas"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvApuntes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
