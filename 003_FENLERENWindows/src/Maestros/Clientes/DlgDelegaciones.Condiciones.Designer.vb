Namespace Maestros.Clientes
Partial Public Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow


    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart4()

        'LblFPago
        '
        Me.LblFPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFPago.Location = New System.Drawing.Point(4, 4)
        Me.LblFPago.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblFPago.Name = "LblFPago"
        Me.LblFPago.Size = New System.Drawing.Size(112, 18)
        Me.LblFPago.TabIndex = 0
        Me.LblFPago.Text = "Forma Pago"
        Me.LblFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFpago
        '
        Me.TxtFpago.AutoFill = True
        Me.TxtFpago.BackColor = System.Drawing.Color.Empty
        Me.TxtFpago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFpago.DataBaseField = "FormaPago"
        Me.TxtFpago.DataBaseValue = CType("", Object)
        Me.TxtFpago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFpago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFpago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFpago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFpago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErrorProvider.SetIconPadding(Me.TxtFpago, -20)
        Me.TxtFpago.Location = New System.Drawing.Point(4, 26)
        Me.TxtFpago.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFpago.MaxLength = 3
        Me.TxtFpago.Name = "TxtFpago"
        Me.TxtFpago.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim DbRelation5 As New Pribeza.WinForms.FieldRelation()
        DbRelation5.FieldName = "Nombre"
        DbRelation5.RelatedControl = Me.TxtNombreFormaPago
        Me.TxtFpago.RelatedFields.Add(DbRelation5)
        Me.TxtFpago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
        Me.TxtFpago.RelatedTable = Me.TFPagos
        Me.TxtFpago.Size = New System.Drawing.Size(112, 22)
        Me.TxtFpago.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFpago, "Forma de pago por defecto para los documentos de venta al cliente")
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'CmdSearchFormaPago
        '
        Me.CmdSearchFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDelegaciones))
        Me.CmdSearchFormaPago.Image = CType(resources.GetObject("CmdSearchFormaPago.Image"), System.Drawing.Image)
        Me.CmdSearchFormaPago.Location = New System.Drawing.Point(121, 26)
        Me.CmdSearchFormaPago.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchFormaPago.Name = "CmdSearchFormaPago"
        Me.CmdSearchFormaPago.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchFormaPago.TabIndex = 2
        Me.CmdSearchFormaPago.TextBox = Me.TxtFpago
        '
        'LblNombreFormaPago
        '
        Me.LblNombreFormaPago.AutoSize = True
        Me.LblNombreFormaPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFormaPago.Location = New System.Drawing.Point(156, 4)
        Me.LblNombreFormaPago.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblNombreFormaPago.Name = "LblNombreFormaPago"
        Me.LblNombreFormaPago.Size = New System.Drawing.Size(525, 18)
        Me.LblNombreFormaPago.TabIndex = 3
        Me.LblNombreFormaPago.Text = "Descripción"
        Me.LblNombreFormaPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVcto1
        '
        Me.LblVcto1.AutoSize = True
        Me.LblVcto1.BackColor = System.Drawing.SystemColors.Control
        Me.LblVcto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVcto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVcto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVcto1.Location = New System.Drawing.Point(689, 4)
        Me.LblVcto1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblVcto1.Name = "LblVcto1"
        Me.LblVcto1.Size = New System.Drawing.Size(85, 18)
        Me.LblVcto1.TabIndex = 5
        Me.LblVcto1.Text = "Día Vcto 1"
        Me.LblVcto1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVcto1
        '
        Me.TxtVcto1.BackColor = System.Drawing.Color.Empty
        Me.TxtVcto1.DataBaseField = "DiaVcto1"
        Me.TxtVcto1.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto1.Decimals = CType(0, Byte)
        Me.TxtVcto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVcto1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVcto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVcto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVcto1.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVcto1.Location = New System.Drawing.Point(689, 26)
        Me.TxtVcto1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtVcto1.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVcto1.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVcto1.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVcto1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto1.Name = "TxtVcto1"
        Me.TxtVcto1.Nullable = True
        Me.TxtVcto1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVcto1.Size = New System.Drawing.Size(85, 22)
        Me.TxtVcto1.TabIndex = 6
        Me.TxtVcto1.Text = "1"
        Me.TxtVcto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVcto1, "Primer día de vencimiento fijo")
        Me.TxtVcto1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblVcto2
        '
        Me.LblVcto2.AutoSize = True
        Me.LblVcto2.BackColor = System.Drawing.SystemColors.Control
        Me.LblVcto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVcto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVcto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVcto2.Location = New System.Drawing.Point(782, 4)
        Me.LblVcto2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblVcto2.Name = "LblVcto2"
        Me.LblVcto2.Size = New System.Drawing.Size(85, 18)
        Me.LblVcto2.TabIndex = 7
        Me.LblVcto2.Text = "Día Vcto 2"
        Me.LblVcto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVcto2
        '
        Me.TxtVcto2.BackColor = System.Drawing.Color.Empty
        Me.TxtVcto2.DataBaseField = "DiaVcto2"
        Me.TxtVcto2.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto2.Decimals = CType(0, Byte)
        Me.TxtVcto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVcto2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVcto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVcto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVcto2.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVcto2.Location = New System.Drawing.Point(782, 26)
        Me.TxtVcto2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtVcto2.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVcto2.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVcto2.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVcto2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto2.Name = "TxtVcto2"
        Me.TxtVcto2.Nullable = True
        Me.TxtVcto2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVcto2.Size = New System.Drawing.Size(85, 22)
        Me.TxtVcto2.TabIndex = 8
        Me.TxtVcto2.Text = "1"
        Me.TxtVcto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVcto2, "Segundo día de vencimiento fijo")
        Me.TxtVcto2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblVcto3
        '
        Me.LblVcto3.AutoSize = True
        Me.LblVcto3.BackColor = System.Drawing.SystemColors.Control
        Me.LblVcto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVcto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVcto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVcto3.Location = New System.Drawing.Point(875, 4)
        Me.LblVcto3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblVcto3.Name = "LblVcto3"
        Me.LblVcto3.Size = New System.Drawing.Size(85, 18)
        Me.LblVcto3.TabIndex = 9
        Me.LblVcto3.Text = "Día Vcto 3"
        Me.LblVcto3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVcto3
        '
        Me.TxtVcto3.BackColor = System.Drawing.Color.Empty
        Me.TxtVcto3.DataBaseField = "DiaVcto3"
        Me.TxtVcto3.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto3.Decimals = CType(0, Byte)
        Me.TxtVcto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVcto3.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVcto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVcto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVcto3.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVcto3.Location = New System.Drawing.Point(875, 26)
        Me.TxtVcto3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtVcto3.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVcto3.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVcto3.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVcto3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVcto3.Name = "TxtVcto3"
        Me.TxtVcto3.Nullable = True
        Me.TxtVcto3.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVcto3.Size = New System.Drawing.Size(85, 22)
        Me.TxtVcto3.TabIndex = 10
        Me.TxtVcto3.Text = "1"
        Me.TxtVcto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVcto3, "Tercer día de vencimiento fijo")
        Me.TxtVcto3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblMesNOPag
        '
        Me.LblMesNOPag.AutoSize = True
        Me.LblMesNOPag.BackColor = System.Drawing.SystemColors.Control
        Me.LblMesNOPag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMesNOPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMesNOPag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMesNOPag.Location = New System.Drawing.Point(968, 4)
        Me.LblMesNOPag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblMesNOPag.Name = "LblMesNOPag"
        Me.LblMesNOPag.Size = New System.Drawing.Size(179, 18)
        Me.LblMesNOPag.TabIndex = 11
        Me.LblMesNOPag.Text = "Mes No Pago"
        Me.LblMesNOPag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbMesNoPago
        '
        Me.CmbMesNoPago.BackColor = System.Drawing.Color.Empty
        Me.CmbMesNoPago.ContentType = Pribeza.WinForms.DbContentType.IntegerNumber
        Me.CmbMesNoPago.DataBaseField = "MesSinPago"
        Me.CmbMesNoPago.DataBaseValue = CType(-1, Object)
        Me.CmbMesNoPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbMesNoPago.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbMesNoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbMesNoPago.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbMesNoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMesNoPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbMesNoPago.Items.AddRange(New Object() {"Ninguno", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.CmbMesNoPago.Location = New System.Drawing.Point(968, 26)
        Me.CmbMesNoPago.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbMesNoPago.Name = "CmbMesNoPago"
        Me.CmbMesNoPago.RelatedForm = Nothing
        Me.CmbMesNoPago.Size = New System.Drawing.Size(179, 23)
        Me.CmbMesNoPago.TabIndex = 12
        Me.MainToolTip.SetToolTip(Me.CmbMesNoPago, "Mes de No Pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los recibos que coincidan con el mes" & _
                " seleccionado serán desplazados al siguiente mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTA: Esto puede " & _
                "hacer coincidir varios recibos en el mismo mes.")
        '
        'Row05
        '
        Me.Row05.ColumnCount = 8
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.Row05.Controls.Add(Me.CmdEditaIBAN, 6, 1)
        Me.Row05.Controls.Add(Me.CmbBanco, 7, 1)
        Me.Row05.Controls.Add(Me.LblTarifa, 0, 0)
        Me.Row05.Controls.Add(Me.TxtDtoGral, 3, 1)
        Me.Row05.Controls.Add(Me.TxtTarifa, 0, 1)
        Me.Row05.Controls.Add(Me.TxtNombreTarifa, 2, 1)
        Me.Row05.Controls.Add(Me.TxtDtoPPag, 4, 1)
        Me.Row05.Controls.Add(Me.LblDtoPPag, 4, 0)
        Me.Row05.Controls.Add(Me.LblDtoGral, 3, 0)
        Me.Row05.Controls.Add(Me.CmdSearchTarifa, 1, 1)
        Me.Row05.Controls.Add(Me.TxtIBAN, 5, 1)
        Me.Row05.Controls.Add(Me.LblNombreTarifa, 2, 0)
        Me.Row05.Controls.Add(Me.LblIBAN, 5, 0)
        Me.Row05.Controls.Add(Me.LblBanco, 7, 0)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(4, 4)
        Me.Row05.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(1151, 55)
        Me.Row05.TabIndex = 0
        '
        'CmdEditaIBAN
        '
        Me.CmdEditaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdEditaIBAN.Image = My.Resources.Resources.FullView_16x16
        Me.CmdEditaIBAN.Location = New System.Drawing.Point(932, 26)
        Me.CmdEditaIBAN.Margin = New System.Windows.Forms.Padding(1, 4, 4, 4)
        Me.CmdEditaIBAN.MaximumSize = New System.Drawing.Size(32, 0)
        Me.CmdEditaIBAN.Name = "CmdEditaIBAN"
        Me.CmdEditaIBAN.Size = New System.Drawing.Size(28, 25)
        Me.CmdEditaIBAN.TabIndex = 11
        Me.CmdEditaIBAN.TextBox = Nothing
        '
        'CmbBanco
        '
        Me.CmbBanco.BackColor = System.Drawing.Color.Empty
        Me.CmbBanco.ContentType = CType(3, Pribeza.WinForms.DbContentType)
        Me.CmbBanco.DataBaseField = "Banco"
        Me.CmbBanco.DataBaseValue = CType(Nothing, Object)
        Me.CmbBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbBanco.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbBanco.FormattingEnabled = True
        Me.CmbBanco.Location = New System.Drawing.Point(968, 26)
        Me.CmbBanco.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbBanco.MaxLength = 4
        Me.CmbBanco.Name = "CmbBanco"
        Me.CmbBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.CmbBanco.Size = New System.Drawing.Size(179, 23)
        Me.CmbBanco.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.CmbBanco, "Provincia de Facturación")
        '
        'LblTarifa
        '
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(4, 4)
        Me.LblTarifa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(85, 18)
        Me.LblTarifa.TabIndex = 0
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtoGral
        '
        Me.TxtDtoGral.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.DataBaseField = "DtoGral"
        Me.TxtDtoGral.DataBaseValue = Nothing
        Me.TxtDtoGral.Decimals = CType(2, Byte)
        Me.TxtDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoGral.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoGral.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoGral.Location = New System.Drawing.Point(425, 26)
        Me.TxtDtoGral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtDtoGral.MaxLength = 6
        Me.TxtDtoGral.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoGral.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDtoGral.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoGral.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoGral.Name = "TxtDtoGral"
        Me.TxtDtoGral.Nullable = True
        Me.TxtDtoGral.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDtoGral.Size = New System.Drawing.Size(99, 22)
        Me.TxtDtoGral.TabIndex = 6
        Me.TxtDtoGral.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoGral, "Porcentaje de descuento general que se aplica en la cabecera de los documentos qu" & _
                "e se emitan a la delegación")
        Me.TxtDtoGral.Value = Nothing
        '
        'TxtDtoPPag
        '
        Me.TxtDtoPPag.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoPPag.DataBaseField = "DtoPPag"
        Me.TxtDtoPPag.DataBaseValue = Nothing
        Me.TxtDtoPPag.Decimals = CType(2, Byte)
        Me.TxtDtoPPag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoPPag.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoPPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoPPag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPPag.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPPag.Location = New System.Drawing.Point(532, 26)
        Me.TxtDtoPPag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtDtoPPag.MaxLength = 6
        Me.TxtDtoPPag.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoPPag.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtDtoPPag.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPPag.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPPag.Name = "TxtDtoPPag"
        Me.TxtDtoPPag.Nullable = True
        Me.TxtDtoPPag.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDtoPPag.Size = New System.Drawing.Size(99, 22)
        Me.TxtDtoPPag.TabIndex = 8
        Me.TxtDtoPPag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoPPag, "Porcentaje de descuento por pronto pago  que se aplica en la cabecera de los docu" & _
                "mentos que se emitan a la delegación" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.TxtDtoPPag.Value = Nothing
        '
        'LblDtoPPag
        '
        Me.LblDtoPPag.AutoSize = True
        Me.LblDtoPPag.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoPPag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoPPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoPPag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoPPag.Location = New System.Drawing.Point(532, 4)
        Me.LblDtoPPag.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblDtoPPag.Name = "LblDtoPPag"
        Me.LblDtoPPag.Size = New System.Drawing.Size(99, 18)
        Me.LblDtoPPag.TabIndex = 7
        Me.LblDtoPPag.Text = "Dto. P.p."
        Me.LblDtoPPag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDtoGral
        '
        Me.LblDtoGral.AutoSize = True
        Me.LblDtoGral.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoGral.Location = New System.Drawing.Point(425, 4)
        Me.LblDtoGral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblDtoGral.Name = "LblDtoGral"
        Me.LblDtoGral.Size = New System.Drawing.Size(99, 18)
        Me.LblDtoGral.TabIndex = 5
        Me.LblDtoGral.Text = "Descuento"
        Me.LblDtoGral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTarifa
        '
        Me.CmdSearchTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTarifa.Image = My.Resources.Resources.Magnify
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(94, 26)
        Me.CmdSearchTarifa.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchTarifa.TabIndex = 2
        Me.CmdSearchTarifa.TextBox = Me.TxtTarifa
        Me.MainToolTip.SetToolTip(Me.CmdSearchTarifa, "Seleccione el Código de Tarifa de la Delegación")
        '
        'TxtIBAN
        '
        Me.TxtIBAN.BackColor = System.Drawing.Color.Empty
        Me.TxtIBAN.DataBaseField = "IBAN"
        Me.TxtIBAN.DataBaseValue = CType("", Object)
        Me.TxtIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtIBAN.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtIBAN.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIBAN.Location = New System.Drawing.Point(639, 26)
        Me.TxtIBAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtIBAN.MaxLength = 35
        Me.TxtIBAN.Name = "TxtIBAN"
        Me.TxtIBAN.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtIBAN.RelatedForm = Nothing
        Me.TxtIBAN.RelatedTable = Nothing
        Me.TxtIBAN.Size = New System.Drawing.Size(288, 22)
        Me.TxtIBAN.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtIBAN, "Cuenta bancaria IBAN que se usará para la emisión de documentos de pago a esta de" & _
                "legación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede calcular el Iban haciendo uso del bo" & _
                "tón enlazado que acompaña al campo.")
        '
        'LblNombreTarifa
        '
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(129, 0)
        Me.LblNombreTarifa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(288, 22)
        Me.LblNombreTarifa.TabIndex = 3
        Me.LblNombreTarifa.Text = "Descripción"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIBAN
        '
        Me.LblIBAN.AutoSize = True
        Me.LblIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.LblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIBAN.Location = New System.Drawing.Point(639, 4)
        Me.LblIBAN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblIBAN.Name = "LblIBAN"
        Me.LblIBAN.Size = New System.Drawing.Size(288, 18)
        Me.LblIBAN.TabIndex = 9
        Me.LblIBAN.Text = "IBAN"
        Me.LblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBanco.Location = New System.Drawing.Point(968, 4)
        Me.LblBanco.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(179, 18)
        Me.LblBanco.TabIndex = 12
        Me.LblBanco.Text = "Banco"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DgvDtosCliente
        '
        Me.DgvDtosCliente.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDtosCliente.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvDtosCliente.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvDtosCliente.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDtosCliente.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDtosCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosFamilia)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosNombreFamilia)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosSubFamilia)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosNombreSubFamilia)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosTipo)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosNombreTipo)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosModelo)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosNombreModelo)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosMarca)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosNombreMarca)
        Me.DgvDtosCliente.Columns.Add(Me.CdDtosProveedor)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosNombreProveedor)
        Me.DgvDtosCliente.Columns.Add(Me.CLDtosDto)
        Me.DgvDtosCliente.Columns.Add(Me.ClDtosCaduca)
        Me.DgvDtosCliente.ContextMenuStrip = Me.CtxCopiarCondiciones
        Me.DgvDtosCliente.DataTable = Me.TDtosCliente
        Me.DgvDtosCliente.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDtosCliente.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Simple
        Me.DgvDtosCliente.DefaultCellStyle.Font = Nothing
        Me.DgvDtosCliente.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDtosCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDtosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDtosCliente.EditorValue = Nothing
        Me.DgvDtosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDtosCliente.HeaderHeight = 27
        Me.DgvDtosCliente.Location = New System.Drawing.Point(4, 147)
        Me.DgvDtosCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DgvDtosCliente.MarkFormAsModified = True
        Me.DgvDtosCliente.Name = "DgvDtosCliente"
        Me.DgvDtosCliente.ReadOnly = False
        Me.DgvDtosCliente.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDtosCliente.RowsDefaultCellStyle.Font = Nothing
        Me.DgvDtosCliente.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDtosCliente.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDtosCliente.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvDtosCliente.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Etched
        Me.DgvDtosCliente.RowsEditingCellStyle.Font = Nothing
        Me.DgvDtosCliente.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvDtosCliente.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvDtosCliente.Size = New System.Drawing.Size(1151, 245)
        Me.DgvDtosCliente.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvDtosCliente.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvDtosCliente.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvDtosCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvDtosCliente.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.DgvDtosCliente, "Descuentos de Clientes")
        '
        'ClDtosFamilia
        '
        Me.ClDtosFamilia.AutoFill = True
        Me.ClDtosFamilia.ButtonImage = My.Resources.Resources.Magnify
        Me.ClDtosFamilia.ColumnTitle = "Familia"
        Me.ClDtosFamilia.DataBaseField = "Familia"
        Me.ClDtosFamilia.DataTable = Me.TFamilias
        Me.ClDtosFamilia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosFamilia.DefaultCellStyle.Font = Nothing
        Me.ClDtosFamilia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosFamilia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosFamilia.FillWeight = CType(100, Byte)
        Me.ClDtosFamilia.MaxLenght = 6
        Me.ClDtosFamilia.Name = "ClDtosFamilia"
        Me.ClDtosFamilia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Dim ColumnRelation1 As New Pribeza.WinForms.DGVColumnFieldRelation()
        ColumnRelation1.FieldName = "Nombre"
        ColumnRelation1.RelatedColumn = Me.ClDtosNombreFamilia
        Me.ClDtosFamilia.RelatedFields.Add(ColumnRelation1)
        Me.ClDtosFamilia.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmFamilias)
        Me.ClDtosFamilia.ShowButton = True
        Dim DGVTextBoxCell3 As New Pribeza.WinForms.DGVTextBoxCell()
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClDtosFamilia.SummaryCell = DGVTextBoxCell3
        Me.ClDtosFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosFamilia.SummaryCellStyle.Font = Nothing
        Me.ClDtosFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosFamilia.ToolTipText = "Familia a la que se aplica el descuento"
        Me.ClDtosFamilia.Width = 80
        '
        'TFamilias
        '
        Me.TFamilias.MaxIdLenght = CType(6, Byte)
        Me.TFamilias.QuickMaxRegisters = CType(30, Short)
        Me.TFamilias.TableName = "Familias"
        '
        'ClDtosSubFamilia
        '
        Me.ClDtosSubFamilia.AutoFill = True
        Me.ClDtosSubFamilia.ButtonImage = My.Resources.Resources.Magnify
        Me.ClDtosSubFamilia.ColumnTitle = "SubFamilia"
        Me.ClDtosSubFamilia.DataBaseField = "SubFamilia"
        Me.ClDtosSubFamilia.DataTable = Me.TSubFamilias
        Me.ClDtosSubFamilia.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosSubFamilia.DefaultCellStyle.Font = Nothing
        Me.ClDtosSubFamilia.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosSubFamilia.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosSubFamilia.FillWeight = CType(100, Byte)
        Me.ClDtosSubFamilia.MaxLenght = 6
        Me.ClDtosSubFamilia.Name = "ClDtosSubFamilia"
        Me.ClDtosSubFamilia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Dim ColumnRelation2 As New Pribeza.WinForms.DGVColumnFieldRelation()
        ColumnRelation2.FieldName = "Nombre"
        ColumnRelation2.RelatedColumn = Me.ClDtosNombreSubFamilia
        Me.ClDtosSubFamilia.RelatedFields.Add(ColumnRelation2)
        Me.ClDtosSubFamilia.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmSubFamilias)
        Me.ClDtosSubFamilia.ShowButton = True
        Dim DGVTextBoxCell2 As New Pribeza.WinForms.DGVTextBoxCell()
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClDtosSubFamilia.SummaryCell = DGVTextBoxCell2
        Me.ClDtosSubFamilia.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosSubFamilia.SummaryCellStyle.Font = Nothing
        Me.ClDtosSubFamilia.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosSubFamilia.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosSubFamilia.ToolTipText = "Sub-Familia a la que se aplica el descuento"
        Me.ClDtosSubFamilia.Width = 80
        '
        'TSubFamilias
        '
        Me.TSubFamilias.MaxIdLenght = CType(6, Byte)
        Me.TSubFamilias.QuickMaxRegisters = CType(30, Short)
        Me.TSubFamilias.TableName = "SubFamilias"
        '
        'ClDtosTipo
        '
        Me.ClDtosTipo.AutoFill = True
        Me.ClDtosTipo.ButtonImage = My.Resources.Resources.Magnify
        Me.ClDtosTipo.ColumnTitle = "Tipo"
        Me.ClDtosTipo.DataBaseField = "Tipo"
        Me.ClDtosTipo.DataTable = Me.TTiposArticulo
        Me.ClDtosTipo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosTipo.DefaultCellStyle.Font = Nothing
        Me.ClDtosTipo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosTipo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosTipo.FillWeight = CType(100, Byte)
        Me.ClDtosTipo.MaxLenght = 6
        Me.ClDtosTipo.Name = "ClDtosTipo"
        Me.ClDtosTipo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Dim ColumnRelation3 As New Pribeza.WinForms.DGVColumnFieldRelation()
        ColumnRelation3.FieldName = "Nombre"
        ColumnRelation3.RelatedColumn = Me.ClDtosNombreTipo
        Me.ClDtosTipo.RelatedFields.Add(ColumnRelation3)
        Me.ClDtosTipo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTiposArticulo)
        Me.ClDtosTipo.ShowButton = True
        Dim DGVTextBoxCell5 As New Pribeza.WinForms.DGVTextBoxCell()
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClDtosTipo.SummaryCell = DGVTextBoxCell5
        Me.ClDtosTipo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosTipo.SummaryCellStyle.Font = Nothing
        Me.ClDtosTipo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosTipo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosTipo.ToolTipText = "Tipo de Artículo al que se aplica el descuento"
        Me.ClDtosTipo.Width = 80
        '
        'TTiposArticulo
        '
        Me.TTiposArticulo.MaxIdLenght = CType(6, Byte)
        Me.TTiposArticulo.QuickMaxRegisters = CType(30, Short)
        Me.TTiposArticulo.TableName = "TiposArticulo"
        '
        'ClDtosModelo
        '
        Me.ClDtosModelo.AutoFill = True
        Me.ClDtosModelo.ButtonImage = My.Resources.Resources.Magnify
        Me.ClDtosModelo.ColumnTitle = "Modelo"
        Me.ClDtosModelo.DataBaseField = "Modelo"
        Me.ClDtosModelo.DataTable = Me.TModelos
        Me.ClDtosModelo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosModelo.DefaultCellStyle.Font = Nothing
        Me.ClDtosModelo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosModelo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosModelo.FillWeight = CType(100, Byte)
        Me.ClDtosModelo.MaxLenght = 6
        Me.ClDtosModelo.Name = "ClDtosModelo"
        Me.ClDtosModelo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Dim ColumnRelation4 As New Pribeza.WinForms.DGVColumnFieldRelation()
        ColumnRelation4.FieldName = "Nombre"
        ColumnRelation4.RelatedColumn = Me.ClDtosNombreModelo
        Me.ClDtosModelo.RelatedFields.Add(ColumnRelation4)
        Me.ClDtosModelo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmModelos)
        Me.ClDtosModelo.ShowButton = True
        Dim DGVTextBoxCell4 As New Pribeza.WinForms.DGVTextBoxCell()
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClDtosModelo.SummaryCell = DGVTextBoxCell4
        Me.ClDtosModelo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosModelo.SummaryCellStyle.Font = Nothing
        Me.ClDtosModelo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosModelo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosModelo.ToolTipText = "Modelo de artículo al cual se aplica el descuento"
        Me.ClDtosModelo.Width = 80
        '
        'TModelos
        '
        Me.TModelos.MaxIdLenght = CType(6, Byte)
        Me.TModelos.QuickMaxRegisters = CType(30, Short)
        Me.TModelos.TableName = "Modelos"
        '
        'ClDtosMarca
        '
        Me.ClDtosMarca.AutoFill = True
        Me.ClDtosMarca.ButtonImage = My.Resources.Resources.Magnify
        Me.ClDtosMarca.ColumnTitle = "Marca"
        Me.ClDtosMarca.DataBaseField = "Marca"
        Me.ClDtosMarca.DataTable = Me.TMarcas
        Me.ClDtosMarca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosMarca.DefaultCellStyle.Font = Nothing
        Me.ClDtosMarca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosMarca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosMarca.FillWeight = CType(100, Byte)
        Me.ClDtosMarca.MaxLenght = 6
        Me.ClDtosMarca.Name = "ClDtosMarca"
        Me.ClDtosMarca.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Dim ColumnRelation5 As New Pribeza.WinForms.DGVColumnFieldRelation()
        ColumnRelation5.FieldName = "Nombre"
        ColumnRelation5.RelatedColumn = Me.ClDtosNombreMarca
        Me.ClDtosMarca.RelatedFields.Add(ColumnRelation5)
        Me.ClDtosMarca.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmMarcas)
        Me.ClDtosMarca.ShowButton = True
        Dim DGVTextBoxCell6 As New Pribeza.WinForms.DGVTextBoxCell()
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClDtosMarca.SummaryCell = DGVTextBoxCell6
        Me.ClDtosMarca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosMarca.SummaryCellStyle.Font = Nothing
        Me.ClDtosMarca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosMarca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosMarca.ToolTipText = "Marca de artículo a la cual se aplica el descuento"
        Me.ClDtosMarca.Width = 70
        '
        'TMarcas
        '
        Me.TMarcas.MaxIdLenght = CType(6, Byte)
        Me.TMarcas.QuickMaxRegisters = CType(30, Short)
        Me.TMarcas.TableName = "Marcas"
        '
        'CdDtosProveedor
        '
        Me.CdDtosProveedor.AutoFill = True
        Me.CdDtosProveedor.ButtonImage = My.Resources.Resources.Magnify
        Me.CdDtosProveedor.ColumnTitle = "Proveedor"
        Me.CdDtosProveedor.DataBaseField = "Proveedor"
        Me.CdDtosProveedor.DataTable = Me.TProveedores
        Me.CdDtosProveedor.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CdDtosProveedor.DefaultCellStyle.Font = Nothing
        Me.CdDtosProveedor.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CdDtosProveedor.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CdDtosProveedor.FillWeight = CType(100, Byte)
        Me.CdDtosProveedor.MaxLenght = 6
        Me.CdDtosProveedor.Name = "CdDtosProveedor"
        Me.CdDtosProveedor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Dim ColumnRelation6 As New Pribeza.WinForms.DGVColumnFieldRelation()
        ColumnRelation6.FieldName = "NombreFiscal"
        ColumnRelation6.RelatedColumn = Me.ClDtosNombreProveedor
        Me.CdDtosProveedor.RelatedFields.Add(ColumnRelation6)
        Me.CdDtosProveedor.RelatedForm = GetType(FrmProveedores)
        Me.CdDtosProveedor.ShowButton = True
        Dim DGVTextBoxCell7 As New Pribeza.WinForms.DGVTextBoxCell()
        DGVTextBoxCell7.DataTable = Nothing
        DGVTextBoxCell7.DataValue = ""
        DGVTextBoxCell7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell7.ShowButton = False
        Me.CdDtosProveedor.SummaryCell = DGVTextBoxCell7
        Me.CdDtosProveedor.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CdDtosProveedor.SummaryCellStyle.Font = Nothing
        Me.CdDtosProveedor.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CdDtosProveedor.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CdDtosProveedor.ToolTipText = "Proveedor al que se aplica el descuento"
        Me.CdDtosProveedor.Width = 80
        '
        'TProveedores
        '
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'CLDtosDto
        '
        Me.CLDtosDto.ButtonImage = Nothing
        Me.CLDtosDto.ColumnTitle = "Dto"
        Me.CLDtosDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.CLDtosDto.DataBaseField = "Dto"
        Me.CLDtosDto.Decimals = CType(2, Byte)
        Me.CLDtosDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLDtosDto.DefaultCellStyle.Font = Nothing
    End Sub
End Class
End Namespace
