Imports System.ComponentModel
Imports FENLEREN.Windows.Components

Namespace Movimientos.Compras
Partial Public Class FrmAlbaranesCompra
    Inherits BaseWindow

    <DebuggerStepThrough>
    Private Sub InitializeComponentPart6()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(FrmAlbaranesCompra))
        Me.LblImpGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpGasFinan.ForeColor = System.Drawing.Color.Navy
        Me.LblImpGasFinan.Location = New System.Drawing.Point(562, 3)
        Me.LblImpGasFinan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpGasFinan.Name = "LblImpGasFinan"
        Me.LblImpGasFinan.Size = New System.Drawing.Size(88, 18)
        Me.LblImpGasFinan.TabIndex = 12
        Me.LblImpGasFinan.Text = "Gastos Finan."
        Me.LblImpGasFinan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpuestosEspeciales
        '
        Me.TxtImpuestosEspeciales.BackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpuestosEspeciales.DataBaseField = "ImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpuestosEspeciales.Decimals = CType(2, Byte)
        Me.TxtImpuestosEspeciales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpuestosEspeciales.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpuestosEspeciales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpuestosEspeciales.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpuestosEspeciales.Location = New System.Drawing.Point(386, 21)
        Me.TxtImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestosEspeciales.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestosEspeciales.Name = "TxtImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.ReadOnly = True
        Me.TxtImpuestosEspeciales.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Size = New System.Drawing.Size(88, 20)
        Me.TxtImpuestosEspeciales.TabIndex = 9
        Me.TxtImpuestosEspeciales.TabStop = False
        Me.TxtImpuestosEspeciales.Text = "0,00"
        Me.TxtImpuestosEspeciales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpuestosEspeciales, "Importe correspondiente a los impuestos especiales")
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
        Me.LblImpuestosEspeciales.Location = New System.Drawing.Point(386, 3)
        Me.LblImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestosEspeciales.Name = "LblImpuestosEspeciales"
        Me.LblImpuestosEspeciales.Size = New System.Drawing.Size(88, 18)
        Me.LblImpuestosEspeciales.TabIndex = 8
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
        Me.LblImporteNeto.Location = New System.Drawing.Point(650, 3)
        Me.LblImporteNeto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteNeto.Name = "LblImporteNeto"
        Me.LblImporteNeto.Size = New System.Drawing.Size(122, 18)
        Me.LblImporteNeto.TabIndex = 14
        Me.LblImporteNeto.Text = "Base Imponible"
        Me.LblImporteNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtimporteNeto
        '
        Me.TxtimporteNeto.BackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtimporteNeto.DataBaseField = "Neto"
        Me.TxtimporteNeto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtimporteNeto.Decimals = CType(2, Byte)
        Me.TxtimporteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtimporteNeto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtimporteNeto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtimporteNeto.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtimporteNeto.Location = New System.Drawing.Point(650, 21)
        Me.TxtimporteNeto.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtimporteNeto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtimporteNeto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtimporteNeto.Name = "TxtimporteNeto"
        Me.TxtimporteNeto.ReadOnly = True
        Me.TxtimporteNeto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Size = New System.Drawing.Size(122, 20)
        Me.TxtimporteNeto.TabIndex = 15
        Me.TxtimporteNeto.TabStop = False
        Me.TxtimporteNeto.Text = "0,00"
        Me.TxtimporteNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtimporteNeto, "Total neto del albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos en linea." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos general" &
        "es y gastos financieros." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No incluye los impuestos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.TxtimporteNeto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtImpuestos
        '
        Me.TxtImpuestos.BackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpuestos.DataBaseField = "Impuestos"
        Me.TxtImpuestos.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpuestos.Decimals = CType(2, Byte)
        Me.TxtImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpuestos.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpuestos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpuestos.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpuestos.Location = New System.Drawing.Point(772, 21)
        Me.TxtImpuestos.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestos.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestos.Name = "TxtImpuestos"
        Me.TxtImpuestos.ReadOnly = True
        Me.TxtImpuestos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Size = New System.Drawing.Size(99, 20)
        Me.TxtImpuestos.TabIndex = 17
        Me.TxtImpuestos.TabStop = False
        Me.TxtImpuestos.Text = "0,00"
        Me.TxtImpuestos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpuestos, "Importe del IVA calculado sobre el importe neto")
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
        Me.LblImpuestos.Location = New System.Drawing.Point(772, 3)
        Me.LblImpuestos.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestos.Name = "LblImpuestos"
        Me.LblImpuestos.Size = New System.Drawing.Size(99, 18)
        Me.LblImpuestos.TabIndex = 16
        Me.LblImpuestos.Text = "Importe IVA"
        Me.LblImpuestos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImporteIRPF
        '
        Me.TxtImporteIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImporteIRPF.DataBaseField = "TotalIRPF"
        Me.TxtImporteIRPF.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporteIRPF.Decimals = CType(2, Byte)
        Me.TxtImporteIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImporteIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporteIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporteIRPF.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImporteIRPF.Location = New System.Drawing.Point(871, 21)
        Me.TxtImporteIRPF.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImporteIRPF.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteIRPF.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImporteIRPF.Name = "TxtImporteIRPF"
        Me.TxtImporteIRPF.ReadOnly = True
        Me.TxtImporteIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Size = New System.Drawing.Size(88, 20)
        Me.TxtImporteIRPF.TabIndex = 19
        Me.TxtImporteIRPF.TabStop = False
        Me.TxtImporteIRPF.Text = "0,00"
        Me.TxtImporteIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImporteIRPF, "Importe del porcentaje correspondiente de IRPF aplicado")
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
        Me.LblImporteIRPF.Location = New System.Drawing.Point(871, 3)
        Me.LblImporteIRPF.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteIRPF.Name = "LblImporteIRPF"
        Me.LblImporteIRPF.Size = New System.Drawing.Size(88, 18)
        Me.LblImporteIRPF.TabIndex = 18
        Me.LblImporteIRPF.Text = "Importe IRPF"
        Me.LblImporteIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpRappel
        '
        Me.TxtImpRappel.BackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpRappel.DataBaseField = "TotalRappel"
        Me.TxtImpRappel.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpRappel.Decimals = CType(2, Byte)
        Me.TxtImpRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpRappel.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpRappel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpRappel.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpRappel.Location = New System.Drawing.Point(298, 21)
        Me.TxtImpRappel.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpRappel.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpRappel.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpRappel.Name = "TxtImpRappel"
        Me.TxtImpRappel.ReadOnly = True
        Me.TxtImpRappel.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Size = New System.Drawing.Size(88, 20)
        Me.TxtImpRappel.TabIndex = 7
        Me.TxtImpRappel.TabStop = False
        Me.TxtImpRappel.Text = "0,00"
        Me.TxtImpRappel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpRappel, "Importe correspondiente al porcentaje de rappel")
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
        Me.LblImpRappel.Location = New System.Drawing.Point(298, 3)
        Me.LblImpRappel.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpRappel.Name = "LblImpRappel"
        Me.LblImpRappel.Size = New System.Drawing.Size(88, 18)
        Me.LblImpRappel.TabIndex = 6
        Me.LblImpRappel.Text = "Rappel"
        Me.LblImpRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtLiquido)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(959, 21)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel1.Size = New System.Drawing.Size(151, 24)
        Me.Panel1.TabIndex = 21
        '
        'TxtLiquido
        '
        Me.TxtLiquido.BackColor = System.Drawing.Color.Empty
        Me.TxtLiquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLiquido.DataBaseField = "Liquido"
        Me.TxtLiquido.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtLiquido.Decimals = CType(2, Byte)
        Me.TxtLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLiquido.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLiquido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLiquido.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtLiquido.Location = New System.Drawing.Point(0, 0)
        Me.TxtLiquido.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtLiquido.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtLiquido.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtLiquido.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtLiquido.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtLiquido.Name = "TxtLiquido"
        Me.TxtLiquido.ReadOnly = True
        Me.TxtLiquido.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtLiquido.Size = New System.Drawing.Size(151, 20)
        Me.TxtLiquido.TabIndex = 0
        Me.TxtLiquido.TabStop = False
        Me.TxtLiquido.Text = "0,00"
        Me.TxtLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtLiquido, "Importe líquido de la compra (TOTAL)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Descuentos General y de Pronto Pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Gastos Financieros y los" &
        " Portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Impuestos.")
        Me.TxtLiquido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtApCodFPag
        '
        Me.TxtApCodFPag.BackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.DataBaseField = Nothing
        Me.TxtApCodFPag.DataBaseValue = ""
        Me.TxtApCodFPag.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApCodFPag.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.TctCodPrv.DataBaseValue = ""
        Me.TctCodPrv.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TctCodPrv.FocusedBackColor = System.Drawing.Color.Empty
        Me.TctCodPrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.MainTabControl.Controls.Add(Me.TbpAlbaran)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1136, 534)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpAlbaran
        '
        Me.TbpAlbaran.AutoScroll = True
        Me.TbpAlbaran.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
        Me.TbpAlbaran.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAlbaran.Controls.Add(Me.MainLayout)
        Me.TbpAlbaran.Location = New System.Drawing.Point(4, 22)
        Me.TbpAlbaran.Name = "TbpAlbaran"
        Me.TbpAlbaran.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAlbaran.Size = New System.Drawing.Size(1128, 508)
        Me.TbpAlbaran.TabIndex = 0
        Me.TbpAlbaran.Text = "Albarán de Compra"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(1128, 477)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "AlbCompra"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(1122, 471)
        Me.DcDocumentos.TabIndex = 0
        '
        'TPoblaciones
        '
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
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
        Me.CmdPrintPreview.Image = CType(resources.GetObject("CmdPrintPreview.Image"), System.Drawing.Image)
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = CType(resources.GetObject("CmdPrint.Image"), System.Drawing.Image)
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = CType(resources.GetObject("CmdExportPDF.Image"), System.Drawing.Image)
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = CType(resources.GetObject("CmdSendMail.Image"), System.Drawing.Image)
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
        Me.TsClonaAlbaran.Image = CType(resources.GetObject("TsClonaAlbaran.Image"), System.Drawing.Image)
        Me.TsClonaAlbaran.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClonaAlbaran.Name = "TsClonaAlbaran"
        Me.TsClonaAlbaran.Size = New System.Drawing.Size(28, 28)
        Me.TsClonaAlbaran.Text = "Duplicar Albarán"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.TsPrintMany, Me.TsPrintLabels, Me.TsServicio, Me.ToolSeparator2, Me.TsClonaAlbaran, Me.ToolStripSeparator1, Me.TsVerPedido, Me.TsbExtracto, Me.TsConformar, Me.ToolStripSeparator2, Me.TsTools})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1136, 31)
        Me.SecondaryStrip.TabIndex = 8
        Me.SecondaryStrip.Text = "ToolStrip1"
        Me.SecondaryStrip.Visible = False
        '
        'TsPrintMany
        '
        Me.TsPrintMany.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintMany.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintMultiDocs
        Me.TsPrintMany.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintMany.Name = "TsPrintMany"
        Me.TsPrintMany.Size = New System.Drawing.Size(28, 28)
        Me.TsPrintMany.Text = "Diálogo de impresión de múltiples documentos"
        '
        'TsPrintLabels
        '
        Me.TsPrintLabels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPrintLabels.Image = Global.FENLEREN.Windows.My.Resources.Resources.Etiquetas
        Me.TsPrintLabels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPrintLabels.Name = "TsPrintLabels"
        Me.TsPrintLabels.Size = New System.Drawing.Size(28, 28)
        Me.TsPrintLabels.Text = "Imprimir etiquetas de artículos"
        Me.TsPrintLabels.ToolTipText = "Imprimir etiquetas de artículos (F10)"
        '
        'TsServicio
        '
        Me.TsServicio.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsServicio.Image = Global.FENLEREN.Windows.My.Resources.Resources.camion32
        Me.TsServicio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsServicio.Name = "TsServicio"
        Me.TsServicio.Size = New System.Drawing.Size(28, 28)
        Me.TsServicio.Text = "Informe de pedidos que se pueden servir con el actual albarán de compra"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsVerPedido
        '
        Me.TsVerPedido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsVerPedido.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView
        Me.TsVerPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVerPedido.Name = "TsVerPedido"
        Me.TsVerPedido.Size = New System.Drawing.Size(28, 28)
        Me.TsVerPedido.Text = "Ver pedido de proveedor"
        Me.TsVerPedido.ToolTipText = "Muestra el pedido de proveedor origen de la linea seleccionada en el Grid."
        '
        'TsbExtracto
        '
        Me.TsbExtracto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsbExtracto.Image = Global.FENLEREN.Windows.My.Resources.Resources.Extracto
        Me.TsbExtracto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsbExtracto.Name = "TsbExtracto"
        Me.TsbExtracto.Size = New System.Drawing.Size(28, 28)
        Me.TsbExtracto.Text = "Ver extracto"
        '
        'TsConformar
        '
        Me.TsConformar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsConformar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Contabilizar
        Me.TsConformar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsConformar.Name = "TsConformar"
        Me.TsConformar.Size = New System.Drawing.Size(28, 28)
        Me.TsConformar.Text = "Conformar albarán de compra"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsTools
        '
        Me.TsTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuConvierteEuros, Me.MnuCancelaEuros})
        Me.TsTools.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tools
        Me.TsTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsTools.Name = "TsTools"
        Me.TsTools.Size = New System.Drawing.Size(37, 28)
        Me.TsTools.Text = "ToolStripButton1"
        '
        'MnuConvierteEuros
        '
        Me.MnuConvierteEuros.Name = "MnuConvierteEuros"
        Me.MnuConvierteEuros.Size = New System.Drawing.Size(206, 22)
        Me.MnuConvierteEuros.Text = "Convertir a Euros"
        '
        'MnuCancelaEuros
        '
        Me.MnuCancelaEuros.Name = "MnuCancelaEuros"
        Me.MnuCancelaEuros.Size = New System.Drawing.Size(206, 22)
        Me.MnuCancelaEuros.Text = "Devolver a Divisa original"
        '
        'TAlbCompra
        '
        Me.TAlbCompra.EnsureUpdate = True
        Me.TAlbCompra.MaxIdLenght = CType(10, Byte)
        Me.TAlbCompra.QuickMaxRegisters = CType(30, Short)
        Me.TAlbCompra.TableName = "AlbaranesCompra"
        '
        'FrmAlbaranesCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1136, 565)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TAlbCompra
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmAlbaranesCompra"
        Me.Text = "Albaranes de Compra"
        Me.Controls.SetChildIndex(Me.SecondaryStrip, 0)
        Me.Controls.SetChildIndex(Me.MainTabControl, 0)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        Me.Row00.ResumeLayout(False)
        Me.Row01.ResumeLayout(False)
        Me.Row01.PerformLayout()
        Me.Row02.ResumeLayout(False)
        Me.Row02.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
        Me.Row05.ResumeLayout(False)
        Me.Row05.PerformLayout()
        Me.MoreDataTabControl.ResumeLayout(False)
        Me.TbpDatosGenerales.ResumeLayout(False)
        Me.Row10.ResumeLayout(False)
        Me.Row11.ResumeLayout(False)
        Me.Row11.PerformLayout()
        Me.Row12.ResumeLayout(False)
        Me.Row12.PerformLayout()
        Me.Row13.ResumeLayout(False)
        Me.Row13.PerformLayout()
        Me.Row14.ResumeLayout(False)
        Me.Row14.PerformLayout()
        Me.TbpDatosProveedor.ResumeLayout(False)
        Me.Row20.ResumeLayout(False)
        Me.Row21.ResumeLayout(False)
        Me.Row21.PerformLayout()
        Me.Row22.ResumeLayout(False)
        Me.Row22.PerformLayout()
        Me.Row23.ResumeLayout(False)
        Me.Row23.PerformLayout()
        Me.Row24.ResumeLayout(False)
        Me.Row24.PerformLayout()
        Me.TbpTransporte.ResumeLayout(False)
        Me.Row50.ResumeLayout(False)
        Me.Row53.ResumeLayout(False)
        Me.Row53.PerformLayout()
        Me.Row51.ResumeLayout(False)
        Me.Row51.PerformLayout()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.Row30.ResumeLayout(False)
        Me.Row30.PerformLayout()
        Me.TbpFacturas.ResumeLayout(False)
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutTotales.ResumeLayout(False)
        Me.LayoutTotales.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpAlbaran.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
