Imports Pribeza.Windows
Imports Pribeza
Imports System.Windows.Forms
Imports System.Drawing
Imports FENLEREN.Windows.Components
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data.Common
Imports System.Linq

Namespace Maestros.Clientes
    Partial Public Class FrmClientes
        Inherits BaseWindow

        Private Sub InitializeComponentPart6()
            '
            'TbpCondiciones
            '
            TbpCondiciones.Controls.Add(LayOutCondiciones)
            TbpCondiciones.Location = New System.Drawing.Point(4, 22)
            TbpCondiciones.Name = "TbpCondiciones"
            TbpCondiciones.Padding = New System.Windows.Forms.Padding(3)
            TbpCondiciones.Size = New System.Drawing.Size(971, 563)
            TbpCondiciones.TabIndex = 1
            TbpCondiciones.Text = "Condiciones"

            '
            'LayOutCondiciones
            '
            LayOutCondiciones.ColumnCount = 1
            LayOutCondiciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            LayOutCondiciones.Controls.Add(Row11, 0, 0)
            LayOutCondiciones.Controls.Add(Row12, 0, 1)
            LayOutCondiciones.Controls.Add(Row13, 0, 2)
            LayOutCondiciones.Controls.Add(Row14, 0, 3)
            LayOutCondiciones.Controls.Add(LblDtosCliente, 0, 4)
            LayOutCondiciones.Controls.Add(DgvDtosCliente, 0, 5)
            LayOutCondiciones.Controls.Add(LblPreciosCliente, 0, 6)
            LayOutCondiciones.Controls.Add(DgvPreciosCliente, 0, 7)
            LayOutCondiciones.Dock = System.Windows.Forms.DockStyle.Fill
            LayOutCondiciones.Location = New System.Drawing.Point(3, 3)
            LayOutCondiciones.Margin = New System.Windows.Forms.Padding(0)
            LayOutCondiciones.Name = "LayOutCondiciones"
            LayOutCondiciones.RowCount = 8
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 49.99999!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            LayOutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
            LayOutCondiciones.Size = New System.Drawing.Size(965, 557)
            LayOutCondiciones.TabIndex = 0
            '
            'Row14
            '
            Row14.ColumnCount = 3
            Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
            Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Row14.Controls.Add(LblRappels, 0, 0)
            Row14.Controls.Add(LblPeriodoRappel, 0, 1)
            Row14.Controls.Add(CmbPeriodoRappel, 0, 2)
            Row14.Controls.Add(LblRappelAlbaran, 0, 3)
            Row14.Controls.Add(TxtRappelAlbaran, 0, 4)
            Row14.Controls.Add(DgvRappels, 1, 1)
            Row14.Controls.Add(LblCuentaBancaria, 2, 0)
            Row14.Controls.Add(DgvCuentaBancaria, 2, 1)
            Row14.Dock = System.Windows.Forms.DockStyle.Fill
            Row14.Location = New System.Drawing.Point(0, 135)
            Row14.Margin = New System.Windows.Forms.Padding(0)
            Row14.Name = "Row14"
            Row14.RowCount = 5
            Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
            Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
            Row14.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
            Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Row14.Size = New System.Drawing.Size(965, 150)
            Row14.TabIndex = 3
            '
            'LblRappels
            '
            LblRappels.AutoSize = True
            LblRappels.BackColor = System.Drawing.Color.LightGreen
            LblRappels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Row14.SetColumnSpan(LblRappels, 2)
            LblRappels.Dock = System.Windows.Forms.DockStyle.Fill
            LblRappels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            LblRappels.ForeColor = System.Drawing.Color.Navy
            LblRappels.Location = New System.Drawing.Point(3, 0)
            LblRappels.Name = "LblRappels"
            LblRappels.Size = New System.Drawing.Size(536, 20)
            LblRappels.TabIndex = 0
            LblRappels.Text = "Configuración Rappels"
            LblRappels.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LblPeriodoRappel
            '
            LblPeriodoRappel.AutoSize = True
            LblPeriodoRappel.BackColor = System.Drawing.SystemColors.Control
            LblPeriodoRappel.Dock = System.Windows.Forms.DockStyle.Fill
            LblPeriodoRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            LblPeriodoRappel.ForeColor = System.Drawing.SystemColors.ControlText
            LblPeriodoRappel.Location = New System.Drawing.Point(3, 20)
            LblPeriodoRappel.Name = "LblPeriodoRappel"
            LblPeriodoRappel.Size = New System.Drawing.Size(114, 19)
            LblPeriodoRappel.TabIndex = 1
            LblPeriodoRappel.Text = "Período"
            LblPeriodoRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbPeriodoRappel
            '
            CmbPeriodoRappel.BackColor = System.Drawing.Color.Empty
            CmbPeriodoRappel.ContentType = Pribeza.WinForms.DbContentType.LiteralList
            CmbPeriodoRappel.DataBaseField = "RappelPeriodo"
            CmbPeriodoRappel.DataBaseValue = -1
            CmbPeriodoRappel.Dock = System.Windows.Forms.DockStyle.Fill
            CmbPeriodoRappel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            CmbPeriodoRappel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            CmbPeriodoRappel.FocusedBackColor = System.Drawing.Color.Azure
            CmbPeriodoRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            CmbPeriodoRappel.ForeColor = System.Drawing.SystemColors.ControlText
            CmbPeriodoRappel.Items.AddRange(New Object() {"Anual", "Semestral", "Trimestral", "Mensual", "Manual"})
            CmbPeriodoRappel.Location = New System.Drawing.Point(3, 42)
            CmbPeriodoRappel.Name = "CmbPeriodoRappel"
            CmbPeriodoRappel.RelatedForm = Nothing
            CmbPeriodoRappel.Size = New System.Drawing.Size(114, 21)
            CmbPeriodoRappel.TabIndex = 2
            MainToolTip.SetToolTip(CmbPeriodoRappel, "Periodo de aplicación para el cuadro de rappels")
            '
            'LblRappelAlbaran
            '
            LblRappelAlbaran.AutoSize = True
            LblRappelAlbaran.BackColor = System.Drawing.SystemColors.Control
            LblRappelAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
            LblRappelAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            LblRappelAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
            LblRappelAlbaran.Location = New System.Drawing.Point(3, 66)
            LblRappelAlbaran.Name = "LblRappelAlbaran"
            LblRappelAlbaran.Size = New System.Drawing.Size(114, 19)
            LblRappelAlbaran.TabIndex = 3
            LblRappelAlbaran.Text = "%Rappel Albarán"
            LblRappelAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtRappelAlbaran
            '
            TxtRappelAlbaran.BackColor = System.Drawing.Color.Empty
            TxtRappelAlbaran.DataBaseField = "RappelAlbaran"
            TxtRappelAlbaran.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            TxtRappelAlbaran.Decimals = CType(2, Byte)
            TxtRappelAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
            TxtRappelAlbaran.FocusedBackColor = System.Drawing.Color.Empty
            TxtRappelAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            TxtRappelAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
            TxtRappelAlbaran.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            TxtRappelAlbaran.Location = New System.Drawing.Point(3, 88)
            TxtRappelAlbaran.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            TxtRappelAlbaran.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
            TxtRappelAlbaran.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            TxtRappelAlbaran.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            TxtRappelAlbaran.Name = "TxtRappelAlbaran"
            TxtRappelAlbaran.ReadOnlyBackColor = System.Drawing.Color.Empty
            TxtRappelAlbaran.Size = New System.Drawing.Size(114, 20)
            TxtRappelAlbaran.TabIndex = 4
            TxtRappelAlbaran.Text = "0,00"
            TxtRappelAlbaran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            MainToolTip.SetToolTip(TxtRappelAlbaran, "Porcentaje de Rappel que se aplica directamente en los Albaranes de Venta.")
            TxtRappelAlbaran.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'DgvRappels
            '
            DgvRappels.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvRappels.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
            DgvRappels.AlternatingRowsDefaultCellStyle.Font = Nothing
            DgvRappels.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvRappels.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvRappels.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            DgvRappels.Columns.Add(ClRappelImporte)
            DgvRappels.Columns.Add(ClRappelDto)
            DgvRappels.Columns.Add(ClRappelPremio)
            DgvRappels.DataTable = TRappels
            DgvRappels.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvRappels.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
            DgvRappels.DefaultCellStyle.Font = Nothing
            DgvRappels.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvRappels.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvRappels.Dock = System.Windows.Forms.DockStyle.Fill
            DgvRappels.EditorValue = Nothing
            DgvRappels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DgvRappels.Location = New System.Drawing.Point(123, 23)
            DgvRappels.MarkFormAsModified = True
            DgvRappels.Name = "DgvRappels"
            DgvRappels.ReadOnly = False
            DgvRappels.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            DgvRappels.RowsDefaultCellStyle.Font = Nothing
            DgvRappels.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            DgvRappels.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            DgvRappels.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvRappels.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleDotted
            DgvRappels.RowsEditingCellStyle.Font = Nothing
            DgvRappels.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvRappels.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Row14.SetRowSpan(DgvRappels, 4)
            DgvRappels.Size = New System.Drawing.Size(416, 124)
            DgvRappels.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
            DgvRappels.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DgvRappels.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
            DgvRappels.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            DgvRappels.TabIndex = 5
            '
            'ClRappelImporte
            '
            ClRappelImporte.AutoSizeColumn = DGVAutoSizeColumnTypes.ColumnHeader
            ClRappelImporte.ButtonImage = Nothing
            ClRappelImporte.ColumnTitle = "Importe"
            ClRappelImporte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            ClRappelImporte.DataBaseField = "Importe"
            ClRappelImporte.Decimals = CType(0, Byte)
            ClRappelImporte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            ClRappelImporte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClRappelImporte.DefaultCellStyle.Font = Nothing
            ClRappelImporte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClRappelImporte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClRappelImporte.FillWeight = CType(100, Byte)
            ClRappelImporte.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            ClRappelImporte.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            ClRappelImporte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            ClRappelImporte.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            ClRappelImporte.Name = "ClRappelImporte"
            Dim dgvNumericCell18 As New Pribeza.WinForms.DgvNumericCell()
            dgvNumericCell18.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell18.Decimals = CType(0, Byte)
            dgvNumericCell18.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvNumericCell18.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvNumericCell18.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell18.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell18.ShowButton = False
            ClRappelImporte.SummaryCell = dgvNumericCell18
            ClRappelImporte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            ClRappelImporte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClRappelImporte.SummaryCellStyle.Font = Nothing
            ClRappelImporte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClRappelImporte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClRappelImporte.ToolTipText = "Importe de ventas que debe alcanzar el cliente en el periodo seleccionado para ac" & _
                "ceder al Rappel"
            ClRappelImporte.Width = 157
            '
            'ClRappelDto
            '
            ClRappelDto.ButtonImage = Nothing
            ClRappelDto.ColumnTitle = "%Rappel"
            ClRappelDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            ClRappelDto.DataBaseField = "Rappel"
            ClRappelDto.Decimals = CType(2, Byte)
            ClRappelDto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            ClRappelDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClRappelDto.DefaultCellStyle.Font = Nothing
            ClRappelDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClRappelDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClRappelDto.FillWeight = CType(100, Byte)
            ClRappelDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            ClRappelDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            ClRappelDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            ClRappelDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            ClRappelDto.Name = "ClRappelDto"
            Dim dgvNumericCell19 As New Pribeza.WinForms.DgvNumericCell()
            dgvNumericCell19.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell19.Decimals = CType(0, Byte)
            dgvNumericCell19.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvNumericCell19.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvNumericCell19.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell19.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell19.ShowButton = False
            ClRappelDto.SummaryCell = dgvNumericCell19
            ClRappelDto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            ClRappelDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClRappelDto.SummaryCellStyle.Font = Nothing
            ClRappelDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClRappelDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClRappelDto.ToolTipText = "Porcentaje de Rappel que se aplica al cliente cuando alcanza el importe mínimo."
            '
            'ClRappelPremio
            '
            ClRappelPremio.AutoSizeColumn = DGVAutoSizeColumnTypes.ColumnHeader
            ClRappelPremio.ButtonImage = Nothing
            ClRappelPremio.ColumnTitle = "Premio"
            ClRappelPremio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            ClRappelPremio.DataBaseField = "Premio"
            ClRappelPremio.Decimals = CType(0, Byte)
            ClRappelPremio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            ClRappelPremio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClRappelPremio.DefaultCellStyle.Font = Nothing
            ClRappelPremio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClRappelPremio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClRappelPremio.FillWeight = CType(100, Byte)
            ClRappelPremio.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            ClRappelPremio.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            ClRappelPremio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            ClRappelPremio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            ClRappelPremio.Name = "ClRappelPremio"
            Dim dgvNumericCell20 As New Pribeza.WinForms.DgvNumericCell()
            dgvNumericCell20.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell20.Decimals = CType(0, Byte)
            dgvNumericCell20.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvNumericCell20.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            dgvNumericCell20.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell20.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell20.ShowButton = False
            ClRappelPremio.SummaryCell = dgvNumericCell20
            ClRappelPremio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
            ClRappelPremio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClRappelPremio.SummaryCellStyle.Font = Nothing
            ClRappelPremio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClRappelPremio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClRappelPremio.ToolTipText = "Indica el premio como uina cantidad fija de euros que se entregan al cliente en c" & _
                "oncepto de Rappel cuando alcanza la cifra indicada."
            ClRappelPremio.Width = 157
            '
            'TRappels
            '
            TRappels.MaxIdLenght = CType(8, Byte)
            TRappels.QuickMaxRegisters = CType(30, Short)
            TRappels.TableName = "Rappels"
            '
            'LblCuentaBancaria
            '
            LblCuentaBancaria.AutoSize = True
            LblCuentaBancaria.BackColor = System.Drawing.Color.LightGreen
            LblCuentaBancaria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            LblCuentaBancaria.Dock = System.Windows.Forms.DockStyle.Fill
            LblCuentaBancaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            LblCuentaBancaria.ForeColor = System.Drawing.Color.Navy
            LblCuentaBancaria.Location = New System.Drawing.Point(545, 0)
            LblCuentaBancaria.Name = "LblCuentaBancaria"
            LblCuentaBancaria.Size = New System.Drawing.Size(417, 20)
            LblCuentaBancaria.TabIndex = 6
            LblCuentaBancaria.Text = "Cuentas Bancarias"
            LblCuentaBancaria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'DgvCuentaBancaria
            '
            DgvCuentaBancaria.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvCuentaBancaria.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
            DgvCuentaBancaria.AlternatingRowsDefaultCellStyle.Font = Nothing
            DgvCuentaBancaria.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvCuentaBancaria.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvCuentaBancaria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            DgvCuentaBancaria.Columns.Add(CLIBan)
            DgvCuentaBancaria.Columns.Add(ClBanco)
            DgvCuentaBancaria.DataTable = TBancosClientes
            DgvCuentaBancaria.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvCuentaBancaria.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
            DgvCuentaBancaria.DefaultCellStyle.Font = Nothing
            DgvCuentaBancaria.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvCuentaBancaria.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvCuentaBancaria.Dock = System.Windows.Forms.DockStyle.Fill
            DgvCuentaBancaria.EditorValue = Nothing
            DgvCuentaBancaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DgvCuentaBancaria.Location = New System.Drawing.Point(545, 23)
            DgvCuentaBancaria.MarkFormAsModified = True
            DgvCuentaBancaria.Name = "DgvCuentaBancaria"
            DgvCuentaBancaria.ReadOnly = False
            DgvCuentaBancaria.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            DgvCuentaBancaria.RowsDefaultCellStyle.Font = Nothing
            DgvCuentaBancaria.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            DgvCuentaBancaria.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            DgvCuentaBancaria.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvCuentaBancaria.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleDotted
            DgvCuentaBancaria.RowsEditingCellStyle.Font = Nothing
            DgvCuentaBancaria.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvCuentaBancaria.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            Row14.SetRowSpan(DgvCuentaBancaria, 4)
            DgvCuentaBancaria.Size = New System.Drawing.Size(417, 124)
            DgvCuentaBancaria.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            DgvCuentaBancaria.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DgvCuentaBancaria.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            DgvCuentaBancaria.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            DgvCuentaBancaria.TabIndex = 7
            MainToolTip.SetToolTip(DgvCuentaBancaria, "Bancos Clientes")
            '
            'CLIBan
            '
            CLIBan.AutoSizeColumn = DGVAutoSizeColumnTypes.ColumnHeader
            CLIBan.ButtonImage = My.Resources.Resources.FullView_16x16
            CLIBan.ColumnTitle = "IBAN"
            CLIBan.DataBaseField = "IBAN"
            CLIBan.DataTable = Nothing
            CLIBan.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CLIBan.DefaultCellStyle.Font = Nothing
            CLIBan.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CLIBan.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CLIBan.FillWeight = CType(100, Byte)
            CLIBan.IsRequired = True
            CLIBan.MaxLenght = 40
            CLIBan.Name = "CLIBan"
            CLIBan.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            CLIBan.RelatedForm = Nothing
            CLIBan.ShowButton = True
            Dim dgvTextBoxCell62 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell62.DataTable = Nothing
            dgvTextBoxCell62.DataValue = ""
            dgvTextBoxCell62.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell62.ShowButton = False
            CLIBan.SummaryCell = dgvTextBoxCell62
            CLIBan.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CLIBan.SummaryCellStyle.Font = Nothing
            CLIBan.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CLIBan.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CLIBan.ToolTipText = "Cuenta IBAN que se usará para generar los recibos de cobro al cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar el diálogo para convertir una" & _
                " cuenta de España en el correspondiente IBAN."
            CLIBan.Width = 208
            '
            'ClBanco
            '
            ClBanco.AutoSizeColumn = DGVAutoSizeColumnTypes.ColumnHeader
            ClBanco.ButtonImage = Nothing
            ClBanco.ColumnTitle = "Banco"
            ClBanco.ContentType = Pribeza.WinForms.DbContentType.NameID
            ClBanco.DataBaseField = "Banco"
            ClBanco.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClBanco.DefaultCellStyle.Font = Nothing
            ClBanco.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClBanco.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            ClBanco.FillWeight = CType(100, Byte)
            ClBanco.IsRequired = True
            ClBanco.Name = "ClBanco"
            Dim dgvComboBoxCell17 As New Pribeza.WinForms.DGVComboBoxCell()
            dgvComboBoxCell17.DataValue = ""
            dgvComboBoxCell17.ShowButton = False
            ClBanco.SummaryCell = dgvComboBoxCell17
            ClBanco.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClBanco.SummaryCellStyle.Font = Nothing
            ClBanco.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClBanco.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClBanco.ToolTipText = "Indica el Banco al que pertenece la cuenta de cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se utiliza este parámetro para determinar el c" & _
                "ódgio SWIFT para la emisión de recibos."
            ClBanco.Width = 207
            '
            'TBancosClientes
            '
            TBancosClientes.MaxIdLenght = CType(6, Byte)
            TBancosClientes.QuickMaxRegisters = CType(30, Short)
            TBancosClientes.TableName = "BancosClientes"
            '
            'LblDtosCliente
            '
            LblDtosCliente.AutoSize = True
            LblDtosCliente.BackColor = System.Drawing.Color.LightGreen
            LblDtosCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            LblDtosCliente.Dock = System.Windows.Forms.DockStyle.Fill
            LblDtosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
            LblDtosCliente.ForeColor = System.Drawing.Color.Navy
            LblDtosCliente.Location = New System.Drawing.Point(3, 285)
            LblDtosCliente.Name = "LblDtosCliente"
            LblDtosCliente.Size = New System.Drawing.Size(959, 20)
            LblDtosCliente.TabIndex = 4
            LblDtosCliente.Text = "Descuentos por categorización"
            LblDtosCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'DgvDtosCliente
            '
            DgvDtosCliente.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvDtosCliente.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
            DgvDtosCliente.AlternatingRowsDefaultCellStyle.Font = Nothing
            DgvDtosCliente.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvDtosCliente.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvDtosCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
            DgvDtosCliente.Columns.Add(ClDtosFamilia)
            DgvDtosCliente.Columns.Add(ClDtosNombreFamilia)
            DgvDtosCliente.Columns.Add(ClDtosSubFamilia)
            DgvDtosCliente.Columns.Add(ClDtosNombreSubFamilia)
            DgvDtosCliente.Columns.Add(ClDtosTipo)
            DgvDtosCliente.Columns.Add(ClDtosNombreTipo)
            DgvDtosCliente.Columns.Add(ClDtosModelo)
            DgvDtosCliente.Columns.Add(ClDtosNombreModelo)
            DgvDtosCliente.Columns.Add(ClDtosMarca)
            DgvDtosCliente.Columns.Add(ClDtosNombreMarca)
            DgvDtosCliente.Columns.Add(CdDtosProveedor)
            DgvDtosCliente.Columns.Add(ClDtosNombreProveedor)
            DgvDtosCliente.Columns.Add(CLDtosDto)
            DgvDtosCliente.Columns.Add(ClDtosCaduca)
            DgvDtosCliente.ContextMenuStrip = CtxCopiarCondiciones
            DgvDtosCliente.DataTable = TDtosCliente
            DgvDtosCliente.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvDtosCliente.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
            DgvDtosCliente.DefaultCellStyle.Font = Nothing
            DgvDtosCliente.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvDtosCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvDtosCliente.Dock = System.Windows.Forms.DockStyle.Fill
            DgvDtosCliente.EditorValue = Nothing
            DgvDtosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DgvDtosCliente.Location = New System.Drawing.Point(3, 308)
            DgvDtosCliente.MarkFormAsModified = True
            DgvDtosCliente.Name = "DgvDtosCliente"
            DgvDtosCliente.ReadOnly = False
            DgvDtosCliente.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
            DgvDtosCliente.RowsDefaultCellStyle.Font = Nothing
            DgvDtosCliente.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            DgvDtosCliente.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            DgvDtosCliente.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
            DgvDtosCliente.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.SingleDotted
            DgvDtosCliente.RowsEditingCellStyle.Font = Nothing
            DgvDtosCliente.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
            DgvDtosCliente.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
            DgvDtosCliente.Size = New System.Drawing.Size(959, 109)
            DgvDtosCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            DgvDtosCliente.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DgvDtosCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            DgvDtosCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            DgvDtosCliente.TabIndex = 5
            MainToolTip.SetToolTip(DgvDtosCliente, "Descuentos de Clientes")

            '
            'ClDtosFamilia
            '
            ClDtosFamilia.AutoFill = True
            ClDtosFamilia.ButtonImage = My.Resources.Resources.Magnify
            ClDtosFamilia.ColumnTitle = "Familia"
            ClDtosFamilia.DataBaseField = "Familia"
            ClDtosFamilia.DataTable = TFamilias
            ClDtosFamilia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosFamilia.DefaultCellStyle.Font = Nothing
            ClDtosFamilia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosFamilia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosFamilia.FillWeight = CType(100, Byte)
            ClDtosFamilia.MaxLenght = 6
            ClDtosFamilia.Name = "ClDtosFamilia"
            ClDtosFamilia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Dim dgvColumnFieldRelation16 As New Pribeza.WinForms.DGVColumnFieldRelation()
            dgvColumnFieldRelation16.FieldName = "Nombre"
            dgvColumnFieldRelation16.RelatedColumn = ClDtosNombreFamilia
            ClDtosFamilia.RelatedFields.Add(dgvColumnFieldRelation16)
            ClDtosFamilia.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmFamilias)
            ClDtosFamilia.ShowButton = True
            Dim dgvTextBoxCell63 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell63.DataTable = Nothing
            dgvTextBoxCell63.DataValue = ""
            dgvTextBoxCell63.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell63.ShowButton = False
            ClDtosFamilia.SummaryCell = dgvTextBoxCell63
            ClDtosFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosFamilia.SummaryCellStyle.Font = Nothing
            ClDtosFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosFamilia.ToolTipText = "Familia a la que se aplica el descuento"
            ClDtosFamilia.Width = 80
            '
            'TFamilias
            '
            TFamilias.MaxIdLenght = CType(6, Byte)
            TFamilias.QuickMaxRegisters = CType(30, Short)
            TFamilias.TableName = "Familias"
            '
            'ClDtosSubFamilia
            '
            ClDtosSubFamilia.AutoFill = True
            ClDtosSubFamilia.ButtonImage = My.Resources.Resources.Magnify
            ClDtosSubFamilia.ColumnTitle = "SubFamilia"
            ClDtosSubFamilia.DataBaseField = "SubFamilia"
            ClDtosSubFamilia.DataTable = TSubFamilias
            ClDtosSubFamilia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosSubFamilia.DefaultCellStyle.Font = Nothing
            ClDtosSubFamilia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosSubFamilia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosSubFamilia.FillWeight = CType(100, Byte)
            ClDtosSubFamilia.MaxLenght = 6
            ClDtosSubFamilia.Name = "ClDtosSubFamilia"
            ClDtosSubFamilia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Dim dgvColumnFieldRelation17 As New Pribeza.WinForms.DGVColumnFieldRelation()
            dgvColumnFieldRelation17.FieldName = "Nombre"
            dgvColumnFieldRelation17.RelatedColumn = ClDtosNombreSubFamilia
            ClDtosSubFamilia.RelatedFields.Add(dgvColumnFieldRelation17)
            ClDtosSubFamilia.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmSubFamilias)
            ClDtosSubFamilia.ShowButton = True
            Dim dgvTextBoxCell64 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell64.DataTable = Nothing
            dgvTextBoxCell64.DataValue = ""
            dgvTextBoxCell64.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell64.ShowButton = False
            ClDtosSubFamilia.SummaryCell = dgvTextBoxCell64
            ClDtosSubFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosSubFamilia.SummaryCellStyle.Font = Nothing
            ClDtosSubFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosSubFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosSubFamilia.ToolTipText = "Sub-Familia a la que se aplica el descuento"
            ClDtosSubFamilia.Width = 80
            '
            'TSubFamilias
            '
            TSubFamilias.MaxIdLenght = CType(6, Byte)
            TSubFamilias.QuickMaxRegisters = CType(30, Short)
            TSubFamilias.TableName = "SubFamilias"
            '
            'ClDtosTipo
            '
            ClDtosTipo.AutoFill = True
            ClDtosTipo.ButtonImage = My.Resources.Resources.Magnify
            ClDtosTipo.ColumnTitle = "Tipo"
            ClDtosTipo.DataBaseField = "Tipo"
            ClDtosTipo.DataTable = TTiposArticulo
            ClDtosTipo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosTipo.DefaultCellStyle.Font = Nothing
            ClDtosTipo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosTipo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosTipo.FillWeight = CType(100, Byte)
            ClDtosTipo.MaxLenght = 6
            ClDtosTipo.Name = "ClDtosTipo"
            ClDtosTipo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Dim dgvColumnFieldRelation18 As New Pribeza.WinForms.DGVColumnFieldRelation()
            dgvColumnFieldRelation18.FieldName = "Nombre"
            dgvColumnFieldRelation18.RelatedColumn = ClDtosNombreTipo
            ClDtosTipo.RelatedFields.Add(dgvColumnFieldRelation18)
            ClDtosTipo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTiposArticulo)
            ClDtosTipo.ShowButton = True
            Dim dgvTextBoxCell65 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell65.DataTable = Nothing
            dgvTextBoxCell65.DataValue = ""
            dgvTextBoxCell65.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell65.ShowButton = False
            ClDtosTipo.SummaryCell = dgvTextBoxCell65
            ClDtosTipo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosTipo.SummaryCellStyle.Font = Nothing
            ClDtosTipo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosTipo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosTipo.ToolTipText = "Tipo de Artículo al que se aplica el descuento"
            ClDtosTipo.Width = 82
            '
            'TTiposArticulo
            '
            TTiposArticulo.MaxIdLenght = CType(6, Byte)
            TTiposArticulo.QuickMaxRegisters = CType(30, Short)
            TTiposArticulo.TableName = "TiposArticulo"
            '
            'ClDtosModelo
            '
            ClDtosModelo.AutoFill = True
            ClDtosModelo.ButtonImage = My.Resources.Resources.Magnify
            ClDtosModelo.ColumnTitle = "Modelo"
            ClDtosModelo.DataBaseField = "Modelo"
            ClDtosModelo.DataTable = TModelos
            ClDtosModelo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosModelo.DefaultCellStyle.Font = Nothing
            ClDtosModelo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosModelo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosModelo.FillWeight = CType(100, Byte)
            ClDtosModelo.MaxLenght = 6
            ClDtosModelo.Name = "ClDtosModelo"
            ClDtosModelo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Dim dgvColumnFieldRelation19 As New Pribeza.WinForms.DGVColumnFieldRelation()
            dgvColumnFieldRelation19.FieldName = "Nombre"
            dgvColumnFieldRelation19.RelatedColumn = ClDtosNombreModelo
            ClDtosModelo.RelatedFields.Add(dgvColumnFieldRelation19)
            ClDtosModelo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmModelos)
            ClDtosModelo.ShowButton = True
            Dim dgvTextBoxCell66 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell66.DataTable = Nothing
            dgvTextBoxCell66.DataValue = ""
            dgvTextBoxCell66.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell66.ShowButton = False
            ClDtosModelo.SummaryCell = dgvTextBoxCell66
            ClDtosModelo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosModelo.SummaryCellStyle.Font = Nothing
            ClDtosModelo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosModelo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosModelo.ToolTipText = "Modelo de artículo al cual se aplica el descuento"
            ClDtosModelo.Width = 80
            '
            'TModelos
            '
            TModelos.MaxIdLenght = CType(6, Byte)
            TModelos.QuickMaxRegisters = CType(30, Short)
            TModelos.TableName = "Modelos"
            '
            'ClDtosMarca
            '
            ClDtosMarca.AutoFill = True
            ClDtosMarca.ButtonImage = My.Resources.Resources.Magnify
            ClDtosMarca.ColumnTitle = "Marca"
            ClDtosMarca.DataBaseField = "Marca"
            ClDtosMarca.DataTable = TMarcas
            ClDtosMarca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosMarca.DefaultCellStyle.Font = Nothing
            ClDtosMarca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosMarca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosMarca.FillWeight = CType(100, Byte)
            ClDtosMarca.MaxLenght = 6
            ClDtosMarca.Name = "ClDtosMarca"
            ClDtosMarca.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Dim dgvColumnFieldRelation20 As New Pribeza.WinForms.DGVColumnFieldRelation()
            dgvColumnFieldRelation20.FieldName = "Nombre"
            dgvColumnFieldRelation20.RelatedColumn = ClDtosNombreMarca
            ClDtosMarca.RelatedFields.Add(dgvColumnFieldRelation20)
            ClDtosMarca.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmMarcas)
            ClDtosMarca.ShowButton = True
            Dim dgvTextBoxCell67 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell67.DataTable = Nothing
            dgvTextBoxCell67.DataValue = ""
            dgvTextBoxCell67.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell67.ShowButton = False
            ClDtosMarca.SummaryCell = dgvTextBoxCell67
            ClDtosMarca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            ClDtosMarca.SummaryCellStyle.Font = Nothing
            ClDtosMarca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            ClDtosMarca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            ClDtosMarca.ToolTipText = "Marca de artículo a la cual se aplica el descuento"
            ClDtosMarca.Width = 70
            '
            'TMarcas
            '
            TMarcas.MaxIdLenght = CType(6, Byte)
            TMarcas.QuickMaxRegisters = CType(30, Short)
            TMarcas.TableName = "Marcas"
            '
            'CdDtosProveedor
            '
            CdDtosProveedor.AutoFill = True
            CdDtosProveedor.ButtonImage = My.Resources.Resources.Magnify
            CdDtosProveedor.ColumnTitle = "Proveedor"
            CdDtosProveedor.DataBaseField = "Proveedor"
            CdDtosProveedor.DataTable = TProveedores
            CdDtosProveedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CdDtosProveedor.DefaultCellStyle.Font = Nothing
            CdDtosProveedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CdDtosProveedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CdDtosProveedor.FillWeight = CType(100, Byte)
            CdDtosProveedor.MaxLenght = 6
            CdDtosProveedor.Name = "CdDtosProveedor"
            CdDtosProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            Dim dgvColumnFieldRelation21 As New Pribeza.WinForms.DGVColumnFieldRelation()
            dgvColumnFieldRelation21.FieldName = "NombreFiscal"
            dgvColumnFieldRelation21.RelatedColumn = ClDtosNombreProveedor
            CdDtosProveedor.RelatedFields.Add(dgvColumnFieldRelation21)
            CdDtosProveedor.RelatedForm = GetType(FrmProveedores)
            CdDtosProveedor.ShowButton = True
            Dim dgvTextBoxCell68 As New Pribeza.WinForms.DGVTextBoxCell()
            dgvTextBoxCell68.DataTable = Nothing
            dgvTextBoxCell68.DataValue = ""
            dgvTextBoxCell68.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
            dgvTextBoxCell68.ShowButton = False
            CdDtosProveedor.SummaryCell = dgvTextBoxCell68
            CdDtosProveedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CdDtosProveedor.SummaryCellStyle.Font = Nothing
            CdDtosProveedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CdDtosProveedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CdDtosProveedor.ToolTipText = "Proveedor al que se aplica el descuento"
            CdDtosProveedor.Width = 80
            '
            'TProveedores
            '
            TProveedores.MaxIdLenght = CType(6, Byte)
            TProveedores.QuickMaxRegisters = CType(30, Short)
            TProveedores.TableName = "Proveedores"
            '
            'CLDtosDto
            '
            CLDtosDto.ButtonImage = Nothing
            CLDtosDto.ColumnTitle = "Dto"
            CLDtosDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
            CLDtosDto.DataBaseField = "Dto"
            CLDtosDto.Decimals = CType(2, Byte)
            CLDtosDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
            CLDtosDto.DefaultCellStyle.Font = Nothing
            CLDtosDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
            CLDtosDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
            CLDtosDto.FillWeight = CType(100, Byte)
            CLDtosDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
            CLDtosDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
            CLDtosDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            CLDtosDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            CLDtosDto.Name = "CLDtosDto"
            CLDtosDto.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
            Dim dgvNumericCell21 As New Pribeza.WinForms.DgvNumericCell()
            dgvNumericCell21.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell21.Decimals = CType(0, Byte)
            dgvNumericCell21.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell21.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            dgvNumericCell21.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell21.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            dgvNumericCell21.ShowButton = False
            CLDtosDto.SummaryCell = dgvNumericCell21
            CLDtosDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
            CLDtosDto.SummaryCellStyle.Font = Nothing
            CLDtosDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
            CLDtosDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        End Sub
    End Class
End Namespace
