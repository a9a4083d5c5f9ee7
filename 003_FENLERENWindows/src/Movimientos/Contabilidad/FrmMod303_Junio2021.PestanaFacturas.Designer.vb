Namespace Movimientos.Contabilidad
Partial Class FrmMod303_Junio2021
    Inherits Components.BaseWindow

#Region " Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMod303))
        Me.TxtCasilla61.Decimals = CType(2, Byte)
        Me.TxtCasilla61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla61.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla61.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla61.Location = New System.Drawing.Point(619, 100)
        Me.TxtCasilla61.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla61.MaxLength = 16
        Me.TxtCasilla61.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla61.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla61.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla61.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla61.Name = "TxtCasilla61"
        Me.TxtCasilla61.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla61.Size = New System.Drawing.Size(117, 20)
        Me.TxtCasilla61.TabIndex = 12
        Me.TxtCasilla61.Text = "0,00"
        Me.TxtCasilla61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla61.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla61
        '
        Me.LblCasilla61.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla61.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCasilla61.Location = New System.Drawing.Point(594, 100)
        Me.LblCasilla61.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla61.Name = "LblCasilla61"
        Me.LblCasilla61.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla61.TabIndex = 11
        Me.LblCasilla61.Text = "61"
        Me.LblCasilla61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCasilla74
        '
        Me.LblCasilla74.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla74.Location = New System.Drawing.Point(426, 230)
        Me.LblCasilla74.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla74.Name = "LblCasilla74"
        Me.LblCasilla74.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla74.TabIndex = 22
        Me.LblCasilla74.Text = "74"
        Me.LblCasilla74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla74
        '
        Me.TxtCasilla74.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla74.DataBaseField = "Casilla74"
        Me.TxtCasilla74.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla74.Decimals = CType(2, Byte)
        Me.TxtCasilla74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla74.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla74.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla74.Location = New System.Drawing.Point(451, 230)
        Me.TxtCasilla74.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla74.MaxLength = 16
        Me.TxtCasilla74.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla74.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla74.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla74.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla74.Name = "TxtCasilla74"
        Me.TxtCasilla74.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla74.Size = New System.Drawing.Size(143, 20)
        Me.TxtCasilla74.TabIndex = 23
        Me.TxtCasilla74.Text = "0,00"
        Me.TxtCasilla74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla74.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblCasilla75
        '
        Me.LblCasilla75.BackColor = System.Drawing.Color.Goldenrod
        Me.LblCasilla75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCasilla75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCasilla75.Location = New System.Drawing.Point(594, 230)
        Me.LblCasilla75.Margin = New System.Windows.Forms.Padding(0)
        Me.LblCasilla75.Name = "LblCasilla75"
        Me.LblCasilla75.Size = New System.Drawing.Size(25, 20)
        Me.LblCasilla75.TabIndex = 24
        Me.LblCasilla75.Text = "75"
        Me.LblCasilla75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtCasilla75
        '
        Me.TxtCasilla75.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCasilla75.DataBaseField = "Casilla75"
        Me.TxtCasilla75.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCasilla75.Decimals = CType(2, Byte)
        Me.TxtCasilla75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCasilla75.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCasilla75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCasilla75.ForeColorSpecial = System.Drawing.Color.DarkRed
        Me.TxtCasilla75.Location = New System.Drawing.Point(619, 230)
        Me.TxtCasilla75.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCasilla75.MaxLength = 16
        Me.TxtCasilla75.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla75.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.TxtCasilla75.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCasilla75.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.TxtCasilla75.Name = "TxtCasilla75"
        Me.TxtCasilla75.ReadOnlyBackColor = System.Drawing.SystemColors.Info
        Me.TxtCasilla75.Size = New System.Drawing.Size(117, 20)
        Me.TxtCasilla75.TabIndex = 25
        Me.TxtCasilla75.Text = "0,00"
        Me.TxtCasilla75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCasilla75.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblBaseAdicional
        '
        Me.LblBaseAdicional.AutoSize = True
        Me.LblBaseAdicional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBaseAdicional.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.LblBaseAdicional.Location = New System.Drawing.Point(454, 160)
        Me.LblBaseAdicional.Name = "LblBaseAdicional"
        Me.LblBaseAdicional.Size = New System.Drawing.Size(137, 20)
        Me.LblBaseAdicional.TabIndex = 14
        Me.LblBaseAdicional.Text = "Base Imponible"
        Me.LblBaseAdicional.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.TlpAdicional.SetColumnSpan(Me.Label113, 4)
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label113.Location = New System.Drawing.Point(13, 120)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(603, 40)
        Me.Label113.TabIndex = 13
        Me.Label113.Text = "Exclusivamente para aquellos pasivos acogidos al régimen especial de criterio de c" & _
    "aja" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y para a" & _
    "quellos que sean destinatarios de operaciones afectadas por el mismo:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTitulo62
        '
        Me.LblTitulo62.AutoSize = True
        Me.LblTitulo62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo62.Location = New System.Drawing.Point(13, 180)
        Me.LblTitulo62.Name = "LblTitulo62"
        Me.TlpAdicional.SetRowSpan(Me.LblTitulo62, 3)
        Me.LblTitulo62.Size = New System.Drawing.Size(410, 40)
        Me.LblTitulo62.TabIndex = 16
        Me.LblTitulo62.Text = resources.GetString("LblTitulo62.Text")
        Me.LblTitulo62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo74
        '
        Me.LblTitulo74.AutoSize = True
        Me.LblTitulo74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo74.Location = New System.Drawing.Point(13, 220)
        Me.LblTitulo74.Name = "LblTitulo74"
        Me.TlpAdicional.SetRowSpan(Me.LblTitulo74, 3)
        Me.LblTitulo74.Size = New System.Drawing.Size(410, 40)
        Me.LblTitulo74.TabIndex = 21
        Me.LblTitulo74.Text = "Importes de las adquisiciones de bienes y servicios a las que sea de aplicación o " & _
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "afecte el régimen especial de criterio de caja"
        Me.LblTitulo74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTitulo46
        '
        Me.LblTitulo46.AutoSize = True
        Me.TlpAdicional.SetColumnSpan(Me.LblTitulo46, 3)
        Me.LblTitulo46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTitulo46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitulo46.Location = New System.Drawing.Point(13, 40)
        Me.LblTitulo46.Name = "LblTitulo46"
        Me.LblTitulo46.Size = New System.Drawing.Size(578, 20)
        Me.LblTitulo46.TabIndex = 1
        Me.LblTitulo46.Text = "Resultado régimen general (27 - 45)"
        Me.LblTitulo46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblModelo303
        '
        Me.LblModelo303.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblModelo303.BackColor = System.Drawing.Color.White
        Me.LblModelo303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblModelo303.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelo303.Location = New System.Drawing.Point(1334, 44)
        Me.LblModelo303.Margin = New System.Windows.Forms.Padding(0)
        Me.LblModelo303.Name = "LblModelo303"
        Me.LblModelo303.Size = New System.Drawing.Size(165, 27)
        Me.LblModelo303.TabIndex = 9
        Me.LblModelo303.Text = "MODELO 303"
        Me.LblModelo303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TModelo303
        '
        Me.TModelo303.FixedLenght = False
        Me.TModelo303.MaxIdLenght = CType(4, Byte)
        Me.TModelo303.TableName = "Modelo303"
        '
        'DatePicker1
        '
        Me.DatePicker1.BackColor = System.Drawing.SystemColors.Window
        Me.DatePicker1.DataBaseField = "Fecha"
        Me.DatePicker1.DateValue = Nothing
        Me.DatePicker1.DropDownHeight = 1
        Me.DatePicker1.FocusedBackColor = System.Drawing.Color.Azure
        Me.DatePicker1.IntegralHeight = False
        Me.DatePicker1.Location = New System.Drawing.Point(366, 60)
        Me.DatePicker1.Name = "DatePicker1"
        Me.DatePicker1.ReadOnly = True
        Me.DatePicker1.Size = New System.Drawing.Size(154, 21)
        Me.DatePicker1.TabIndex = 8
        Me.DatePicker1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(363, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Fecha de Alta"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'TBancos
        '
        Me.TBancos.MaxIdLenght = CType(4, Byte)
        Me.TBancos.TableName = "Bancos"
        '
        'TSwifts
        '
        Me.TSwifts.MaxIdLenght = CType(4, Byte)
        Me.TSwifts.TableName = "Bancos"
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Controls.Add(Me.TbpLiquidacion)
        Me.MainTabControl.Controls.Add(Me.TbpFacturas)
        Me.MainTabControl.Location = New System.Drawing.Point(12, 87)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1497, 565)
        Me.MainTabControl.TabIndex = 11
        '
        'TbpLiquidacion
        '
        Me.TbpLiquidacion.AutoScroll = True
        Me.TbpLiquidacion.AutoScrollMinSize = New System.Drawing.Size(1400, 640)
        Me.TbpLiquidacion.BackColor = System.Drawing.SystemColors.Control
        Me.TbpLiquidacion.Controls.Add(Me.MainLayout)
        Me.TbpLiquidacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpLiquidacion.Name = "TbpLiquidacion"
        Me.TbpLiquidacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpLiquidacion.Size = New System.Drawing.Size(1489, 539)
        Me.TbpLiquidacion.TabIndex = 0
        Me.TbpLiquidacion.Text = "Liquidación de IVA"
        '
        'TbpFacturas
        '
        Me.TbpFacturas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFacturas.Controls.Add(Me.TableLayoutPanel1)
        Me.TbpFacturas.Location = New System.Drawing.Point(4, 22)
        Me.TbpFacturas.Name = "TbpFacturas"
        Me.TbpFacturas.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpFacturas.Size = New System.Drawing.Size(1489, 539)
        Me.TbpFacturas.TabIndex = 1
        Me.TbpFacturas.Text = "Lista de facturas incluidas en la liquicación"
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1483, 533)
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
        Me.LblFacturasEmitidas.Size = New System.Drawing.Size(1477, 20)
        Me.LblFacturasEmitidas.TabIndex = 0
        Me.LblFacturasEmitidas.Text = "Facturas emitidas incluidas en la liquicación"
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
        Me.LblFacturasRecibidas.Location = New System.Drawing.Point(3, 266)
        Me.LblFacturasRecibidas.Name = "LblFacturasRecibidas"
        Me.LblFacturasRecibidas.Size = New System.Drawing.Size(1477, 20)
        Me.LblFacturasRecibidas.TabIndex = 1
        Me.LblFacturasRecibidas.Text = "Facturas recibidas incluidas en la liquicación"
        Me.LblFacturasRecibidas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstEmitidas
        '
        Me.LstEmitidas.AllowRemove = False
        Me.LstEmitidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClEmision, Me.ClFraEmitida, Me.ClFechaEmitida, Me.ClFechaOperacion, Me.ClCliente, Me.ClNombreCliente, Me.ClRegimenEmitida, Me.ClTipoEmitida, Me.ClBaseEmitida, Me.ClIvaEmitida, Me.ClCuotaEmitida})
        Me.LstEmitidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstEmitidas.FullRowSelect = True
        Me.LstEmitidas.HideSelection = False
        Me.LstEmitidas.Location = New System.Drawing.Point(3, 23)
        Me.LstEmitidas.MultiSelect = False
        Me.LstEmitidas.Name = "LstEmitidas"
        Me.LstEmitidas.Size = New System.Drawing.Size(1477, 240)
        Me.LstEmitidas.TabIndex = 2
        Me.LstEmitidas.UseCompatibleStateImageBehavior = False
        Me.LstEmitidas.View = System.Windows.Forms.View.Details
        Me.LstEmitidas.VirtualMode = True
        '
        'ClEmision
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClEmision, "")
        Me.LstEmitidas.SetSortDataType(Me.ClEmision, "String")
        Me.ClEmision.Text = "Nº Emisión"
        '
        'ClFraEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFraEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFraEmitida, "String")
        Me.ClFraEmitida.Text = "Nº Factura"
        '
        'ClFechaEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFechaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFechaEmitida, "DateTime")
        Me.ClFechaEmitida.Text = "Fecha Factura"
        '
        'ClFechaOperacion
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClFechaOperacion, "")
        Me.LstEmitidas.SetSortDataType(Me.ClFechaOperacion, "DateTime")
        Me.ClFechaOperacion.Text = "Fecha Operacion"
        '
        'ClCliente
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClCliente, "")
        Me.LstEmitidas.SetSortDataType(Me.ClCliente, "String")
        Me.ClCliente.Text = "Nº Cliente"
        '
        'ClNombreCliente
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClNombreCliente, "")
        Me.LstEmitidas.SetSortDataType(Me.ClNombreCliente, "String")
        Me.ClNombreCliente.Text = "Nombre Fiscal"
        '
        'ClRegimenEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClRegimenEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClRegimenEmitida, "String")
        Me.ClRegimenEmitida.Text = "Régimen IVA"
        '
        'ClTipoEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClTipoEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClTipoEmitida, "String")
        Me.ClTipoEmitida.Text = "Tipo Factura"
        '
        'ClBaseEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClBaseEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClBaseEmitida, "Decimal")
        Me.ClBaseEmitida.Text = "Base Imponible"
        Me.ClBaseEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClIvaEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClIvaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClIvaEmitida, "Decimal")
        Me.ClIvaEmitida.Text = "%IVA"
        Me.ClIvaEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCuotaEmitida
        '
        Me.LstEmitidas.SetHeaderToolTip(Me.ClCuotaEmitida, "")
        Me.LstEmitidas.SetSortDataType(Me.ClCuotaEmitida, "Decimal")
        Me.ClCuotaEmitida.Text = "Cuota"
        Me.ClCuotaEmitida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LstRecibidas
        '
        Me.LstRecibidas.AllowRemove = False
        Me.LstRecibidas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClRecibida, Me.ClFraRecibida, Me.ClFechaRecibida, Me.ClFechaValor, Me.ClFechaContable, Me.ClTipoTercero, Me.ClProveedor, Me.ClNombreProveedor, Me.ClRegimenRecibida, Me.ClTipoRecibida, Me.ClBaseRecibida, Me.ClIVARecibida, Me.ClCuotaRecibida, Me.ClNoDeducible})
        Me.LstRecibidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstRecibidas.FullRowSelect = True
        Me.LstRecibidas.HideSelection = False
        Me.LstRecibidas.Location = New System.Drawing.Point(3, 289)
        Me.LstRecibidas.MultiSelect = False
        Me.LstRecibidas.Name = "LstRecibidas"
        Me.LstRecibidas.Size = New System.Drawing.Size(1477, 241)
        Me.LstRecibidas.TabIndex = 2
        Me.LstRecibidas.UseCompatibleStateImageBehavior = False
        Me.LstRecibidas.View = System.Windows.Forms.View.Details
        Me.LstRecibidas.VirtualMode = True
        '
        'ClRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClRecibida, "String")
        Me.ClRecibida.Text = "Nº Recepción"
        '
        'ClFraRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFraRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFraRecibida, "String")
        Me.ClFraRecibida.Text = "Nº Factura"
        '
        'ClFechaRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaRecibida, "DateTime")
        Me.ClFechaRecibida.Text = "Fecha Factura"
        '
        'ClFechaValor
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaValor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaValor, "DateTime")
        Me.ClFechaValor.Text = "Fecha Valor"
        '
        'ClFechaContable
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClFechaContable, "")
        Me.LstRecibidas.SetSortDataType(Me.ClFechaContable, "DateTime")
        Me.ClFechaContable.Text = "Fecha Contable"
        '
        'ClTipoTercero
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTipoTercero, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTipoTercero, "String")
        Me.ClTipoTercero.Text = "Tipo Tercero"
        '
        'ClProveedor
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClProveedor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClProveedor, "String")
        Me.ClProveedor.Text = "Codigo"
        '
        'ClNombreProveedor
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClNombreProveedor, "")
        Me.LstRecibidas.SetSortDataType(Me.ClNombreProveedor, "String")
        Me.ClNombreProveedor.Text = "Nombre Fiscal"
        '
        'ClRegimenRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClRegimenRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClRegimenRecibida, "String")
        Me.ClRegimenRecibida.Text = "Régimen IVA"
        '
        'ClTipoRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClTipoRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClTipoRecibida, "String")
        Me.ClTipoRecibida.Text = "Tipo Factura"
        '
        'ClBaseRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClBaseRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClBaseRecibida, "Decimal")
        Me.ClBaseRecibida.Text = "Base Imponible"
        Me.ClBaseRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClIVARecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClIVARecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClIVARecibida, "Decimal")
        Me.ClIVARecibida.Text = "%IVA"
        Me.ClIVARecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCuotaRecibida
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClCuotaRecibida, "")
        Me.LstRecibidas.SetSortDataType(Me.ClCuotaRecibida, "Decimal")
        Me.ClCuotaRecibida.Text = "Cuota"
        Me.ClCuotaRecibida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClNoDeducible
        '
        Me.LstRecibidas.SetHeaderToolTip(Me.ClNoDeducible, "")
        Me.LstRecibidas.SetSortDataType(Me.ClNoDeducible, "Decimal")
        Me.ClNoDeducible.Text = "No Deducible"
        Me.ClNoDeducible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbTipoDeclaracion
        '
        Me.CmbTipoDeclaracion.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoDeclaracion.ContentType = Pribeza.WinForms.DbContentType.Decimal
        Me.CmbTipoDeclaracion.DataBaseField = "TipoDeclaracion"
        Me.CmbTipoDeclaracion.DataBaseValue = -1
        Me.CmbTipoDeclaracion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoDeclaracion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoDeclaracion.EnableClear = True
        Me.CmbTipoDeclaracion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoDeclaracion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoDeclaracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoDeclaracion.Items.AddRange(New Object() {"C - Solicitud de compensación", "D - Devolución", "I - Ingreso", "G - Cuenta corriente tributaria-ingreso", "N - Sin actividad / Resultado cero", "V - Cuenta corriente tributaria - Devolución", "U - Domiciliación del ingreso en CCC"})
        Me.CmbTipoDeclaracion.Location = New System.Drawing.Point(526, 60)
        Me.CmbTipoDeclaracion.Name = "CmbTipoDeclaracion"
        Me.CmbTipoDeclaracion.RelatedForm = Nothing
        Me.CmbTipoDeclaracion.Size = New System.Drawing.Size(273, 21)
        Me.CmbTipoDeclaracion.TabIndex = 10
        '
        'LblTipoDeclaracion
        '
        Me.LblTipoDeclaracion.AutoSize = True
        Me.LblTipoDeclaracion.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoDeclaracion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoDeclaracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoDeclaracion.Location = New System.Drawing.Point(523, 44)
        Me.LblTipoDeclaracion.Name = "LblTipoDeclaracion"
        Me.LblTipoDeclaracion.Size = New System.Drawing.Size(158, 13)
        Me.LblTipoDeclaracion.TabIndex = 9
        Me.LblTipoDeclaracion.Text = "Tipo de declaración (Resultado)"
        Me.LblTipoDeclaracion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmMod303
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1519, 656)
        Me.Controls.Add(Me.CmbTipoDeclaracion)
        Me.Controls.Add(Me.LblTipoDeclaracion)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.DatePicker1)
        Me.Controls.Add(Me.LblModelo303)
        Me.Controls.Add(Me.CmbPeriodo)
        Me.Controls.Add(Me.TxtEjercicio)
        Me.Controls.Add(Me.LblEjercicio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblCodigo)
        Me.Controls.Add(Me.TxtCodigo)
        Me.Controls.Add(Me.LblPeriodo)
        Me.DB = Me.TModelo303
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.TxtCodigo
        Me.Name = "FrmMod303"
        Me.Text = "Modelo 303 (IVA)"
        Me.Controls.SetChildIndex(Me.LblPeriodo, 0)
        Me.Controls.SetChildIndex(Me.TxtCodigo, 0)
        Me.Controls.SetChildIndex(Me.LblCodigo, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.LblEjercicio, 0)
        Me.Controls.SetChildIndex(Me.TxtEjercicio, 0)
        Me.Controls.SetChildIndex(Me.CmbPeriodo, 0)
        Me.Controls.SetChildIndex(Me.LblModelo303, 0)
        Me.Controls.SetChildIndex(Me.DatePicker1, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        Me.Controls.SetChildIndex(Me.LblTipoDeclaracion, 0)
        Me.Controls.SetChildIndex(Me.CmbTipoDeclaracion, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpDevengado.ResumeLayout(False)
        Me.TlpDevengado.PerformLayout()
        Me.TlpDeducible.ResumeLayout(False)
        Me.TlpDeducible.PerformLayout()
        Me.MainLayout.ResumeLayout(False)
        Me.TlpResultado.ResumeLayout(False)
        Me.TlpResultado.PerformLayout()
        Me.TlpAdicional.ResumeLayout(False)
        Me.TlpAdicional.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpLiquidacion.ResumeLayout(False)
        Me.TbpFacturas.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
