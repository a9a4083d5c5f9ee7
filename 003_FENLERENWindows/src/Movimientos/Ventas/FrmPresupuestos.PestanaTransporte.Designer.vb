Namespace Movimientos.Ventas
Partial Class FrmPresupuestos
	Inherits FENLEREN.Windows.Components.BaseWindow

	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.Location = New System.Drawing.Point(163, 21)
        Me.TxtIRPF.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtIRPF.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.Name = "TxtIRPF"
        Me.TxtIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Size = New System.Drawing.Size(74, 20)
        Me.TxtIRPF.TabIndex = 5
        Me.TxtIRPF.Text = "0,00"
        Me.TxtIRPF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblEstado
        '
        Me.LblEstado.AutoSize = True
        Me.LblEstado.BackColor = System.Drawing.SystemColors.Control
        Me.LblEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEstado.Location = New System.Drawing.Point(243, 0)
        Me.LblEstado.Name = "LblEstado"
        Me.LblEstado.Size = New System.Drawing.Size(239, 18)
        Me.LblEstado.TabIndex = 6
        Me.LblEstado.Text = "Estado Presupuesto"
        Me.LblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbEstado
        '
        Me.CmbEstado.BackColor = System.Drawing.Color.Empty
        Me.CmbEstado.ContentType = Pribeza.WinForms.DbContentType.Index
        Me.CmbEstado.DataBaseField = "Estado"
        Me.CmbEstado.DataBaseValue = -1
        Me.CmbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbEstado.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEstado.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbEstado.FormattingEnabled = True
        Me.CmbEstado.Items.AddRange(New Object() {"Creado", "Aceptado", "Rechazado"})
        Me.CmbEstado.Location = New System.Drawing.Point(243, 21)
        Me.CmbEstado.Name = "CmbEstado"
        Me.CmbEstado.RelatedForm = Nothing
        Me.CmbEstado.Size = New System.Drawing.Size(239, 21)
        Me.CmbEstado.TabIndex = 7
        Me.CmbEstado.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbEstado, "Estado del Presupuesto")
        '
        'TbpDatosCliente
        '
        Me.TbpDatosCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosCliente.Controls.Add(Me.Row20)
        Me.TbpDatosCliente.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpDatosCliente.Name = "TbpDatosCliente"
        Me.TbpDatosCliente.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.TbpDatosCliente.Size = New System.Drawing.Size(491, 178)
        Me.TbpDatosCliente.TabIndex = 2
        Me.TbpDatosCliente.Text = "Cliente"
        '
        'Row20
        '
        Me.Row20.ColumnCount = 1
        Me.Row20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.Controls.Add(Me.Row21, 0, 0)
        Me.Row20.Controls.Add(Me.Row22, 0, 1)
        Me.Row20.Controls.Add(Me.Row23, 0, 2)
        Me.Row20.Controls.Add(Me.Row24, 0, 3)
        Me.Row20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row20.Location = New System.Drawing.Point(0, 2)
        Me.Row20.Margin = New System.Windows.Forms.Padding(0)
        Me.Row20.Name = "Row20"
        Me.Row20.RowCount = 4
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row20.Size = New System.Drawing.Size(491, 176)
        Me.Row20.TabIndex = 1
        '
        'Row21
        '
        Me.Row21.ColumnCount = 3
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.17647!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row21.Controls.Add(Me.LblNombre, 0, 0)
        Me.Row21.Controls.Add(Me.TxtNombre, 0, 1)
        Me.Row21.Controls.Add(Me.LblApellido1, 1, 0)
        Me.Row21.Controls.Add(Me.TxtApellido1, 1, 1)
        Me.Row21.Controls.Add(Me.LblApellido2, 2, 0)
        Me.Row21.Controls.Add(Me.TxtApellido2, 2, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(3, 0)
        Me.Row21.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.Size = New System.Drawing.Size(485, 44)
        Me.Row21.TabIndex = 0
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(193, 16)
        Me.LblNombre.TabIndex = 0
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido1
        '
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(202, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(136, 16)
        Me.LblApellido1.TabIndex = 2
        Me.LblApellido1.Text = "Apellido 1"
        Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido2
        '
        Me.LblApellido2.AutoSize = True
        Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido2.Location = New System.Drawing.Point(344, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(138, 16)
        Me.LblApellido2.TabIndex = 4
        Me.LblApellido2.Text = "Apellido 2"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row22
        '
        Me.Row22.ColumnCount = 4
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row22.Controls.Add(Me.CmdSearchPobla, 3, 1)
        Me.Row22.Controls.Add(Me.TxtCodPostal, 2, 1)
        Me.Row22.Controls.Add(Me.LblCodPostal, 2, 0)
        Me.Row22.Controls.Add(Me.LblDomicilio, 1, 0)
        Me.Row22.Controls.Add(Me.TxtDomicilio, 1, 1)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(3, 44)
        Me.Row22.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.Size = New System.Drawing.Size(485, 44)
        Me.Row22.TabIndex = 1
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(461, 18)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 2, 3, 5)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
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
        Me.LblCodPostal.Location = New System.Drawing.Point(383, 0)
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
        Me.LblDomicilio.Location = New System.Drawing.Point(193, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(184, 16)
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
        Me.LblNombreComercial.Size = New System.Drawing.Size(184, 16)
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
        Me.Row23.Size = New System.Drawing.Size(485, 44)
        Me.Row23.TabIndex = 2
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(325, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(157, 16)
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
        Me.LblPoblacion.Size = New System.Drawing.Size(155, 16)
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
        Me.LblProvincia.Location = New System.Drawing.Point(164, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(155, 16)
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
        Me.Row24.Size = New System.Drawing.Size(485, 44)
        Me.Row24.TabIndex = 3
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(245, 0)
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
        Me.LblNif.Location = New System.Drawing.Point(125, 0)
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
        Me.LblRegimenIva.Location = New System.Drawing.Point(365, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(117, 16)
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
        Me.LblTelefonos.Size = New System.Drawing.Size(116, 16)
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
        Me.TbpTransporte.Size = New System.Drawing.Size(491, 178)
        Me.TbpTransporte.TabIndex = 5
        Me.TbpTransporte.Text = "Datos del Transporte"
        '
        'Row50
        '
        Me.Row50.ColumnCount = 1
        Me.Row50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.Controls.Add(Me.Row53, 0, 2)
        Me.Row50.Controls.Add(Me.Row54, 0, 3)
        Me.Row50.Controls.Add(Me.Row52, 0, 1)
        Me.Row50.Controls.Add(Me.Row51, 0, 0)
        Me.Row50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row50.Location = New System.Drawing.Point(0, 0)
        Me.Row50.Margin = New System.Windows.Forms.Padding(0)
        Me.Row50.Name = "Row50"
        Me.Row50.RowCount = 4
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row50.Size = New System.Drawing.Size(491, 178)
        Me.Row50.TabIndex = 2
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
        Me.Row53.Location = New System.Drawing.Point(3, 88)
        Me.Row53.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row53.Name = "Row53"
        Me.Row53.RowCount = 2
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(485, 44)
        Me.Row53.TabIndex = 6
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
        Me.LblDomicilioEnvio.Size = New System.Drawing.Size(479, 18)
        Me.LblDomicilioEnvio.TabIndex = 0
        Me.LblDomicilioEnvio.Text = "Domicilio de envío"
        Me.LblDomicilioEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Row54.Location = New System.Drawing.Point(3, 132)
        Me.Row54.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row54.Name = "Row54"
        Me.Row54.RowCount = 2
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row54.Size = New System.Drawing.Size(485, 46)
        Me.Row54.TabIndex = 7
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
        Me.LblPoblacionEnvio.Size = New System.Drawing.Size(146, 18)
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
        Me.LblProvinciaEnvio.Location = New System.Drawing.Point(259, 0)
        Me.LblProvinciaEnvio.Name = "LblProvinciaEnvio"
        Me.LblProvinciaEnvio.Size = New System.Drawing.Size(108, 18)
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
        Me.LblPaisEnvio.Location = New System.Drawing.Point(373, 0)
        Me.LblPaisEnvio.Name = "LblPaisEnvio"
        Me.LblPaisEnvio.Size = New System.Drawing.Size(109, 18)
        Me.LblPaisEnvio.TabIndex = 7
        Me.LblPaisEnvio.Text = "País"
        Me.LblPaisEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row52
        '
        Me.Row52.ColumnCount = 5
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.36496!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.63504!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.Row52.Controls.Add(Me.LblTipoPortes, 1, 0)
        Me.Row52.Controls.Add(Me.CmbTipoPortes, 1, 1)
        Me.Row52.Controls.Add(Me.LblIvaPortes, 0, 0)
        Me.Row52.Controls.Add(Me.CmbIvaPortes, 0, 1)
        Me.Row52.Controls.Add(Me.LblPortes, 2, 0)
        Me.Row52.Controls.Add(Me.TxtPortes, 2, 1)
        Me.Row52.Controls.Add(Me.LblPaquetes, 3, 0)
        Me.Row52.Controls.Add(Me.TxtPaquetes, 3, 1)
        Me.Row52.Controls.Add(Me.LblPeso, 4, 0)
        Me.Row52.Controls.Add(Me.TxtPeso, 4, 1)
        Me.Row52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row52.Location = New System.Drawing.Point(3, 44)
        Me.Row52.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row52.Name = "Row52"
        Me.Row52.RowCount = 2
        Me.Row52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row52.Size = New System.Drawing.Size(485, 44)
        Me.Row52.TabIndex = 2
        '
        'LblTipoPortes
        '
        Me.LblTipoPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoPortes.Location = New System.Drawing.Point(103, 3)
        Me.LblTipoPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipoPortes.Name = "LblTipoPortes"
        Me.LblTipoPortes.Size = New System.Drawing.Size(92, 15)
        Me.LblTipoPortes.TabIndex = 2
        Me.LblTipoPortes.Text = "Tipo Portes"
        Me.LblTipoPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.Index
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
        Me.CmbTipoPortes.Location = New System.Drawing.Point(103, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(92, 21)
        Me.CmbTipoPortes.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Indica como se cobrarán los Portes al Cliente")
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
        Me.LblIvaPortes.Size = New System.Drawing.Size(94, 15)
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
        Me.CmbIvaPortes.Size = New System.Drawing.Size(94, 21)
        Me.CmbIvaPortes.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el Tipo de IVA que se aplicará en los Portes")
        '
        'LblPortes
        '
        Me.LblPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPortes.Location = New System.Drawing.Point(201, 3)
        Me.LblPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPortes.Name = "LblPortes"
        Me.LblPortes.Size = New System.Drawing.Size(74, 15)
        Me.LblPortes.TabIndex = 4
        Me.LblPortes.Text = "Importe"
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
        Me.TxtPortes.Location = New System.Drawing.Point(201, 21)
        Me.TxtPortes.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPortes.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPortes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPortes.Name = "TxtPortes"
        Me.TxtPortes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPortes.Size = New System.Drawing.Size(74, 20)
        Me.TxtPortes.TabIndex = 5
        Me.TxtPortes.Text = "0,00"
        Me.TxtPortes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPortes, "Indica el Importe de Portes que se cargarán en el Albarán")
        Me.TxtPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPaquetes
        '
        Me.LblPaquetes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaquetes.Location = New System.Drawing.Point(281, 3)
        Me.LblPaquetes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPaquetes.Name = "LblPaquetes"
        Me.LblPaquetes.Size = New System.Drawing.Size(64, 15)
        Me.LblPaquetes.TabIndex = 6
        Me.LblPaquetes.Text = "Paquetes"
        Me.LblPaquetes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtPaquetes.Location = New System.Drawing.Point(281, 21)
        Me.TxtPaquetes.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPaquetes.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPaquetes.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPaquetes.Name = "TxtPaquetes"
        Me.TxtPaquetes.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPaquetes.Size = New System.Drawing.Size(64, 20)
        Me.TxtPaquetes.TabIndex = 7
        Me.TxtPaquetes.Text = "0"
        Me.TxtPaquetes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPaquetes.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPeso
        '
        Me.LblPeso.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeso.Location = New System.Drawing.Point(351, 3)
        Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeso.Name = "LblPeso"
        Me.LblPeso.Size = New System.Drawing.Size(131, 15)
        Me.LblPeso.TabIndex = 8
        Me.LblPeso.Text = "Peso"
        Me.LblPeso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TxtPeso.Location = New System.Drawing.Point(351, 21)
        Me.TxtPeso.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Size = New System.Drawing.Size(131, 20)
        Me.TxtPeso.TabIndex = 9
        Me.TxtPeso.TabStop = False
        Me.TxtPeso.Text = "0,000"
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPeso.Value = New Decimal(New Integer() {0, 0, 0, 196608})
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
        Me.Row51.Size = New System.Drawing.Size(485, 44)
        Me.Row51.TabIndex = 0
        '
        'CmdSearchTransporte
        '
        Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTransporte.Image = My.Resources.Resources.Magnify
        Me.CmdSearchTransporte.Location = New System.Drawing.Point(91, 21)
        Me.CmdSearchTransporte.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTransporte.Name = "CmdSearchTransporte"
        Me.CmdSearchTransporte.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchTransporte.TabIndex = 2
        Me.CmdSearchTransporte.TextBox = Me.TxtTransportista
        Me.MainToolTip.SetToolTip(Me.CmdSearchTransporte, "Seleccione el Código del Cliente")
        '
        'TxtTransportista
        '
        Me.TxtTransportista.AutoFill = True
        Me.TxtTransportista.BackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTransportista.DataBaseField = "Transporte"
        Me.TxtTransportista.DataBaseValue = ""
        Me.TxtTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTransportista.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTransportista.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTransportista.Location = New System.Drawing.Point(3, 21)
        Me.TxtTransportista.MaxLength = 6
        Me.TxtTransportista.Name = "TxtTransportista"
        Me.TxtTransportista.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreTransporte
        FieldRelation2.FieldName = "Telfs"
        FieldRelation2.RelatedControl = Me.TxtTelfTransporte
        Me.TxtTransportista.RelatedFields.Add(FieldRelation1)
        Me.TxtTransportista.RelatedFields.Add(FieldRelation2)
        Me.TxtTransportista.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
    End Sub

End Class
End Namespace
