Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Contabilidad
Partial Class FrmMod347
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTE: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation4 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation5 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation6 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation7 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation8 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation9 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation10 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation11 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation12 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation13 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVColumnFieldRelation14 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        '
        'ClRecPeriodoRec
        '
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        Me.ClRecPeriodoRec.SummaryCell = DGVComboBoxCell1
        Me.ClRecPeriodoRec.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecPeriodoRec.SummaryCellStyle.Font = Nothing
        Me.ClRecPeriodoRec.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecPeriodoRec.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecPeriodoRec.ToolTipText = "Periodo que rectifica"
        '
        'ClRecBaseImponibleAnt
        '
        Me.ClRecBaseImponibleAnt.ButtonImage = Nothing
        Me.ClRecBaseImponibleAnt.ColumnTitle = "Base Ant."
        Me.ClRecBaseImponibleAnt.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClRecBaseImponibleAnt.DataBaseField = "BaseImponibleAnt"
        Me.ClRecBaseImponibleAnt.Decimals = CType(2, Byte)
        Me.ClRecBaseImponibleAnt.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRecBaseImponibleAnt.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleAnt.DefaultCellStyle.Font = Nothing
        Me.ClRecBaseImponibleAnt.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleAnt.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleAnt.FillWeight = CType(100, Byte)
        Me.ClRecBaseImponibleAnt.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleAnt.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleAnt.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClRecBaseImponibleAnt.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClRecBaseImponibleAnt.Name = "ClRecBaseImponibleAnt"
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClRecBaseImponibleAnt.SummaryCell = DgvNumericCell1
        Me.ClRecBaseImponibleAnt.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRecBaseImponibleAnt.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleAnt.SummaryCellStyle.Font = Nothing
        Me.ClRecBaseImponibleAnt.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleAnt.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleAnt.ToolTipText = "Base Imponible de la declaración Anterior"
        '
        'ClRecBaseImponibleRec
        '
        Me.ClRecBaseImponibleRec.ButtonImage = Nothing
        Me.ClRecBaseImponibleRec.ColumnTitle = "Base Nueva"
        Me.ClRecBaseImponibleRec.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClRecBaseImponibleRec.DataBaseField = "BaseImponibleRec"
        Me.ClRecBaseImponibleRec.Decimals = CType(2, Byte)
        Me.ClRecBaseImponibleRec.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRecBaseImponibleRec.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleRec.DefaultCellStyle.Font = Nothing
        Me.ClRecBaseImponibleRec.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleRec.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleRec.FillWeight = CType(100, Byte)
        Me.ClRecBaseImponibleRec.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleRec.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.ClRecBaseImponibleRec.MinRangeValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClRecBaseImponibleRec.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClRecBaseImponibleRec.Name = "ClRecBaseImponibleRec"
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClRecBaseImponibleRec.SummaryCell = DgvNumericCell2
        Me.ClRecBaseImponibleRec.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClRecBaseImponibleRec.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleRec.SummaryCellStyle.Font = Nothing
        Me.ClRecBaseImponibleRec.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleRec.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClRecBaseImponibleRec.ToolTipText = "Base Imponible Nueva Rectificada"
        '
        'LblModelo349
        '
        Me.LblModelo349.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblModelo349.BackColor = System.Drawing.Color.White
        Me.LblModelo349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblModelo349.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelo349.Location = New System.Drawing.Point(1047, 44)
        Me.LblModelo349.Margin = New System.Windows.Forms.Padding(0)
        Me.LblModelo349.Name = "LblModelo349"
        Me.LblModelo349.Size = New System.Drawing.Size(165, 27)
        Me.LblModelo349.TabIndex = 9
        Me.LblModelo349.Text = "MODELO 347"
        Me.LblModelo349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.QuickMaxRegisters = CType(30, Short)
        Me.TBancos.TableName = "Bancos"
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.TbpLiquidacion)
        Me.MainTabControl.Controls.Add(Me.TbpInmuebles)
        Me.MainTabControl.Controls.Add(Me.TbpFacturas)
        Me.MainTabControl.Location = New System.Drawing.Point(12, 87)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1210, 537)
        Me.MainTabControl.TabIndex = 10
        Me.MainTabControl.TabStop = False
        '
        'TbpLiquidacion
        '
        Me.TbpLiquidacion.AutoScroll = True
        Me.TbpLiquidacion.AutoScrollMinSize = New System.Drawing.Size(200, 100)
        Me.TbpLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpLiquidacion.Controls.Add(Me.MainLayout)
        Me.TbpLiquidacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpLiquidacion.Name = "TbpLiquidacion"
        Me.TbpLiquidacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpLiquidacion.Size = New System.Drawing.Size(1202, 511)
        Me.TbpLiquidacion.TabIndex = 0
        Me.TbpLiquidacion.Text = "Calculo Modelo 347"
        '
        'TbpInmuebles
        '
        Me.TbpInmuebles.Controls.Add(Me.Layout_inmuebles)
        Me.TbpInmuebles.Location = New System.Drawing.Point(4, 22)
        Me.TbpInmuebles.Name = "TbpInmuebles"
        Me.TbpInmuebles.Size = New System.Drawing.Size(1202, 511)
        Me.TbpInmuebles.TabIndex = 2
        Me.TbpInmuebles.Text = "Inmuebles"
        Me.TbpInmuebles.UseVisualStyleBackColor = True
        '
        'Layout_inmuebles
        '
        Me.Layout_inmuebles.ColumnCount = 1
        Me.Layout_inmuebles.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Layout_inmuebles.Controls.Add(Me.LstFacturasInmueble, 0, 2)
        Me.Layout_inmuebles.Controls.Add(Me.DgvInmuebles, 0, 1)
        Me.Layout_inmuebles.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.Layout_inmuebles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Layout_inmuebles.Location = New System.Drawing.Point(0, 0)
        Me.Layout_inmuebles.Name = "Layout_inmuebles"
        Me.Layout_inmuebles.RowCount = 3
        Me.Layout_inmuebles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.Layout_inmuebles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.Layout_inmuebles.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Layout_inmuebles.Size = New System.Drawing.Size(1202, 511)
        Me.Layout_inmuebles.TabIndex = 0
        '
        'LstFacturasInmueble
        '
        Me.LstFacturasInmueble.AllowRemove = False
        Me.LstFacturasInmueble.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.LstFacturasInmueble.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasInmueble.FullRowSelect = True
        Me.LstFacturasInmueble.HideSelection = False
        Me.LstFacturasInmueble.Location = New System.Drawing.Point(3, 369)
        Me.LstFacturasInmueble.MultiSelect = False
        Me.LstFacturasInmueble.Name = "LstFacturasInmueble"
        Me.LstFacturasInmueble.Size = New System.Drawing.Size(1196, 139)
        Me.LstFacturasInmueble.TabIndex = 4
        Me.LstFacturasInmueble.UseCompatibleStateImageBehavior = False
        Me.LstFacturasInmueble.View = System.Windows.Forms.View.Details
        Me.LstFacturasInmueble.VirtualMode = True
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader1, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader1, "String")
        Me.ColumnHeader1.Text = "Nº "
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader2, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader2, "String")
        Me.ColumnHeader2.Text = "Nº Factura"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader3, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader3, "DateTime")
        Me.ColumnHeader3.Text = "Fecha Factura"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader4, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader4, "DateTime")
        Me.ColumnHeader4.Text = "Fecha Valor"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader5, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader5, "DateTime")
        Me.ColumnHeader5.Text = "Fecha Contable"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader6, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader6, "String")
        Me.ColumnHeader6.Text = "Tipo Tercero"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader7, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader7, "String")
        Me.ColumnHeader7.Text = "Codigo"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader8, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader8, "String")
        Me.ColumnHeader8.Text = "Nombre Fiscal"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader9, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader9, "String")
        Me.ColumnHeader9.Text = "Régimen IVA"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader10, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader10, "String")
        Me.ColumnHeader10.Text = "Tipo Factura"
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader11, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader11, "Decimal")
        Me.ColumnHeader11.Text = "Base Imponible"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader12, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader12, "Decimal")
        Me.ColumnHeader12.Text = "Recargo"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader13, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader13, "Decimal")
        Me.ColumnHeader13.Text = "Iva"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturasInmueble.SetHeaderToolTip(Me.ColumnHeader14, "")
        Me.LstFacturasInmueble.SetSortDataType(Me.ColumnHeader14, "Decimal")
        Me.ColumnHeader14.Text = "Total"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvInmuebles
        '
        Me.DgvInmuebles.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvInmuebles.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.BottomBorder
        Me.DgvInmuebles.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvInmuebles.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvInmuebles.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvInmuebles.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvInmuebles.Columns.Add(Me.ClInmCodInmueble)
        Me.DgvInmuebles.Columns.Add(Me.ClInmNifArrendatario)
        Me.DgvInmuebles.Columns.Add(Me.ClInmNombre)
        Me.DgvInmuebles.Columns.Add(Me.ClInmApellidos)
        Me.DgvInmuebles.Columns.Add(Me.ClInmImporte)
        Me.DgvInmuebles.Columns.Add(Me.ClInmSituacion)
        Me.DgvInmuebles.Columns.Add(Me.ClInmRefCatastral)
        Me.DgvInmuebles.Columns.Add(Me.ClInmTipoVia)
        Me.DgvInmuebles.Columns.Add(Me.ClInmNombreVia)
        Me.DgvInmuebles.Columns.Add(Me.ClInmTipoNum)
        Me.DgvInmuebles.Columns.Add(Me.ClInmNum)
        Me.DgvInmuebles.Columns.Add(Me.ClInmBloque)
        Me.DgvInmuebles.Columns.Add(Me.ClInmPortal)
        Me.DgvInmuebles.Columns.Add(Me.ClInmEscalera)
        Me.DgvInmuebles.Columns.Add(Me.ClInmPlanta)
        Me.DgvInmuebles.Columns.Add(Me.ClInmPuerta)
        Me.DgvInmuebles.Columns.Add(Me.ClInmComplemento)
        Me.DgvInmuebles.Columns.Add(Me.ClInmPoblacion)
        Me.DgvInmuebles.Columns.Add(Me.ClInmMunicipio)
        Me.DgvInmuebles.Columns.Add(Me.ClInmCodMunicipio)
        Me.DgvInmuebles.Columns.Add(Me.ClInmCodProvincia)
        Me.DgvInmuebles.Columns.Add(Me.ClInmCodPostal)
        Me.DgvInmuebles.DataTable = Me.TDetalleInmuebles347
        Me.DgvInmuebles.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvInmuebles.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.BottomBorder
        Me.DgvInmuebles.DefaultCellStyle.Font = Nothing
        Me.DgvInmuebles.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvInmuebles.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvInmuebles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvInmuebles.EditorValue = Nothing
        Me.DgvInmuebles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvInmuebles.Location = New System.Drawing.Point(3, 33)
        Me.DgvInmuebles.MarkFormAsModified = True
        Me.DgvInmuebles.Name = "DgvInmuebles"
        Me.DgvInmuebles.ReadOnly = False
        Me.DgvInmuebles.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvInmuebles.RowsDefaultCellStyle.Font = Nothing
        Me.DgvInmuebles.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvInmuebles.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvInmuebles.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvInmuebles.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.BottomDashed
        Me.DgvInmuebles.RowsEditingCellStyle.Font = Nothing
        Me.DgvInmuebles.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvInmuebles.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvInmuebles.Size = New System.Drawing.Size(1196, 330)
        Me.DgvInmuebles.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvInmuebles.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvInmuebles.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvInmuebles.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvInmuebles.TabIndex = 2
        '
        'ClInmCodInmueble
        '
        Me.ClInmCodInmueble.AutoFill = True
        Me.ClInmCodInmueble.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Binoculares
        Me.ClInmCodInmueble.ColumnTitle = "Cod. Inmueble"
        Me.ClInmCodInmueble.DataBaseField = "Inmueble"
        Me.ClInmCodInmueble.DataTable = Me.TInmuebles
        Me.ClInmCodInmueble.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmCodInmueble.DefaultCellStyle.Font = Nothing
        Me.ClInmCodInmueble.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmCodInmueble.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmCodInmueble.FillWeight = CType(100, Byte)
        Me.ClInmCodInmueble.MaxLenght = 6
        Me.ClInmCodInmueble.Name = "ClInmCodInmueble"
        Me.ClInmCodInmueble.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Tipo"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClInmSituacion
        DGVColumnFieldRelation2.FieldName = "Referencia"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClInmRefCatastral
        DGVColumnFieldRelation3.FieldName = "TipoVia"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClInmTipoVia
        DGVColumnFieldRelation4.FieldName = "NombreVia"
        DGVColumnFieldRelation4.RelatedColumn = Me.ClInmNombreVia
        DGVColumnFieldRelation5.FieldName = "TipoNum"
        DGVColumnFieldRelation5.RelatedColumn = Me.ClInmTipoNum
        DGVColumnFieldRelation6.FieldName = "Numero"
        DGVColumnFieldRelation6.RelatedColumn = Me.ClInmNum
        DGVColumnFieldRelation7.FieldName = "Bloque"
        DGVColumnFieldRelation7.RelatedColumn = Me.ClInmBloque
        DGVColumnFieldRelation8.FieldName = "Portal"
        DGVColumnFieldRelation8.RelatedColumn = Me.ClInmPortal
        DGVColumnFieldRelation9.FieldName = "Escalera"
        DGVColumnFieldRelation9.RelatedColumn = Me.ClInmEscalera
        DGVColumnFieldRelation10.FieldName = "Planta"
        DGVColumnFieldRelation10.RelatedColumn = Me.ClInmPlanta
        DGVColumnFieldRelation11.FieldName = "Puerta"
        DGVColumnFieldRelation11.RelatedColumn = Me.ClInmPuerta
        DGVColumnFieldRelation12.FieldName = "Complemento"
        DGVColumnFieldRelation12.RelatedColumn = Me.ClInmComplemento
        DGVColumnFieldRelation13.FieldName = "Poblacion"
        DGVColumnFieldRelation13.RelatedColumn = Me.ClInmPoblacion
        DGVColumnFieldRelation14.FieldName = "CP"
        DGVColumnFieldRelation14.RelatedColumn = Me.ClInmCodPostal
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation1)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation3)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation4)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation5)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation6)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation7)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation8)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation9)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation10)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation11)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation12)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation13)
        Me.ClInmCodInmueble.RelatedFields.Add(DGVColumnFieldRelation14)
        Me.ClInmCodInmueble.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmInmuebles)
        Me.ClInmCodInmueble.ShowButton = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClInmCodInmueble.SummaryCell = DGVTextBoxCell1
        Me.ClInmCodInmueble.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmCodInmueble.SummaryCellStyle.Font = Nothing
        Me.ClInmCodInmueble.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmCodInmueble.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmCodInmueble.ToolTipText = "Código de Inmueble"
        '
        'TInmuebles
        '
        Me.TInmuebles.MaxIdLenght = CType(6, Byte)
        Me.TInmuebles.QuickMaxRegisters = CType(30, Short)
        Me.TInmuebles.TableName = "Inmuebles"
        '
        'ClInmNifArrendatario
        '
        Me.ClInmNifArrendatario.ButtonImage = Nothing
        Me.ClInmNifArrendatario.ColumnTitle = "NIF Arrendatario"
        Me.ClInmNifArrendatario.DataBaseField = "NIFArrendatario"
        Me.ClInmNifArrendatario.DataTable = Nothing
        Me.ClInmNifArrendatario.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmNifArrendatario.DefaultCellStyle.Font = Nothing
        Me.ClInmNifArrendatario.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmNifArrendatario.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmNifArrendatario.FillCharacter = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClInmNifArrendatario.FillWeight = CType(100, Byte)
        Me.ClInmNifArrendatario.IsRequired = True
        Me.ClInmNifArrendatario.MaxLenght = 15
        Me.ClInmNifArrendatario.Name = "ClInmNifArrendatario"
        Me.ClInmNifArrendatario.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClInmNifArrendatario.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClInmNifArrendatario.SummaryCell = DGVTextBoxCell2
        Me.ClInmNifArrendatario.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmNifArrendatario.SummaryCellStyle.Font = Nothing
        Me.ClInmNifArrendatario.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmNifArrendatario.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmNifArrendatario.ToolTipText = Nothing
        '
        'ClInmNombre
        '
        Me.ClInmNombre.ButtonImage = Nothing
        Me.ClInmNombre.ColumnTitle = "Nombre"
        Me.ClInmNombre.DataBaseField = "Nombre"
        Me.ClInmNombre.DataTable = Nothing
        Me.ClInmNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmNombre.DefaultCellStyle.Font = Nothing
        Me.ClInmNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmNombre.FillWeight = CType(100, Byte)
        Me.ClInmNombre.MaxLenght = 40
        Me.ClInmNombre.Name = "ClInmNombre"
        Me.ClInmNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClInmNombre.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClInmNombre.SummaryCell = DGVTextBoxCell3
        Me.ClInmNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmNombre.SummaryCellStyle.Font = Nothing
        Me.ClInmNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmNombre.ToolTipText = "Nombre del Arrendatario"
        '
        'ClInmImporte
        '
        Me.ClInmImporte.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Edit
        Me.ClInmImporte.ColumnTitle = "Importe"
        Me.ClInmImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClInmImporte.DataBaseField = "Importe"
        Me.ClInmImporte.Decimals = CType(2, Byte)
        Me.ClInmImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClInmImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmImporte.DefaultCellStyle.Font = Nothing
        Me.ClInmImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmImporte.FillWeight = CType(100, Byte)
        Me.ClInmImporte.MaxRangeValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClInmImporte.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.ClInmImporte.MinRangeValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClInmImporte.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClInmImporte.Name = "ClInmImporte"
        Me.ClInmImporte.ShowButton = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClInmImporte.SummaryCell = DgvNumericCell3
        Me.ClInmImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClInmImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmImporte.SummaryCellStyle.Font = Nothing
        Me.ClInmImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmImporte.ToolTipText = "Importe de la Operación"
        '
        'ClInmMunicipio
        '
        Me.ClInmMunicipio.ButtonImage = Nothing
        Me.ClInmMunicipio.ColumnTitle = "Municipio"
        Me.ClInmMunicipio.DataBaseField = "Municipio"
        Me.ClInmMunicipio.DataTable = Nothing
        Me.ClInmMunicipio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmMunicipio.DefaultCellStyle.Font = Nothing
        Me.ClInmMunicipio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmMunicipio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmMunicipio.FillWeight = CType(100, Byte)
        Me.ClInmMunicipio.MaxLenght = 30
        Me.ClInmMunicipio.Name = "ClInmMunicipio"
        Me.ClInmMunicipio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClInmMunicipio.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClInmMunicipio.SummaryCell = DGVTextBoxCell4
        Me.ClInmMunicipio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmMunicipio.SummaryCellStyle.Font = Nothing
        Me.ClInmMunicipio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmMunicipio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmMunicipio.ToolTipText = Nothing
        Me.ClInmMunicipio.Visible = False
        '
        'ClInmCodMunicipio
        '
        Me.ClInmCodMunicipio.ButtonImage = Nothing
        Me.ClInmCodMunicipio.ColumnTitle = "Cod Municipio"
        Me.ClInmCodMunicipio.DataBaseField = "CodMunicipio"
        Me.ClInmCodMunicipio.DataTable = Nothing
        Me.ClInmCodMunicipio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmCodMunicipio.DefaultCellStyle.Font = Nothing
        Me.ClInmCodMunicipio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmCodMunicipio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmCodMunicipio.FillWeight = CType(100, Byte)
        Me.ClInmCodMunicipio.MaxLenght = 6
        Me.ClInmCodMunicipio.Name = "ClInmCodMunicipio"
        Me.ClInmCodMunicipio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClInmCodMunicipio.RelatedForm = Nothing
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClInmCodMunicipio.SummaryCell = DGVTextBoxCell5
        Me.ClInmCodMunicipio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmCodMunicipio.SummaryCellStyle.Font = Nothing
        Me.ClInmCodMunicipio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmCodMunicipio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmCodMunicipio.ToolTipText = Nothing
        Me.ClInmCodMunicipio.Visible = False
        '
        'ClInmCodProvincia
        '
        Me.ClInmCodProvincia.ButtonImage = Nothing
        Me.ClInmCodProvincia.ColumnTitle = "CodProvincia"
        Me.ClInmCodProvincia.DataBaseField = "CodProvincia"
        Me.ClInmCodProvincia.DataTable = Nothing
        Me.ClInmCodProvincia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmCodProvincia.DefaultCellStyle.Font = Nothing
        Me.ClInmCodProvincia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmCodProvincia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmCodProvincia.FillWeight = CType(100, Byte)
        Me.ClInmCodProvincia.MaxLenght = 2
        Me.ClInmCodProvincia.Name = "ClInmCodProvincia"
        Me.ClInmCodProvincia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClInmCodProvincia.RelatedForm = Nothing
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClInmCodProvincia.SummaryCell = DGVTextBoxCell6
        Me.ClInmCodProvincia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClInmCodProvincia.SummaryCellStyle.Font = Nothing
        Me.ClInmCodProvincia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClInmCodProvincia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClInmCodProvincia.ToolTipText = Nothing
        Me.ClInmCodProvincia.Visible = False
        '
        'TDetalleInmuebles347
        '
        Me.TDetalleInmuebles347.MaxIdLenght = CType(10, Byte)
        Me.TDetalleInmuebles347.QuickMaxRegisters = CType(30, Short)
        Me.TDetalleInmuebles347.TableName = "DetalleInmuebles347"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1196, 24)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(974, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(219, 24)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Inmuebles"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpFacturas
        '
        Me.TbpFacturas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFacturas.Controls.Add(Me.TableLayoutPanel1)
        Me.TbpFacturas.Location = New System.Drawing.Point(4, 22)
        Me.TbpFacturas.Name = "TbpFacturas"
        Me.TbpFacturas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFacturas.Size = New System.Drawing.Size(1202, 511)
        Me.TbpFacturas.TabIndex = 1
        Me.TbpFacturas.Text = "Lista de facturas incluidas en el Modelo"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblFacturasEmitidas, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblFacturasRecibidas, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LstEmitidas, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LstRecibidas, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1196, 505)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LblFacturasEmitidas
        '
        Me.LblFacturasEmitidas.AutoSize = True
        Me.LblFacturasEmitidas.BackColor = System.Drawing.Color.LightGreen
        Me.LblFacturasEmitidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFacturasEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturasEmitidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblFacturasEmitidas.ForeColor = System.Drawing.Color.Navy
        Me.LblFacturasEmitidas.Location = New System.Drawing.Point(3, 0)
        Me.LblFacturasEmitidas.Name = "LblFacturasEmitidas"
        Me.LblFacturasEmitidas.Size = New System.Drawing.Size(1190, 20)
        Me.LblFacturasEmitidas.TabIndex = 0
        Me.LblFacturasEmitidas.Text = "Facturas emitidas incluidas en el Modelo"
        Me.LblFacturasEmitidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFacturasRecibidas
        '
        Me.LblFacturasRecibidas.AutoSize = True
        Me.LblFacturasRecibidas.BackColor = System.Drawing.Color.LightGreen
        Me.LblFacturasRecibidas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFacturasRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturasRecibidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblFacturasRecibidas.ForeColor = System.Drawing.Color.Navy
        Me.LblFacturasRecibidas.Location = New System.Drawing.Point(3, 252)
        Me.LblFacturasRecibidas.Name = "LblFacturasRecibidas"
        Me.LblFacturasRecibidas.Size = New System.Drawing.Size(1190, 20)
        Me.LblFacturasRecibidas.TabIndex = 1
        Me.LblFacturasRecibidas.Text = "Facturas recibidas incluidas en el Modelo"
        Me.LblFacturasRecibidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstEmitidas
        '
        Me.LstEmitidas.AllowRemove = False
        Me.LstEmitidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClEmision, Me.ClFraEmitida, Me.ClFechaEmitida, Me.ClFechaOperacion, Me.ClLsCliente, Me.ClNombreCliente, Me.ClRegimenEmitida, Me.ClTipoEmitida, Me.ClBaseEmitida, Me.ClReqEmitida, Me.ClCuotaEmitida, Me.ClTotalEmitida})
        Me.LstEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstEmitidas.FullRowSelect = True
        Me.LstEmitidas.HideSelection = False
        Me.LstEmitidas.Location = New System.Drawing.Point(3, 23)
        Me.LstEmitidas.MultiSelect = False
        Me.LstEmitidas.Name = "LstEmitidas"
        Me.LstEmitidas.Size = New System.Drawing.Size(1190, 226)
        Me.LstEmitidas.TabIndex = 2
        Me.LstEmitidas.UseCompatibleStateImageBehavior = False
        Me.LstEmitidas.View = System.Windows.Forms.View.Details
        Me.LstEmitidas.VirtualMode = True
        Me.LstEmitidas.SetHeaderToolTip(Me.ClEmision, "")
        Me.LstEmitidas.SetSortDataType(Me.ClEmision, "String")
        Me.ClEmision.Text = "Nº Emisión"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFraEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFraEmitida, "String")
        Me.ClFraEmitida.Text = "Nº Factura"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFechaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFechaEmitida, "DateTime")
        Me.ClFechaEmitida.Text = "Fecha Factura"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFechaOperacion, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFechaOperacion, "DateTime")
        Me.ClFechaOperacion.Text = "Fecha Operacion"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClLsCliente, "")
        Me.LstEmitidas.SetSortDataType(Me.ClLsCliente, "String")
        Me.ClLsCliente.Text = "Nº Cliente"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClNombreCliente, "")
        Me.LstEmitidas.SetSortDataType(Me.ClNombreCliente, "String")
        Me.ClNombreCliente.Text = "Nombre Fiscal"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClRegimenEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClRegimenEmitida, "String")
        Me.ClRegimenEmitida.Text = "Régimen IVA"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClTipoEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClTipoEmitida, "String")
        Me.ClTipoEmitida.Text = "Tipo Factura"
        Me.LstEmitidas.SetHeaderToolTip(Me.ClBaseEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClBaseEmitida, "Decimal")
        Me.ClBaseEmitida.Text = "Base Imponible"
        Me.ClBaseEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstEmitidas.SetHeaderToolTip(Me.ClReqEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClReqEmitida, "Decimal")
        Me.ClReqEmitida.Text = "Recargo"
        Me.ClReqEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstEmitidas.SetHeaderToolTip(Me.ClCuotaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClCuotaEmitida, "Decimal")
        Me.ClCuotaEmitida.Text = "Iva"
        Me.ClCuotaEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstEmitidas.SetHeaderToolTip(Me.ClTotalEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClTotalEmitida, "Decimal")
        Me.ClTotalEmitida.Text = "Total"
        Me.ClTotalEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LstRecibidas
        '
        Me.LstRecibidas.AllowRemove = False
        Me.LstRecibidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRecibida, Me.ClFraRecibida, Me.ClFechaRecibida, Me.ClFechaValor, Me.ClFechaContable, Me.ClTipoTercero, Me.ClLsProveedor, Me.ClNombreProveedor, Me.ClRegimenRecibida, Me.ClTipoRecibida, Me.ClBaseRecibida, Me.ClReqRecibida, Me.ClCuotaRecibida, Me.ClTotalRecibida})
        Me.LstRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstRecibidas.FullRowSelect = True
        Me.LstRecibidas.HideSelection = False
        Me.LstRecibidas.Location = New System.Drawing.Point(3, 275)
        Me.LstRecibidas.MultiSelect = False
        Me.LstRecibidas.Name = "LstRecibidas"
        Me.LstRecibidas.Size = New System.Drawing.Size(1190, 227)
        Me.LstRecibidas.TabIndex = 2
        Me.LstRecibidas.UseCompatibleStateImageBehavior = False
        Me.LstRecibidas.View = System.Windows.Forms.View.Details
        Me.LstRecibidas.VirtualMode = True
        Me.LstRecibidas.SetHeaderToolTip(Me.ClRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClRecibida, "String")
        Me.ClRecibida.Text = "Nº Recepción"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFraRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFraRecibida, "String")
        Me.ClFraRecibida.Text = "Nº Factura"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaRecibida, "DateTime")
        Me.ClFechaRecibida.Text = "Fecha Factura"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaValor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaValor, "DateTime")
        Me.ClFechaValor.Text = "Fecha Valor"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaContable, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaContable, "DateTime")
        Me.ClFechaContable.Text = "Fecha Contable"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTipoTercero, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTipoTercero, "String")
        Me.ClTipoTercero.Text = "Tipo Tercero"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClLsProveedor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClLsProveedor, "String")
        Me.ClLsProveedor.Text = "Codigo"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClNombreProveedor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClNombreProveedor, "String")
        Me.ClNombreProveedor.Text = "Nombre Fiscal"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClRegimenRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClRegimenRecibida, "String")
        Me.ClRegimenRecibida.Text = "Régimen IVA"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTipoRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTipoRecibida, "String")
        Me.ClTipoRecibida.Text = "Tipo Factura"
        Me.LstRecibidas.SetHeaderToolTip(Me.ClBaseRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClBaseRecibida, "Decimal")
        Me.ClBaseRecibida.Text = "Base Imponible"
        Me.ClBaseRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstRecibidas.SetHeaderToolTip(Me.ClReqRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClReqRecibida, "Decimal")
        Me.ClReqRecibida.Text = "Recargo"
        Me.ClReqRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstRecibidas.SetHeaderToolTip(Me.ClCuotaRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClCuotaRecibida, "Decimal")
        Me.ClCuotaRecibida.Text = "Iva"
        Me.ClCuotaRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTotalRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTotalRecibida, "Decimal")
        Me.ClTotalRecibida.Text = "Total"
        Me.ClTotalRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbTipoDeclaracion
        '
        Me.CmbTipoDeclaracion.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoDeclaracion.ContentType = Pribeza.WinForms.DbContentType.Bit
    End Sub

End Class
End Namespace
