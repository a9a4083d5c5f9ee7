Imports Guifreaks.NavigationBar
Imports Pribeza
Imports Pribeza.Collections
Imports Pribeza.Controls
Imports Pribeza.Data
Imports Pribeza.Validations
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.SII
Imports FENLEREN.Windows.Components
Namespace Movimientos.TPV
Partial Class FrmTickets
    Inherits BaseWindow

#Region " Código generado por el Diseñador de Windows Forms "
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.

    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTickets))
        Dim DgvNumericCell93 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.ClDtoRedondeo.ToolTipText = "Redondeo"
        Me.ClDtoRedondeo.Visible = False
        Me.ClNeto.ButtonImage = Nothing
        Me.ClNeto.ColumnTitle = "Importe Neto"
        Me.ClNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClNeto.DataBaseField = "Neto"
        Me.ClNeto.Decimals = CType(2, Byte)
        Me.ClNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.Font = Nothing
        Me.ClNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.FillWeight = CType(100, Byte)
        Me.ClNeto.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNeto.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.ClNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClNeto.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.ClNeto.Name = "ClNeto"
        DgvNumericCell93.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell93.Decimals = CType(0, Byte)
        DgvNumericCell93.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell93.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell93.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell93.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell93.ShowButton = False
        Me.ClNeto.SummaryCell = DgvNumericCell93
        Me.ClNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        Me.ClNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.Font = Nothing
        Me.ClNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNeto.ToolTipText = "Importe Neto de la venta"
        Me.ClNeto.Visible = False
        Me.LTickets.MaxIdLenght = CType(10, Byte)
        Me.LTickets.QuickMaxRegisters = CType(30, Short)
        Me.LTickets.TableName = "LineasTickets"
        '
        'TlpTotales
        '
        Me.TlpTotales.ColumnCount = 6
        Me.MainLayout.SetColumnSpan(Me.TlpTotales, 2)
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TlpTotales.Controls.Add(Me.PnAnticipo, 1, 0)
        Me.TlpTotales.Controls.Add(Me.PnPendiente, 2, 0)
        Me.TlpTotales.Controls.Add(Me.PnEntrega, 3, 0)
        Me.TlpTotales.Controls.Add(Me.Pncambio, 4, 0)
        Me.TlpTotales.Controls.Add(Me.PnTotal, 5, 0)
        Me.TlpTotales.Controls.Add(Me.LblUds, 0, 0)
        Me.TlpTotales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpTotales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlpTotales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TlpTotales.Location = New System.Drawing.Point(3, 463)
        Me.TlpTotales.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.TlpTotales.Name = "TlpTotales"
        Me.TlpTotales.RowCount = 1
        Me.TlpTotales.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpTotales.Size = New System.Drawing.Size(1264, 97)
        Me.TlpTotales.TabIndex = 3
        '
        'PnAnticipo
        '
        Me.PnAnticipo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PnAnticipo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnAnticipo.Controls.Add(Me.LblAnticipo)
        Me.PnAnticipo.Controls.Add(Me.TxtAnticipo)
        Me.PnAnticipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnAnticipo.Location = New System.Drawing.Point(164, 0)
        Me.PnAnticipo.Margin = New System.Windows.Forms.Padding(0)
        Me.PnAnticipo.Name = "PnAnticipo"
        Me.PnAnticipo.Size = New System.Drawing.Size(220, 97)
        Me.PnAnticipo.TabIndex = 0
        Me.PnAnticipo.Visible = False
        '
        'LblAnticipo
        '
        Me.LblAnticipo.AutoSize = True
        Me.LblAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAnticipo.Location = New System.Drawing.Point(4, 8)
        Me.LblAnticipo.Name = "LblAnticipo"
        Me.LblAnticipo.Size = New System.Drawing.Size(157, 24)
        Me.LblAnticipo.TabIndex = 1
        Me.LblAnticipo.Text = "Anticipo Reserva:"
        '
        'TxtAnticipo
        '
        Me.TxtAnticipo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtAnticipo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtAnticipo.DataBaseField = "Anticipo"
        Me.TxtAnticipo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtAnticipo.Decimals = CType(2, Byte)
        Me.TxtAnticipo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtAnticipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAnticipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAnticipo.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtAnticipo.Location = New System.Drawing.Point(46, 51)
        Me.TxtAnticipo.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtAnticipo.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtAnticipo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtAnticipo.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtAnticipo.Name = "TxtAnticipo"
        Me.TxtAnticipo.ReadOnly = True
        Me.TxtAnticipo.ReadOnlyBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAnticipo.Size = New System.Drawing.Size(162, 22)
        Me.TxtAnticipo.TabIndex = 0
        Me.TxtAnticipo.TabStop = False
        Me.TxtAnticipo.Text = "0,00"
        Me.TxtAnticipo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAnticipo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'PnPendiente
        '
        Me.PnPendiente.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PnPendiente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnPendiente.Controls.Add(Me.LblPendiente)
        Me.PnPendiente.Controls.Add(Me.TxtPendiente)
        Me.PnPendiente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnPendiente.Location = New System.Drawing.Point(384, 0)
        Me.PnPendiente.Margin = New System.Windows.Forms.Padding(0)
        Me.PnPendiente.Name = "PnPendiente"
        Me.PnPendiente.Size = New System.Drawing.Size(220, 97)
        Me.PnPendiente.TabIndex = 1
        Me.PnPendiente.Visible = False
        '
        'LblPendiente
        '
        Me.LblPendiente.AutoSize = True
        Me.LblPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPendiente.Location = New System.Drawing.Point(4, 8)
        Me.LblPendiente.Name = "LblPendiente"
        Me.LblPendiente.Size = New System.Drawing.Size(182, 24)
        Me.LblPendiente.TabIndex = 0
        Me.LblPendiente.Text = "Pendiente de cobro:"
        '
        'TxtPendiente
        '
        Me.TxtPendiente.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPendiente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPendiente.DataBaseField = ""
        Me.TxtPendiente.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPendiente.Decimals = CType(2, Byte)
        Me.TxtPendiente.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPendiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPendiente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPendiente.Location = New System.Drawing.Point(46, 51)
        Me.TxtPendiente.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtPendiente.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtPendiente.MinRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtPendiente.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtPendiente.Name = "TxtPendiente"
        Me.TxtPendiente.ReadOnly = True
        Me.TxtPendiente.ReadOnlyBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtPendiente.Size = New System.Drawing.Size(162, 22)
        Me.TxtPendiente.TabIndex = 1
        Me.TxtPendiente.TabStop = False
        Me.TxtPendiente.Text = "0,00"
        Me.TxtPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPendiente.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'PnEntrega
        '
        Me.PnEntrega.BackColor = System.Drawing.Color.Peru
        Me.PnEntrega.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnEntrega.Controls.Add(Me.TableLayoutPanel3)
        Me.PnEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnEntrega.Location = New System.Drawing.Point(604, 0)
        Me.PnEntrega.Margin = New System.Windows.Forms.Padding(0)
        Me.PnEntrega.Name = "PnEntrega"
        Me.PnEntrega.Size = New System.Drawing.Size(220, 97)
        Me.PnEntrega.TabIndex = 4
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanelLabels, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanelText, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(216, 93)
        Me.TableLayoutPanel3.TabIndex = 13
        '
        'FlowLayoutPanelLabels
        '
        Me.FlowLayoutPanelLabels.Controls.Add(Me.LblEntrega)
        Me.FlowLayoutPanelLabels.Controls.Add(Me.LblTarjeta)
        Me.FlowLayoutPanelLabels.Controls.Add(Me.LblOtros)
        Me.FlowLayoutPanelLabels.Controls.Add(Me.LblVales)
        Me.FlowLayoutPanelLabels.Controls.Add(Me.LblTalon)
        Me.FlowLayoutPanelLabels.Controls.Add(Me.LblPagado)
        Me.FlowLayoutPanelLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelLabels.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelLabels.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanelLabels.Name = "FlowLayoutPanelLabels"
        Me.FlowLayoutPanelLabels.Size = New System.Drawing.Size(102, 87)
        Me.FlowLayoutPanelLabels.TabIndex = 14
        '
        'LblEntrega
        '
        Me.LblEntrega.AutoSize = True
        Me.LblEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntrega.Location = New System.Drawing.Point(3, 0)
        Me.LblEntrega.Name = "LblEntrega"
        Me.LblEntrega.Size = New System.Drawing.Size(62, 17)
        Me.LblEntrega.TabIndex = 3
        Me.LblEntrega.Text = "Efectivo:"
        '
        'LblTarjeta
        '
        Me.LblTarjeta.AutoSize = True
        Me.LblTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarjeta.Location = New System.Drawing.Point(3, 17)
        Me.LblTarjeta.Name = "LblTarjeta"
        Me.LblTarjeta.Size = New System.Drawing.Size(57, 17)
        Me.LblTarjeta.TabIndex = 5
        Me.LblTarjeta.Text = "Tarjeta:"
        '
        'LblOtros
        '
        Me.LblOtros.AutoSize = True
        Me.LblOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOtros.Location = New System.Drawing.Point(3, 34)
        Me.LblOtros.Name = "LblOtros"
        Me.LblOtros.Size = New System.Drawing.Size(47, 17)
        Me.LblOtros.TabIndex = 11
        Me.LblOtros.Text = "Otros:"
        '
        'LblVales
        '
        Me.LblVales.AutoSize = True
        Me.LblVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVales.Location = New System.Drawing.Point(3, 51)
        Me.LblVales.Name = "LblVales"
        Me.LblVales.Size = New System.Drawing.Size(47, 17)
        Me.LblVales.TabIndex = 9
        Me.LblVales.Text = "Vales:"
        '
        'LblTalon
        '
        Me.LblTalon.AutoSize = True
        Me.LblTalon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTalon.Location = New System.Drawing.Point(3, 68)
        Me.LblTalon.Name = "LblTalon"
        Me.LblTalon.Size = New System.Drawing.Size(48, 17)
        Me.LblTalon.TabIndex = 7
        Me.LblTalon.Text = "Talón:"
        '
        'LblPagado
        '
        Me.LblPagado.AutoSize = True
        Me.LblPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPagado.Location = New System.Drawing.Point(71, 0)
        Me.LblPagado.Name = "LblPagado"
        Me.LblPagado.Size = New System.Drawing.Size(28, 51)
        Me.LblPagado.TabIndex = 12
        Me.LblPagado.Text = "Entrega:"
        '
        'FlowLayoutPanelText
        '
        Me.FlowLayoutPanelText.Controls.Add(Me.TxtEntrega)
        Me.FlowLayoutPanelText.Controls.Add(Me.TxtTarjeta)
        Me.FlowLayoutPanelText.Controls.Add(Me.TxtOtros)
        Me.FlowLayoutPanelText.Controls.Add(Me.TxtVales)
        Me.FlowLayoutPanelText.Controls.Add(Me.TxtTalon)
        Me.FlowLayoutPanelText.Controls.Add(Me.TxtPagado)
        Me.FlowLayoutPanelText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelText.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelText.Location = New System.Drawing.Point(111, 3)
        Me.FlowLayoutPanelText.Name = "FlowLayoutPanelText"
        Me.FlowLayoutPanelText.Size = New System.Drawing.Size(102, 87)
        Me.FlowLayoutPanelText.TabIndex = 14
        '
        'TxtEntrega
        '
        Me.TxtEntrega.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEntrega.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtEntrega.DataBaseField = ""
        Me.TxtEntrega.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtEntrega.Decimals = CType(2, Byte)
        Me.TxtEntrega.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEntrega.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEntrega.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtEntrega.Location = New System.Drawing.Point(3, 3)
        Me.TxtEntrega.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtEntrega.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtEntrega.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEntrega.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtEntrega.Name = "TxtEntrega"
        Me.TxtEntrega.ReadOnly = True
        Me.TxtEntrega.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtEntrega.Size = New System.Drawing.Size(90, 13)
        Me.TxtEntrega.TabIndex = 4
        Me.TxtEntrega.TabStop = False
        Me.TxtEntrega.Text = "0,00"
        Me.TxtEntrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEntrega.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTarjeta
        '
        Me.TxtTarjeta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTarjeta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTarjeta.DataBaseField = ""
        Me.TxtTarjeta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTarjeta.Decimals = CType(2, Byte)
        Me.TxtTarjeta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarjeta.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtTarjeta.Location = New System.Drawing.Point(3, 22)
        Me.TxtTarjeta.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTarjeta.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTarjeta.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTarjeta.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtTarjeta.Name = "TxtTarjeta"
        Me.TxtTarjeta.ReadOnly = True
        Me.TxtTarjeta.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtTarjeta.Size = New System.Drawing.Size(90, 13)
        Me.TxtTarjeta.TabIndex = 6
        Me.TxtTarjeta.TabStop = False
        Me.TxtTarjeta.Text = "0,00"
        Me.TxtTarjeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTarjeta.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtOtros
        '
        Me.TxtOtros.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOtros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtOtros.DataBaseField = ""
        Me.TxtOtros.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtOtros.Decimals = CType(2, Byte)
        Me.TxtOtros.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtOtros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOtros.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtOtros.Location = New System.Drawing.Point(3, 41)
        Me.TxtOtros.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtOtros.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtOtros.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtOtros.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtOtros.Name = "TxtOtros"
        Me.TxtOtros.ReadOnly = True
        Me.TxtOtros.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtOtros.Size = New System.Drawing.Size(90, 13)
        Me.TxtOtros.TabIndex = 12
        Me.TxtOtros.TabStop = False
        Me.TxtOtros.Text = "0,00"
        Me.TxtOtros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtOtros.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtVales
        '
        Me.TxtVales.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVales.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtVales.DataBaseField = ""
        Me.TxtVales.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtVales.Decimals = CType(2, Byte)
        Me.TxtVales.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtVales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVales.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtVales.Location = New System.Drawing.Point(3, 60)
        Me.TxtVales.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtVales.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtVales.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVales.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtVales.Name = "TxtVales"
        Me.TxtVales.ReadOnly = True
        Me.TxtVales.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtVales.Size = New System.Drawing.Size(90, 13)
        Me.TxtVales.TabIndex = 10
        Me.TxtVales.TabStop = False
        Me.TxtVales.Text = "0,00"
        Me.TxtVales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtVales.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTalon
        '
        Me.TxtTalon.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTalon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTalon.DataBaseField = ""
        Me.TxtTalon.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTalon.Decimals = CType(2, Byte)
        Me.TxtTalon.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTalon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTalon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTalon.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtTalon.Location = New System.Drawing.Point(99, 3)
        Me.TxtTalon.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTalon.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTalon.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTalon.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtTalon.Name = "TxtTalon"
        Me.TxtTalon.ReadOnly = True
        Me.TxtTalon.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtTalon.Size = New System.Drawing.Size(90, 13)
        Me.TxtTalon.TabIndex = 8
        Me.TxtTalon.TabStop = False
        Me.TxtTalon.Text = "0,00"
        Me.TxtTalon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTalon.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtPagado
        '
        Me.TxtPagado.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPagado.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPagado.DataBaseField = "Pagado"
        Me.TxtPagado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPagado.Decimals = CType(2, Byte)
        Me.TxtPagado.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPagado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPagado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPagado.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtPagado.Location = New System.Drawing.Point(99, 22)
        Me.TxtPagado.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtPagado.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtPagado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPagado.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtPagado.Name = "TxtPagado"
        Me.TxtPagado.ReadOnly = True
        Me.TxtPagado.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtPagado.Size = New System.Drawing.Size(90, 13)
        Me.TxtPagado.TabIndex = 13
        Me.TxtPagado.TabStop = False
        Me.TxtPagado.Text = "0,00"
        Me.TxtPagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPagado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Pncambio
        '
        Me.Pncambio.BackColor = System.Drawing.Color.Peru
        Me.Pncambio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pncambio.Controls.Add(Me.TxtCambio)
        Me.Pncambio.Controls.Add(Me.LblCambio)
        Me.Pncambio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pncambio.Location = New System.Drawing.Point(824, 0)
        Me.Pncambio.Margin = New System.Windows.Forms.Padding(0)
        Me.Pncambio.Name = "Pncambio"
        Me.Pncambio.Size = New System.Drawing.Size(220, 97)
        Me.Pncambio.TabIndex = 2
        '
        'TxtCambio
        '
        Me.TxtCambio.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCambio.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCambio.DataBaseField = ""
        Me.TxtCambio.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCambio.Decimals = CType(2, Byte)
        Me.TxtCambio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCambio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCambio.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCambio.Location = New System.Drawing.Point(91, 55)
        Me.TxtCambio.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtCambio.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtCambio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCambio.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtCambio.Name = "TxtCambio"
        Me.TxtCambio.ReadOnly = True
        Me.TxtCambio.ReadOnlyBackColor = System.Drawing.Color.Peru
        Me.TxtCambio.Size = New System.Drawing.Size(122, 22)
        Me.TxtCambio.TabIndex = 3
        Me.TxtCambio.TabStop = False
        Me.TxtCambio.Text = "0,00"
        Me.TxtCambio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCambio.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCambio
        '
        Me.LblCambio.AutoSize = True
        Me.LblCambio.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCambio.Location = New System.Drawing.Point(3, 7)
        Me.LblCambio.Name = "LblCambio"
        Me.LblCambio.Size = New System.Drawing.Size(80, 24)
        Me.LblCambio.TabIndex = 1
        Me.LblCambio.Text = "Cambio:"
        '
        'PnTotal
        '
        Me.PnTotal.BackColor = System.Drawing.Color.LightGreen
        Me.PnTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnTotal.Controls.Add(Me.TxtTotal)
        Me.PnTotal.Controls.Add(Me.LblTotal)
        Me.PnTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnTotal.Location = New System.Drawing.Point(1044, 0)
        Me.PnTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.PnTotal.Name = "PnTotal"
        Me.PnTotal.Size = New System.Drawing.Size(220, 97)
        Me.PnTotal.TabIndex = 3
        '
        'TxtTotal
        '
        Me.TxtTotal.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTotal.DataBaseField = "Total"
        Me.TxtTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtTotal.Decimals = CType(2, Byte)
        Me.TxtTotal.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTotal.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtTotal.Location = New System.Drawing.Point(9, 49)
        Me.TxtTotal.MaxRecommendedValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.Maxvalue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.TxtTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtTotal.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.ReadOnlyBackColor = System.Drawing.Color.LightGreen
        Me.TxtTotal.Size = New System.Drawing.Size(197, 28)
        Me.TxtTotal.TabIndex = 1
        Me.TxtTotal.TabStop = False
        Me.TxtTotal.Text = "0,00"
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTotal.Location = New System.Drawing.Point(4, 3)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(98, 29)
        Me.LblTotal.TabIndex = 0
        Me.LblTotal.Text = "TOTAL:"
        '
        'LblUds
        '
        Me.LblUds.AutoSize = True
        Me.LblUds.BackColor = System.Drawing.SystemColors.Control
        Me.LblUds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUds.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUds.ForeColor = System.Drawing.Color.DarkRed
        Me.LblUds.Location = New System.Drawing.Point(3, 0)
        Me.LblUds.Name = "LblUds"
        Me.LblUds.Size = New System.Drawing.Size(158, 97)
        Me.LblUds.TabIndex = 5
        Me.LblUds.Text = "x1"
        Me.MainToolTip.SetToolTip(Me.LblUds, "A la siguiente linea introducida, se le aplicará la candidad aquí especificada a" & _
        "utomáticamente.")
        Me.LblUds.Visible = False
        '
        'TTickets
        '
        Me.TTickets.EnsureUpdate = True
        Me.TTickets.MaxIdLenght = CType(8, Byte)
        Me.TTickets.QuickMaxRegisters = CType(30, Short)
        Me.TTickets.TableName = "Tickets"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.TsPrintNormal, Me.TsPrintRegalo, Me.TsPrintA4, Me.TsPreview, Me.CmdExportPDF, Me.CmdSendMail, Me.ToolStripSeparator2, Me.TsSaveAs, Me.TsAlbaranar, Me.CmdParking, Me.ToolStripSeparator3, Me.TsOpenCashDrawer, Me.CmdCobrar, Me.CmdBorrarPago})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1284, 39)
        Me.SecondaryStrip.TabIndex = 5
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'TsPrintNormal
        '
        Me.TsPrintNormal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintNormal.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintReceipt
        Me.TsPrintNormal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintNormal.Name = "TsPrintNormal"
        Me.TsPrintNormal.Size = New System.Drawing.Size(48, 36)
        Me.TsPrintNormal.Text = "Imprimir Ticket"
        Me.TsPrintNormal.ToolTipText = "Imprimir Ticket (F8)"
        '
        'TsPrintRegalo
        '
        Me.TsPrintRegalo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintRegalo.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintRegalo
        Me.TsPrintRegalo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintRegalo.Name = "TsPrintRegalo"
        Me.TsPrintRegalo.Size = New System.Drawing.Size(48, 36)
        Me.TsPrintRegalo.Text = "Imprimir Ticket Regalo"
        Me.TsPrintRegalo.ToolTipText = "Imprimir Ticket Regalo (SHIFT + F8)"
        '
        'TsPrintA4
        '
        Me.TsPrintA4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintA4.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.TsPrintA4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintA4.Name = "TsPrintA4"
        Me.TsPrintA4.Size = New System.Drawing.Size(48, 36)
        Me.TsPrintA4.Text = "Imprimir Factura Simplificada"
        Me.TsPrintA4.ToolTipText = "Imprimir Factura Simplificada (CTRL + F8)"
        '
        'TsPreview
        '
        Me.TsPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.TsPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPreview.Name = "TsPreview"
        Me.TsPreview.Size = New System.Drawing.Size(48, 36)
        Me.TsPreview.Text = "Previsualizar Factura"
        Me.TsPreview.ToolTipText = "Previsualizar Factura Simplificada (F7)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(48, 36)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(48, 36)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'TsSaveAs
        '
        Me.TsSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsSaveAs.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save_as
        Me.TsSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsSaveAs.Name = "TsSaveAs"
        Me.TsSaveAs.Size = New System.Drawing.Size(36, 36)
        Me.TsSaveAs.Text = "Mostrar diálogo de cobro y Grabar"
        Me.TsSaveAs.ToolTipText = "Mostrar diálogo de cobro y Grabar (Shift + F5)"
        '
        'TsAlbaranar
        '
        Me.TsAlbaranar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAlbaranar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tareas
        Me.TsAlbaranar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAlbaranar.Name = "TsAlbaranar"
        Me.TsAlbaranar.Size = New System.Drawing.Size(36, 36)
        Me.TsAlbaranar.Text = "Convertir en Albarán de Venta"
        Me.TsAlbaranar.ToolTipText = "Convertir en Albarán de Venta"
        '
        'CmdParking
        '
        Me.CmdParking.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdParking.Image = CType(resources.GetObject("CmdParking.Image"),System.Drawing.Image)
        Me.CmdParking.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdParking.Name = "CmdParking"
        Me.CmdParking.Size = New System.Drawing.Size(36, 36)
        Me.CmdParking.Text = "Aparcar Ticket"
        Me.CmdParking.ToolTipText = "Aparcar Ticket"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'TsOpenCashDrawer
        '
        Me.TsOpenCashDrawer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsOpenCashDrawer.Image = Global.FENLEREN.Windows.My.Resources.Resources.Cajon
        Me.TsOpenCashDrawer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsOpenCashDrawer.Name = "TsOpenCashDrawer"
        Me.TsOpenCashDrawer.Size = New System.Drawing.Size(36, 36)
        Me.TsOpenCashDrawer.Text = "Abrir Cajón"
        Me.TsOpenCashDrawer.ToolTipText = "Abrir Cajón portamonedas (F6)"
        '
        'CmdCobrar
        '
        Me.CmdCobrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdCobrar.Image = Global.FENLEREN.Windows.My.Resources.Resources.NuevoPago
        Me.CmdCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCobrar.Name = "CmdCobrar"
        Me.CmdCobrar.Size = New System.Drawing.Size(36, 36)
        Me.CmdCobrar.Text = "Cobrar importe pendiente"
        '
        'CmdBorrarPago
        '
        Me.CmdBorrarPago.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdBorrarPago.Enabled = False
        Me.CmdBorrarPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.DeletePago
        Me.CmdBorrarPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdBorrarPago.Name = "CmdBorrarPago"
        Me.CmdBorrarPago.Size = New System.Drawing.Size(36, 36)
        Me.CmdBorrarPago.Text = "Eliminar cobro seleccionado"
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.TpbTicket)
        Me.MainTab.Controls.Add(Me.TbpParking)
        Me.MainTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTab.Location = New System.Drawing.Point(0, 31)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.SelectedIndex = 0
        Me.MainTab.Size = New System.Drawing.Size(1284, 597)
        Me.MainTab.TabIndex = 1
        '
        'TpbTicket
        '
        Me.TpbTicket.AutoScroll = True
        Me.TpbTicket.AutoScrollMinSize = New System.Drawing.Size(900, 400)
        Me.TpbTicket.BackColor = System.Drawing.SystemColors.Control
        Me.TpbTicket.Controls.Add(Me.MainLayout)
        Me.TpbTicket.Location = New System.Drawing.Point(4, 22)
        Me.TpbTicket.Name = "TpbTicket"
        Me.TpbTicket.Padding = New System.Windows.Forms.Padding(3)
        Me.TpbTicket.Size = New System.Drawing.Size(1276, 571)
        Me.TpbTicket.TabIndex = 0
        Me.TpbTicket.Text = "Ticket de Venta"
        '
        'TbpParking
        '
        Me.TbpParking.BackColor = System.Drawing.SystemColors.Control
        Me.TbpParking.Controls.Add(Me.TbParkingLayout)
        Me.TbpParking.Location = New System.Drawing.Point(4, 22)
        Me.TbpParking.Name = "TbpParking"
        Me.TbpParking.Size = New System.Drawing.Size(1276, 571)
        Me.TbpParking.TabIndex = 2
        Me.TbpParking.Text = "Tickets Aparcados"
        '
        'TbParkingLayout
        '
        Me.TbParkingLayout.ColumnCount = 1
        Me.TbParkingLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TbParkingLayout.Controls.Add(Me.LblParking, 0, 0)
        Me.TbParkingLayout.Controls.Add(Me.LstParking, 0, 1)
        Me.TbParkingLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbParkingLayout.Location = New System.Drawing.Point(0, 0)
        Me.TbParkingLayout.Name = "TbParkingLayout"
        Me.TbParkingLayout.RowCount = 2
        Me.TbParkingLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TbParkingLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TbParkingLayout.Size = New System.Drawing.Size(1276, 571)
        Me.TbParkingLayout.TabIndex = 2
        '
        'LblParking
        '
        Me.LblParking.AutoSize = True
        Me.LblParking.BackColor = System.Drawing.SystemColors.Control
        Me.LblParking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblParking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParking.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParking.Location = New System.Drawing.Point(3, 0)
        Me.LblParking.Name = "LblParking"
        Me.LblParking.Size = New System.Drawing.Size(1270, 20)
        Me.LblParking.TabIndex = 0
        Me.LblParking.Text = "Seleccione el Ticket a Recuperar haciendo Doble Click"
        Me.LblParking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstParking
        '
        Me.LstParking.AllowRemove = False
        Me.LstParking.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaParking, Me.ClVendedorParking, Me.ClFicalParking, Me.ClComercialParking, Me.ClImporteParking})
        Me.LstParking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstParking.FullRowSelect = True
        Me.LstParking.HideSelection = False
        Me.LstParking.Location = New System.Drawing.Point(3, 23)
        Me.LstParking.MultiSelect = False
        Me.LstParking.Name = "LstParking"
        Me.LstParking.Size = New System.Drawing.Size(1270, 545)
        Me.LstParking.TabIndex = 1
        Me.LstParking.UseCompatibleStateImageBehavior = False
        Me.LstParking.View = System.Windows.Forms.View.Details
        '
        'ClFechaParking
        '
        Me.LstParking.SetHeaderToolTip(Me.ClFechaParking, "")
        Me.LstParking.SetSortDataType(Me.ClFechaParking, "String")
        Me.ClFechaParking.Text = "Fecha Parking"
        Me.ClFechaParking.Width = 126
        '
        'ClVendedorParking
        '
        Me.LstParking.SetHeaderToolTip(Me.ClVendedorParking, "")
        Me.LstParking.SetSortDataType(Me.ClVendedorParking, "String")
        Me.ClVendedorParking.Text = "Vendedor"
        '
        'ClFicalParking
        '
        Me.LstParking.SetHeaderToolTip(Me.ClFicalParking, "")
        Me.LstParking.SetSortDataType(Me.ClFicalParking, "String")
        Me.ClFicalParking.Text = "Nombre Fiscal Cliente"
        '
        'ClComercialParking
        '
        Me.LstParking.SetHeaderToolTip(Me.ClComercialParking, "")
        Me.LstParking.SetSortDataType(Me.ClComercialParking, "String")
        Me.ClComercialParking.Text = "Nombre Comercial Cliente"
        '
        'ClImporteParking
        '
        Me.LstParking.SetHeaderToolTip(Me.ClImporteParking, "")
        Me.LstParking.SetSortDataType(Me.ClImporteParking, "String")
        Me.ClImporteParking.Text = "Importe"
        Me.ClImporteParking.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TVales
        '
        Me.TVales.MaxIdLenght = CType(10, Byte)
        Me.TVales.QuickMaxRegisters = CType(30, Short)
        Me.TVales.TableName = "ValesAbono"
        '
        'TUsoVales
        '
        Me.TUsoVales.MaxIdLenght = CType(10, Byte)
        Me.TUsoVales.QuickMaxRegisters = CType(30, Short)
        Me.TUsoVales.TableName = "ValesUso"
        '
        'TEntregas
        '
        Me.TEntregas.MaxIdLenght = CType(10, Byte)
        Me.TEntregas.QuickMaxRegisters = CType(30, Short)
        Me.TEntregas.TableName = "Entregas"
        '
        'TPaises
        '
        Me.TPaises.MaxIdLenght = CType(2, Byte)
        Me.TPaises.QuickMaxRegisters = CType(30, Short)
        Me.TPaises.TableName = "Paises"
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'FrmTickets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 628)
        Me.Controls.Add(Me.MainTab)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TTickets
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmTickets"
        Me.Text = "Tickets de Venta"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTab, 0)
        CType(Me.ErrorProvider,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.WarningProvider,System.ComponentModel.ISupportInitialize).EndInit
        Me.MainLayout.ResumeLayout(false)
        Me.Row00.ResumeLayout(false)
        Me.Row01.ResumeLayout(false)
        Me.Row01.PerformLayout
        Me.Row02.ResumeLayout(false)
        Me.Row02.PerformLayout
        Me.Row03.ResumeLayout(false)
        Me.Row03.PerformLayout
        Me.Row04.ResumeLayout(false)
        Me.Row04.PerformLayout
        Me.TabTickets.ResumeLayout(false)
        Me.TbpMasDatos.ResumeLayout(false)
        Me.TlpMasDatos.ResumeLayout(false)
        Me.TlpMasDatos.PerformLayout
        Me.TlpPuntos.ResumeLayout(false)
        Me.TlpPuntos.PerformLayout
        Me.TbpDatosCliente.ResumeLayout(false)
        Me.TbDatosCliente.ResumeLayout(false)
        Me.Row21.ResumeLayout(false)
        Me.Row21.PerformLayout
        Me.Row22.ResumeLayout(false)
        Me.Row22.PerformLayout
        Me.Row23.ResumeLayout(false)
        Me.Row23.PerformLayout
        Me.TableLayoutPanel1.ResumeLayout(false)
        Me.TableLayoutPanel1.PerformLayout
        Me.TbpObservaciones.ResumeLayout(false)
        Me.Row30.ResumeLayout(false)
        Me.Row30.PerformLayout
        Me.TbpCobros.ResumeLayout(false)
        CType(Me.DgvArticulos,System.ComponentModel.ISupportInitialize).EndInit
        Me.TlpTotales.ResumeLayout(false)
        Me.TlpTotales.PerformLayout
        Me.PnAnticipo.ResumeLayout(false)
        Me.PnAnticipo.PerformLayout
        Me.PnPendiente.ResumeLayout(false)
        Me.PnPendiente.PerformLayout
        Me.PnEntrega.ResumeLayout(false)
        Me.TableLayoutPanel3.ResumeLayout(false)
        Me.FlowLayoutPanelLabels.ResumeLayout(false)
        Me.FlowLayoutPanelLabels.PerformLayout
        Me.FlowLayoutPanelText.ResumeLayout(false)
        Me.FlowLayoutPanelText.PerformLayout
        Me.Pncambio.ResumeLayout(false)
        Me.Pncambio.PerformLayout
        Me.PnTotal.ResumeLayout(false)
        Me.PnTotal.PerformLayout
        Me.SecondaryStrip.ResumeLayout(false)
        Me.SecondaryStrip.PerformLayout
        Me.MainTab.ResumeLayout(false)
        Me.TpbTicket.ResumeLayout(false)
        Me.TbpParking.ResumeLayout(false)
        Me.TbParkingLayout.ResumeLayout(false)
        Me.TbParkingLayout.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

#End Region

End Class
End Namespace
