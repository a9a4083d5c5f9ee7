Namespace Maestros.Articulos
    Partial Class FrmArticulos
        Inherits FENLEREN.Windows.Components.BaseWindow

        'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
        'Se puede modificar usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.
        Private Sub InitializeComponentPart2()
            Dim dgvtextboxcell80 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
            Dim fieldrelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
            Dim dgvcolumnfieldrelation11 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
            Dim dgvtextboxcell81 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
            Dim dgvcombobox5 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
            Dim dgvnumericcell65 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
            Dim dgvnumericcell66 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
            Dim dgvnumericcell67 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
            Dim dgvnumericcell68 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
            Dim dgvnumericcell69 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
            Dim dgvnumericcell70 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
            Dim dgvdatepickercell3 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).Name = "ClEtqNombreFiscal"
            Me.ClEtqNombreFiscal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).ReadOnly = True
            Me.ClEtqNombreFiscal.RelatedForm = Nothing
            dgvtextboxcell80.DataTable = Nothing
            CType(dgvtextboxcell80, Pribeza.WinForms.DGVCell).DataValue = ""
            dgvtextboxcell80.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            CType(dgvtextboxcell80, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).SummaryCell = dgvtextboxcell80
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).ToolTipText = "Nombre fiscal del cliente seleccionado"
            CType(Me.ClEtqNombreFiscal, Pribeza.WinForms.DgvColumn).Width = 343
            Me.TxtNombreCtaVentas.BackColor = System.Drawing.Color.Empty
            Me.TxtNombreCtaVentas.DataBaseField = Nothing
            Me.TxtNombreCtaVentas.DataBaseValue = ""
            Me.TxtNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreCtaVentas.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreCtaVentas.Location = New System.Drawing.Point(127, 39)
            Me.TxtNombreCtaVentas.Name = "TxtNombreCtaVentas"
            Me.TxtNombreCtaVentas.ReadOnly = True
            Me.TxtNombreCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNombreCtaVentas.RelatedForm = Nothing
            Me.TxtNombreCtaVentas.RelatedTable = Nothing
            Me.TxtNombreCtaVentas.Size = New System.Drawing.Size(205, 20)
            Me.TxtNombreCtaVentas.TabIndex = 5
            Me.TxtNombreCtaVentas.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreCtaVentas, "Descripción de la cuenta")
            Me.TxtNombreCtaCompras.BackColor = System.Drawing.Color.Empty
            Me.TxtNombreCtaCompras.DataBaseField = Nothing
            Me.TxtNombreCtaCompras.DataBaseValue = ""
            Me.TxtNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreCtaCompras.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreCtaCompras.Location = New System.Drawing.Point(673, 39)
            Me.TxtNombreCtaCompras.Name = "TxtNombreCtaCompras"
            Me.TxtNombreCtaCompras.ReadOnly = True
            Me.TxtNombreCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNombreCtaCompras.RelatedForm = Nothing
            Me.TxtNombreCtaCompras.RelatedTable = Nothing
            Me.TxtNombreCtaCompras.Size = New System.Drawing.Size(205, 20)
            Me.TxtNombreCtaCompras.TabIndex = 12
            Me.TxtNombreCtaCompras.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreCtaCompras, "Descripción de la cuenta")
            Me.TxtNombreArancel.BackColor = System.Drawing.Color.Empty
            Me.TxtNombreArancel.DataBaseField = Nothing
            Me.TxtNombreArancel.DataBaseValue = ""
            Me.TxtNombreArancel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombreArancel.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombreArancel.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombreArancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombreArancel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombreArancel.Location = New System.Drawing.Point(178, 39)
            Me.TxtNombreArancel.Name = "TxtNombreArancel"
            Me.TxtNombreArancel.ReadOnly = True
            Me.TxtNombreArancel.ReadOnlyBackColor = System.Drawing.Color.Empty
            fieldrelation8.FieldName = "Nombre"
            fieldrelation8.RelatedControl = Nothing
            Me.TxtNombreArancel.RelatedFields.Add(fieldrelation8)
            Me.TxtNombreArancel.RelatedForm = Nothing
            Me.TxtNombreArancel.RelatedTable = Nothing
            Me.TxtNombreArancel.Size = New System.Drawing.Size(294, 20)
            Me.TxtNombreArancel.TabIndex = 5
            Me.TxtNombreArancel.TabStop = False
            Me.MainToolTip.SetToolTip(Me.TxtNombreArancel, "Descripción del código Arancelario del Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
            CType(Me.TArticulos, Pribeza.Data.DataTable).EnsureUpdate = True
            CType(Me.TArticulos, Pribeza.Data.DataTable).FixedLenght = False
            CType(Me.TArticulos, Pribeza.Data.DataTable).MaxIdLenght = CType(15, Byte)
            CType(Me.TArticulos, FENLEREN.Data.Common.DataTable).QuickMaxRegisters = CType(30, Short)
            CType(Me.TArticulos, Pribeza.Data.DataTable).TableName = "Articulos"
            Me.LOGeneral.BackColor = System.Drawing.SystemColors.Control
            Me.LOGeneral.ColumnCount = 1
            Me.LOGeneral.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.LOGeneral.Controls.Add(Me.DGVTarifas, 0, 7)
            Me.LOGeneral.Controls.Add(Me.Row01, 0, 0)
            Me.LOGeneral.Controls.Add(Me.Row02, 0, 1)
            Me.LOGeneral.Controls.Add(Me.LblTarifas, 0, 6)
            Me.LOGeneral.Controls.Add(Me.Row03, 0, 2)
            Me.LOGeneral.Controls.Add(Me.Row04, 0, 4)
            Me.LOGeneral.Controls.Add(Me.Row05, 0, 5)
            Me.LOGeneral.Controls.Add(Me.Row06, 0, 6)
            Me.LOGeneral.Controls.Add(Me.RowNovo, 0, 3)
            Me.LOGeneral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LOGeneral.Location = New System.Drawing.Point(3, 3)
            Me.LOGeneral.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
            Me.LOGeneral.Name = "LOGeneral"
            Me.LOGeneral.RowCount = 9
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.LOGeneral.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.LOGeneral.Size = New System.Drawing.Size(1094, 595)
            Me.LOGeneral.TabIndex = 0
            Me.DGVTarifas.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DGVTarifas.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
            Me.DGVTarifas.AlternatingRowsDefaultCellStyle.Font = Nothing
            Me.DGVTarifas.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DGVTarifas.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DGVTarifas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            Me.DGVTarifas.Columns.Add(Me.CLTarifa)
            Me.DGVTarifas.Columns.Add(Me.ClNombreTarifa)
            Me.DGVTarifas.Columns.Add(Me.ClTarifaUdMedida)
            Me.DGVTarifas.Columns.Add(Me.ClTarifaUds)
            Me.DGVTarifas.Columns.Add(Me.ClTarifaPrecio)
            Me.DGVTarifas.Columns.Add(Me.ClTarifaDto)
            Me.DGVTarifas.Columns.Add(Me.ClTarifaNeto)
            Me.DGVTarifas.Columns.Add(Me.ClMargenPV)
            Me.DGVTarifas.Columns.Add(Me.ClMargenPM)
            Me.DGVTarifas.Columns.Add(Me.ClTarifaFecha)
            Me.DGVTarifas.DataTable = Me.TTarifasArt
            Me.DGVTarifas.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DGVTarifas.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
            Me.DGVTarifas.DefaultCellStyle.Font = Nothing
            Me.DGVTarifas.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DGVTarifas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DGVTarifas.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DGVTarifas.EditorValue = Nothing
            Me.DGVTarifas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DGVTarifas.Location = New System.Drawing.Point(3, 492)
            Me.DGVTarifas.MarkFormAsModified = True
            Me.DGVTarifas.Name = "DGVTarifas"
            Me.DGVTarifas.ReadOnly = False
            Me.DGVTarifas.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            Me.DGVTarifas.RowsDefaultCellStyle.Font = Nothing
            Me.DGVTarifas.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            Me.DGVTarifas.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DGVTarifas.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            Me.DGVTarifas.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
            Me.DGVTarifas.RowsEditingCellStyle.Font = Nothing
            Me.DGVTarifas.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            Me.DGVTarifas.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Me.DGVTarifas.Size = New System.Drawing.Size(1088, 100)
            Me.DGVTarifas.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            Me.DGVTarifas.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DGVTarifas.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            Me.DGVTarifas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.DGVTarifas.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.DGVTarifas, "Tarifas de Venta del Artículo")
            Me.CLTarifa.AutoFill = True
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).ColumnTitle = "Tarifa"
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).DataBaseField = "Tarifa"
            Me.CLTarifa.DataTable = Me.TTarifas
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).FillWeight = CType(59, Byte)
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).IsRequired = True
            Me.CLTarifa.MaxLenght = 2
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).MinimumWidth = 45
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).Name = "CLTarifa"
            Me.CLTarifa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvcolumnfieldrelation11.FieldName = "Nombre"
            dgvcolumnfieldrelation11.RelatedColumn = Me.ClNombreTarifa
            Me.CLTarifa.RelatedFields.Add(dgvcolumnfieldrelation11)
            Me.CLTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).ShowButton = True
            dgvtextboxcell81.DataTable = Nothing
            CType(dgvtextboxcell81, Pribeza.WinForms.DGVCell).DataValue = ""
            dgvtextboxcell81.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            CType(dgvtextboxcell81, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).SummaryCell = dgvtextboxcell81
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).ToolTipText = "Código de Tarifa"
            CType(Me.CLTarifa, Pribeza.WinForms.DgvColumn).Width = 68
            CType(Me.TTarifas, Pribeza.Data.DataTable).MaxIdLenght = CType(2, Byte)
            CType(Me.TTarifas, FENLEREN.Data.Common.DataTable).QuickMaxRegisters = CType(30, Short)
            CType(Me.TTarifas, Pribeza.Data.DataTable).TableName = "Tarifas"
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).AutoSizeColumn = CType(1, Pribeza.WinForms.DGVAutoSizeColumnTypes)
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            Me.ClTarifaUdMedida.CanDelete = False
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).ColumnTitle = "Unidad de medida"
            Me.ClTarifaUdMedida.ContentType = CType(3, Pribeza.WinForms.DbContentType)
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).DataBaseField = "UdMedida"
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            Me.ClTarifaUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).FillWeight = CType(40, Byte)
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).IsRequired = True
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).Name = "ClTarifaUdMedida"
            dgvcombobox5.DataValue = ""
            CType(dgvcombobox5, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).SummaryCell = dgvcombobox5
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).ToolTipText = "Unidad de medida a la que se aplica la tarifa"
            CType(Me.ClTarifaUdMedida, Pribeza.WinForms.DgvColumn).Width = 171
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).ColumnTitle = "Unidades"
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).DataBaseField = "UdsMin"
            Me.ClTarifaUds.Decimals = CType(0, Byte)
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
            Me.ClTarifaUds.MaxRangeValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.ClTarifaUds.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).MinimumWidth = 70
            Me.ClTarifaUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.ClTarifaUds.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).Name = "ClTarifaUds"
            Me.ClTarifaUds.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
            CType(dgvnumericcell65, Pribeza.WinForms.DGVCell).DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell65.Decimals = CType(0, Byte)
            dgvnumericcell65.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell65.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            dgvnumericcell65.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell65.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(dgvnumericcell65, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).SummaryCell = dgvnumericcell65
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).ToolTipText = "Unidades mínimas para acceder a la tarifa"
            CType(Me.ClTarifaUds, Pribeza.WinForms.DgvColumn).Width = 80
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).ColumnTitle = "Precio"
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).DataBaseField = "PVP"
            Me.ClTarifaPrecio.Decimals = CType(3, Byte)
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).FillWeight = CType(68, Byte)
            Me.ClTarifaPrecio.MaxRangeValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.ClTarifaPrecio.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).MinimumWidth = 80
            Me.ClTarifaPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.ClTarifaPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).Name = "ClTarifaPrecio"
            Me.ClTarifaPrecio.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
            CType(dgvnumericcell66, Pribeza.WinForms.DGVCell).DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell66.Decimals = CType(0, Byte)
            dgvnumericcell66.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell66.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            dgvnumericcell66.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell66.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(dgvnumericcell66, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).SummaryCell = dgvnumericcell66
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).ToolTipText = "Precio de venta / compra que se aplica a la tarifa"
            CType(Me.ClTarifaPrecio, Pribeza.WinForms.DgvColumn).Width = 90
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).ColumnTitle = "Descuento"
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).DataBaseField = "DTO"
            Me.ClTarifaDto.Decimals = CType(2, Byte)
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).FillWeight = CType(68, Byte)
            Me.ClTarifaDto.MaxRangeValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.ClTarifaDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).MinimumWidth = 70
            Me.ClTarifaDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.ClTarifaDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).Name = "ClTarifaDto"
            Me.ClTarifaDto.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
            CType(dgvnumericcell67, Pribeza.WinForms.DGVCell).DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell67.Decimals = CType(0, Byte)
            dgvnumericcell67.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell67.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            dgvnumericcell67.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell67.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(dgvnumericcell67, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).SummaryCell = dgvnumericcell67
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).ToolTipText = "Descuento que se aplica a la tarifa"
            CType(Me.ClTarifaDto, Pribeza.WinForms.DgvColumn).Width = 70
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).ColumnTitle = "Precio Neto"
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).DataBaseField = Nothing
            Me.ClTarifaNeto.Decimals = CType(2, Byte)
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
            Me.ClTarifaNeto.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
            Me.ClTarifaNeto.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
            Me.ClTarifaNeto.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
            Me.ClTarifaNeto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).Name = "ClTarifaNeto"
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).ReadOnly = True
            CType(dgvnumericcell68, Pribeza.WinForms.DGVCell).DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell68.Decimals = CType(0, Byte)
            dgvnumericcell68.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvnumericcell68.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvnumericcell68.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell68.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(dgvnumericcell68, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).SummaryCell = dgvnumericcell68
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).ToolTipText = "Precio de venta / compra neto (precio - dto)"
            CType(Me.ClTarifaNeto, Pribeza.WinForms.DgvColumn).Width = 90
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).ColumnTitle = "%Mrg. Neto"
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).DataBaseField = Nothing
            Me.ClMargenPV.Decimals = CType(2, Byte)
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
            Me.ClMargenPV.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
            Me.ClMargenPV.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
            Me.ClMargenPV.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
            Me.ClMargenPV.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).Name = "ClMargenPV"
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).ReadOnly = True
            CType(dgvnumericcell69, Pribeza.WinForms.DGVCell).DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell69.Decimals = CType(0, Byte)
            dgvnumericcell69.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvnumericcell69.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvnumericcell69.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell69.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(dgvnumericcell69, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).SummaryCell = dgvnumericcell69
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).ToolTipText = "Margen de beneficio aplicado sobre el Precio NETO." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es decir, el porcentaje de descuento que se d" & _
            "ebe aplicar al Precio NETO de venta para obtener el Precio Medio Ponderado."
            CType(Me.ClMargenPV, Pribeza.WinForms.DgvColumn).Width = 80
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).ColumnTitle = "%Mrg PMP"
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).DataBaseField = Nothing
            Me.ClMargenPM.Decimals = CType(2, Byte)
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
            Me.ClMargenPM.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
            Me.ClMargenPM.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
            Me.ClMargenPM.MinRangeValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
            Me.ClMargenPM.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).Name = "ClMargenPM"
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).ReadOnly = True
            CType(dgvnumericcell70, Pribeza.WinForms.DGVCell).DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell70.Decimals = CType(0, Byte)
            dgvnumericcell70.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvnumericcell70.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvnumericcell70.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvnumericcell70.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CType(dgvnumericcell70, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).SummaryCell = dgvnumericcell70
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).ToolTipText = "Margen de beneficio aplicado sobre el Precio Medio Ponderado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Es decir, el porcentaje en que se incrementa" & _
            " el Precio Medio para llegar hasta el Precio Neto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
            CType(Me.ClMargenPM, Pribeza.WinForms.DgvColumn).Width = 80
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).ButtonImage = Nothing
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).ColumnTitle = "Fecha Cambio"
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).DataBaseField = "FechaUltimoCambio"
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).DefaultCellStyle.Font = Nothing
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).FillWeight = CType(100, Byte)
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).Name = "ClTarifaFecha"
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).ReadOnly = True
            CType(dgvdatepickercell3, Pribeza.WinForms.DGVCell).DataValue = Nothing
            CType(dgvdatepickercell3, Pribeza.WinForms.DGVCell).ShowButton = False
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).SummaryCell = dgvdatepickercell3
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).SummaryCellStyle.Font = Nothing
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CType(Me.ClTarifaFecha, Pribeza.WinForms.DgvColumn).ToolTipText = "Fecha en la que se ha modificado la tarifa por última vez." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En caso de tarifas nuevas, fecha de creación d" & _
            "e la misma."
            CType(Me.TTarifasArt, Pribeza.Data.DataTable).MaxIdLenght = CType(10, Byte)
            CType(Me.TTarifasArt, FENLEREN.Data.Common.DataTable).QuickMaxRegisters = CType(30, Short)
            CType(Me.TTarifasArt, Pribeza.Data.DataTable).TableName = "TarifasArt"
            Me.Row01.ColumnCount = 6
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
            Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Me.Row01.Controls.Add(Me.CmbIVA, 2, 1)
            Me.Row01.Controls.Add(Me.Label3, 5, 0)
            Me.Row01.Controls.Add(Me.LblIva, 2, 0)
            Me.Row01.Controls.Add(Me.Label1, 3, 0)
            Me.Row01.Controls.Add(Me.CmbUdMedida, 3, 1)
            Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
            Me.Row01.Controls.Add(Me.TxtNombre, 1, 1)
            Me.Row01.Controls.Add(Me.LblNombre, 1, 0)
            Me.Row01.Controls.Add(Me.IdText, 0, 1)
            Me.Row01.Controls.Add(Me.CmbUdMedidaCompra, 4, 1)
            Me.Row01.Controls.Add(Me.CmbUdMedidaVenta, 5, 1)
            Me.Row01.Controls.Add(Me.LblUndMedida, 4, 0)
            Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row01.Location = New System.Drawing.Point(0, 0)
            Me.Row01.Margin = New System.Windows.Forms.Padding(0)
            Me.Row01.Name = "Row01"
            Me.Row01.RowCount = 2
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row01.Size = New System.Drawing.Size(1094, 45)
            Me.Row01.TabIndex = 0
            Me.CmbIVA.BackColor = System.Drawing.Color.Empty
            Me.CmbIVA.ContentType = CType(2, Pribeza.WinForms.DbContentType)
            Me.CmbIVA.DataBaseField = "IVA"
            Me.CmbIVA.DataBaseValue = ""
            Me.CmbIVA.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbIVA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbIVA.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbIVA.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbIVA.FormattingEnabled = True
            Me.CmbIVA.Location = New System.Drawing.Point(527, 21)
            Me.CmbIVA.Name = "CmbIVA"
            Me.CmbIVA.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
            Me.CmbIVA.Size = New System.Drawing.Size(174, 21)
            Me.CmbIVA.TabIndex = 5
            Me.MainToolTip.SetToolTip(Me.CmbIVA, "Indica el Tipo de IVA aplicable al Artículo")
            Me.Label3.AutoSize = True
            Me.Label3.BackColor = System.Drawing.SystemColors.Control
            Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label3.Location = New System.Drawing.Point(967, 3)
            Me.Label3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(124, 15)
            Me.Label3.TabIndex = 10
            Me.Label3.Text = "Unidad Medida Venta"
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.LblIva.AutoSize = True
            Me.LblIva.BackColor = System.Drawing.SystemColors.Control
            Me.LblIva.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblIva.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblIva.Location = New System.Drawing.Point(527, 3)
            Me.LblIva.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblIva.Name = "LblIva"
            Me.LblIva.Size = New System.Drawing.Size(174, 15)
            Me.LblIva.TabIndex = 4
            Me.LblIva.Text = "IVA"
            Me.LblIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Label1.AutoSize = True
            Me.Label1.BackColor = System.Drawing.SystemColors.Control
            Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label1.Location = New System.Drawing.Point(707, 3)
            Me.Label1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(124, 15)
            Me.Label1.TabIndex = 6
            Me.Label1.Text = "Unidad Medida"
            Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.CmbUdMedida.BackColor = System.Drawing.Color.Empty
            Me.CmbUdMedida.ContentType = CType(2, Pribeza.WinForms.DbContentType)
            Me.CmbUdMedida.DataBaseField = "UndMedida"
            Me.CmbUdMedida.DataBaseValue = ""
            Me.CmbUdMedida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbUdMedida.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbUdMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbUdMedida.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbUdMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbUdMedida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbUdMedida.FormattingEnabled = True
            Me.CmbUdMedida.Location = New System.Drawing.Point(707, 21)
            Me.CmbUdMedida.Name = "CmbUdMedida"
            Me.CmbUdMedida.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmUnidMedidas)
            Me.CmbUdMedida.Size = New System.Drawing.Size(124, 21)
            Me.CmbUdMedida.TabIndex = 7
            Me.MainToolTip.SetToolTip(Me.CmbUdMedida, "Unidad de Medida para la existencia de Producto")
            Me.LblCodigo.AutoSize = True
            Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
            Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
            Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblCodigo.Name = "LblCodigo"
            Me.LblCodigo.Size = New System.Drawing.Size(144, 15)
            Me.LblCodigo.TabIndex = 0
            Me.LblCodigo.Text = "Código"
            Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.TxtNombre.BackColor = System.Drawing.Color.Empty
            Me.TxtNombre.DataBaseField = "Nombre"
            Me.TxtNombre.DataBaseValue = ""
            Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNombre.IsRequired = True
            Me.TxtNombre.Location = New System.Drawing.Point(153, 21)
            Me.TxtNombre.MaxLength = 100
            Me.TxtNombre.Name = "TxtNombre"
            Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNombre.RelatedForm = Nothing
            Me.TxtNombre.RelatedTable = Nothing
            Me.TxtNombre.Size = New System.Drawing.Size(368, 20)
            Me.TxtNombre.TabIndex = 3
            Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre descriptivo del Artículo")
            Me.LblNombre.AutoSize = True
            Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombre.Location = New System.Drawing.Point(153, 3)
            Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombre.Name = "LblNombre"
            Me.LblNombre.Size = New System.Drawing.Size(368, 15)
            Me.LblNombre.TabIndex = 2
            Me.LblNombre.Text = "Nombre"
            Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.IdText.AcceptsReturn = CType(False, Object)
            Me.IdText.AcceptsTab = CType(False, Object)
            Me.IdText.AutoCompleteCustomSource = CType(False, Object)
            Me.IdText.AutoCompleteMode = CType(False, Object)
            Me.IdText.AutoCompleteSource = CType(False, Object)
            Me.IdText.AutoFill = False
            Me.IdText.BackColor = System.Drawing.SystemColors.Window
            Me.IdText.CharacterCasing = CType(System.Windows.Forms.CharacterCasing.Upper, Object)
            Me.IdText.Dock = System.Windows.Forms.DockStyle.Fill
            Me.IdText.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
            Me.IdText.FocusedBackColor = System.Drawing.Color.Azure
            Me.IdText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.IdText.ForeColor = System.Drawing.SystemColors.ControlText
            Me.IdText.Lines = CType(False, Object)
            Me.IdText.Location = New System.Drawing.Point(3, 21)
            Me.IdText.MaxLength = 50
            Me.IdText.Name = "IdText"
            Me.IdText.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.IdText.ScrollBars = CType(False, Object)
            Me.IdText.Size = New System.Drawing.Size(144, 20)
            Me.IdText.SpecialChars = "\/\-\.\+"
            Me.IdText.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.IdText, "Código del Artículo")
            Me.CmbUdMedidaCompra.BackColor = System.Drawing.Color.Empty
            Me.CmbUdMedidaCompra.ContentType = CType(2, Pribeza.WinForms.DbContentType)
            Me.CmbUdMedidaCompra.DataBaseField = "UndMedidaCompra"
            Me.CmbUdMedidaCompra.DataBaseValue = ""
            Me.CmbUdMedidaCompra.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbUdMedidaCompra.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbUdMedidaCompra.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbUdMedidaCompra.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbUdMedidaCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbUdMedidaCompra.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbUdMedidaCompra.FormattingEnabled = True
            Me.CmbUdMedidaCompra.Location = New System.Drawing.Point(837, 21)
            Me.CmbUdMedidaCompra.MaxLength = 2
            Me.CmbUdMedidaCompra.Name = "CmbUdMedidaCompra"
            Me.CmbUdMedidaCompra.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmUnidMedidas)
            Me.CmbUdMedidaCompra.Size = New System.Drawing.Size(124, 21)
            Me.CmbUdMedidaCompra.TabIndex = 9
            Me.MainToolTip.SetToolTip(Me.CmbUdMedidaCompra, "Unidad de Medida para la compra del Producto")
            Me.CmbUdMedidaVenta.BackColor = System.Drawing.Color.Empty
            Me.CmbUdMedidaVenta.ContentType = CType(2, Pribeza.WinForms.DbContentType)
            Me.CmbUdMedidaVenta.DataBaseField = "UndMedidaVenta"
            Me.CmbUdMedidaVenta.DataBaseValue = ""
            Me.CmbUdMedidaVenta.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbUdMedidaVenta.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbUdMedidaVenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbUdMedidaVenta.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbUdMedidaVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbUdMedidaVenta.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbUdMedidaVenta.FormattingEnabled = True
            Me.CmbUdMedidaVenta.Location = New System.Drawing.Point(967, 21)
            Me.CmbUdMedidaVenta.MaxLength = 2
            Me.CmbUdMedidaVenta.Name = "CmbUdMedidaVenta"
            Me.CmbUdMedidaVenta.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmUnidMedidas)
            Me.CmbUdMedidaVenta.Size = New System.Drawing.Size(124, 21)
            Me.CmbUdMedidaVenta.TabIndex = 11
            Me.MainToolTip.SetToolTip(Me.CmbUdMedidaVenta, "Unidad de Medida para la venta del Producto")
            Me.LblUndMedida.AutoSize = True
            Me.LblUndMedida.BackColor = System.Drawing.SystemColors.Control
            Me.LblUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblUndMedida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblUndMedida.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblUndMedida.Location = New System.Drawing.Point(837, 3)
            Me.LblUndMedida.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblUndMedida.Name = "LblUndMedida"
            Me.LblUndMedida.Size = New System.Drawing.Size(124, 15)
            Me.LblUndMedida.TabIndex = 8
            Me.LblUndMedida.Text = "Unidad Medida Compra"
            Me.LblUndMedida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Row02.ColumnCount = 9
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
            Me.Row02.Controls.Add(Me.LblNombreMarca, 8, 0)
            Me.Row02.Controls.Add(Me.LblMarca, 6, 0)
        End Sub

    End Class
End Namespace
