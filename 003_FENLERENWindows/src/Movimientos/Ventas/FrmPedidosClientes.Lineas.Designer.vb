Namespace Movimientos.Ventas

Partial Class FrmPedidosClientes
    Inherits Global.FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart6()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidosClientes))
        Dim DgvTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim DgvTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DgvComboBoxCell2 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        '
        'LblBenefTotal
        '
        Me.LblBenefTotal.Size = New System.Drawing.Size(93, 18)
        Me.LblBenefTotal.TabIndex = 4
        Me.LblBenefTotal.Text = "Beneficio"
        Me.LblBenefTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenCoste
        '
        Me.LblMargenCoste.AutoSize = True
        Me.LblMargenCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenCoste.Location = New System.Drawing.Point(300, 0)
        Me.LblMargenCoste.Name = "LblMargenCoste"
        Me.LblMargenCoste.Size = New System.Drawing.Size(93, 18)
        Me.LblMargenCoste.TabIndex = 6
        Me.LblMargenCoste.Text = "%Margen Coste"
        Me.LblMargenCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenPvp
        '
        Me.LblMargenPvp.AutoSize = True
        Me.LblMargenPvp.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenPvp.Location = New System.Drawing.Point(399, 0)
        Me.LblMargenPvp.Name = "LblMargenPvp"
        Me.LblMargenPvp.Size = New System.Drawing.Size(93, 18)
        Me.LblMargenPvp.TabIndex = 8
        Me.LblMargenPvp.Text = "%Margen Pvp"
        Me.LblMargenPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNetoVenta
        '
        Me.TxtNetoVenta.BackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.DataBaseField = "TotalSinDtos"
        Me.TxtNetoVenta.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNetoVenta.Decimals = CType(2, Byte)
        Me.TxtNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetoVenta.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNetoVenta.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNetoVenta.Location = New System.Drawing.Point(102, 21)
        Me.TxtNetoVenta.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoVenta.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoVenta.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNetoVenta.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtNetoVenta.Name = "TxtNetoVenta"
        Me.TxtNetoVenta.ReadOnly = True
        Me.TxtNetoVenta.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNetoVenta.Size = New System.Drawing.Size(93, 20)
        Me.TxtNetoVenta.TabIndex = 3
        Me.TxtNetoVenta.TabStop = False
        Me.TxtNetoVenta.Text = "0,00"
        Me.TxtNetoVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetoVenta.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtBenefTotal
        '
        Me.TxtBenefTotal.BackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.DataBaseField = "BeneficioBruto"
        Me.TxtBenefTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefTotal.Decimals = CType(2, Byte)
        Me.TxtBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBenefTotal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBenefTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBenefTotal.Location = New System.Drawing.Point(201, 21)
        Me.TxtBenefTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBenefTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtBenefTotal.Name = "TxtBenefTotal"
        Me.TxtBenefTotal.ReadOnly = True
        Me.TxtBenefTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBenefTotal.Size = New System.Drawing.Size(93, 20)
        Me.TxtBenefTotal.TabIndex = 5
        Me.TxtBenefTotal.TabStop = False
        Me.TxtBenefTotal.Text = "0,00"
        Me.TxtBenefTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtBenefTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenCoste
        '
        Me.TxtMargenCoste.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.DataBaseField = ""
        Me.TxtMargenCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenCoste.Decimals = CType(2, Byte)
        Me.TxtMargenCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenCoste.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenCoste.Location = New System.Drawing.Point(300, 21)
        Me.TxtMargenCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenCoste.Name = "TxtMargenCoste"
        Me.TxtMargenCoste.ReadOnly = True
        Me.TxtMargenCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenCoste.Size = New System.Drawing.Size(93, 20)
        Me.TxtMargenCoste.TabIndex = 7
        Me.TxtMargenCoste.TabStop = False
        Me.TxtMargenCoste.Text = "0,00"
        Me.TxtMargenCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenCoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenPvp
        '
        Me.TxtMargenPvp.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.DataBaseField = ""
        Me.TxtMargenPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenPvp.Decimals = CType(2, Byte)
        Me.TxtMargenPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenPvp.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenPvp.Location = New System.Drawing.Point(399, 21)
        Me.TxtMargenPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtMargenPvp.Name = "TxtMargenPvp"
        Me.TxtMargenPvp.ReadOnly = True
        Me.TxtMargenPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenPvp.Size = New System.Drawing.Size(93, 20)
        Me.TxtMargenPvp.TabIndex = 9
        Me.TxtMargenPvp.TabStop = False
        Me.TxtMargenPvp.Text = "0,00"
        Me.TxtMargenPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtMargenPvp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Row43
        '
        Me.Row43.ColumnCount = 5
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row43.Controls.Add(Me.LblRiesgoCliente, 0, 0)
        Me.Row43.Controls.Add(Me.TxtRiesgoCliente, 0, 1)
        Me.Row43.Controls.Add(Me.LblRiesgoAcumulado, 1, 0)
        Me.Row43.Controls.Add(Me.LblRiesgoDisponible, 2, 0)
        Me.Row43.Controls.Add(Me.TxtRiesgoAcumulado, 1, 1)
        Me.Row43.Controls.Add(Me.TxtRiesgoDisponible, 2, 1)
        Me.Row43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row43.Location = New System.Drawing.Point(3, 88)
        Me.Row43.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row43.Name = "Row43"
        Me.Row43.RowCount = 2
        Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row43.Size = New System.Drawing.Size(495, 44)
        Me.Row43.TabIndex = 2
        '
        'LblRiesgoCliente
        '
        Me.LblRiesgoCliente.AutoSize = True
        Me.LblRiesgoCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblRiesgoCliente.Name = "LblRiesgoCliente"
        Me.LblRiesgoCliente.Size = New System.Drawing.Size(93, 18)
        Me.LblRiesgoCliente.TabIndex = 0
        Me.LblRiesgoCliente.Text = "Riesgo Cliente"
        Me.LblRiesgoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoAcumulado
        '
        Me.LblRiesgoAcumulado.AutoSize = True
        Me.LblRiesgoAcumulado.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoAcumulado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoAcumulado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoAcumulado.Location = New System.Drawing.Point(102, 0)
        Me.LblRiesgoAcumulado.Name = "LblRiesgoAcumulado"
        Me.LblRiesgoAcumulado.Size = New System.Drawing.Size(93, 18)
        Me.LblRiesgoAcumulado.TabIndex = 2
        Me.LblRiesgoAcumulado.Text = "Acumulado"
        Me.LblRiesgoAcumulado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRiesgoDisponible
        '
        Me.LblRiesgoDisponible.AutoSize = True
        Me.LblRiesgoDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.LblRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRiesgoDisponible.Location = New System.Drawing.Point(201, 0)
        Me.LblRiesgoDisponible.Name = "LblRiesgoDisponible"
        Me.LblRiesgoDisponible.Size = New System.Drawing.Size(93, 18)
        Me.LblRiesgoDisponible.TabIndex = 4
        Me.LblRiesgoDisponible.Text = "Disponible"
        Me.LblRiesgoDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpAnticipos
        '
        Me.TbpAnticipos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAnticipos.Controls.Add(Me.LstAnticipos)
        Me.TbpAnticipos.Location = New System.Drawing.Point(4, 4)
        Me.TbpAnticipos.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpAnticipos.Name = "TbpAnticipos"
        Me.TbpAnticipos.Size = New System.Drawing.Size(501, 178)
        Me.TbpAnticipos.TabIndex = 6
        Me.TbpAnticipos.Text = "Anticipos"
        '
        'LstAnticipos
        '
        Me.LstAnticipos.AllowRemove = False
        Me.LstAnticipos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClAnticipoFecha, Me.ClAnticipoTipoPago, Me.ClAnticipoID, Me.ClAnticipoImporte, Me.ClAnticipoVendedor, Me.ClAnticipoComentario, Me.ClAnticipoSiNo, Me.ClCierreCaja})
        Me.LstAnticipos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstAnticipos.FullRowSelect = True
        Me.LstAnticipos.HideSelection = False
        Me.LstAnticipos.Location = New System.Drawing.Point(0, 0)
        Me.LstAnticipos.MultiSelect = False
        Me.LstAnticipos.Name = "LstAnticipos"
        Me.LstAnticipos.Size = New System.Drawing.Size(501, 178)
        Me.LstAnticipos.TabIndex = 1
        Me.LstAnticipos.UseCompatibleStateImageBehavior = False
        Me.LstAnticipos.View = System.Windows.Forms.View.Details
        '
        'ClAnticipoFecha
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoFecha, "Fecha de la entrega a cuenta")
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoFecha, "DateTime")
        Me.ClAnticipoFecha.Text = "Fecha"
        '
        'ClAnticipoTipoPago
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoTipoPago, "Tipo de pago de la entrega a cuenta")
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoTipoPago, "String")
        Me.ClAnticipoTipoPago.Text = "Medio de pago"
        '
        'ClAnticipoID
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoID, "Código de la entrega a cuenta")
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoID, "String")
        Me.ClAnticipoID.Text = "Código"
        '
        'ClAnticipoImporte
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoImporte, "Importe cobrado en la entrega a cuenta")
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoImporte, "Decimal")
        Me.ClAnticipoImporte.Text = "Importe"
        Me.ClAnticipoImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClAnticipoVendedor
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoVendedor, "Vendedor que realiza el cobro")
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoVendedor, "String")
        Me.ClAnticipoVendedor.Text = "Vendedor"
        '
        'ClAnticipoComentario
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoComentario, "Comentario de la entrega a cuenta")
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoComentario, "String")
        Me.ClAnticipoComentario.Text = "Comentario"
        '
        'ClAnticipoSiNo
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClAnticipoSiNo, ComponentResourceManager.GetString("ClAnticipoSiNo.HeaderToolTip"))
        Me.LstAnticipos.SetSortDataType(Me.ClAnticipoSiNo, "String")
        Me.ClAnticipoSiNo.Text = "Anticipo"
        Me.ClAnticipoSiNo.Width = 50
        '
        'ClCierreCaja
        '
        Me.LstAnticipos.SetHeaderToolTip(Me.ClCierreCaja, "Cierre de caja en el que ha sido incluido el cobro")
        Me.LstAnticipos.SetSortDataType(Me.ClCierreCaja, "String")
        Me.ClCierreCaja.Text = "Cierre Caja"
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClNombreArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClUds)
        Me.DgvArticulos.Columns.Add(Me.ClUdsServidas)
        Me.DgvArticulos.Columns.Add(Me.ClUdsPdtes)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto1)
        Me.DgvArticulos.Columns.Add(Me.ClDto2)
        Me.DgvArticulos.Columns.Add(Me.ClDto3)
        Me.DgvArticulos.Columns.Add(Me.ClMrgNeto)
        Me.DgvArticulos.Columns.Add(Me.ClMrgPmp)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClCoste)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.DgvArticulos.Columns.Add(Me.ClCancelado)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLPedCli
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(6, 189)
        Me.DgvArticulos.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1158, 260)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículo del Pedido")
        '
        'ClArticulo
        '
        Me.ClArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClArticulo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClArticulo.ColumnTitle = "Artículo"
        Me.ClArticulo.DataBaseField = "Articulo"
        Me.ClArticulo.DataTable = Me.TArticulos
        Me.ClArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.FillWeight = CType(100, Byte)
        Me.ClArticulo.IsRequired = True
        Me.ClArticulo.MaxLenght = 150
        Me.ClArticulo.MinimumWidth = 80
        Me.ClArticulo.Name = "ClArticulo"
        Me.ClArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DgvTextBoxCell2.DataTable = Nothing
        DgvTextBoxCell2.DataValue = ""
        DgvTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell2.ShowButton = False
        Me.ClArticulo.SummaryCell = DgvTextBoxCell2
        Me.ClArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulo.ToolTipText = "Código de artículo"
        Me.ClArticulo.Width = 120
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(15, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.SearchKey = "Ventas"
        Me.TArticulos.TableName = "Articulos"
        '
        'ClNombreArticulo
        '
        Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.AllCells
        Me.ClNombreArticulo.ButtonImage = Nothing
        Me.ClNombreArticulo.ColumnTitle = "Descripción"
        Me.ClNombreArticulo.DataBaseField = "Descripcion"
        Me.ClNombreArticulo.DataTable = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.Font = Nothing
        Me.ClNombreArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.FillWeight = CType(50, Byte)
        Me.ClNombreArticulo.MaxLenght = 2000
        Me.ClNombreArticulo.MinimumWidth = 200
        Me.ClNombreArticulo.Name = "ClNombreArticulo"
        Me.ClNombreArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreArticulo.ReadOnly = True
        Me.ClNombreArticulo.RelatedForm = Nothing
        Me.ClNombreArticulo.ShowSummaryCell = True
        DgvTextBoxCell3.DataTable = Nothing
        DgvTextBoxCell3.DataValue = ""
        DgvTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell3.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DgvTextBoxCell3
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo"
        Me.ClNombreArticulo.Width = 200
        '
        'ClVariante
        '
        Me.ClVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 200
        Me.ClVariante.MinimumWidth = 50
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation2.FieldName = "Nombre"
        DgvColumnFieldRelation2.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DgvColumnFieldRelation2)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        DgvTextBoxCell4.DataTable = Nothing
        DgvTextBoxCell4.DataValue = ""
        DgvTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell4.ShowButton = False
        Me.ClVariante.SummaryCell = DgvTextBoxCell4
        Me.ClVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.Font = Nothing
        Me.ClVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.ToolTipText = "Código de la variante de artículo"
        Me.ClVariante.Width = 70
        '
        'TVariantes
        '
        Me.TVariantes.MaxIdLenght = CType(4, Byte)
        Me.TVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TVariantes.TableName = "Variantes"
        '
        'ClAlmacen
        '
        Me.ClAlmacen.AutoFill = True
        Me.ClAlmacen.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClAlmacen.ColumnTitle = "Almacén"
        Me.ClAlmacen.DataBaseField = "Almacen"
        Me.ClAlmacen.DataTable = Me.TLAlmacenes
        Me.ClAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.FillWeight = CType(100, Byte)
        Me.ClAlmacen.IsRequired = True
        Me.ClAlmacen.MaxLenght = 2
        Me.ClAlmacen.MinimumWidth = 50
        Me.ClAlmacen.Name = "ClAlmacen"
        Me.ClAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvColumnFieldRelation3.FieldName = "Nombre"
        DgvColumnFieldRelation3.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(DgvColumnFieldRelation3)
        Me.ClAlmacen.RelatedForm = Nothing
        Me.ClAlmacen.ShowButton = True
        DgvTextBoxCell5.DataTable = Nothing
        DgvTextBoxCell5.DataValue = ""
        DgvTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DgvTextBoxCell5.ShowButton = False
        Me.ClAlmacen.SummaryCell = DgvTextBoxCell5
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = Nothing
        Me.ClAlmacen.Width = 65
        '
        'TLAlmacenes
        '
        Me.TLAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TLAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TLAlmacenes.TableName = "Almacenes"
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medidad"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        DgvComboBoxCell2.DataValue = ""
        DgvComboBoxCell2.ShowButton = False
        Me.ClUndMedida.SummaryCell = DgvComboBoxCell2
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la venta"
        Me.ClUndMedida.Width = 150
        '
        'ClUds
        '
        Me.ClUds.ButtonImage = Nothing
        Me.ClUds.ColumnTitle = "Unidades"
        Me.ClUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUds.DataBaseField = "Unidades"
        Me.ClUds.Decimals = CType(3, Byte)
        Me.ClUds.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClUds.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.DefaultCellStyle.Font = Nothing
        Me.ClUds.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.FillWeight = CType(100, Byte)
        Me.ClUds.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUds.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUds.MinimumWidth = 60
        Me.ClUds.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUds.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClUds.Name = "ClUds"
        Me.ClUds.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClUds.ShowSummaryCell = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell2.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DgvNumericCell2.ShowButton = False
        Me.ClUds.SummaryCell = DgvNumericCell2
        Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de venta"
        Me.ClUds.Width = 60
        '
        'ClUdsServidas
        '
        Me.ClUdsServidas.ButtonImage = Nothing
        Me.ClUdsServidas.ColumnTitle = "Uds Servidas"
        Me.ClUdsServidas.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUdsServidas.DataBaseField = "Servidas"
        Me.ClUdsServidas.Decimals = CType(3, Byte)
        Me.ClUdsServidas.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClUdsServidas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.DefaultCellStyle.Font = Nothing
        Me.ClUdsServidas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.FillWeight = CType(100, Byte)
        Me.ClUdsServidas.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUdsServidas.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUdsServidas.MinimumWidth = 60
        Me.ClUdsServidas.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUdsServidas.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClUdsServidas.Name = "ClUdsServidas"
        Me.ClUdsServidas.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClUdsServidas.ReadOnly = True
        Me.ClUdsServidas.ShowSummaryCell = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell3.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DgvNumericCell3.ShowButton = False
        Me.ClUdsServidas.SummaryCell = DgvNumericCell3
        Me.ClUdsServidas.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClUdsServidas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.SummaryCellStyle.Font = Nothing
        Me.ClUdsServidas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.ToolTipText = "Unidades entregadas al cliente"
        Me.ClUdsServidas.Width = 60
        '
        'ClUdsPdtes
        '
        Me.ClUdsPdtes.ButtonImage = Nothing
        Me.ClUdsPdtes.ColumnTitle = "Uds Pdtes."
        Me.ClUdsPdtes.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUdsPdtes.DataBaseField = "Pendientes"
        Me.ClUdsPdtes.Decimals = CType(3, Byte)
        Me.ClUdsPdtes.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClUdsPdtes.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsPdtes.DefaultCellStyle.Font = Nothing
        Me.ClUdsPdtes.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsPdtes.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsPdtes.FillWeight = CType(100, Byte)
        Me.ClUdsPdtes.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUdsPdtes.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClUdsPdtes.MinimumWidth = 60
        Me.ClUdsPdtes.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClUdsPdtes.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.ClUdsPdtes.Name = "ClUdsPdtes"
        Me.ClUdsPdtes.OutOfRangeCOlor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClUdsPdtes.ReadOnly = True
        Me.ClUdsPdtes.ShowSummaryCell = True
        DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.Decimals = CType(0, Byte)
        DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell4.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        DgvNumericCell4.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DgvNumericCell4.ShowButton = False
        Me.ClUdsPdtes.SummaryCell = DgvNumericCell4
        Me.ClUdsPdtes.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClUdsPdtes.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsPdtes.SummaryCellStyle.Font = Nothing
        Me.ClUdsPdtes.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsPdtes.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsPdtes.ToolTipText = "Unidades Pendientes de entregar"
        Me.ClUdsPdtes.Width = 60
        '
        'ClPrecio
        '
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio Venta"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(4, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.FillWeight = CType(100, Byte)
        Me.ClPrecio.MaxRangeValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.ClPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClPrecio.Name = "ClPrecio"
        Me.ClPrecio.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.ClPrecio.SummaryCell = DgvNumericCell5
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de venta sin iva"
        Me.ClPrecio.Width = 90
        '
        'ClDto1
        '
        Me.ClDto1.ButtonImage = Nothing
        Me.ClDto1.ColumnTitle = "%Dto 1"
        Me.ClDto1.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto1.DataBaseField = "Dto1"
        Me.ClDto1.Decimals = CType(2, Byte)
        Me.ClDto1.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClDto1.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.DefaultCellStyle.Font = Nothing
        Me.ClDto1.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.FillWeight = CType(100, Byte)
        Me.ClDto1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto1.Name = "ClDto1"
        Me.ClDto1.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.Decimals = CType(0, Byte)
        DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell6.ShowButton = False
        Me.ClDto1.SummaryCell = DgvNumericCell6
        Me.ClDto1.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClDto1.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.Font = Nothing
        Me.ClDto1.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto1.Width = 50
        '
        'ClDto2
        '
        Me.ClDto2.ButtonImage = Nothing
        Me.ClDto2.ColumnTitle = "%Dto 2"
        Me.ClDto2.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto2.DataBaseField = "Dto2"
        Me.ClDto2.Decimals = CType(2, Byte)
        Me.ClDto2.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClDto2.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto2.DefaultCellStyle.Font = Nothing
        Me.ClDto2.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto2.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto2.FillWeight = CType(100, Byte)
        Me.ClDto2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto2.Name = "ClDto2"
        Me.ClDto2.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.Decimals = CType(0, Byte)
        DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell7.ShowButton = False
        Me.ClDto2.SummaryCell = DgvNumericCell7
        Me.ClDto2.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClDto2.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.Font = Nothing
        Me.ClDto2.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto2.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto2.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto2.Width = 50
        '
        'ClDto3
        '
        Me.ClDto3.ButtonImage = Nothing
        Me.ClDto3.ColumnTitle = "%Dto 3"
        Me.ClDto3.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto3.DataBaseField = "Dto3"
        Me.ClDto3.Decimals = CType(2, Byte)
        Me.ClDto3.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClDto3.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.DefaultCellStyle.Font = Nothing
        Me.ClDto3.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.FillWeight = CType(100, Byte)
        Me.ClDto3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClDto3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClDto3.Name = "ClDto3"
        Me.ClDto3.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.Decimals = CType(0, Byte)
        DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell8.ShowButton = False
        Me.ClDto3.SummaryCell = DgvNumericCell8
        Me.ClDto3.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClDto3.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.Font = Nothing
        Me.ClDto3.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto3.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto3.ToolTipText = "Porcentaje de descuento sobre la venta"
        Me.ClDto3.Width = 50
        '
        'ClMrgNeto
        '
        Me.ClMrgNeto.ButtonImage = Nothing
        Me.ClMrgNeto.ColumnTitle = "% Mrg. Neto"
        Me.ClMrgNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClMrgNeto.DataBaseField = Nothing
        Me.ClMrgNeto.Decimals = CType(2, Byte)
        Me.ClMrgNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MR
        Me.ClMrgNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.Font = Nothing
        Me.ClMrgNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClMrgNeto.FillWeight = CType(80, Byte)
        Me.ClMrgNeto.MaxRangeValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.ClMrgNeto.MaxValue = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.ClMrgNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClMrgNeto.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.ClMrgNeto.Name = "ClMrgNeto"
        Me.ClMrgNeto.ReadOnly = True
    End Sub

End Class

End Namespace
