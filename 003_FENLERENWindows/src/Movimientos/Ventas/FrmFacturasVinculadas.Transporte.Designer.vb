Namespace Movimientos.Ventas
Partial Class FrmFacturasVinculadas
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Location = New System.Drawing.Point(475, 19)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 22)
        Me.CmdSearchPobla.TabIndex = 6
        Me.CmdSearchPobla.TextBox = Nothing
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(397, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(74, 16)
        Me.LblCodPostal.TabIndex = 4
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(200, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(191, 16)
        Me.LblDomicilio.TabIndex = 2
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreComercial
        '
        Me.LblNombreComercial.AutoSize = True
        Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreComercial.Location = New System.Drawing.Point(3, 0)
        Me.LblNombreComercial.Name = "LblNombreComercial"
        Me.LblNombreComercial.Size = New System.Drawing.Size(191, 16)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row23
        '
        Me.Row23.ColumnCount = 3
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row23.Controls.Add(Me.CmbPais, 2, 1)
        Me.Row23.Controls.Add(Me.LblPais, 2, 0)
        Me.Row23.Controls.Add(Me.LblPoblacion, 0, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 0, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 1, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 1, 1)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(3, 88)
        Me.Row23.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(498, 44)
        Me.Row23.TabIndex = 2
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(335, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(160, 16)
        Me.LblPais.TabIndex = 4
        Me.LblPais.Text = "Pais"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(160, 16)
        Me.LblPoblacion.TabIndex = 0
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(169, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(160, 16)
        Me.LblProvincia.TabIndex = 2
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row24
        '
        Me.Row24.ColumnCount = 4
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row24.Controls.Add(Me.LblTipoNif, 2, 0)
        Me.Row24.Controls.Add(Me.CmbTipoNif, 2, 1)
        Me.Row24.Controls.Add(Me.LblNif, 1, 0)
        Me.Row24.Controls.Add(Me.TxtNif, 1, 1)
        Me.Row24.Controls.Add(Me.LblRegimenIva, 3, 0)
        Me.Row24.Controls.Add(Me.CmbRegimenIva, 3, 1)
        Me.Row24.Controls.Add(Me.LblTelefonos, 0, 0)
        Me.Row24.Controls.Add(Me.TxtTelefonos, 0, 1)
        Me.Row24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row24.Location = New System.Drawing.Point(3, 132)
        Me.Row24.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row24.Name = "Row24"
        Me.Row24.RowCount = 2
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row24.Size = New System.Drawing.Size(498, 44)
        Me.Row24.TabIndex = 3
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(252, 0)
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
        Me.LblNif.Location = New System.Drawing.Point(132, 0)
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
        Me.LblRegimenIva.Location = New System.Drawing.Point(372, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(123, 16)
        Me.LblRegimenIva.TabIndex = 6
        Me.LblRegimenIva.Text = "Regimen IVA"
        Me.LblRegimenIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.Enums
        Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(372, 19)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(123, 21)
        Me.CmbRegimenIva.TabIndex = 7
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
        Me.LblTelefonos.Size = New System.Drawing.Size(123, 16)
        Me.LblTelefonos.TabIndex = 0
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpTransporte
        '
        Me.TbpTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.TbpTransporte.Controls.Add(Me.Row50)
        Me.TbpTransporte.Location = New System.Drawing.Point(4, 4)
        Me.TbpTransporte.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpTransporte.Name = "TbpTransporte"
        Me.TbpTransporte.Size = New System.Drawing.Size(504, 178)
        Me.TbpTransporte.TabIndex = 5
        Me.TbpTransporte.Text = "Envío de factura"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 1)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Controls.Add(Me.Row54, 0, 2)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(0, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 4
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Size = New System.Drawing.Size(504, 178)
        Me.Row50.TabIndex = 0
        '
        'Row53
        '
        Me.Row53.ColumnCount = 1
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row53.Controls.Add(Me.LblDomicilioEnvio, 0, 0)
        Me.Row53.Controls.Add(Me.TxtDomicilioEnvio, 0, 1)
        Me.Row53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row53.Location = New System.Drawing.Point(3, 44)
        Me.Row53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 2
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(498, 44)
        Me.Row53.TabIndex = 2
        '
        'LblDomicilioEnvio
        '
        Me.LblDomicilioEnvio.AutoSize = True
        Me.LblDomicilioEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilioEnvio.Location = New System.Drawing.Point(3, 0)
        Me.LblDomicilioEnvio.Name = "LblDomicilioEnvio"
        Me.LblDomicilioEnvio.Size = New System.Drawing.Size(492, 18)
        Me.LblDomicilioEnvio.TabIndex = 8
        Me.LblDomicilioEnvio.Text = "Domicilio de envío"
        Me.LblDomicilioEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row51
        '
        Me.Row51.ColumnCount = 3
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row51.Controls.Add(Me.TxtPortes, 2, 1)
        Me.Row51.Controls.Add(Me.LblPortes, 2, 0)
        Me.Row51.Controls.Add(Me.CmbTipoPortes, 1, 1)
        Me.Row51.Controls.Add(Me.LblTipoPortes, 1, 0)
        Me.Row51.Controls.Add(Me.CmbIvaPortes, 0, 1)
        Me.Row51.Controls.Add(Me.LblIvaPortes, 0, 0)
        Me.Row51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row51.Location = New System.Drawing.Point(3, 0)
        Me.Row51.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row51.Name = "Row51"
        Me.Row51.RowCount = 2
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row51.Size = New System.Drawing.Size(498, 44)
        Me.Row51.TabIndex = 0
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
        Me.TxtPortes.Location = New System.Drawing.Point(401, 21)
        Me.TxtPortes.MaxLength = 10
        Me.TxtPortes.MaxRecommendedValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.TxtPortes.Maxvalue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.TxtPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.Name = "TxtPortes"
        Me.TxtPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Size = New System.Drawing.Size(94, 20)
        Me.TxtPortes.TabIndex = 3
        Me.TxtPortes.Text = "0,00"
        Me.TxtPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPortes, "Indica el Importe de Portes que se cargarán en el Albarán")
        Me.TxtPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPortes
        '
        Me.LblPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortes.Location = New System.Drawing.Point(401, 3)
        Me.LblPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPortes.Name = "LblPortes"
        Me.LblPortes.Size = New System.Drawing.Size(94, 15)
        Me.LblPortes.TabIndex = 2
        Me.LblPortes.Text = "Importe"
        Me.LblPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.Enums
        Me.CmbTipoPortes.DataBaseField = "TipoPortes"
        Me.CmbTipoPortes.DataBaseValue = -1
        Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPortes.FormattingEnabled = True
        Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
        Me.CmbTipoPortes.Location = New System.Drawing.Point(202, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(193, 21)
        Me.CmbTipoPortes.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Indica como se cobrarán los Portes al Cliente")
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(202, 3)
        Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(193, 15)
        Me.LblTipoPortes.TabIndex = 0
        Me.LblTipoPortes.Text = "Tipo Portes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CmbIvaPortes.Size = New System.Drawing.Size(193, 21)
        Me.CmbIvaPortes.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el Tipo de IVA que se aplicará en los Portes")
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
        Me.LblIvaPortes.Size = New System.Drawing.Size(193, 15)
        Me.LblIvaPortes.TabIndex = 4
        Me.LblIvaPortes.Text = "Tipo IVA Portes"
        Me.LblIvaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row54
        '
        Me.Row54.ColumnCount = 5
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row54.Controls.Add(Me.CmdSearchPoblacionEnvio, 1, 1)
        Me.Row54.Controls.Add(Me.LblCodPostalEnvio, 0, 0)
        Me.Row54.Controls.Add(Me.TxtCodPostalEnvio, 0, 1)
        Me.Row54.Controls.Add(Me.CmbPoblacionEnvio, 2, 1)
        Me.Row54.Controls.Add(Me.CmbProvinciaEnvio, 3, 1)
        Me.Row54.Controls.Add(Me.CmbPaisEnvio, 4, 1)
        Me.Row54.Controls.Add(Me.LblPoblacionEnvio, 2, 0)
        Me.Row54.Controls.Add(Me.LblProvinciaEnvio, 3, 0)
        Me.Row54.Controls.Add(Me.LblPaisEnvio, 4, 0)
        Me.Row54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row54.Location = New System.Drawing.Point(3, 88)
        Me.Row54.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row54.Name = "Row54"
        Me.Row54.RowCount = 2
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row54.Size = New System.Drawing.Size(498, 44)
        Me.Row54.TabIndex = 3
        '
        'CmdSearchPoblacionEnvio
        '
        Me.CmdSearchPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPoblacionEnvio.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPoblacionEnvio.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchPoblacionEnvio.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPoblacionEnvio.MaximumSize = New System.Drawing.Size(0, 20)
        Me.CmdSearchPoblacionEnvio.Name = "CmdSearchPoblacionEnvio"
        Me.CmdSearchPoblacionEnvio.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchPoblacionEnvio.TabIndex = 2
        Me.CmdSearchPoblacionEnvio.TextBox = Nothing
        '
        'LblCodPostalEnvio
        '
        Me.LblCodPostalEnvio.AutoSize = True
        Me.LblCodPostalEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostalEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostalEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostalEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostalEnvio.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostalEnvio.Name = "LblCodPostalEnvio"
        Me.LblCodPostalEnvio.Size = New System.Drawing.Size(74, 18)
        Me.LblCodPostalEnvio.TabIndex = 0
        Me.LblCodPostalEnvio.Text = "Cod Postal"
        Me.LblCodPostalEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacionEnvio
        '
        Me.LblPoblacionEnvio.AutoSize = True
        Me.LblPoblacionEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacionEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacionEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacionEnvio.Location = New System.Drawing.Point(107, 0)
        Me.LblPoblacionEnvio.Name = "LblPoblacionEnvio"
        Me.LblPoblacionEnvio.Size = New System.Drawing.Size(151, 18)
        Me.LblPoblacionEnvio.TabIndex = 3
        Me.LblPoblacionEnvio.Text = "Población"
        Me.LblPoblacionEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProvinciaEnvio
        '
        Me.LblProvinciaEnvio.AutoSize = True
        Me.LblProvinciaEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvinciaEnvio.Location = New System.Drawing.Point(264, 0)
        Me.LblProvinciaEnvio.Name = "LblProvinciaEnvio"
        Me.LblProvinciaEnvio.Size = New System.Drawing.Size(112, 18)
        Me.LblProvinciaEnvio.TabIndex = 5
        Me.LblProvinciaEnvio.Text = "Provincia"
        Me.LblProvinciaEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPaisEnvio
        '
        Me.LblPaisEnvio.AutoSize = True
        Me.LblPaisEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaisEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaisEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaisEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaisEnvio.Location = New System.Drawing.Point(382, 0)
        Me.LblPaisEnvio.Name = "LblPaisEnvio"
        Me.LblPaisEnvio.Size = New System.Drawing.Size(113, 18)
        Me.LblPaisEnvio.TabIndex = 7
        Me.LblPaisEnvio.Text = "País"
        Me.LblPaisEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.Row30)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 4)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Size = New System.Drawing.Size(504, 178)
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
        Me.Row30.Size = New System.Drawing.Size(504, 178)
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
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(441, 83)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones se impr" &
        "imirán en el Albarán.")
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
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(441, 83)
        Me.TxtObservacionesImpresora.TabIndex = 3
        '
        'TbpCosteRiego
        '
        Me.TbpCosteRiego.BackColor = System.Drawing.SystemColors.Control
        Me.TbpCosteRiego.Controls.Add(Me.Row40)
        Me.TbpCosteRiego.Location = New System.Drawing.Point(4, 4)
        Me.TbpCosteRiego.Name = "TbpCosteRiego"
        Me.TbpCosteRiego.Size = New System.Drawing.Size(504, 178)
        Me.TbpCosteRiego.TabIndex = 4
        Me.TbpCosteRiego.Text = "Coste, banco y Riesgo"
        '
        'Row40
        '
        Me.Row40.ColumnCount = 1
        Me.Row40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row40.Controls.Add(Me.Row44, 0, 3)
        Me.Row40.Controls.Add(Me.Row41, 0, 0)
        Me.Row40.Controls.Add(Me.Row42, 0, 1)
        Me.Row40.Controls.Add(Me.Row43, 0, 2)
        Me.Row40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row40.Location = New System.Drawing.Point(0, 0)
        Me.Row40.Margin = New System.Windows.Forms.Padding(0)
        Me.Row40.Name = "Row40"
        Me.Row40.RowCount = 4
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row40.Size = New System.Drawing.Size(504, 178)
        Me.Row40.TabIndex = 6
        '
        'Row44
        '
        Me.Row44.ColumnCount = 3
        Me.Row44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row44.Controls.Add(Me.CmdEditaIBAN, 1, 1)
        Me.Row44.Controls.Add(Me.LblIBAN, 0, 0)
        Me.Row44.Controls.Add(Me.LblBanco, 2, 0)
        Me.Row44.Controls.Add(Me.CmbIBAN, 0, 1)
        Me.Row44.Controls.Add(Me.CmbBanco, 2, 1)
        Me.Row44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row44.Location = New System.Drawing.Point(3, 132)
        Me.Row44.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row44.Name = "Row44"
        Me.Row44.RowCount = 2
        Me.Row44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row44.Size = New System.Drawing.Size(498, 46)
        Me.Row44.TabIndex = 4
        '
        'CmdEditaIBAN
        '
        Me.CmdEditaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdEditaIBAN.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.CmdEditaIBAN.FlatAppearance.BorderSize = 0
        Me.CmdEditaIBAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEditaIBAN.Image = My.Resources.Resources.FullView_16x16
        Me.CmdEditaIBAN.Location = New System.Drawing.Point(238, 19)
        Me.CmdEditaIBAN.Margin = New System.Windows.Forms.Padding(1, 1, 3, 3)
        Me.CmdEditaIBAN.Name = "CmdEditaIBAN"
        Me.CmdEditaIBAN.Size = New System.Drawing.Size(20, 24)
        Me.CmdEditaIBAN.TabIndex = 4
        Me.CmdEditaIBAN.TabStop = False
        Me.CmdEditaIBAN.UseVisualStyleBackColor = True
        '
        'LblIBAN
        '
        Me.LblIBAN.AutoSize = True
        Me.LblIBAN.BackColor = System.Drawing.SystemColors.Control
        Me.LblIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIBAN.Location = New System.Drawing.Point(3, 0)
        Me.LblIBAN.Name = "LblIBAN"
        Me.LblIBAN.Size = New System.Drawing.Size(231, 18)
        Me.LblIBAN.TabIndex = 0
        Me.LblIBAN.Text = "Cuenta IBAN de cobro"
        Me.LblIBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBanco
        '
        Me.LblBanco.AutoSize = True
        Me.LblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.LblBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBanco.Location = New System.Drawing.Point(264, 0)
        Me.LblBanco.Name = "LblBanco"
        Me.LblBanco.Size = New System.Drawing.Size(231, 18)
        Me.LblBanco.TabIndex = 2
        Me.LblBanco.Text = "Banco de cobro (SWIFT)"
        Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbIBAN
        '
        Me.CmbIBAN.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbIBAN.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbIBAN.BackColor = System.Drawing.Color.Empty
        Me.CmbIBAN.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbIBAN.DataBaseField = "IBAN"
        Me.CmbIBAN.DataBaseValue = ""
        Me.CmbIBAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbIBAN.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIBAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbIBAN.Location = New System.Drawing.Point(3, 21)
        Me.CmbIBAN.MaxLength = 40
        Me.CmbIBAN.Name = "CmbIBAN"
        Me.CmbIBAN.RelatedForm = Nothing
        Me.CmbIBAN.Size = New System.Drawing.Size(231, 21)
        Me.CmbIBAN.TabIndex = 1
        '
        'CmbBanco
        '
        Me.CmbBanco.BackColor = System.Drawing.Color.Empty
        Me.CmbBanco.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.CmbBanco.DataBaseField = "Banco"
        Me.CmbBanco.DataBaseValue = Nothing
        Me.CmbBanco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbBanco.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBanco.EnableClear = True
        Me.CmbBanco.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbBanco.Location = New System.Drawing.Point(264, 21)
        Me.CmbBanco.MaxLength = 4
        Me.CmbBanco.Name = "CmbBanco"
        Me.CmbBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
        Me.CmbBanco.Size = New System.Drawing.Size(231, 21)
        Me.CmbBanco.TabIndex = 3
        '
        'Row41
        '
        Me.Row41.ColumnCount = 5
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row41.Controls.Add(Me.LblCosteLinea, 0, 0)
        Me.Row41.Controls.Add(Me.TxtCosteLinea, 0, 1)
        Me.Row41.Controls.Add(Me.LblNetoLinea, 1, 0)
        Me.Row41.Controls.Add(Me.LblBenefLinea, 2, 0)
        Me.Row41.Controls.Add(Me.LblMargenLineaCoste, 3, 0)
        Me.Row41.Controls.Add(Me.LblMargenLineaPvp, 4, 0)
        Me.Row41.Controls.Add(Me.TxtNetoLinea, 1, 1)
        Me.Row41.Controls.Add(Me.TxtBenefLinea, 2, 1)
        Me.Row41.Controls.Add(Me.TxtMargenLineaCoste, 3, 1)
        Me.Row41.Controls.Add(Me.TxtMargenLineaPvp, 4, 1)
        Me.Row41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row41.Location = New System.Drawing.Point(3, 0)
        Me.Row41.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row41.Name = "Row41"
        Me.Row41.RowCount = 2
        Me.Row41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row41.Size = New System.Drawing.Size(498, 44)
        Me.Row41.TabIndex = 0
        '
        'LblCosteLinea
        '
        Me.LblCosteLinea.AutoSize = True
        Me.LblCosteLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblCosteLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCosteLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCosteLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCosteLinea.Location = New System.Drawing.Point(3, 0)
        Me.LblCosteLinea.Name = "LblCosteLinea"
        Me.LblCosteLinea.Size = New System.Drawing.Size(93, 18)
        Me.LblCosteLinea.TabIndex = 0
        Me.LblCosteLinea.Text = "Coste Linea"
        Me.LblCosteLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCosteLinea
        '
        Me.TxtCosteLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.DataBaseField = ""
        Me.TxtCosteLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtCosteLinea.Decimals = CType(2, Byte)
        Me.TxtCosteLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCosteLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCosteLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCosteLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtCosteLinea.Location = New System.Drawing.Point(3, 21)
        Me.TxtCosteLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtCosteLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtCosteLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtCosteLinea.Name = "TxtCosteLinea"
        Me.TxtCosteLinea.ReadOnly = True
        Me.TxtCosteLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCosteLinea.Size = New System.Drawing.Size(93, 20)
        Me.TxtCosteLinea.TabIndex = 1
        Me.TxtCosteLinea.TabStop = False
        Me.TxtCosteLinea.Text = "0,00"
        Me.TxtCosteLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCosteLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblNetoLinea
        '
        Me.LblNetoLinea.AutoSize = True
        Me.LblNetoLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblNetoLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNetoLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetoLinea.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub
End Class
End Namespace
