Imports Pribeza.Data

Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Maestros.Series
Imports FENLEREN.Windows.Maestros.Cuentas

Namespace Movimientos.Compras
Partial Public Class FrmPedidosAProveedores
    Inherits BaseWindow

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim ClArticulo_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClNombreArticulo_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClVariante_RelationVarianteNombreVariante As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim ClVariante_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClAlmacen_RelationAlmacenNombreAlmacen As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim ClAlmacen_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim ClUndMedida_SummaryCell As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim ClUds_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClUdsServidas_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClUdsPdtes_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim ClPrecio_SummaryCell As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidosAProveedores))
        '
        'LblIvaPortes
        '
        Me.LblIvaPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblIvaPortes.Name = "LblIvaPortes"
        Me.LblIvaPortes.Size = New System.Drawing.Size(152, 15)
        Me.LblIvaPortes.TabIndex = 0
        Me.LblIvaPortes.Text = "Tipo IVA Portes"
        Me.LblIvaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbIvaPortes
        '
        Me.CmbIvaPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbIvaPortes.ContentType = Pribeza.WinForms.DbContentType.Iva
        Me.CmbIvaPortes.DataBaseField = "IvaPortes"
        Me.CmbIvaPortes.DataBaseValue = Nothing
        Me.CmbIvaPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbIvaPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbIvaPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIvaPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbIvaPortes.FormattingEnabled = True
        Me.CmbIvaPortes.Location = New System.Drawing.Point(3, 21)
        Me.CmbIvaPortes.Name = "CmbIvaPortes"
        Me.CmbIvaPortes.RelatedForm = Nothing
        Me.CmbIvaPortes.Size = New System.Drawing.Size(152, 21)
        Me.CmbIvaPortes.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el Tipo de IVA que se aplicará en los Portes")
        '
        'LblPortes
        '
        Me.LblPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortes.Location = New System.Drawing.Point(319, 3)
        Me.LblPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPortes.Name = "LblPortes"
        Me.LblPortes.Size = New System.Drawing.Size(94, 15)
        Me.LblPortes.TabIndex = 4
        Me.LblPortes.Text = "Importe portes"
        Me.LblPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPortes
        '
        Me.TxtPortes.BackColor = System.Drawing.Color.Empty
        Me.TxtPortes.DataBaseField = "Portes"
        Me.TxtPortes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtPortes.Decimals = CType(2, Byte)
        Me.TxtPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPortes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPortes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPortes.Location = New System.Drawing.Point(319, 21)
        Me.TxtPortes.MaxLength = 10
        Me.TxtPortes.MaxRecommendedValue = CType(1000000, Decimal)
        Me.TxtPortes.Maxvalue = CType(1000000, Decimal)
        Me.TxtPortes.MinRecommendedValue = CType(0, Decimal)
        Me.TxtPortes.MinValue = CType(0, Decimal)
        Me.TxtPortes.Name = "TxtPortes"
        Me.TxtPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Size = New System.Drawing.Size(94, 20)
        Me.TxtPortes.TabIndex = 5
        Me.TxtPortes.Text = "0,00"
        Me.TxtPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPortes, "Indica el Importe de Portes a pagar")
        Me.TxtPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPaquetes
        '
        Me.LblPaquetes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaquetes.Location = New System.Drawing.Point(319, 47)
        Me.LblPaquetes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPaquetes.Name = "LblPaquetes"
        Me.LblPaquetes.Size = New System.Drawing.Size(94, 15)
        Me.LblPaquetes.TabIndex = 8
        Me.LblPaquetes.Text = "Paquetes"
        Me.LblPaquetes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPaquetes
        '
        Me.TxtPaquetes.BackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.DataBaseField = "Paquetes"
        Me.TxtPaquetes.DataBaseValue = CType(0, Decimal)
        Me.TxtPaquetes.Decimals = CType(0, Byte)
        Me.TxtPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPaquetes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.Location = New System.Drawing.Point(319, 65)
        Me.TxtPaquetes.MaxRecommendedValue = CType(1000000, Decimal)
        Me.TxtPaquetes.Maxvalue = CType(1000000, Decimal)
        Me.TxtPaquetes.MinRecommendedValue = CType(0, Decimal)
        Me.TxtPaquetes.MinValue = CType(0, Decimal)
        Me.TxtPaquetes.Name = "TxtPaquetes"
        Me.TxtPaquetes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Size = New System.Drawing.Size(94, 20)
        Me.TxtPaquetes.TabIndex = 9
        Me.TxtPaquetes.Text = "0"
        Me.TxtPaquetes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPaquetes, "Número de paquetes en el envío")
        Me.TxtPaquetes.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtPeso
        '
        Me.TxtPeso.BackColor = System.Drawing.Color.Empty
        Me.TxtPeso.DataBaseField = "Peso"
        Me.TxtPeso.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtPeso.Decimals = CType(3, Byte)
        Me.TxtPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPeso.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPeso.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPeso.Location = New System.Drawing.Point(419, 65)
        Me.TxtPeso.MaxRecommendedValue = CType(999999999, Decimal)
        Me.TxtPeso.Maxvalue = CType(999999999, Decimal)
        Me.TxtPeso.MinRecommendedValue = CType(0, Decimal)
        Me.TxtPeso.MinValue = CType(0, Decimal)
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Size = New System.Drawing.Size(95, 20)
        Me.TxtPeso.TabIndex = 11
        Me.TxtPeso.TabStop = False
        Me.TxtPeso.Text = "0,000"
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPeso, "Peso del material enviado")
        Me.TxtPeso.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'LblPeso
        '
        Me.LblPeso.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeso.Location = New System.Drawing.Point(419, 47)
        Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeso.Name = "LblPeso"
        Me.LblPeso.Size = New System.Drawing.Size(95, 15)
        Me.LblPeso.TabIndex = 10
        Me.LblPeso.Text = "Peso"
        Me.LblPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtOtrosPortes
        '
        Me.TxtOtrosPortes.BackColor = System.Drawing.Color.Empty
        Me.TxtOtrosPortes.DataBaseField = "OtrosPortes"
        Me.TxtOtrosPortes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtOtrosPortes.Decimals = CType(2, Byte)
        Me.TxtOtrosPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOtrosPortes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtOtrosPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOtrosPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOtrosPortes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtOtrosPortes.Location = New System.Drawing.Point(419, 21)
        Me.TxtOtrosPortes.MaxLength = 10
        Me.TxtOtrosPortes.MaxRecommendedValue = CType(1000000, Decimal)
        Me.TxtOtrosPortes.Maxvalue = CType(1000000, Decimal)
        Me.TxtOtrosPortes.MinRecommendedValue = CType(0, Decimal)
        Me.TxtOtrosPortes.MinValue = CType(0, Decimal)
        Me.TxtOtrosPortes.Name = "TxtOtrosPortes"
        Me.TxtOtrosPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtOtrosPortes.Size = New System.Drawing.Size(95, 20)
        Me.TxtOtrosPortes.TabIndex = 7
        Me.TxtOtrosPortes.Text = "0,00"
        Me.TxtOtrosPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtOtrosPortes, resources.GetString("TxtOtrosPortes.ToolTip"))
        Me.TxtOtrosPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblOtrosPortes
        '
        Me.LblOtrosPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblOtrosPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOtrosPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOtrosPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOtrosPortes.Location = New System.Drawing.Point(419, 3)
        Me.LblOtrosPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblOtrosPortes.Name = "LblOtrosPortes"
        Me.LblOtrosPortes.Size = New System.Drawing.Size(95, 15)
        Me.LblOtrosPortes.TabIndex = 6
        Me.LblOtrosPortes.Text = "Otros Costes"
        Me.LblOtrosPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row51
        '
        Me.Row51.ColumnCount = 4
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row51.Controls.Add(Me.CmdSearchTransporte, 1, 1)
        Me.Row51.Controls.Add(Me.LblTransportista, 0, 0)
        Me.Row51.Controls.Add(Me.TxtTransportista, 0, 1)
        Me.Row51.Controls.Add(Me.TxtNombreTransporte, 2, 1)
        Me.Row51.Controls.Add(Me.LblNombreTransporte, 2, 0)
        Me.Row51.Controls.Add(Me.TxtTelfTransporte, 3, 1)
        Me.Row51.Controls.Add(Me.LblTelfTransporte, 3, 0)
        Me.Row51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row51.Location = New System.Drawing.Point(3, 0)
        Me.Row51.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row51.Name = "Row51"
        Me.Row51.RowCount = 2
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row51.Size = New System.Drawing.Size(517, 44)
        Me.Row51.TabIndex = 0
        '
        'CmdSearchTransporte
        '
        Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTransporte.Image = CType(resources.GetObject("CmdSearchTransporte.Image"), System.Drawing.Image)
        Me.CmdSearchTransporte.Location = New System.Drawing.Point(91, 21)
        Me.CmdSearchTransporte.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTransporte.Name = "CmdSearchTransporte"
        Me.CmdSearchTransporte.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchTransporte.TabIndex = 2
        Me.CmdSearchTransporte.TextBox = Me.TxtTransportista
        Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Seleccione el Código del Proveedor")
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
        Me.LblTransportista.Size = New System.Drawing.Size(84, 18)
        Me.LblTransportista.TabIndex = 0
        Me.LblTransportista.Text = "Transportista"
        Me.LblTransportista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTransporte
        '
        Me.LblNombreTransporte.AutoSize = True
        Me.LblNombreTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTransporte.Location = New System.Drawing.Point(117, 0)
        Me.LblNombreTransporte.Name = "LblNombreTransporte"
        Me.LblNombreTransporte.Size = New System.Drawing.Size(276, 18)
        Me.LblNombreTransporte.TabIndex = 3
        Me.LblNombreTransporte.Text = "Nombre"
        Me.LblNombreTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelfTransporte
        '
        Me.LblTelfTransporte.AutoSize = True
        Me.LblTelfTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfTransporte.Location = New System.Drawing.Point(399, 0)
        Me.LblTelfTransporte.Name = "LblTelfTransporte"
        Me.LblTelfTransporte.Size = New System.Drawing.Size(115, 18)
        Me.LblTelfTransporte.TabIndex = 5
        Me.LblTelfTransporte.Text = "Teléfono"
        Me.LblTelfTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.Row30)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 4)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Size = New System.Drawing.Size(523, 178)
        Me.TbpObservaciones.TabIndex = 1
        Me.TbpObservaciones.Text = "Observa-ciones"
        '
        'Row30
        '
        Me.Row30.ColumnCount = 2
        Me.Row30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Row30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row30.Controls.Add(Me.LblObservacionesPantalla, 0, 0)
        Me.Row30.Controls.Add(Me.TxtObservacionesPantalla, 1, 0)
        Me.Row30.Controls.Add(Me.LblObservacionesImpresora, 0, 1)
        Me.Row30.Controls.Add(Me.TxtObservacionesImpresora, 1, 1)
        Me.Row30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row30.Location = New System.Drawing.Point(0, 0)
        Me.Row30.Margin = New System.Windows.Forms.Padding(0)
        Me.Row30.Name = "Row30"
        Me.Row30.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row30.RowCount = 2
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row30.Size = New System.Drawing.Size(523, 178)
        Me.Row30.TabIndex = 0
        '
        'LblObservacionesPantalla
        '
        Me.LblObservacionesPantalla.AutoSize = True
        Me.LblObservacionesPantalla.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesPantalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesPantalla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesPantalla.Location = New System.Drawing.Point(6, 0)
        Me.LblObservacionesPantalla.Name = "LblObservacionesPantalla"
        Me.LblObservacionesPantalla.Size = New System.Drawing.Size(45, 89)
        Me.LblObservacionesPantalla.TabIndex = 0
        Me.LblObservacionesPantalla.Text = "Solo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pantalla"
        Me.LblObservacionesPantalla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtObservacionesPantalla
        '
        Me.TxtObservacionesPantalla.BackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.DataBaseField = "ObsPantalla"
        Me.TxtObservacionesPantalla.DataBaseValue = ""
        Me.TxtObservacionesPantalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservacionesPantalla.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservacionesPantalla.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservacionesPantalla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservacionesPantalla.Location = New System.Drawing.Point(57, 3)
        Me.TxtObservacionesPantalla.MaxLength = 2000
        Me.TxtObservacionesPantalla.Multiline = True
        Me.TxtObservacionesPantalla.Name = "TxtObservacionesPantalla"
        Me.TxtObservacionesPantalla.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesPantalla.RelatedForm = Nothing
        Me.TxtObservacionesPantalla.RelatedTable = Nothing
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(460, 83)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Pedido." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observacio" &
        "nes sólo se visualizarán en la pantalla del pedido")
        '
        'LblObservacionesImpresora
        '
        Me.LblObservacionesImpresora.AutoSize = True
        Me.LblObservacionesImpresora.BackColor = System.Drawing.SystemColors.Control
        Me.LblObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblObservacionesImpresora.Location = New System.Drawing.Point(6, 89)
        Me.LblObservacionesImpresora.Name = "LblObservacionesImpresora"
        Me.LblObservacionesImpresora.Size = New System.Drawing.Size(45, 89)
        Me.LblObservacionesImpresora.TabIndex = 2
        Me.LblObservacionesImpresora.Text = "Para" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imprimir"
        Me.LblObservacionesImpresora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtObservacionesImpresora
        '
        Me.TxtObservacionesImpresora.BackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.DataBaseField = "ObsImprimir"
        Me.TxtObservacionesImpresora.DataBaseValue = ""
        Me.TxtObservacionesImpresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtObservacionesImpresora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtObservacionesImpresora.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtObservacionesImpresora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtObservacionesImpresora.Location = New System.Drawing.Point(57, 92)
        Me.TxtObservacionesImpresora.MaxLength = 2000
        Me.TxtObservacionesImpresora.Multiline = True
        Me.TxtObservacionesImpresora.Name = "TxtObservacionesImpresora"
        Me.TxtObservacionesImpresora.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtObservacionesImpresora.RelatedForm = Nothing
        Me.TxtObservacionesImpresora.RelatedTable = Nothing
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(460, 83)
        Me.TxtObservacionesImpresora.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesImpresora, "Observaciones Visibles del Pedido. Éstas se imprimirán el el documento del pedido")
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Thin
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
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.DgvArticulos.Columns.Add(Me.ClCancelado)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLPedidosAProveedor
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Thin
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
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.None
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1180, 333)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de Artículo del Pedido")
        '
        'ClArticulo
        '
        Me.ClArticulo.ButtonImage = CType(resources.GetObject("ClArticulo.ButtonImage"), System.Drawing.Image)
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
        Me.ClArticulo.RelatedForm = GetType(Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        ClArticulo_SummaryCell.DataTable = Nothing
        ClArticulo_SummaryCell.DataValue = ""
        ClArticulo_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClArticulo_SummaryCell.ShowButton = False
        Me.ClArticulo.SummaryCell = ClArticulo_SummaryCell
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
        Me.TArticulos.QuickMaxRegisters = 30
        Me.TArticulos.SearchKey = "Compras"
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
        ClNombreArticulo_SummaryCell.DataTable = Nothing
        ClNombreArticulo_SummaryCell.DataValue = ""
        ClNombreArticulo_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombreArticulo_SummaryCell.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = ClNombreArticulo_SummaryCell
        Me.ClNombreArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.Font = Nothing
        Me.ClNombreArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreArticulo.ToolTipText = "Descripción del artículo"
        Me.ClNombreArticulo.Width = 200
        '
        'ClVariante
        '
        Me.ClVariante.AutoFill = True
        Me.ClVariante.ButtonImage = CType(resources.GetObject("ClVariante.ButtonImage"), System.Drawing.Image)
        Me.ClVariante.ColumnTitle = "Variante"
        Me.ClVariante.DataBaseField = "Variante"
        Me.ClVariante.DataTable = Me.TVariantes
        Me.ClVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.Font = Nothing
        Me.ClVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClVariante.FillWeight = CType(100, Byte)
        Me.ClVariante.MaxLenght = 4
        Me.ClVariante.MinimumWidth = 50
        Me.ClVariante.Name = "ClVariante"
        Me.ClVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClVariante_RelationVarianteNombreVariante.FieldName = "Nombre"
        ClVariante_RelationVarianteNombreVariante.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(ClVariante_RelationVarianteNombreVariante)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        ClVariante_SummaryCell.DataTable = Nothing
        ClVariante_SummaryCell.DataValue = ""
        ClVariante_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClVariante_SummaryCell.ShowButton = False
        Me.ClVariante.SummaryCell = ClVariante_SummaryCell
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
        Me.TVariantes.QuickMaxRegisters = 30
        Me.TVariantes.TableName = "Variantes"
        '
        'ClAlmacen
        '
        Me.ClAlmacen.AutoFill = True
        Me.ClAlmacen.ButtonImage = CType(resources.GetObject("ClAlmacen.ButtonImage"), System.Drawing.Image)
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
        ClAlmacen_RelationAlmacenNombreAlmacen.FieldName = "Nombre"
        ClAlmacen_RelationAlmacenNombreAlmacen.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(ClAlmacen_RelationAlmacenNombreAlmacen)
        Me.ClAlmacen.RelatedForm = Nothing
        Me.ClAlmacen.ShowButton = True
        ClAlmacen_SummaryCell.DataTable = Nothing
        ClAlmacen_SummaryCell.DataValue = ""
        ClAlmacen_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClAlmacen_SummaryCell.ShowButton = False
        Me.ClAlmacen.SummaryCell = ClAlmacen_SummaryCell
        Me.ClAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClAlmacen.ToolTipText = "Código de almacén en el que entra el artículo"
        Me.ClAlmacen.Width = 65
        '
        'TLAlmacenes
        '
        Me.TLAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TLAlmacenes.QuickMaxRegisters = 30
        Me.TLAlmacenes.TableName = "Almacenes"
        '
        'ClUndMedida
        '
        Me.ClUndMedida.ButtonImage = Nothing
        Me.ClUndMedida.ColumnTitle = "Unidad Medidad"
        Me.ClUndMedida.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
        Me.ClUndMedida.DataBaseField = "UndMedida"
        Me.ClUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.Font = Nothing
        Me.ClUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClUndMedida.FillWeight = CType(100, Byte)
        Me.ClUndMedida.IsRequired = True
        Me.ClUndMedida.Name = "ClUndMedida"
        ClUndMedida_SummaryCell.DataValue = ""
        ClUndMedida_SummaryCell.ShowButton = False
        Me.ClUndMedida.SummaryCell = ClUndMedida_SummaryCell
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la Compra"
        Me.ClUndMedida.Width = 150
        '
        'ClUds
        '
        Me.ClUds.ButtonImage = Nothing
        Me.ClUds.ColumnTitle = "Unidades"
        Me.ClUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUds.DataBaseField = "Unidades"
        Me.ClUds.Decimals = CType(3, Byte)
        Me.ClUds.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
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
        ClUds_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUds_SummaryCell.Decimals = CType(0, Byte)
        ClUds_SummaryCell.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClUds_SummaryCell.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClUds_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUds_SummaryCell.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        ClUds_SummaryCell.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClUds_SummaryCell.ShowButton = False
        Me.ClUds.SummaryCell = ClUds_SummaryCell
        Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de Compra"
        Me.ClUds.Width = 60
        '
        'ClUdsServidas
        '
        Me.ClUdsServidas.ButtonImage = Nothing
        Me.ClUdsServidas.ColumnTitle = "Uds Servidas"
        Me.ClUdsServidas.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUdsServidas.DataBaseField = "Servidas"
        Me.ClUdsServidas.Decimals = CType(3, Byte)
        Me.ClUdsServidas.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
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
        ClUdsServidas_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUdsServidas_SummaryCell.Decimals = CType(0, Byte)
        ClUdsServidas_SummaryCell.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClUdsServidas_SummaryCell.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClUdsServidas_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUdsServidas_SummaryCell.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        ClUdsServidas_SummaryCell.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClUdsServidas_SummaryCell.ShowButton = False
        Me.ClUdsServidas.SummaryCell = ClUdsServidas_SummaryCell
        Me.ClUdsServidas.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
        Me.ClUdsServidas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.SummaryCellStyle.Font = Nothing
        Me.ClUdsServidas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUdsServidas.ToolTipText = "Unidades entregadas al proveedor"
        Me.ClUdsServidas.Width = 60
        '
        'ClUdsPdtes
        '
        Me.ClUdsPdtes.ButtonImage = Nothing
        Me.ClUdsPdtes.ColumnTitle = "Uds Pdtes."
        Me.ClUdsPdtes.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUdsPdtes.DataBaseField = "Pendientes"
        Me.ClUdsPdtes.Decimals = CType(3, Byte)
        Me.ClUdsPdtes.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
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
        ClUdsPdtes_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUdsPdtes_SummaryCell.Decimals = CType(0, Byte)
        ClUdsPdtes_SummaryCell.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUdsPdtes_SummaryCell.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClUdsPdtes_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClUdsPdtes_SummaryCell.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        ClUdsPdtes_SummaryCell.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ClUdsPdtes_SummaryCell.ShowButton = False
        Me.ClUdsPdtes.SummaryCell = ClUdsPdtes_SummaryCell
        Me.ClUdsPdtes.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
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
        Me.ClPrecio.ColumnTitle = "Precio Compra"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(4, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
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
        ClPrecio_SummaryCell.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPrecio_SummaryCell.Decimals = CType(0, Byte)
        ClPrecio_SummaryCell.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClPrecio_SummaryCell.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        ClPrecio_SummaryCell.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPrecio_SummaryCell.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        ClPrecio_SummaryCell.ShowButton = False
        Me.ClPrecio.SummaryCell = ClPrecio_SummaryCell
        Me.ClPrecio.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
        Me.ClPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.Font = Nothing
        Me.ClPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPrecio.ToolTipText = "Precio de Compra sin iva"
        Me.ClPrecio.Width = 94
        '
        'ClDto1
        '
        Me.ClDto1.ButtonImage = Nothing
        Me.ClDto1.ColumnTitle = "%Dto 1"
        Me.ClDto1.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClDto1.DataBaseField = "Dto1"
        Me.ClDto1.Decimals = CType(2, Byte)
        Me.ClDto1.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.BottomRight
        Me.ClDto1.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDto1.DefaultCellStyle.Font = Nothing
        Me.ClDto1.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDto1.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDto1.FillWeight = CType(100, Byte)

    End Sub

End Class
End Namespace
