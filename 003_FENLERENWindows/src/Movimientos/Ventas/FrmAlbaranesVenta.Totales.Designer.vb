Namespace Movimientos.Ventas
Partial Public Class FrmAlbaranesVenta
	Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlbaranesVenta))
        Me.TxtImpGasFinan.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpGasFinan.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpGasFinan.Name = "TxtImpGasFinan"
        Me.TxtImpGasFinan.ReadOnly = True
        Me.TxtImpGasFinan.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Size = New System.Drawing.Size(84, 20)
        Me.TxtImpGasFinan.TabIndex = 15
        Me.TxtImpGasFinan.TabStop = False
        Me.TxtImpGasFinan.Text = "0,00"
        Me.TxtImpGasFinan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpGasFinan, "Importe de los Gastos Finacieros aplicados al Importe Bruto menos los Descuentos.")
        Me.TxtImpGasFinan.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpGasFinan
        '
        Me.LblImpGasFinan.AutoSize = True
        Me.LblImpGasFinan.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpGasFinan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpGasFinan.ForeColor = System.Drawing.Color.Navy
        Me.LblImpGasFinan.Location = New System.Drawing.Point(648, 3)
        Me.LblImpGasFinan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpGasFinan.Name = "LblImpGasFinan"
        Me.LblImpGasFinan.Size = New System.Drawing.Size(84, 18)
        Me.LblImpGasFinan.TabIndex = 14
        Me.LblImpGasFinan.Text = "Gastos Finan."
        Me.LblImpGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpuestosEspeciales
        '
        Me.TxtImpuestosEspeciales.BackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpuestosEspeciales.DataBaseField = "ImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtImpuestosEspeciales.Decimals = CType(2,Byte)
        Me.TxtImpuestosEspeciales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpuestosEspeciales.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtImpuestosEspeciales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpuestosEspeciales.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtImpuestosEspeciales.Location = New System.Drawing.Point(480, 21)
        Me.TxtImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestosEspeciales.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestosEspeciales.Name = "TxtImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.ReadOnly = True
        Me.TxtImpuestosEspeciales.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Size = New System.Drawing.Size(84, 20)
        Me.TxtImpuestosEspeciales.TabIndex = 11
        Me.TxtImpuestosEspeciales.TabStop = False
        Me.TxtImpuestosEspeciales.Text = "0,00"
        Me.TxtImpuestosEspeciales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImpuestosEspeciales.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpuestosEspeciales
        '
        Me.LblImpuestosEspeciales.AutoSize = True
        Me.LblImpuestosEspeciales.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpuestosEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpuestosEspeciales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpuestosEspeciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpuestosEspeciales.ForeColor = System.Drawing.Color.Navy
        Me.LblImpuestosEspeciales.Location = New System.Drawing.Point(480, 3)
        Me.LblImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestosEspeciales.Name = "LblImpuestosEspeciales"
        Me.LblImpuestosEspeciales.Size = New System.Drawing.Size(84, 18)
        Me.LblImpuestosEspeciales.TabIndex = 10
        Me.LblImpuestosEspeciales.Text = "Impuestos especiales"
        Me.LblImpuestosEspeciales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblImporteNeto
        '
        Me.LblImporteNeto.AutoSize = True
        Me.LblImporteNeto.BackColor = System.Drawing.Color.LightBlue
        Me.LblImporteNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImporteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImporteNeto.ForeColor = System.Drawing.Color.Navy
        Me.LblImporteNeto.Location = New System.Drawing.Point(732, 3)
        Me.LblImporteNeto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteNeto.Name = "LblImporteNeto"
        Me.LblImporteNeto.Size = New System.Drawing.Size(115, 18)
        Me.LblImporteNeto.TabIndex = 16
        Me.LblImporteNeto.Text = "Base Imponible"
        Me.LblImporteNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtimporteNeto
        '
        Me.TxtimporteNeto.BackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtimporteNeto.DataBaseField = "Neto"
        Me.TxtimporteNeto.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtimporteNeto.Decimals = CType(2,Byte)
        Me.TxtimporteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtimporteNeto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtimporteNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtimporteNeto.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtimporteNeto.Location = New System.Drawing.Point(732, 21)
        Me.TxtimporteNeto.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtimporteNeto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtimporteNeto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtimporteNeto.Name = "TxtimporteNeto"
        Me.TxtimporteNeto.ReadOnly = True
        Me.TxtimporteNeto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Size = New System.Drawing.Size(115, 20)
        Me.TxtimporteNeto.TabIndex = 17
        Me.TxtimporteNeto.TabStop = False
        Me.TxtimporteNeto.Text = "0,00"
        Me.TxtimporteNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtimporteNeto, "Total Neto del Albaran."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incluye los descuentos en li"& _ 
                "nea."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incluye los descuentos generales y gastos financieros."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incluye l"& _ 
                "os portes."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"No incluye los impuestos."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10))
        Me.TxtimporteNeto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImpuestos
        '
        Me.TxtImpuestos.BackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpuestos.DataBaseField = "Impuestos"
        Me.TxtImpuestos.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtImpuestos.Decimals = CType(2,Byte)
        Me.TxtImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpuestos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtImpuestos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpuestos.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtImpuestos.Location = New System.Drawing.Point(847, 21)
        Me.TxtImpuestos.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestos.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestos.Name = "TxtImpuestos"
        Me.TxtImpuestos.ReadOnly = True
        Me.TxtImpuestos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Size = New System.Drawing.Size(94, 20)
        Me.TxtImpuestos.TabIndex = 19
        Me.TxtImpuestos.TabStop = False
        Me.TxtImpuestos.Text = "0,00"
        Me.TxtImpuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpuestos, "Importe del IVA Calculado sobre el Importe Neto")
        Me.TxtImpuestos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpuestos
        '
        Me.LblImpuestos.AutoSize = True
        Me.LblImpuestos.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpuestos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpuestos.ForeColor = System.Drawing.Color.Navy
        Me.LblImpuestos.Location = New System.Drawing.Point(847, 3)
        Me.LblImpuestos.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestos.Name = "LblImpuestos"
        Me.LblImpuestos.Size = New System.Drawing.Size(94, 18)
        Me.LblImpuestos.TabIndex = 18
        Me.LblImpuestos.Text = "Importe IVA"
        Me.LblImpuestos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImporteIRPF
        '
        Me.TxtImporteIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImporteIRPF.DataBaseField = "TotalIRPF"
        Me.TxtImporteIRPF.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtImporteIRPF.Decimals = CType(2,Byte)
        Me.TxtImporteIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtImporteIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteIRPF.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtImporteIRPF.Location = New System.Drawing.Point(941, 21)
        Me.TxtImporteIRPF.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImporteIRPF.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteIRPF.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImporteIRPF.Name = "TxtImporteIRPF"
        Me.TxtImporteIRPF.ReadOnly = True
        Me.TxtImporteIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Size = New System.Drawing.Size(84, 20)
        Me.TxtImporteIRPF.TabIndex = 21
        Me.TxtImporteIRPF.TabStop = False
        Me.TxtImporteIRPF.Text = "0,00"
        Me.TxtImporteIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImporteIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImporteIRPF
        '
        Me.LblImporteIRPF.AutoSize = True
        Me.LblImporteIRPF.BackColor = System.Drawing.Color.LightBlue
        Me.LblImporteIRPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImporteIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImporteIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImporteIRPF.ForeColor = System.Drawing.Color.Navy
        Me.LblImporteIRPF.Location = New System.Drawing.Point(941, 3)
        Me.LblImporteIRPF.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteIRPF.Name = "LblImporteIRPF"
        Me.LblImporteIRPF.Size = New System.Drawing.Size(84, 18)
        Me.LblImporteIRPF.TabIndex = 20
        Me.LblImporteIRPF.Text = "Importe IRPF"
        Me.LblImporteIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpRappel
        '
        Me.TxtImpRappel.BackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpRappel.DataBaseField = "TotalRappel"
        Me.TxtImpRappel.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtImpRappel.Decimals = CType(2,Byte)
        Me.TxtImpRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpRappel.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtImpRappel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpRappel.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtImpRappel.Location = New System.Drawing.Point(396, 21)
        Me.TxtImpRappel.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpRappel.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpRappel.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpRappel.Name = "TxtImpRappel"
        Me.TxtImpRappel.ReadOnly = True
        Me.TxtImpRappel.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Size = New System.Drawing.Size(84, 20)
        Me.TxtImpRappel.TabIndex = 9
        Me.TxtImpRappel.TabStop = False
        Me.TxtImpRappel.Text = "0,00"
        Me.TxtImpRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImpRappel.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpRappel
        '
        Me.LblImpRappel.AutoSize = True
        Me.LblImpRappel.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpRappel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpRappel.ForeColor = System.Drawing.Color.Navy
        Me.LblImpRappel.Location = New System.Drawing.Point(396, 3)
        Me.LblImpRappel.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpRappel.Name = "LblImpRappel"
        Me.LblImpRappel.Size = New System.Drawing.Size(84, 18)
        Me.LblImpRappel.TabIndex = 8
        Me.LblImpRappel.Text = "Rappel"
        Me.LblImpRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtLiquido)
        Me.Panel1.Controls.Add(Me.CmdCentimo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(1025, 21)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel1.Size = New System.Drawing.Size(139, 24)
        Me.Panel1.TabIndex = 23
        '
        'TxtLiquido
        '
        Me.TxtLiquido.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLiquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLiquido.DataBaseField = "Liquido"
        Me.TxtLiquido.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}),Object)
        Me.TxtLiquido.Decimals = CType(2,Byte)
        Me.TxtLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLiquido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtLiquido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLiquido.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TxtLiquido.Location = New System.Drawing.Point(0, 0)
        Me.TxtLiquido.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtLiquido.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtLiquido.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtLiquido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtLiquido.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtLiquido.Name = "TxtLiquido"
        Me.TxtLiquido.ReadOnly = True
        Me.TxtLiquido.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        Me.TxtLiquido.Size = New System.Drawing.Size(113, 20)
        Me.TxtLiquido.TabIndex = 0
        Me.TxtLiquido.TabStop = False
        Me.TxtLiquido.Text = "0,00"
        Me.TxtLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLiquido.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtLiquido, "Importe Líquido de la Venta (TOTAL)."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incluye los Descuentos General y de Pronto Pago."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incluye los Gastos Fina"& _ 
                "ncieros y los Portes."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Incluye los Impuestos.")
        Me.TxtLiquido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'CmdCentimo
        '
        Me.CmdCentimo.DataBaseField = "Centimo"
        Me.CmdCentimo.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 0}),Object)
        Me.CmdCentimo.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdCentimo.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.CmdCentimo.Location = New System.Drawing.Point(113, 0)
        Me.CmdCentimo.MaxValue = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.CmdCentimo.MinValue = New Decimal(New Integer() {2, 0, 0, -2147352576})
        Me.CmdCentimo.Name = "CmdCentimo"
        Me.CmdCentimo.Size = New System.Drawing.Size(26, 21)
        Me.CmdCentimo.TabIndex = 1
        Me.CmdCentimo.TabStop = False
        Me.CmdCentimo.Text = "UpDown1"
        Me.CmdCentimo.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'ChkIvaIncluido
        '
        Me.ChkIvaIncluido.AutoSize = True
        Me.ChkIvaIncluido.DataBaseField = "IvaIncluido"
        Me.ChkIvaIncluido.DataBaseValue = CType(false,Object)
        Me.ChkIvaIncluido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkIvaIncluido.Location = New System.Drawing.Point(3, 24)
        Me.ChkIvaIncluido.Name = "ChkIvaIncluido"
        Me.ChkIvaIncluido.Size = New System.Drawing.Size(107, 18)
        Me.ChkIvaIncluido.TabIndex = 1
        Me.ChkIvaIncluido.TabStop = False
        Me.ChkIvaIncluido.Text = "&PVP IVA Incluido"
        Me.MainToolTip.SetToolTip(Me.ChkIvaIncluido, resources.GetString("ChkIvaIncluido.ToolTip"))
        '
        'ChkNoFacturable
        '
        Me.ChkNoFacturable.AutoSize = True
        Me.ChkNoFacturable.DataBaseField = "NoFacturable"
        Me.ChkNoFacturable.DataBaseValue = CType(false,Object)
        Me.ChkNoFacturable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkNoFacturable.Location = New System.Drawing.Point(3, 3)
        Me.ChkNoFacturable.Name = "ChkNoFacturable"
        Me.ChkNoFacturable.Size = New System.Drawing.Size(107, 15)
        Me.ChkNoFacturable.TabIndex = 0
        Me.ChkNoFacturable.TabStop = False
        Me.ChkNoFacturable.Text = "No &Facturable"
        Me.MainToolTip.SetToolTip(Me.ChkNoFacturable, "Si se marca esta casilla la aplicación impedirá la facturación de este albarán po"& _ 
                "r error")
        '
        'TxtApCodFPag
        '
        Me.TxtApCodFPag.BackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.DataBaseField = Nothing
        Me.TxtApCodFPag.DataBaseValue = CType("",Object)
        Me.TxtApCodFPag.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApCodFPag.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TxtApCodFPag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApCodFPag.Location = New System.Drawing.Point(113, 19)
        Me.TxtApCodFPag.Name = "TxtApCodFPag"
        Me.TxtApCodFPag.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.RelatedForm = Nothing
        Me.TxtApCodFPag.RelatedTable = Nothing
        Me.TxtApCodFPag.Size = New System.Drawing.Size(68, 20)
        Me.TxtApCodFPag.TabIndex = 12
        '
        'TctCodPrv
        '
        Me.TctCodPrv.BackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.DataBaseField = "CodPrv"
        Me.TctCodPrv.DataBaseValue = CType("",Object)
        Me.TctCodPrv.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TctCodPrv.FocusedBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TctCodPrv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TctCodPrv.Location = New System.Drawing.Point(291, 24)
        Me.TctCodPrv.Name = "TctCodPrv"
        Me.TctCodPrv.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.RelatedForm = Nothing
        Me.TctCodPrv.RelatedTable = Nothing
        Me.TctCodPrv.Size = New System.Drawing.Size(74, 20)
        Me.TctCodPrv.TabIndex = 7
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpAlbVenta)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1190, 574)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpAlbVenta
        '
        Me.TbpAlbVenta.AutoScroll = True
        Me.TbpAlbVenta.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
        Me.TbpAlbVenta.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAlbVenta.Controls.Add(Me.MainLayout)
        Me.TbpAlbVenta.Location = New System.Drawing.Point(4, 22)
        Me.TbpAlbVenta.Name = "TbpAlbVenta"
        Me.TbpAlbVenta.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAlbVenta.Size = New System.Drawing.Size(1182, 548)
        Me.TbpAlbVenta.TabIndex = 0
        Me.TbpAlbVenta.Text = "Albarán de Venta"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(1182, 517)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "AlbVenta"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(1176, 511)
        Me.DcDocumentos.TabIndex = 0
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6,Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30,Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        '
        'ToolSeparator1
        '
        Me.ToolSeparator1.Name = "ToolSeparator1"
        Me.ToolSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdPrintPreview
        '
        Me.CmdPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPreview.Image = My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = My.Resources.Resources.mail_send
        Me.CmdSendMail.Name = "CmdSendMail"
        Me.CmdSendMail.Size = New System.Drawing.Size(40, 28)
        Me.CmdSendMail.Text = "Enviar por correo"
        Me.CmdSendMail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Name = "ToolSeparator2"
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsClonaAlbaran
        '
        Me.TsClonaAlbaran.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsClonaAlbaran.Image = My.Resources.Resources.copy
        Me.TsClonaAlbaran.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClonaAlbaran.Name = "TsClonaAlbaran"
        Me.TsClonaAlbaran.Size = New System.Drawing.Size(28, 28)
        Me.TsClonaAlbaran.Text = "Duplicar Albarán"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.CmdPrintMany, Me.tsbPrintLabel, Me.CmdPrintEtiquetas, Me.ToolSeparator2, Me.TsClonaAlbaran, Me.TsFacturar, Me.ToolStripSeparator1, Me.CmdCobrar, Me.CmdBorrarPago, Me.CmdPrintPayReceipt, Me.CmdOpenCashDrawer, Me.ToolStripSeparator2, Me.CmdVincular, Me.CmdDesvincular, Me.ToolStripSeparator3, Me.TsVerPedido, Me.TsbExtracto, Me.TsbFirma})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1190, 31)
        Me.SecondaryStrip.TabIndex = 8
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = false
        '
        'CmdPrintMany
        '
        Me.CmdPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintMany.Image = My.Resources.Resources.PrintMultiDocs
        Me.CmdPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintMany.Name = "CmdPrintMany"
        Me.CmdPrintMany.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintMany.Text = "Diálogo de impresión de múltiples documentos"
        '
        'tsbPrintLabel
        '
        Me.tsbPrintLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrintLabel.Image = My.Resources.Resources.Labels
        Me.tsbPrintLabel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintLabel.Name = "tsbPrintLabel"
        Me.tsbPrintLabel.Size = New System.Drawing.Size(28, 28)
        Me.tsbPrintLabel.Text = "Imprimir Etiquetas de Envío"
        '
        'CmdPrintEtiquetas
        '
        Me.CmdPrintEtiquetas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintEtiquetas.Image = My.Resources.Resources.Etiquetas
        Me.CmdPrintEtiquetas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintEtiquetas.Name = "CmdPrintEtiquetas"
        Me.CmdPrintEtiquetas.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintEtiquetas.Text = "Diálogo de impresión de etiquetas de artículos"
        Me.CmdPrintEtiquetas.ToolTipText = "Diálogo de impresión de etiquetas de artículos (F10)"
        '
        'TsFacturar
        '
        Me.TsFacturar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsFacturar.Image = My.Resources.Resources.Tareas
        Me.TsFacturar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsFacturar.Name = "TsFacturar"
        Me.TsFacturar.Size = New System.Drawing.Size(28, 28)
        Me.TsFacturar.Text = "Facturar Albarán"
        Me.TsFacturar.ToolTipText = "Realiza una factura a partir del albarán seleccionado (CRTL+F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'CmdCobrar
        '
        Me.CmdCobrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdCobrar.Image = My.Resources.Resources.NuevoPago
        Me.CmdCobrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdCobrar.Name = "CmdCobrar"
        Me.CmdCobrar.Size = New System.Drawing.Size(28, 28)
        Me.CmdCobrar.Text = "Nuevo Cobro"
        Me.CmdCobrar.ToolTipText = "Realizar un cobro sobre el albarán"
        '
        'CmdBorrarPago
        '
        Me.CmdBorrarPago.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdBorrarPago.Enabled = false
        Me.CmdBorrarPago.Image = My.Resources.Resources.DeletePago
        Me.CmdBorrarPago.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdBorrarPago.Name = "CmdBorrarPago"
        Me.CmdBorrarPago.Size = New System.Drawing.Size(28, 28)
        Me.CmdBorrarPago.Text = "Borrar Cobro Seleccionado"
        Me.CmdBorrarPago.ToolTipText = "Borra el cobro de albarán seleccionado en la lista"
        '
        'CmdPrintPayReceipt
        '
        Me.CmdPrintPayReceipt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrintPayReceipt.Enabled = false
        Me.CmdPrintPayReceipt.Image = My.Resources.Resources.PrintReceipt
        Me.CmdPrintPayReceipt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPayReceipt.Name = "CmdPrintPayReceipt"
        Me.CmdPrintPayReceipt.Size = New System.Drawing.Size(28, 28)
        Me.CmdPrintPayReceipt.Text = "Imprimir recibí de pago"
        Me.CmdPrintPayReceipt.ToolTipText = "Imprime el recibí para el cobro seleccionado en la lista"
        '
        'CmdOpenCashDrawer
        '
        Me.CmdOpenCashDrawer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdOpenCashDrawer.Image = My.Resources.Resources.Cajon
        Me.CmdOpenCashDrawer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdOpenCashDrawer.Name = "CmdOpenCashDrawer"
        Me.CmdOpenCashDrawer.Size = New System.Drawing.Size(28, 28)
        Me.CmdOpenCashDrawer.Text = "Abrir cajón portamonedas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'CmdVincular
        '
        Me.CmdVincular.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdVincular.Image = My.Resources.Resources.Vincular
        Me.CmdVincular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdVincular.Name = "CmdVincular"
        Me.CmdVincular.Size = New System.Drawing.Size(28, 28)
        Me.CmdVincular.Text = "Vincular Factura"
        Me.CmdVincular.ToolTipText = "Muestra un diálogo de selección de facturas vinculadas,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"para vincular"& _ 
                " este albarán con una factura de vinculación."
        '
        'CmdDesvincular
        '
        Me.CmdDesvincular.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdDesvincular.Image = My.Resources.Resources.Desvincular
        Me.CmdDesvincular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdDesvincular.Name = "CmdDesvincular"
        Me.CmdDesvincular.Size = New System.Drawing.Size(28, 28)
        Me.CmdDesvincular.Text = "Desvincular Factura"
        Me.CmdDesvincular.ToolTipText = "Elimina la relación de este albarán de venta con su factura vinculada."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsVerPedido
        '
        Me.TsVerPedido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsVerPedido.Image = My.Resources.Resources.FullView
        Me.TsVerPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerPedido.Name = "TsVerPedido"
        Me.TsVerPedido.Size = New System.Drawing.Size(28, 28)
        Me.TsVerPedido.Text = "Ver pedido de cliente"
        Me.TsVerPedido.ToolTipText = "Muestra el pedido de cliente origen de la linea seleccionada en el Grid."
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extracto"
        '
        'TsbFirma
        '
        Me.TsbFirma.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbFirma.Image = CType(resources.GetObject("TsbFirma.Image"),System.Drawing.Image)
        Me.TsbFirma.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbFirma.Name = "TsbFirma"
        Me.TsbFirma.Size = New System.Drawing.Size(28, 28)
        Me.TsbFirma.Text = "Firmar documento"
        '
        'TAlbaranesVenta
        '
        Me.TAlbaranesVenta.ClTelefonos = ""
        Me.TAlbaranesVenta.EnsureUpdate = true
        Me.TAlbaranesVenta.MaxIdLenght = CType(10,Byte)
        Me.TAlbaranesVenta.Presupuesto = ""
        Me.TAlbaranesVenta.QuickMaxRegisters = CType(30,Short)
        Me.TAlbaranesVenta.TableName = "AlbaranesVenta"
        Me.TAlbaranesVenta.Tarifa = ""
        '
        'TEntregas
        '
        Me.TEntregas.MaxIdLenght = CType(10,Byte)
        Me.TEntregas.QuickMaxRegisters = CType(30,Short)
        Me.TEntregas.TableName = "Entregas"
        '
        'TFacturas
        '
        Me.TFacturas.ClTelefonos = ""
        Me.TFacturas.MaxIdLenght = CType(10,Byte)
        Me.TFacturas.QuickMaxRegisters = CType(30,Short)
        Me.TFacturas.SearchKey = "FraVinculada"
        Me.TFacturas.TableName = "FacturasVenta"
        '
        'FrmAlbaranesVenta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.ClientSize = New System.Drawing.Size(1190, 605)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TAlbaranesVenta
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmAlbaranesVenta"
        Me.Text = "Albarán de Venta"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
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
        Me.MoreDataTabControl.ResumeLayout(false)
        Me.TbpDatosGenerales.ResumeLayout(false)
        Me.Row10.ResumeLayout(false)
        Me.Row11.ResumeLayout(false)
        Me.Row11.PerformLayout
        Me.Row12.ResumeLayout(false)
        Me.Row12.PerformLayout
        Me.Row13.ResumeLayout(false)
        Me.Row13.PerformLayout
        Me.Row14.ResumeLayout(false)
        Me.Row14.PerformLayout
        Me.TbpDatosCliente.ResumeLayout(false)
        Me.Row20.ResumeLayout(false)
        Me.Row21.ResumeLayout(false)
        Me.Row21.PerformLayout
        Me.Row22.ResumeLayout(false)
        Me.Row22.PerformLayout
        Me.Row23.ResumeLayout(false)
        Me.Row23.PerformLayout
        Me.Row24.ResumeLayout(false)
        Me.Row24.PerformLayout
        Me.TbpTransporte.ResumeLayout(false)
        Me.Row50.ResumeLayout(false)
        Me.Row53.ResumeLayout(false)
        Me.Row53.PerformLayout
        Me.Row51.ResumeLayout(false)
        Me.Row51.PerformLayout
        Me.Row52.ResumeLayout(false)
        Me.Row52.PerformLayout
        Me.Row54.ResumeLayout(false)
        Me.Row54.PerformLayout
        Me.TbpObservaciones.ResumeLayout(false)
        Me.Row30.ResumeLayout(false)
        Me.Row30.PerformLayout
        Me.TbpCosteRiego.ResumeLayout(false)
        Me.Row40.ResumeLayout(false)
        Me.Row44.ResumeLayout(false)
        Me.Row44.PerformLayout
        Me.Row41.ResumeLayout(false)
        Me.Row41.PerformLayout
        Me.Row42.ResumeLayout(false)
        Me.Row42.PerformLayout
        Me.Row43.ResumeLayout(false)
        Me.Row43.PerformLayout
        Me.TbpAnticipos.ResumeLayout(false)
        CType(Me.DgvArticulos,System.ComponentModel.ISupportInitialize).EndInit
        Me.LayoutTotales.ResumeLayout(false)
        Me.LayoutTotales.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.MainTabControl.ResumeLayout(false)
        Me.TbpAlbVenta.ResumeLayout(false)
        Me.TbpDocumentacion.ResumeLayout(false)
        CType(Me.DcDocumentos,System.ComponentModel.ISupportInitialize).EndInit
        Me.SecondaryStrip.ResumeLayout(false)
        Me.SecondaryStrip.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
End Namespace
