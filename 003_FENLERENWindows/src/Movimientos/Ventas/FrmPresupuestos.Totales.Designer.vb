Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPresupuestos))
        Me.TxtBruto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBruto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtBruto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBruto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtBruto.Name = "TxtBruto"
        Me.TxtBruto.ReadOnly = True
        Me.TxtBruto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBruto.Size = New System.Drawing.Size(124, 20)
        Me.TxtBruto.TabIndex = 1
        Me.TxtBruto.TabStop = False
        Me.TxtBruto.Text = "0,00"
        Me.TxtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtBruto, "Importe Bruto de la Venta." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los descuentos general y de pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los Gastos Financieros ni " &
        "los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Incluye los impuestos.")
        Me.TxtBruto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpDtoGen
        '
        Me.LblImpDtoGen.AutoSize = True
        Me.LblImpDtoGen.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpDtoGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpDtoGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpDtoGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpDtoGen.ForeColor = System.Drawing.Color.Navy
        Me.LblImpDtoGen.Location = New System.Drawing.Point(124, 3)
        Me.LblImpDtoGen.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoGen.Name = "LblImpDtoGen"
        Me.LblImpDtoGen.Size = New System.Drawing.Size(90, 18)
        Me.LblImpDtoGen.TabIndex = 2
        Me.LblImpDtoGen.Text = "Dto. General"
        Me.LblImpDtoGen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpDtoGen
        '
        Me.TxtImpDtoGen.BackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpDtoGen.DataBaseField = "TotalDtoGen"
        Me.TxtImpDtoGen.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpDtoGen.Decimals = CType(2, Byte)
        Me.TxtImpDtoGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpDtoGen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpDtoGen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpDtoGen.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpDtoGen.Location = New System.Drawing.Point(124, 21)
        Me.TxtImpDtoGen.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoGen.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoGen.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoGen.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoGen.Name = "TxtImpDtoGen"
        Me.TxtImpDtoGen.ReadOnly = True
        Me.TxtImpDtoGen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoGen.Size = New System.Drawing.Size(90, 20)
        Me.TxtImpDtoGen.TabIndex = 3
        Me.TxtImpDtoGen.TabStop = False
        Me.TxtImpDtoGen.Text = "0,00"
        Me.TxtImpDtoGen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoGen, "Importe del Descuento General aplicado al Importe Bruto.")
        Me.TxtImpDtoGen.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblImpDtoPp
        '
        Me.LblImpDtoPp.AutoSize = True
        Me.LblImpDtoPp.BackColor = System.Drawing.Color.LightBlue
        Me.LblImpDtoPp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblImpDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblImpDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblImpDtoPp.ForeColor = System.Drawing.Color.Navy
        Me.LblImpDtoPp.Location = New System.Drawing.Point(214, 3)
        Me.LblImpDtoPp.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpDtoPp.Name = "LblImpDtoPp"
        Me.LblImpDtoPp.Size = New System.Drawing.Size(90, 18)
        Me.LblImpDtoPp.TabIndex = 4
        Me.LblImpDtoPp.Text = "Dto. P. p."
        Me.LblImpDtoPp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpDtoPp
        '
        Me.TxtImpDtoPp.BackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpDtoPp.DataBaseField = "TotalDtoPP"
        Me.TxtImpDtoPp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpDtoPp.Decimals = CType(2, Byte)
        Me.TxtImpDtoPp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpDtoPp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpDtoPp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpDtoPp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpDtoPp.Location = New System.Drawing.Point(214, 21)
        Me.TxtImpDtoPp.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpDtoPp.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpDtoPp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpDtoPp.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpDtoPp.Name = "TxtImpDtoPp"
        Me.TxtImpDtoPp.ReadOnly = True
        Me.TxtImpDtoPp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpDtoPp.Size = New System.Drawing.Size(90, 20)
        Me.TxtImpDtoPp.TabIndex = 5
        Me.TxtImpDtoPp.TabStop = False
        Me.TxtImpDtoPp.Text = "0,00"
        Me.TxtImpDtoPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtImpDtoPp, "Importe del Descuento por Pronto Pago aplicado al Importe Bruto - Descuento Genera" &
        "l.")
        Me.TxtImpDtoPp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblLiquido
        '
        Me.LblLiquido.AutoSize = True
        Me.LblLiquido.BackColor = System.Drawing.Color.LightBlue
        Me.LblLiquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLiquido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblLiquido.ForeColor = System.Drawing.Color.Navy
        Me.LblLiquido.Location = New System.Drawing.Point(980, 3)
        Me.LblLiquido.Margin = New System.Windows.Forms.Padding(0, 3, 1, 0)
        Me.LblLiquido.Name = "LblLiquido"
        Me.LblLiquido.Size = New System.Drawing.Size(155, 18)
        Me.LblLiquido.TabIndex = 20
        Me.LblLiquido.Text = "Importe Líquido"
        Me.LblLiquido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtImpGasFinan
        '
        Me.TxtImpGasFinan.BackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImpGasFinan.DataBaseField = "TotalGasFinan"
        Me.TxtImpGasFinan.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImpGasFinan.Decimals = CType(2, Byte)
        Me.TxtImpGasFinan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtImpGasFinan.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImpGasFinan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImpGasFinan.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtImpGasFinan.Location = New System.Drawing.Point(574, 21)
        Me.TxtImpGasFinan.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpGasFinan.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpGasFinan.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpGasFinan.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpGasFinan.Name = "TxtImpGasFinan"
        Me.TxtImpGasFinan.ReadOnly = True
        Me.TxtImpGasFinan.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpGasFinan.Size = New System.Drawing.Size(90, 20)
        Me.TxtImpGasFinan.TabIndex = 13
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
        Me.LblImpGasFinan.Location = New System.Drawing.Point(574, 3)
        Me.LblImpGasFinan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpGasFinan.Name = "LblImpGasFinan"
        Me.LblImpGasFinan.Size = New System.Drawing.Size(90, 18)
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
        Me.TxtImpuestosEspeciales.Location = New System.Drawing.Point(394, 21)
        Me.TxtImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestosEspeciales.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestosEspeciales.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestosEspeciales.Name = "TxtImpuestosEspeciales"
        Me.TxtImpuestosEspeciales.ReadOnly = True
        Me.TxtImpuestosEspeciales.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestosEspeciales.Size = New System.Drawing.Size(90, 20)
        Me.TxtImpuestosEspeciales.TabIndex = 9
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
        Me.LblImpuestosEspeciales.Location = New System.Drawing.Point(394, 3)
        Me.LblImpuestosEspeciales.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestosEspeciales.Name = "LblImpuestosEspeciales"
        Me.LblImpuestosEspeciales.Size = New System.Drawing.Size(90, 18)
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
        Me.LblImporteNeto.Location = New System.Drawing.Point(664, 3)
        Me.LblImporteNeto.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteNeto.Name = "LblImporteNeto"
        Me.LblImporteNeto.Size = New System.Drawing.Size(124, 18)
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
        Me.TxtimporteNeto.Location = New System.Drawing.Point(664, 21)
        Me.TxtimporteNeto.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtimporteNeto.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtimporteNeto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtimporteNeto.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtimporteNeto.Name = "TxtimporteNeto"
        Me.TxtimporteNeto.ReadOnly = True
        Me.TxtimporteNeto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtimporteNeto.Size = New System.Drawing.Size(124, 20)
        Me.TxtimporteNeto.TabIndex = 15
        Me.TxtimporteNeto.TabStop = False
        Me.TxtimporteNeto.Text = "0,00"
        Me.TxtimporteNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtimporteNeto, "Total Neto del Albaran." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos en linea." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los descuentos genera" &
        "les y gastos financieros." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No incluye los impuestos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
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
        Me.TxtImpuestos.Location = New System.Drawing.Point(788, 21)
        Me.TxtImpuestos.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpuestos.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpuestos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpuestos.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpuestos.Name = "TxtImpuestos"
        Me.TxtImpuestos.ReadOnly = True
        Me.TxtImpuestos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpuestos.Size = New System.Drawing.Size(102, 20)
        Me.TxtImpuestos.TabIndex = 17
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
        Me.LblImpuestos.Location = New System.Drawing.Point(788, 3)
        Me.LblImpuestos.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpuestos.Name = "LblImpuestos"
        Me.LblImpuestos.Size = New System.Drawing.Size(102, 18)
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
        Me.TxtImporteIRPF.Location = New System.Drawing.Point(890, 21)
        Me.TxtImporteIRPF.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImporteIRPF.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImporteIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImporteIRPF.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImporteIRPF.Name = "TxtImporteIRPF"
        Me.TxtImporteIRPF.ReadOnly = True
        Me.TxtImporteIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImporteIRPF.Size = New System.Drawing.Size(90, 20)
        Me.TxtImporteIRPF.TabIndex = 19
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
        Me.LblImporteIRPF.Location = New System.Drawing.Point(890, 3)
        Me.LblImporteIRPF.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImporteIRPF.Name = "LblImporteIRPF"
        Me.LblImporteIRPF.Size = New System.Drawing.Size(90, 18)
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
        Me.TxtImpRappel.Location = New System.Drawing.Point(304, 21)
        Me.TxtImpRappel.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtImpRappel.MaxRecommendedValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.Maxvalue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.TxtImpRappel.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtImpRappel.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.TxtImpRappel.Name = "TxtImpRappel"
        Me.TxtImpRappel.ReadOnly = True
        Me.TxtImpRappel.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtImpRappel.Size = New System.Drawing.Size(90, 20)
        Me.TxtImpRappel.TabIndex = 7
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
        Me.LblImpRappel.Location = New System.Drawing.Point(304, 3)
        Me.LblImpRappel.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.LblImpRappel.Name = "LblImpRappel"
        Me.LblImpRappel.Size = New System.Drawing.Size(90, 18)
        Me.LblImpRappel.TabIndex = 6
        Me.LblImpRappel.Text = "Rappel"
        Me.LblImpRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtLiquido)
        Me.Panel1.Controls.Add(Me.CmdCentimo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(980, 21)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel1.Size = New System.Drawing.Size(156, 24)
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
        Me.TxtLiquido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.TxtLiquido.ReadOnlyBackColor = System.Drawing.Color.LightBlue
        Me.TxtLiquido.Size = New System.Drawing.Size(130, 20)
        Me.TxtLiquido.TabIndex = 0
        Me.TxtLiquido.TabStop = False
        Me.TxtLiquido.Text = "0,00"
        Me.TxtLiquido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLiquido.ThemeEnabled = False
        Me.MainToolTip.SetToolTip(Me.TxtLiquido, "Importe Líquido de la Venta (TOTAL)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Descuentos General y de P" &
        "ronto Pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Gastos Financieros y los Portes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluye los Impuestos.")
        Me.TxtLiquido.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'CmdCentimo
        '
        Me.CmdCentimo.DataBaseField = "Centimo"
        Me.CmdCentimo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CmdCentimo.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdCentimo.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.CmdCentimo.Location = New System.Drawing.Point(130, 0)
        Me.CmdCentimo.MaxValue = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.CmdCentimo.MinValue = New Decimal(New Integer() {2, 0, 0, -2147352576})
        Me.CmdCentimo.Name = "CmdCentimo"
        Me.CmdCentimo.Size = New System.Drawing.Size(26, 21)
        Me.CmdCentimo.TabIndex = 1
        Me.CmdCentimo.TabStop = False
        Me.CmdCentimo.Text = "UpDown1"
        Me.CmdCentimo.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtApCodFPag
        '
        Me.TxtApCodFPag.BackColor = System.Drawing.Color.Empty
        Me.TxtApCodFPag.DataBaseField = Nothing
        Me.TxtApCodFPag.DataBaseValue = CType("", Object)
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
        Me.TctCodPrv.DataBaseValue = CType("", Object)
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
        'TPresupuestos
        '
        Me.TPresupuestos.ClTelefonos = ""
        Me.TPresupuestos.EnsureUpdate = True
        Me.TPresupuestos.MaxIdLenght = CType(10, Byte)
        Me.TPresupuestos.QuickMaxRegisters = CType(30, Short)
        Me.TPresupuestos.TableName = "Presupuestos"
        Me.TPresupuestos.Tarifa = ""
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TbpPresupuesto)
        Me.MainTabControl.Controls.Add(Me.TbpDocumentacion)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1162, 565)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpPresupuesto
        '
        Me.TbpPresupuesto.AutoScroll = True
        Me.TbpPresupuesto.AutoScrollMinSize = New System.Drawing.Size(1100, 500)
        Me.TbpPresupuesto.BackColor = System.Drawing.SystemColors.Control
        Me.TbpPresupuesto.Controls.Add(Me.MainLayout)
        Me.TbpPresupuesto.Location = New System.Drawing.Point(4, 22)
        Me.TbpPresupuesto.Name = "TbpPresupuesto"
        Me.TbpPresupuesto.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpPresupuesto.Size = New System.Drawing.Size(1154, 539)
        Me.TbpPresupuesto.TabIndex = 0
        Me.TbpPresupuesto.Text = "Presupuesto de Venta"
        '
        'TbpDocumentacion
        '
        Me.TbpDocumentacion.Controls.Add(Me.DcDocumentos)
        Me.TbpDocumentacion.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentacion.Name = "TbpDocumentacion"
        Me.TbpDocumentacion.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentacion.Size = New System.Drawing.Size(1154, 539)
        Me.TbpDocumentacion.TabIndex = 1
        Me.TbpDocumentacion.Text = "Documentación"
        Me.TbpDocumentacion.UseVisualStyleBackColor = True
        '
        'DcDocumentos
        '
        Me.DcDocumentos.DataBaseField = "Presupuesto"
        Me.DcDocumentos.DataBaseKey = Nothing
        Me.DcDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DcDocumentos.Location = New System.Drawing.Point(3, 3)
        Me.DcDocumentos.Name = "DcDocumentos"
        Me.DcDocumentos.Size = New System.Drawing.Size(1148, 533)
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
        Me.CmdPrintPreview.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.CmdPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrintPreview.Name = "CmdPrintPreview"
        Me.CmdPrintPreview.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrintPreview.Text = "Vista Previa"
        Me.CmdPrintPreview.ToolTipText = "Vista Previa (F7)"
        '
        'CmdPrint
        '
        Me.CmdPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdPrint.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.CmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(40, 28)
        Me.CmdPrint.Text = "Imprimir"
        Me.CmdPrint.ToolTipText = "Imprimir (F8)"
        '
        'CmdExportPDF
        '
        Me.CmdExportPDF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdExportPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.CmdExportPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdExportPDF.Name = "CmdExportPDF"
        Me.CmdExportPDF.Size = New System.Drawing.Size(40, 28)
        Me.CmdExportPDF.Text = "Generar PDF"
        Me.CmdExportPDF.ToolTipText = "Generar PDF (F9)"
        '
        'CmdSendMail
        '
        Me.CmdSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSendMail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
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
        'TsClonaPresupuesto
        '
        Me.TsClonaPresupuesto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsClonaPresupuesto.Image = Global.FENLEREN.Windows.My.Resources.Resources.copy
        Me.TsClonaPresupuesto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsClonaPresupuesto.Name = "TsClonaPresupuesto"
        Me.TsClonaPresupuesto.Size = New System.Drawing.Size(28, 28)
        Me.TsClonaPresupuesto.Text = "Duplicar Presupuesto"
        '
        'TsPedido
        '
        Me.TsPedido.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsPedido.Image = Global.FENLEREN.Windows.My.Resources.Resources.Tareas2
        Me.TsPedido.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPedido.Name = "TsPedido"
        Me.TsPedido.Size = New System.Drawing.Size(28, 28)
        Me.TsPedido.Text = "Crear Pedido de Cliente"
        '
        'SecondaryStrip
        '
        Me.SecondaryStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.SecondaryStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolSeparator1, Me.CmdPrintPreview, Me.CmdPrint, Me.CmdExportPDF, Me.CmdSendMail, Me.TsPrintMany, Me.ToolSeparator2, Me.TsClonaPresupuesto, Me.TsPedido, Me.TsDatosClientePotencial, Me.ToolStripSeparator1, Me.TsbExtracto})
        Me.SecondaryStrip.Location = New System.Drawing.Point(0, 31)
        Me.SecondaryStrip.Name = "SecondaryStrip"
        Me.SecondaryStrip.Size = New System.Drawing.Size(1162, 31)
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
        'TsDatosClientePotencial
        '
        Me.TsDatosClientePotencial.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDatosClientePotencial.Image = CType(resources.GetObject("TsDatosClientePotencial.Image"), System.Drawing.Image)
        Me.TsDatosClientePotencial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDatosClientePotencial.Name = "TsDatosClientePotencial"
        Me.TsDatosClientePotencial.Size = New System.Drawing.Size(28, 28)
        Me.TsDatosClientePotencial.Text = "Cargar datos fiscales desde cliente potencial"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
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
        'TClientesPotenciales
        '
        Me.TClientesPotenciales.MaxIdLenght = CType(6, Byte)
        Me.TClientesPotenciales.QuickMaxRegisters = CType(30, Short)
        Me.TClientesPotenciales.TableName = "ClientesPotenciales"
        '
        'TPaises
        '
        Me.TPaises.MaxIdLenght = CType(2, Byte)
        Me.TPaises.QuickMaxRegisters = CType(30, Short)
        Me.TPaises.TableName = "Paises"
        '
        'FrmPresupuestos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1162, 596)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.SecondaryStrip)
        Me.DB = Me.TPresupuestos
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IDTextBox = Me.IdTxt
        Me.Name = "FrmPresupuestos"
        Me.Text = "Presupuesto de Venta"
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
        Me.Row03.ResumeLayout(False)
        Me.Row03.PerformLayout()
        Me.Row04.ResumeLayout(False)
        Me.Row04.PerformLayout()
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
        Me.TbpDatosCliente.ResumeLayout(False)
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
        Me.Row54.ResumeLayout(False)
        Me.Row54.PerformLayout()
        Me.Row52.ResumeLayout(False)
        Me.Row52.PerformLayout()
        Me.Row51.ResumeLayout(False)
        Me.Row51.PerformLayout()
        Me.TbpObservaciones.ResumeLayout(False)
        Me.Row30.ResumeLayout(False)
        Me.Row30.PerformLayout()
        Me.TbpCosteRiego.ResumeLayout(False)
        Me.Row40.ResumeLayout(False)
        Me.Row41.ResumeLayout(False)
        Me.Row41.PerformLayout()
        Me.Row42.ResumeLayout(False)
        Me.Row42.PerformLayout()
        Me.Row43.ResumeLayout(False)
        Me.Row43.PerformLayout()
        Me.Row44.ResumeLayout(False)
        Me.Row44.PerformLayout()
        CType(Me.DgvArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutTotales.ResumeLayout(False)
        Me.LayoutTotales.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.TbpPresupuesto.ResumeLayout(False)
        Me.TbpDocumentacion.ResumeLayout(False)
        CType(Me.DcDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondaryStrip.ResumeLayout(False)
        Me.SecondaryStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
