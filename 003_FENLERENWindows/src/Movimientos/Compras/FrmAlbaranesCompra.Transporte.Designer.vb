Namespace Movimientos.Compras
Partial Class FrmAlbaranesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAlbaranesCompra))
        Dim DGVTextBoxCell31 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell9 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell10 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVColumnFieldRelation6 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        '
        'Row24
        '
        Me.Row24.Name = "Row24"
        Me.Row24.RowCount = 2
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row24.Size = New System.Drawing.Size(474, 44)
        Me.Row24.TabIndex = 3
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(240, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(114, 16)
        Me.LblTipoNif.TabIndex = 4
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(120, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(114, 16)
        Me.LblNif.TabIndex = 2
        Me.LblNif.Text = "NIF / DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRegimenIva
        '
        Me.LblRegimenIva.AutoSize = True
        Me.LblRegimenIva.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIva.Location = New System.Drawing.Point(360, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(111, 16)
        Me.LblRegimenIva.TabIndex = 6
        Me.LblRegimenIva.Text = "Regimen IVA"
        Me.LblRegimenIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(3, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(111, 16)
        Me.LblTelefonos.TabIndex = 0
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpTransporte
        '
        Me.TbpTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.TbpTransporte.Controls.Add(Me.Row50)
        Me.TbpTransporte.Location = New System.Drawing.Point(4, 4)
        Me.TbpTransporte.Name = "TbpTransporte"
        Me.TbpTransporte.Size = New System.Drawing.Size(480, 178)
        Me.TbpTransporte.TabIndex = 5
        Me.TbpTransporte.Text = "Datos del Transporte"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 1)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(0, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 2
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row50.Size = New System.Drawing.Size(480, 178)
        Me.Row50.TabIndex = 1
        '
        'Row53
        '
        Me.Row53.ColumnCount = 4
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row53.Controls.Add(Me.LblTipoPortes, 1, 0)
        Me.Row53.Controls.Add(Me.CmbTipoPortes, 1, 1)
        Me.Row53.Controls.Add(Me.LblIvaPortes, 0, 0)
        Me.Row53.Controls.Add(Me.CmbIvaPortes, 0, 1)
        Me.Row53.Controls.Add(Me.LblPortes, 2, 0)
        Me.Row53.Controls.Add(Me.TxtPortes, 2, 1)
        Me.Row53.Controls.Add(Me.TxtPaquetes, 2, 3)
        Me.Row53.Controls.Add(Me.LblPaquetes, 2, 2)
        Me.Row53.Controls.Add(Me.TxtPeso, 3, 3)
        Me.Row53.Controls.Add(Me.LblPeso, 3, 2)
        Me.Row53.Controls.Add(Me.LblOtrosPortes, 3, 0)
        Me.Row53.Controls.Add(Me.TxtOtrosPortes, 3, 1)
        Me.Row53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row53.Location = New System.Drawing.Point(3, 44)
        Me.Row53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 4
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(474, 134)
        Me.Row53.TabIndex = 2
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(140, 3)
        Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(131, 15)
        Me.LblTipoPortes.TabIndex = 2
        Me.LblTipoPortes.Text = "Tipo Portes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIvaPortes
        '
        Me.LblIvaPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblIvaPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIvaPortes.Location = New System.Drawing.Point(3, 3)
        Me.LblIvaPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblIvaPortes.Name = "LblIvaPortes"
        Me.LblIvaPortes.Size = New System.Drawing.Size(131, 15)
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
        Me.CmbIvaPortes.Size = New System.Drawing.Size(131, 21)
        Me.CmbIvaPortes.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el Tipo de IVA que se aplicará en los Portes")
        '
        'LblPortes
        '
        Me.LblPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortes.Location = New System.Drawing.Point(277, 3)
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
        Me.TxtPortes.Location = New System.Drawing.Point(277, 21)
        Me.TxtPortes.MaxLength = 10
        Me.TxtPortes.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPortes.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.Name = "TxtPortes"
        Me.TxtPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Size = New System.Drawing.Size(94, 20)
        Me.TxtPortes.TabIndex = 5
        Me.TxtPortes.Text = "0,00"
        Me.TxtPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPortes, "Indica el Importe de Portes a pagar")
        Me.TxtPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtPaquetes
        '
        Me.TxtPaquetes.BackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.DataBaseField = "Paquetes"
        Me.TxtPaquetes.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.Decimals = CType(0, Byte)
        Me.TxtPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPaquetes.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPaquetes.Location = New System.Drawing.Point(277, 65)
        Me.TxtPaquetes.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPaquetes.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPaquetes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.Name = "TxtPaquetes"
        Me.TxtPaquetes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Size = New System.Drawing.Size(94, 20)
        Me.TxtPaquetes.TabIndex = 9
        Me.TxtPaquetes.Text = "0"
        Me.TxtPaquetes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPaquetes, "Número de paquetes en el envío")
        Me.TxtPaquetes.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPaquetes
        '
        Me.LblPaquetes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaquetes.Location = New System.Drawing.Point(277, 47)
        Me.LblPaquetes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPaquetes.Name = "LblPaquetes"
        Me.LblPaquetes.Size = New System.Drawing.Size(94, 15)
        Me.LblPaquetes.TabIndex = 8
        Me.LblPaquetes.Text = "Paquetes"
        Me.LblPaquetes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtPeso.Location = New System.Drawing.Point(377, 65)
        Me.TxtPeso.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Size = New System.Drawing.Size(94, 20)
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
        Me.LblPeso.Location = New System.Drawing.Point(377, 47)
        Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeso.Name = "LblPeso"
        Me.LblPeso.Size = New System.Drawing.Size(94, 15)
        Me.LblPeso.TabIndex = 10
        Me.LblPeso.Text = "Peso"
        Me.LblPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOtrosPortes
        '
        Me.LblOtrosPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblOtrosPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOtrosPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOtrosPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOtrosPortes.Location = New System.Drawing.Point(377, 3)
        Me.LblOtrosPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblOtrosPortes.Name = "LblOtrosPortes"
        Me.LblOtrosPortes.Size = New System.Drawing.Size(94, 15)
        Me.LblOtrosPortes.TabIndex = 6
        Me.LblOtrosPortes.Text = "Otros costes"
        Me.LblOtrosPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtOtrosPortes.Location = New System.Drawing.Point(377, 21)
        Me.TxtOtrosPortes.MaxLength = 10
        Me.TxtOtrosPortes.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtOtrosPortes.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtOtrosPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtOtrosPortes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtOtrosPortes.Name = "TxtOtrosPortes"
        Me.TxtOtrosPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtOtrosPortes.Size = New System.Drawing.Size(94, 20)
        Me.TxtOtrosPortes.TabIndex = 7
        Me.TxtOtrosPortes.Text = "0,00"
        Me.TxtOtrosPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtOtrosPortes, resources.GetString("TxtOtrosPortes.ToolTip"))
        Me.TxtOtrosPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Row51
        '
        Me.Row51.ColumnCount = 5
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row51.Controls.Add(Me.CmdSearchTransporte, 1, 1)
        Me.Row51.Controls.Add(Me.LblTransportista, 0, 0)
        Me.Row51.Controls.Add(Me.TxtTransportista, 0, 1)
        Me.Row51.Controls.Add(Me.TxtNombreTransporte, 2, 1)
        Me.Row51.Controls.Add(Me.LblNombreTransporte, 2, 0)
        Me.Row51.Controls.Add(Me.TxtTelfTransporte, 4, 1)
        Me.Row51.Controls.Add(Me.LblTelfTransporte, 4, 0)
        Me.Row51.Controls.Add(Me.CmbMatricula, 3, 1)
        Me.Row51.Controls.Add(Me.LblMatricula, 3, 0)
        Me.Row51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row51.Location = New System.Drawing.Point(3, 0)
        Me.Row51.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row51.Name = "Row51"
        Me.Row51.RowCount = 2
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row51.Size = New System.Drawing.Size(474, 44)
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
        Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Seleccione el código del proveedor")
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
        Me.LblNombreTransporte.Size = New System.Drawing.Size(174, 18)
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
        Me.LblTelfTransporte.Location = New System.Drawing.Point(387, 0)
        Me.LblTelfTransporte.Name = "LblTelfTransporte"
        Me.LblTelfTransporte.Size = New System.Drawing.Size(84, 18)
        Me.LblTelfTransporte.TabIndex = 5
        Me.LblTelfTransporte.Text = "Teléfono"
        Me.LblTelfTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbMatricula
        '
        Me.CmbMatricula.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbMatricula.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMatricula.BackColor = System.Drawing.Color.Empty
        Me.CmbMatricula.ContentType = Pribeza.WinForms.DbContentType.FreeText
        Me.CmbMatricula.DataBaseField = "Matricula"
        Me.CmbMatricula.DataBaseValue = ""
        Me.CmbMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbMatricula.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMatricula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbMatricula.Location = New System.Drawing.Point(297, 21)
        Me.CmbMatricula.MaxLength = 10
        Me.CmbMatricula.Name = "CmbMatricula"
        Me.CmbMatricula.RelatedForm = Nothing
        Me.CmbMatricula.Size = New System.Drawing.Size(84, 21)
        Me.CmbMatricula.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbMatricula, "Matrícula del vehículo en el que se transporta la mercancía.")
        '
        'LblMatricula
        '
        Me.LblMatricula.AutoSize = True
        Me.LblMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMatricula.Location = New System.Drawing.Point(297, 0)
        Me.LblMatricula.Name = "LblMatricula"
        Me.LblMatricula.Size = New System.Drawing.Size(84, 18)
        Me.LblMatricula.TabIndex = 8
        Me.LblMatricula.Text = "Matrícula"
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.Row30)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 4)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Size = New System.Drawing.Size(480, 178)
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
        Me.Row30.Size = New System.Drawing.Size(480, 178)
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
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(417, 83)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones visibles del albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones sólo" & _
        " se visualizarán en la pantalla del albarán")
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
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(417, 83)
        Me.TxtObservacionesImpresora.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesImpresora, "Observaciones visibles del albarán. Éstas se imprimirán el el albarán")
        '
        'TbpFacturas
        '
        Me.TbpFacturas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFacturas.Controls.Add(Me.LstFacturas)
        Me.TbpFacturas.Location = New System.Drawing.Point(4, 4)
        Me.TbpFacturas.Name = "TbpFacturas"
        Me.TbpFacturas.Size = New System.Drawing.Size(480, 178)
        Me.TbpFacturas.TabIndex = 4
        Me.TbpFacturas.Text = "Facturas asociadas"
        '
        'LstFacturas
        '
        Me.LstFacturas.AllowRemove = False
        Me.LstFacturas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFechaFra, Me.ClNumeroFra, Me.ClImporteFra, Me.ClComentarioFra})
        Me.LstFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturas.FullRowSelect = True
        Me.LstFacturas.HideSelection = False
        Me.LstFacturas.Location = New System.Drawing.Point(0, 0)
        Me.LstFacturas.MultiSelect = False
        Me.LstFacturas.Name = "LstFacturas"
        Me.LstFacturas.Size = New System.Drawing.Size(480, 178)
        Me.LstFacturas.TabIndex = 0
        Me.LstFacturas.UseCompatibleStateImageBehavior = False
        Me.LstFacturas.View = System.Windows.Forms.View.Details
        Me.LstFacturas.SetHeaderToolTip(Me.ClFechaFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClFechaFra, "DateTime")
        Me.ClFechaFra.Text = "Fecha"
        Me.LstFacturas.SetHeaderToolTip(Me.ClNumeroFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClNumeroFra, "String")
        Me.ClNumeroFra.Text = "Num. Fra"
        Me.LstFacturas.SetHeaderToolTip(Me.ClImporteFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClImporteFra, "Decimal")
        Me.ClImporteFra.Text = "Importe"
        Me.ClImporteFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LstFacturas.SetHeaderToolTip(Me.ClComentarioFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClComentarioFra, "String")
        Me.ClComentarioFra.Text = "Comentario"
        '
        'DgvArticulos
        '
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Full
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvArticulos.Columns.Add(Me.ClPedidoOrigen)
        Me.DgvArticulos.Columns.Add(Me.ClLineaPedido)
        Me.DgvArticulos.Columns.Add(Me.ClArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClNombreArticulo)
        Me.DgvArticulos.Columns.Add(Me.ClVariante)
        Me.DgvArticulos.Columns.Add(Me.ClNombreVariante)
        Me.DgvArticulos.Columns.Add(Me.ClAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClNombreAlmacen)
        Me.DgvArticulos.Columns.Add(Me.ClUndMedida)
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClCaducidad)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacion)
        Me.DgvArticulos.Columns.Add(Me.ClUds)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto1)
        Me.DgvArticulos.Columns.Add(Me.ClDto2)
        Me.DgvArticulos.Columns.Add(Me.ClDto3)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.DgvArticulos.Columns.Add(Me.ClPorte)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLAlbCompra
        Me.DgvArticulos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Full
        Me.DgvArticulos.DefaultCellStyle.Font = Nothing
        Me.DgvArticulos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvArticulos.EditorValue = Nothing
        Me.DgvArticulos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.Location = New System.Drawing.Point(3, 189)
        Me.DgvArticulos.MarkFormAsModified = True
        Me.DgvArticulos.Name = "DgvArticulos"
        Me.DgvArticulos.ReadOnly = False
        Me.DgvArticulos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.Font = Nothing
        Me.DgvArticulos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.OpenBorder
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1116, 262)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de artículo del albarán")
        '
        'ClPedidoOrigen
        '
        Me.ClPedidoOrigen.ButtonImage = Nothing
        Me.ClPedidoOrigen.ColumnTitle = "Nº Pedido"
        Me.ClPedidoOrigen.DataBaseField = "NumPedido"
        Me.ClPedidoOrigen.DataTable = Nothing
        Me.ClPedidoOrigen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPedidoOrigen.DefaultCellStyle.Font = Nothing
        Me.ClPedidoOrigen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPedidoOrigen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPedidoOrigen.FillWeight = CType(100, Byte)
        Me.ClPedidoOrigen.MaxLenght = 10
        Me.ClPedidoOrigen.Name = "ClPedidoOrigen"
        Me.ClPedidoOrigen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClPedidoOrigen.ReadOnly = True
        Me.ClPedidoOrigen.RelatedForm = Nothing
        DGVTextBoxCell31.DataTable = Nothing
        DGVTextBoxCell31.DataValue = ""
        DGVTextBoxCell31.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell31.ShowButton = False
        Me.ClPedidoOrigen.SummaryCell = DGVTextBoxCell31
        Me.ClPedidoOrigen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPedidoOrigen.SummaryCellStyle.Font = Nothing
        Me.ClPedidoOrigen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClPedidoOrigen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClPedidoOrigen.ToolTipText = Nothing
        Me.ClPedidoOrigen.Visible = False
        Me.ClPedidoOrigen.Width = 90
        '
        'ClLineaPedido
        '
        Me.ClLineaPedido.ButtonImage = Nothing
        Me.ClLineaPedido.ColumnTitle = "DgvTextBoxColumn1"
        Me.ClLineaPedido.DataBaseField = "LinPedido"
        Me.ClLineaPedido.DataTable = Nothing
        Me.ClLineaPedido.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLineaPedido.DefaultCellStyle.Font = Nothing
        Me.ClLineaPedido.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLineaPedido.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLineaPedido.FillWeight = CType(100, Byte)
        Me.ClLineaPedido.Name = "ClLineaPedido"
        Me.ClLineaPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClLineaPedido.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClLineaPedido.SummaryCell = DGVTextBoxCell1
        Me.ClLineaPedido.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLineaPedido.SummaryCellStyle.Font = Nothing
        Me.ClLineaPedido.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLineaPedido.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLineaPedido.ToolTipText = Nothing
        Me.ClLineaPedido.Visible = False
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
        Me.ClArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArticulo.ShowButton = True
        Me.ClArticulo.ShowSummaryCell = True
        DGVTextBoxCell9.DataTable = Nothing
        DGVTextBoxCell9.DataValue = ""
        DGVTextBoxCell9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell9.ShowButton = False
        Me.ClArticulo.SummaryCell = DGVTextBoxCell9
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
        Me.TArticulos.SearchKey = "Compras"
        Me.TArticulos.TableName = "Articulos"
        '
        'ClNombreArticulo
        '
        Me.ClNombreArticulo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.FillWeight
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
        DGVTextBoxCell10.DataTable = Nothing
        DGVTextBoxCell10.DataValue = ""
        DGVTextBoxCell10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell10.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = DGVTextBoxCell10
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
        DGVColumnFieldRelation6.FieldName = "Nombre"
        DGVColumnFieldRelation6.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(DGVColumnFieldRelation6)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
    End Sub

End Class
End Namespace
