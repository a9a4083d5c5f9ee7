Namespace Maestros.Clientes
Partial Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAcreedores))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.LblVto1.Location = New System.Drawing.Point(403, 3)
        Me.LblVto1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVto1.Name = "LblVto1"
        Me.LblVto1.Size = New System.Drawing.Size(64, 15)
        Me.LblVto1.TabIndex = 5
        Me.LblVto1.Text = "Día Vcto 1"
        Me.LblVto1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbMesNoPago
        '
        Me.CmbMesNoPago.BackColor = System.Drawing.Color.Empty
        Me.CmbMesNoPago.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CmbMesNoPago.DataBaseField = "MesSinPago"
        Me.CmbMesNoPago.DataBaseValue = -1
        Me.CmbMesNoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbMesNoPago.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbMesNoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMesNoPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbMesNoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMesNoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbMesNoPago.FormattingEnabled = True
        Me.CmbMesNoPago.Items.AddRange(New Object() {"Ninguno", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbMesNoPago.Location = New System.Drawing.Point(613, 21)
        Me.CmbMesNoPago.Name = "CmbMesNoPago"
        Me.CmbMesNoPago.RelatedForm = Nothing
        Me.CmbMesNoPago.Size = New System.Drawing.Size(114, 21)
        Me.CmbMesNoPago.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.CmbMesNoPago, "Mes sin Recibo")
        '
        'LblFPago
        '
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPago.Location = New System.Drawing.Point(3, 3)
        Me.LblFPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFPago.Name = "LblFPago"
        Me.LblFPago.Size = New System.Drawing.Size(64, 15)
        Me.LblFPago.TabIndex = 0
        Me.LblFPago.Text = "F. Pago"
        Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFPago
        '
        Me.TxtFPago.AutoFill = True
        Me.TxtFPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFPago.DataBaseField = "FPago"
        Me.TxtFPago.DataBaseValue = ""
        Me.TxtFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFPago.Location = New System.Drawing.Point(3, 21)
        Me.TxtFPago.MaxLength = 3
        Me.TxtFPago.Name = "TxtFPago"
        Me.TxtFPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtFpagoDeno
        Me.TxtFPago.RelatedFields.Add(FieldRelation1)
        Me.TxtFPago.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.TxtFPago.RelatedTable = Me.TFPagos
        Me.TxtFPago.Size = New System.Drawing.Size(64, 20)
        Me.TxtFPago.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFPago, "Código de la Forma de Pago por defecto")
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'LblDtoGral
        '
        Me.LblDtoGral.AutoSize = True
        Me.LblDtoGral.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoGral.Location = New System.Drawing.Point(733, 3)
        Me.LblDtoGral.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDtoGral.Name = "LblDtoGral"
        Me.LblDtoGral.Size = New System.Drawing.Size(64, 15)
        Me.LblDtoGral.TabIndex = 13
        Me.LblDtoGral.Text = "Dto. Gral"
        Me.LblDtoGral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFPagoDeno
        '
        Me.LblFPagoDeno.AutoSize = True
        Me.LblFPagoDeno.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPagoDeno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPagoDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFPagoDeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPagoDeno.Location = New System.Drawing.Point(97, 3)
        Me.LblFPagoDeno.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFPagoDeno.Name = "LblFPagoDeno"
        Me.LblFPagoDeno.Size = New System.Drawing.Size(300, 15)
        Me.LblFPagoDeno.TabIndex = 3
        Me.LblFPagoDeno.Text = "Descripción"
        Me.LblFPagoDeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMesNoPago
        '
        Me.LblMesNoPago.AutoSize = True
        Me.LblMesNoPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblMesNoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMesNoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMesNoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMesNoPago.Location = New System.Drawing.Point(613, 3)
        Me.LblMesNoPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMesNoPago.Name = "LblMesNoPago"
        Me.LblMesNoPago.Size = New System.Drawing.Size(114, 15)
        Me.LblMesNoPago.TabIndex = 11
        Me.LblMesNoPago.Text = "Mes no pago"
        Me.LblMesNoPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVto3
        '
        Me.LblVto3.AutoSize = True
        Me.LblVto3.BackColor = System.Drawing.SystemColors.Control
        Me.LblVto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVto3.Location = New System.Drawing.Point(543, 0)
        Me.LblVto3.Name = "LblVto3"
        Me.LblVto3.Size = New System.Drawing.Size(64, 18)
        Me.LblVto3.TabIndex = 9
        Me.LblVto3.Text = "Día Vcto 3"
        Me.LblVto3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSeachFPago
        '
        Me.CmdSeachFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSeachFPago.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSeachFPago.Location = New System.Drawing.Point(71, 21)
        Me.CmdSeachFPago.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSeachFPago.Name = "CmdSeachFPago"
        Me.CmdSeachFPago.Size = New System.Drawing.Size(20, 21)
        Me.CmdSeachFPago.TabIndex = 2
        Me.CmdSeachFPago.TextBox = Me.TxtFPago
        Me.MainToolTip.SetToolTip(Me.CmdSeachFPago, "Seleccione el Código de Forma de Pago")
        '
        'TxtDiaPago1
        '
        Me.TxtDiaPago1.BackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago1.DataBaseField = "DiaPago1"
        Me.TxtDiaPago1.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago1.Decimals = CType(0, Byte)
        Me.TxtDiaPago1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDiaPago1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiaPago1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiaPago1.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDiaPago1.Location = New System.Drawing.Point(403, 21)
        Me.TxtDiaPago1.MaxRecommendedValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TxtDiaPago1.Maxvalue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TxtDiaPago1.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago1.Name = "TxtDiaPago1"
        Me.TxtDiaPago1.Nullable = True
        Me.TxtDiaPago1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago1.Size = New System.Drawing.Size(64, 20)
        Me.TxtDiaPago1.TabIndex = 6
        Me.TxtDiaPago1.Text = "0"
        Me.TxtDiaPago1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDiaPago1, resources.GetString("TxtDiaPago1.ToolTip"))
        Me.TxtDiaPago1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtDiaPago2
        '
        Me.TxtDiaPago2.BackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago2.DataBaseField = "DiaPago2"
        Me.TxtDiaPago2.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago2.Decimals = CType(0, Byte)
        Me.TxtDiaPago2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDiaPago2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiaPago2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiaPago2.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDiaPago2.Location = New System.Drawing.Point(473, 21)
        Me.TxtDiaPago2.MaxRecommendedValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TxtDiaPago2.Maxvalue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TxtDiaPago2.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago2.Name = "TxtDiaPago2"
        Me.TxtDiaPago2.Nullable = True
        Me.TxtDiaPago2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago2.Size = New System.Drawing.Size(64, 20)
        Me.TxtDiaPago2.TabIndex = 8
        Me.TxtDiaPago2.Text = "0"
        Me.TxtDiaPago2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDiaPago2, resources.GetString("TxtDiaPago2.ToolTip"))
        Me.TxtDiaPago2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtDiaPago3
        '
        Me.TxtDiaPago3.BackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago3.DataBaseField = "DiaPago3"
        Me.TxtDiaPago3.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago3.Decimals = CType(0, Byte)
        Me.TxtDiaPago3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDiaPago3.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiaPago3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDiaPago3.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDiaPago3.Location = New System.Drawing.Point(543, 21)
        Me.TxtDiaPago3.MaxRecommendedValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TxtDiaPago3.Maxvalue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.TxtDiaPago3.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDiaPago3.Name = "TxtDiaPago3"
        Me.TxtDiaPago3.Nullable = True
        Me.TxtDiaPago3.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDiaPago3.Size = New System.Drawing.Size(64, 20)
        Me.TxtDiaPago3.TabIndex = 10
        Me.TxtDiaPago3.Text = "0"
        Me.TxtDiaPago3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDiaPago3, resources.GetString("TxtDiaPago3.ToolTip"))
        Me.TxtDiaPago3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Row13
        '
        Me.Row13.ColumnCount = 5
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row13.Controls.Add(Me.LblFechaUltCompra, 2, 0)
        Me.Row13.Controls.Add(Me.DPFechaUltCompra, 2, 1)
        Me.Row13.Controls.Add(Me.TxtFechaAlta, 3, 1)
        Me.Row13.Controls.Add(Me.LblFechaAlta, 3, 0)
        Me.Row13.Controls.Add(Me.LblIRPF, 0, 0)
        Me.Row13.Controls.Add(Me.LblCodIVA, 1, 0)
        Me.Row13.Controls.Add(Me.TxtIRPF, 0, 1)
        Me.Row13.Controls.Add(Me.TxtRappel, 4, 0)
        Me.Row13.Controls.Add(Me.NumericTextBox1, 4, 1)
        Me.Row13.Controls.Add(Me.cboImpuestos, 1, 1)
        Me.Row13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row13.Location = New System.Drawing.Point(0, 90)
        Me.Row13.Margin = New System.Windows.Forms.Padding(0)
        Me.Row13.Name = "Row13"
        Me.Row13.RowCount = 2
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row13.Size = New System.Drawing.Size(870, 45)
        Me.Row13.TabIndex = 2
        '
        'LblFechaUltCompra
        '
        Me.LblFechaUltCompra.AutoSize = True
        Me.LblFechaUltCompra.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaUltCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaUltCompra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaUltCompra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaUltCompra.Location = New System.Drawing.Point(273, 3)
        Me.LblFechaUltCompra.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFechaUltCompra.Name = "LblFechaUltCompra"
        Me.LblFechaUltCompra.Size = New System.Drawing.Size(194, 15)
        Me.LblFechaUltCompra.TabIndex = 4
        Me.LblFechaUltCompra.Text = "Fecha Última Compra"
        Me.LblFechaUltCompra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DPFechaUltCompra
        '
        Me.DPFechaUltCompra.BackColor = System.Drawing.SystemColors.Window
        Me.DPFechaUltCompra.DataBaseField = "FechaUltCompra"
        Me.DPFechaUltCompra.DateValue = Nothing
        Me.DPFechaUltCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DPFechaUltCompra.DropDownHeight = 1
        Me.DPFechaUltCompra.FocusedBackColor = System.Drawing.Color.Azure
        Me.DPFechaUltCompra.IntegralHeight = False
        Me.DPFechaUltCompra.Location = New System.Drawing.Point(273, 21)
        Me.DPFechaUltCompra.Name = "DPFechaUltCompra"
        Me.DPFechaUltCompra.ReadOnly = True
        Me.DPFechaUltCompra.Size = New System.Drawing.Size(194, 21)
        Me.DPFechaUltCompra.TabIndex = 5
        Me.DPFechaUltCompra.TabStop = False
        Me.MainToolTip.SetToolTip(Me.DPFechaUltCompra, "Fecha de la Última Compra")
        '
        'TxtFechaAlta
        '
        Me.TxtFechaAlta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaAlta.DataBaseField = "FechaAlta"
        Me.TxtFechaAlta.DateValue = Nothing
        Me.TxtFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaAlta.DropDownHeight = 1
        Me.TxtFechaAlta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaAlta.IntegralHeight = False
        Me.TxtFechaAlta.Location = New System.Drawing.Point(473, 21)
        Me.TxtFechaAlta.Name = "TxtFechaAlta"
        Me.TxtFechaAlta.ReadOnly = True
        Me.TxtFechaAlta.Size = New System.Drawing.Size(194, 21)
        Me.TxtFechaAlta.TabIndex = 7
        Me.TxtFechaAlta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFechaAlta, "Fecha de alta")
        '
        'LblFechaAlta
        '
        Me.LblFechaAlta.AutoSize = True
        Me.LblFechaAlta.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaAlta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaAlta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaAlta.Location = New System.Drawing.Point(473, 0)
        Me.LblFechaAlta.Name = "LblFechaAlta"
        Me.LblFechaAlta.Size = New System.Drawing.Size(194, 18)
        Me.LblFechaAlta.TabIndex = 6
        Me.LblFechaAlta.Text = "Fecha de alta"
        Me.LblFechaAlta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIRPF
        '
        Me.LblIRPF.AutoSize = True
        Me.LblIRPF.BackColor = System.Drawing.SystemColors.Control
        Me.LblIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIRPF.Location = New System.Drawing.Point(3, 0)
        Me.LblIRPF.Name = "LblIRPF"
        Me.LblIRPF.Size = New System.Drawing.Size(64, 18)
        Me.LblIRPF.TabIndex = 0
        Me.LblIRPF.Text = "IRPF"
        Me.LblIRPF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodIVA
        '
        Me.LblCodIVA.AutoSize = True
        Me.LblCodIVA.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodIVA.Location = New System.Drawing.Point(73, 0)
        Me.LblCodIVA.Name = "LblCodIVA"
        Me.LblCodIVA.Size = New System.Drawing.Size(194, 18)
        Me.LblCodIVA.TabIndex = 2
        Me.LblCodIVA.Text = "Tipo de IVA"
        Me.LblCodIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtIRPF
        '
        Me.TxtIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.DataBaseField = "IRPF"
        Me.TxtIRPF.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtIRPF.Decimals = CType(2, Byte)
        Me.TxtIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.Location = New System.Drawing.Point(3, 21)
        Me.TxtIRPF.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtIRPF.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.Name = "TxtIRPF"
        Me.TxtIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Size = New System.Drawing.Size(64, 20)
        Me.TxtIRPF.TabIndex = 1
        Me.TxtIRPF.Text = "0,00"
        Me.TxtIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtIRPF, "Porcentaje de IRPF")
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtRappel
        '
        Me.TxtRappel.AutoSize = True
        Me.TxtRappel.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRappel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRappel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRappel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRappel.Location = New System.Drawing.Point(673, 0)
        Me.TxtRappel.Name = "TxtRappel"
        Me.TxtRappel.Size = New System.Drawing.Size(194, 18)
        Me.TxtRappel.TabIndex = 8
        Me.TxtRappel.Text = "% de rappel"
        Me.TxtRappel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericTextBox1
        '
        Me.NumericTextBox1.BackColor = System.Drawing.Color.Empty
        Me.NumericTextBox1.DataBaseField = "Rappel"
        Me.NumericTextBox1.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.NumericTextBox1.Decimals = CType(2, Byte)
        Me.NumericTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NumericTextBox1.FocusedBackColor = System.Drawing.Color.Empty
        Me.NumericTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericTextBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericTextBox1.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.NumericTextBox1.Location = New System.Drawing.Point(673, 21)
        Me.NumericTextBox1.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericTextBox1.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericTextBox1.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericTextBox1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericTextBox1.Name = "NumericTextBox1"
        Me.NumericTextBox1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.NumericTextBox1.Size = New System.Drawing.Size(194, 20)
        Me.NumericTextBox1.TabIndex = 9
        Me.NumericTextBox1.Text = "0,00"
        Me.NumericTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericTextBox1.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'cboImpuestos
        '
        Me.cboImpuestos.BackColor = System.Drawing.Color.Empty
        Me.cboImpuestos.ContentType = Pribeza.WinForms.DbContentType.String
        Me.cboImpuestos.DataBaseField = "CodIVA"
        Me.cboImpuestos.DataBaseValue = Nothing
        Me.cboImpuestos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboImpuestos.FocusedBackColor = System.Drawing.Color.Azure
        Me.cboImpuestos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboImpuestos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboImpuestos.Location = New System.Drawing.Point(73, 21)
        Me.cboImpuestos.MaxLength = 2
        Me.cboImpuestos.Name = "cboImpuestos"
        Me.cboImpuestos.RelatedForm = Nothing
        Me.cboImpuestos.Size = New System.Drawing.Size(194, 21)
        Me.cboImpuestos.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.cboImpuestos, "Indica el régimen fiscal en el que se inscribe")
        '
        'Row14
        '
        Me.Row14.ColumnCount = 7
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row14.Controls.Add(Me.LblTransportista, 0, 0)
        Me.Row14.Controls.Add(Me.CmdSearchTransporte, 1, 1)
        Me.Row14.Controls.Add(Me.LblDescripcionTransporte, 2, 0)
        Me.Row14.Controls.Add(Me.txtTransportista, 0, 1)
        Me.Row14.Controls.Add(Me.TxtDescripcionTransporte, 2, 1)
        Me.Row14.Controls.Add(Me.CmdSearchTarifa, 5, 1)
        Me.Row14.Controls.Add(Me.lblTarifa, 4, 0)
        Me.Row14.Controls.Add(Me.lblDescripcionTarifa, 6, 0)
        Me.Row14.Controls.Add(Me.TxtTarifa, 4, 1)
        Me.Row14.Controls.Add(Me.TxtDescripcionTarifa, 6, 1)
        Me.Row14.Controls.Add(Me.LblTipoPortes, 3, 0)
        Me.Row14.Controls.Add(Me.CmbTipoPortes, 3, 1)
        Me.Row14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row14.Location = New System.Drawing.Point(0, 135)
        Me.Row14.Margin = New System.Windows.Forms.Padding(0)
        Me.Row14.Name = "Row14"
        Me.Row14.RowCount = 2
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row14.Size = New System.Drawing.Size(870, 45)
        Me.Row14.TabIndex = 3
        '
        'LblTransportista
        '
        Me.LblTransportista.AutoSize = True
        Me.LblTransportista.BackColor = System.Drawing.SystemColors.Control
        Me.LblTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTransportista.Location = New System.Drawing.Point(3, 0)
        Me.LblTransportista.Name = "LblTransportista"
        Me.LblTransportista.Size = New System.Drawing.Size(74, 18)
        Me.LblTransportista.TabIndex = 0
        Me.LblTransportista.Text = "Transportista"
        Me.LblTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTransporte
        '
        Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTransporte.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchTransporte.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchTransporte.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchTransporte.Name = "CmdSearchTransporte"
        Me.CmdSearchTransporte.Size = New System.Drawing.Size(20, 21)
        Me.CmdSearchTransporte.TabIndex = 2
        Me.CmdSearchTransporte.TextBox = Me.txtTransportista
        Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Seleccione el Código de transportista")
        '
        'txtTransportista
        '
        Me.txtTransportista.AutoFill = True
        Me.txtTransportista.BackColor = System.Drawing.Color.Empty
        Me.txtTransportista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTransportista.DataBaseField = "Transporte"
        Me.txtTransportista.DataBaseValue = ""
        Me.txtTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTransportista.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.txtTransportista.FocusedBackColor = System.Drawing.Color.Empty
        Me.txtTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtTransportista.Location = New System.Drawing.Point(3, 21)
        Me.txtTransportista.MaxLength = 6
        Me.txtTransportista.Name = "txtTransportista"
        Me.txtTransportista.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtDescripcionTransporte
        Me.txtTransportista.RelatedFields.Add(FieldRelation2)
        Me.txtTransportista.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
        Me.txtTransportista.RelatedTable = Me.TTransportistas
        Me.txtTransportista.Size = New System.Drawing.Size(74, 20)
        Me.txtTransportista.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.txtTransportista, "Código del transportista habitual " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por defecto para lo" & _
        "s documentos de compra.")
        '
        'TTransportistas
        '
        Me.TTransportistas.MaxIdLenght = CType(6, Byte)
        Me.TTransportistas.QuickMaxRegisters = CType(30, Short)
        Me.TTransportistas.TableName = "Transportistas"
        '
        'LblDescripcionTransporte
        '
        Me.LblDescripcionTransporte.AutoSize = True
        Me.LblDescripcionTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblDescripcionTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDescripcionTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDescripcionTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDescripcionTransporte.Location = New System.Drawing.Point(107, 3)
        Me.LblDescripcionTransporte.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDescripcionTransporte.Name = "LblDescripcionTransporte"
        Me.LblDescripcionTransporte.Size = New System.Drawing.Size(250, 15)
        Me.LblDescripcionTransporte.TabIndex = 3
        Me.LblDescripcionTransporte.Text = "Descripción"
        Me.LblDescripcionTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTarifa
        '
        Me.CmdSearchTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTarifa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(591, 21)
        Me.CmdSearchTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(20, 21)
        Me.CmdSearchTarifa.TabIndex = 9
        Me.CmdSearchTarifa.TextBox = Me.TxtTarifa
        Me.MainToolTip.SetToolTip(Me.CmdSearchTarifa, "Seleccione el Código de Tarifa")
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(513, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtDescripcionTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation3)
        Me.TxtTarifa.RelatedForm = GetType(Global.FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(74, 20)
        Me.TxtTarifa.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de Tarifa que se aplica por defecto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por defecto para l" & _
        "os documentos de compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'lblTarifa
        '
        Me.lblTarifa.AutoSize = True
        Me.lblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.lblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTarifa.Location = New System.Drawing.Point(513, 0)
        Me.lblTarifa.Name = "lblTarifa"
        Me.lblTarifa.Size = New System.Drawing.Size(74, 18)
        Me.lblTarifa.TabIndex = 7
        Me.lblTarifa.Text = "Tarifa"
        Me.lblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescripcionTarifa
        '
        Me.lblDescripcionTarifa.AutoSize = True
        Me.lblDescripcionTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescripcionTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescripcionTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescripcionTarifa.Location = New System.Drawing.Point(617, 0)
        Me.lblDescripcionTarifa.Name = "lblDescripcionTarifa"
        Me.lblDescripcionTarifa.Size = New System.Drawing.Size(250, 18)
        Me.lblDescripcionTarifa.TabIndex = 10
        Me.lblDescripcionTarifa.Text = "Descripción"
        Me.lblDescripcionTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.AutoSize = True
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(363, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(144, 18)
        Me.LblTipoPortes.TabIndex = 5
        Me.LblTipoPortes.Text = "TipoPortes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CmbTipoPortes.DataBaseField = "TipoPortes"
        Me.CmbTipoPortes.DataBaseValue = -1
        Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
        Me.CmbTipoPortes.Location = New System.Drawing.Point(363, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(144, 21)
        Me.CmbTipoPortes.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Tipo de portes que se aplican por defecto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usará esta valor por defecto pa" & _
        "ra los documentos de compra." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblCuentasContables
        '
        Me.LblCuentasContables.AutoSize = True
        Me.LblCuentasContables.BackColor = System.Drawing.Color.LightGreen
        Me.LblCuentasContables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentasContables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblCuentasContables.ForeColor = System.Drawing.Color.Navy
        Me.LblCuentasContables.Location = New System.Drawing.Point(3, 180)
        Me.LblCuentasContables.Name = "LblCuentasContables"
        Me.LblCuentasContables.Size = New System.Drawing.Size(864, 20)
        Me.LblCuentasContables.TabIndex = 4
        Me.LblCuentasContables.Text = "Cuentas contables para contabilización automática"
        Me.LblCuentasContables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row16
        '
        Me.Row16.ColumnCount = 8
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row16.Controls.Add(Me.LblCuentaCliente, 0, 0)
        Me.Row16.Controls.Add(Me.LblNombreCuentaCliente, 2, 0)
        Me.Row16.Controls.Add(Me.LblContrapartida, 4, 0)
        Me.Row16.Controls.Add(Me.LblNombreContrapartida, 6, 0)
        Me.Row16.Controls.Add(Me.LblCuentaEfectos, 0, 2)
        Me.Row16.Controls.Add(Me.LblNombreCuentaEfectos, 2, 2)
        Me.Row16.Controls.Add(Me.LblCuentaIRPF, 4, 2)
        Me.Row16.Controls.Add(Me.LblNombreCuentaIRPF, 6, 2)
        Me.Row16.Controls.Add(Me.TxtCuentaProveedor, 0, 1)
        Me.Row16.Controls.Add(Me.CmdSearchCuentaCliente, 1, 1)
        Me.Row16.Controls.Add(Me.TxtNombreCuentaProveedor, 2, 1)
        Me.Row16.Controls.Add(Me.TxtContrapartida, 4, 1)
        Me.Row16.Controls.Add(Me.TxtNombreContrapartida, 6, 1)
        Me.Row16.Controls.Add(Me.TxtCuentaEfectos, 0, 3)
        Me.Row16.Controls.Add(Me.TxtNombreCuentaEfectos, 2, 3)
        Me.Row16.Controls.Add(Me.TxtCuentaIRPF, 4, 3)
        Me.Row16.Controls.Add(Me.TxtNombreCuentaIRPF, 6, 3)
        Me.Row16.Controls.Add(Me.TxtComentarioCtaProveedor, 3, 1)
        Me.Row16.Controls.Add(Me.TxtComentarioEfectos, 3, 3)
        Me.Row16.Controls.Add(Me.TxtComentarioContrapartida, 7, 1)
        Me.Row16.Controls.Add(Me.TxtComentarioIRPF, 7, 3)
        Me.Row16.Controls.Add(Me.LblComentarioCliente, 3, 0)
        Me.Row16.Controls.Add(Me.LblComentarioEfectos, 3, 2)
        Me.Row16.Controls.Add(Me.LblComentarioContrapartida, 7, 0)
        Me.Row16.Controls.Add(Me.LblComentarioIRPF, 7, 2)
        Me.Row16.Controls.Add(Me.CmdSearchCuentaEfectos, 1, 3)
        Me.Row16.Controls.Add(Me.CmdSearchCuentaIRPF, 5, 3)
        Me.Row16.Controls.Add(Me.CmdSearchContrapartida, 5, 1)
        Me.Row16.Controls.Add(Me.LblCuentaSuplidos, 0, 4)
        Me.Row16.Controls.Add(Me.TxtCuentaSuplidos, 0, 5)
        Me.Row16.Controls.Add(Me.CmdSearchCuentaSuplidos, 1, 5)
        Me.Row16.Controls.Add(Me.LblNombreCuentaSuplidos, 2, 4)
        Me.Row16.Controls.Add(Me.TxtNombreCuentaSuplidos, 2, 5)
        Me.Row16.Controls.Add(Me.LblComentarioSuplidos, 3, 4)
        Me.Row16.Controls.Add(Me.TxtComentarioSuplidos, 3, 5)
        Me.Row16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row16.Location = New System.Drawing.Point(0, 200)
        Me.Row16.Margin = New System.Windows.Forms.Padding(0)
        Me.Row16.Name = "Row16"
        Me.Row16.RowCount = 6
        Me.Row16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row16.Size = New System.Drawing.Size(870, 135)
        Me.Row16.TabIndex = 4
        '
        'LblCuentaCliente
        '
        Me.LblCuentaCliente.AutoSize = True
        Me.LblCuentaCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuentaCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblCuentaCliente.Name = "LblCuentaCliente"
        Me.LblCuentaCliente.Size = New System.Drawing.Size(94, 18)
        Me.LblCuentaCliente.TabIndex = 0
        Me.LblCuentaCliente.Text = "Cuenta Acreedor"
        Me.LblCuentaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCuentaCliente
        '
        Me.LblNombreCuentaCliente.AutoSize = True
        Me.LblNombreCuentaCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCuentaCliente.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreCuentaCliente.Name = "LblNombreCuentaCliente"
        Me.LblNombreCuentaCliente.Size = New System.Drawing.Size(149, 18)
        Me.LblNombreCuentaCliente.TabIndex = 3
        Me.LblNombreCuentaCliente.Text = "Descripción"
        Me.LblNombreCuentaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblContrapartida
        '
        Me.LblContrapartida.AutoSize = True
        Me.LblContrapartida.BackColor = System.Drawing.SystemColors.Control
        Me.LblContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblContrapartida.Location = New System.Drawing.Point(437, 0)
        Me.LblContrapartida.Name = "LblContrapartida"
        Me.LblContrapartida.Size = New System.Drawing.Size(94, 18)
        Me.LblContrapartida.TabIndex = 7
        Me.LblContrapartida.Text = "Contrapartida"
        Me.LblContrapartida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreContrapartida
        '
        Me.LblNombreContrapartida.AutoSize = True
        Me.LblNombreContrapartida.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreContrapartida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreContrapartida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreContrapartida.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreContrapartida.Location = New System.Drawing.Point(561, 0)
        Me.LblNombreContrapartida.Name = "LblNombreContrapartida"
        Me.LblNombreContrapartida.Size = New System.Drawing.Size(149, 18)
        Me.LblNombreContrapartida.TabIndex = 10
        Me.LblNombreContrapartida.Text = "Descripción"
        Me.LblNombreContrapartida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCuentaEfectos
        '
        Me.LblCuentaEfectos.AutoSize = True
        Me.LblCuentaEfectos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuentaEfectos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentaEfectos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuentaEfectos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuentaEfectos.Location = New System.Drawing.Point(3, 45)
        Me.LblCuentaEfectos.Name = "LblCuentaEfectos"
        Me.LblCuentaEfectos.Size = New System.Drawing.Size(94, 18)
        Me.LblCuentaEfectos.TabIndex = 14
        Me.LblCuentaEfectos.Text = "Cuenta Efectos"
        Me.LblCuentaEfectos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCuentaEfectos
        '
        Me.LblNombreCuentaEfectos.AutoSize = True
    End Sub

End Class
End Namespace
