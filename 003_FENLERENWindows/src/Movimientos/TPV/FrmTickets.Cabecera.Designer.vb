Namespace Movimientos.TPV
Partial Public Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart2()

        '
        'TxtFecha
        '
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha del Ticket")
        '
        'LblHora
        '
        Me.LblHora.AutoSize = True
        Me.LblHora.BackColor = System.Drawing.SystemColors.Control
        Me.LblHora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHora.Location = New System.Drawing.Point(223, 0)
        Me.LblHora.Name = "LblHora"
        Me.LblHora.Size = New System.Drawing.Size(54, 18)
        Me.LblHora.TabIndex = 4
        Me.LblHora.Text = "Hora"
        Me.LblHora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtHora
        '
        Me.TxtHora.BackColor = System.Drawing.Color.Empty
        Me.TxtHora.DataBaseField = Nothing
        Me.TxtHora.DataBaseValue = ""
        Me.TxtHora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtHora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtHora.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtHora.Location = New System.Drawing.Point(223, 21)
        Me.TxtHora.Name = "TxtHora"
        Me.TxtHora.ReadOnly = True
        Me.TxtHora.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtHora.RelatedForm = Nothing
        Me.TxtHora.RelatedTable = Nothing
        Me.TxtHora.Size = New System.Drawing.Size(54, 20)
        Me.TxtHora.TabIndex = 5
        Me.TxtHora.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtHora, "Hora del Ticket")
        '
        'TxtFormaPago
        '
        Me.TxtFormaPago.BackColor = System.Drawing.Color.Empty
        Me.TxtFormaPago.DataBaseField = Nothing
        Me.TxtFormaPago.DataBaseValue = ""
        Me.TxtFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFormaPago.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFormaPago.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFormaPago.Location = New System.Drawing.Point(283, 21)
        Me.TxtFormaPago.Name = "TxtFormaPago"
        Me.TxtFormaPago.ReadOnly = True
        Me.TxtFormaPago.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFormaPago.RelatedForm = Nothing
        Me.TxtFormaPago.RelatedTable = Nothing
        Me.TxtFormaPago.Size = New System.Drawing.Size(343, 20)
        Me.TxtFormaPago.TabIndex = 7
        Me.TxtFormaPago.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFormaPago, "Forma de Pago")
        '
        'LblFormaCobro
        '
        Me.LblFormaCobro.AutoSize = True
        Me.LblFormaCobro.BackColor = System.Drawing.SystemColors.Control
        Me.LblFormaCobro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFormaCobro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFormaCobro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFormaCobro.Location = New System.Drawing.Point(283, 0)
        Me.LblFormaCobro.Name = "LblFormaCobro"
        Me.LblFormaCobro.Size = New System.Drawing.Size(343, 18)
        Me.LblFormaCobro.TabIndex = 6
        Me.LblFormaCobro.Text = "Forma de pago"
        Me.LblFormaCobro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.ColumnCount = 3
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreCliente, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 53)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(629, 44)
        Me.Row02.TabIndex = 1
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.IsRequired = True
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim FieldRelation388 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation388.FieldName = "NombreFiscal"
        FieldRelation388.RelatedControl = Me.TxtNombreCliente
        Dim FieldRelation389 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation389.FieldName = "Nombre"
        FieldRelation389.RelatedControl = Me.TxtNombre
        Dim FieldRelation390 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation390.FieldName = "Apellido1"
        FieldRelation390.RelatedControl = Me.TxtApellido1
        Dim FieldRelation391 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation391.FieldName = "Apellido2"
        FieldRelation391.RelatedControl = Me.TxtApellido2
        Dim FieldRelation392 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation392.FieldName = "NombreComercial"
        FieldRelation392.RelatedControl = Me.TxtNombreComercial
        Dim FieldRelation393 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation393.FieldName = "Telfs"
        FieldRelation393.RelatedControl = Me.TxtTelefonos
        Dim FieldRelation394 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation394.FieldName = "NIF"
        FieldRelation394.RelatedControl = Me.TxtNif
        Dim FieldRelation395 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation395.FieldName = "TipoNIF"
        FieldRelation395.RelatedControl = Me.CmbTipoNif
        Dim FieldRelation396 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation396.FieldName = "RegimenIVA"
        FieldRelation396.RelatedControl = Me.CmbRegimenIVA
        Dim FieldRelation397 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation397.FieldName = "Domicilio"
        FieldRelation397.RelatedControl = Me.TxtDomicilio
        Dim FieldRelation398 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation398.FieldName = "CP"
        FieldRelation398.RelatedControl = Me.TxtCodPostal
        Dim FieldRelation399 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation399.FieldName = "Poblacion"
        FieldRelation399.RelatedControl = Me.CmbPoblacion
        Dim FieldRelation400 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation400.FieldName = "Provincia"
        FieldRelation400.RelatedControl = Me.CmbProvincia
        Dim FieldRelation401 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation401.FieldName = "Pais"
        FieldRelation401.RelatedControl = Me.CmbPais
        Me.TxtCliente.RelatedFields.Add(FieldRelation388)
        Me.TxtCliente.RelatedFields.Add(FieldRelation389)
        Me.TxtCliente.RelatedFields.Add(FieldRelation390)
        Me.TxtCliente.RelatedFields.Add(FieldRelation391)
        Me.TxtCliente.RelatedFields.Add(FieldRelation392)
        Me.TxtCliente.RelatedFields.Add(FieldRelation393)
        Me.TxtCliente.RelatedFields.Add(FieldRelation394)
        Me.TxtCliente.RelatedFields.Add(FieldRelation395)
        Me.TxtCliente.RelatedFields.Add(FieldRelation396)
        Me.TxtCliente.RelatedFields.Add(FieldRelation397)
        Me.TxtCliente.RelatedFields.Add(FieldRelation398)
        Me.TxtCliente.RelatedFields.Add(FieldRelation399)
        Me.TxtCliente.RelatedFields.Add(FieldRelation400)
        Me.TxtCliente.RelatedFields.Add(FieldRelation401)
        Me.TxtCliente.RelatedForm = GetType(Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(94, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente para el Ticket")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(94, 18)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaCliente
        '
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(101, 21)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaCliente.TabIndex = 2
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código de Cliente para el Ticket")
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(499, 18)
        Me.LblNombreFiscal.TabIndex = 3
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 3
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row03.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row03.Controls.Add(Me.LblNombre, 2, 0)
        Me.Row03.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
        Me.Row03.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row03.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 103)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(629, 44)
        Me.Row03.TabIndex = 2
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(127, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(499, 18)
        Me.LblNombre.TabIndex = 3
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(101, 21)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaVendedor.TabIndex = 2
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el Código del Vendedor para el Ticket")
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = "Vendedor"
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.IsRequired = True
        Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim FieldRelation402 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation402.FieldName = "Nombre"
        FieldRelation402.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation402)
        Me.TxtVendedor.RelatedForm = GetType(Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(94, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor para el Ticket")
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(3, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(94, 18)
        Me.LblVendedor.TabIndex = 0
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 5
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.Controls.Add(Me.TxtFactEmi, 4, 1)
        Me.Row04.Controls.Add(Me.LblFactEmi, 4, 0)
        Me.Row04.Controls.Add(Me.TxtEjercicio, 3, 1)
        Me.Row04.Controls.Add(Me.LblEjercicio, 3, 0)
        Me.Row04.Controls.Add(Me.LblAlmacen, 0, 0)
        Me.Row04.Controls.Add(Me.CmdSearchAlmacen, 1, 1)
        Me.Row04.Controls.Add(Me.TxtAlmacen, 0, 1)
        Me.Row04.Controls.Add(Me.TxtNombreAlmacen, 2, 1)
        Me.Row04.Controls.Add(Me.LblNombreAlmacen, 2, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 153)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(629, 45)
        Me.Row04.TabIndex = 3
        '
        'TxtFactEmi
        '
        Me.TxtFactEmi.BackColor = System.Drawing.SystemColors.Control
        Me.TxtFactEmi.DataBaseField = "FacturaEmitida"
        Me.TxtFactEmi.DataBaseValue = ""
        Me.TxtFactEmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFactEmi.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFactEmi.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFactEmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactEmi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFactEmi.Location = New System.Drawing.Point(512, 21)
        Me.TxtFactEmi.MaxLength = 6
        Me.TxtFactEmi.Name = "TxtFactEmi"
        Me.TxtFactEmi.ReadOnly = True
        Me.TxtFactEmi.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtFactEmi.RelatedForm = Nothing
        Me.TxtFactEmi.RelatedTable = Nothing
        Me.TxtFactEmi.Size = New System.Drawing.Size(114, 20)
        Me.TxtFactEmi.TabIndex = 8
        Me.TxtFactEmi.TabStop = False
        '
        'LblFactEmi
        '
        Me.LblFactEmi.AutoSize = True
        Me.LblFactEmi.BackColor = System.Drawing.SystemColors.Control
        Me.LblFactEmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFactEmi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactEmi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactEmi.Location = New System.Drawing.Point(512, 0)
        Me.LblFactEmi.Name = "LblFactEmi"
        Me.LblFactEmi.Size = New System.Drawing.Size(114, 18)
        Me.LblFactEmi.TabIndex = 7
        Me.LblFactEmi.Text = "Número Emisión"
        Me.LblFactEmi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicio
        '
        Me.TxtEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEjercicio.DataBaseField = "Ejercicio"
        Me.TxtEjercicio.DataBaseValue = Nothing
        Me.TxtEjercicio.Decimals = CType(0, Byte)
        Me.TxtEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEjercicio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicio.Location = New System.Drawing.Point(392, 21)
        Me.TxtEjercicio.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicio.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicio.Name = "TxtEjercicio"
        Me.TxtEjercicio.Nullable = True
        Me.TxtEjercicio.ReadOnly = True
        Me.TxtEjercicio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEjercicio.Size = New System.Drawing.Size(114, 20)
        Me.TxtEjercicio.TabIndex = 6
        Me.TxtEjercicio.TabStop = False
        Me.TxtEjercicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEjercicio.Value = Nothing
        '
        'LblEjercicio
        '
        Me.LblEjercicio.AutoSize = True
        Me.LblEjercicio.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEjercicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicio.Location = New System.Drawing.Point(392, 0)
        Me.LblEjercicio.Name = "LblEjercicio"
        Me.LblEjercicio.Size = New System.Drawing.Size(114, 18)
        Me.LblEjercicio.TabIndex = 5
        Me.LblEjercicio.Text = "Ejercicio Contable"
        Me.LblEjercicio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAlmacen
        '
        Me.LblAlmacen.AutoSize = True
        Me.LblAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAlmacen.Location = New System.Drawing.Point(3, 0)
        Me.LblAlmacen.Name = "LblAlmacen"
        Me.LblAlmacen.Size = New System.Drawing.Size(94, 18)
        Me.LblAlmacen.TabIndex = 0
        Me.LblAlmacen.Text = "Almacén"
        Me.LblAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchAlmacen
        '
        Me.CmdSearchAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchAlmacen.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchAlmacen.Location = New System.Drawing.Point(101, 21)
        Me.CmdSearchAlmacen.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchAlmacen.Name = "CmdSearchAlmacen"
        Me.CmdSearchAlmacen.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchAlmacen.TabIndex = 2
        Me.CmdSearchAlmacen.TextBox = Me.TxtAlmacen
        '
        'TxtAlmacen
        '
        Me.TxtAlmacen.AutoFill = True
        Me.TxtAlmacen.BackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAlmacen.DataBaseField = "Almacen"
        Me.TxtAlmacen.DataBaseValue = ""
        Me.TxtAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAlmacen.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtAlmacen.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtAlmacen.IsRequired = True
        Me.TxtAlmacen.Location = New System.Drawing.Point(3, 21)
        Me.TxtAlmacen.MaxLength = 2
        Me.TxtAlmacen.Name = "TxtAlmacen"
        Me.TxtAlmacen.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim FieldRelation403 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation403.FieldName = "Nombre"
        FieldRelation403.RelatedControl = Me.TxtNombreAlmacen
        Me.TxtAlmacen.RelatedFields.Add(FieldRelation403)
        Me.TxtAlmacen.RelatedForm = GetType(Maestros.Articulos.FrmAlmacenes)
        Me.TxtAlmacen.RelatedTable = Me.TAlmacenes
        Me.TxtAlmacen.Size = New System.Drawing.Size(94, 20)
        Me.TxtAlmacen.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtAlmacen, "Almacén del que se retira la mercancía.")
        '
        'TAlmacenes
        '
        Me.TAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TAlmacenes.TableName = "Almacenes"
        '
        'LblNombreAlmacen
        '
        Me.LblNombreAlmacen.AutoSize = True
        Me.LblNombreAlmacen.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreAlmacen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreAlmacen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreAlmacen.Location = New System.Drawing.Point(127, 0)
        Me.LblNombreAlmacen.Name = "LblNombreAlmacen"
        Me.LblNombreAlmacen.Size = New System.Drawing.Size(259, 18)
        Me.LblNombreAlmacen.TabIndex = 3
        Me.LblNombreAlmacen.Text = "Descripción"
        Me.LblNombreAlmacen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabTickets
        '
        Me.TabTickets.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.TabTickets.Controls.Add(Me.TbpMasDatos)
        Me.TabTickets.Controls.Add(Me.TbpDatosCliente)
        Me.TabTickets.Controls.Add(Me.TbpObservaciones)
        Me.TabTickets.Controls.Add(Me.TbpCobros)
        Me.TabTickets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabTickets.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabTickets.ItemSize = New System.Drawing.Size(40, 65)
        Me.TabTickets.Location = New System.Drawing.Point(635, 0)
        Me.TabTickets.Margin = New System.Windows.Forms.Padding(0)
        Me.TabTickets.Multiline = True
        Me.TabTickets.Name = "TabTickets"
        Me.TabTickets.Padding = New System.Drawing.Point(0, 0)
        Me.TabTickets.SelectedIndex = 0
        Me.TabTickets.Size = New System.Drawing.Size(635, 207)
        Me.TabTickets.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabTickets.TabIndex = 1
        Me.TabTickets.TabStop = False
        '
        'TbpMasDatos
        '
        Me.TbpMasDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpMasDatos.Controls.Add(Me.TlpMasDatos)
        Me.TbpMasDatos.Location = New System.Drawing.Point(4, 4)
        Me.TbpMasDatos.Name = "TbpMasDatos"
        Me.TbpMasDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpMasDatos.Size = New System.Drawing.Size(562, 199)
        Me.TbpMasDatos.TabIndex = 3
        Me.TbpMasDatos.Text = "Más Datos"
        '
        'TlpMasDatos
        '
        Me.TlpMasDatos.ColumnCount = 5
        Me.TlpMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TlpMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TlpMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TlpMasDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TlpMasDatos.Controls.Add(Me.TxtReferencia, 3, 1)
        Me.TlpMasDatos.Controls.Add(Me.LblReferencia, 3, 0)
        Me.TlpMasDatos.Controls.Add(Me.TxtNombreTarifa, 2, 1)
        Me.TlpMasDatos.Controls.Add(Me.TxtTarifa, 0, 1)
        Me.TlpMasDatos.Controls.Add(Me.LblNombreTarifa, 2, 0)
        Me.TlpMasDatos.Controls.Add(Me.TxtDtoRedondeo, 4, 3)
        Me.TlpMasDatos.Controls.Add(Me.LblDtoRedondeo, 4, 2)
        Me.TlpMasDatos.Controls.Add(Me.CmdSearchTarifa, 1, 1)
        Me.TlpMasDatos.Controls.Add(Me.LblTarifa, 0, 0)
        Me.TlpMasDatos.Controls.Add(Me.TxtNombreTarjeta, 2, 3)
        Me.TlpMasDatos.Controls.Add(Me.LblNombreTarjeta, 2, 2)
        Me.TlpMasDatos.Controls.Add(Me.LblTJDto, 0, 2)
        Me.TlpMasDatos.Controls.Add(Me.TxtTjDto, 0, 3)
        Me.TlpMasDatos.Controls.Add(Me.CmdSearchTjtDto, 1, 3)
        Me.TlpMasDatos.Controls.Add(Me.TxtDtoTarjeta, 3, 3)
        Me.TlpMasDatos.Controls.Add(Me.LblDtoTarjeta, 3, 2)
        Me.TlpMasDatos.Controls.Add(Me.LblCaja, 0, 4)
        Me.TlpMasDatos.Controls.Add(Me.TxtCaja, 0, 5)
        Me.TlpMasDatos.Controls.Add(Me.CmdSearchCaja, 1, 5)
        Me.TlpMasDatos.Controls.Add(Me.TxtNombreCaja, 2, 5)
        Me.TlpMasDatos.Controls.Add(Me.LblNombreCaja, 2, 4)
        Me.TlpMasDatos.Controls.Add(Me.TxtCierreCaja, 3, 5)
        Me.TlpMasDatos.Controls.Add(Me.LblCierreCaja, 3, 4)
        Me.TlpMasDatos.Controls.Add(Me.LblReserva, 4, 4)
        Me.TlpMasDatos.Controls.Add(Me.TxtReserva, 4, 5)
        Me.TlpMasDatos.Controls.Add(Me.TlpPuntos, 0, 6)
        Me.TlpMasDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpMasDatos.Location = New System.Drawing.Point(3, 3)
        Me.TlpMasDatos.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpMasDatos.Name = "TlpMasDatos"
        Me.TlpMasDatos.RowCount = 8
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpMasDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpMasDatos.Size = New System.Drawing.Size(556, 193)
        Me.TlpMasDatos.TabIndex = 0
        '
        'TxtReferencia
        '
        Me.TxtReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.TlpMasDatos.SetColumnSpan(Me.TxtReferencia, 2)
        Me.TxtReferencia.DataBaseField = "Referencia"
        Me.TxtReferencia.DataBaseValue = ""
        Me.TxtReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReferencia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtReferencia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReferencia.Location = New System.Drawing.Point(328, 21)
        Me.TxtReferencia.MaxLength = 100
        Me.TxtReferencia.Name = "TxtReferencia"
        Me.TxtReferencia.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReferencia.RelatedForm = Nothing
        Me.TxtReferencia.RelatedTable = Nothing
        Me.TxtReferencia.Size = New System.Drawing.Size(225, 20)
        Me.TxtReferencia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtReferencia, "Texto de referencia que pueda ser relevante para el cliente o para agrupar la ope" &
        "ración.")
        '
        'LblReferencia
        '
        Me.LblReferencia.AutoSize = True
        Me.LblReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.TlpMasDatos.SetColumnSpan(Me.LblReferencia, 2)
        Me.LblReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblReferencia.Location = New System.Drawing.Point(328, 0)
        Me.LblReferencia.Name = "LblReferencia"
        Me.LblReferencia.Size = New System.Drawing.Size(225, 18)
        Me.LblReferencia.TabIndex = 5
        Me.LblReferencia.Text = "Referencia"
        Me.LblReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Dim FieldRelation404 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation404.FieldName = "Nombre"
        FieldRelation404.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation404)
        Me.TxtTarifa.RelatedForm = GetType(Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Tarifa de venta que se aplica para calcular los precios (y descuentos) de las lin" &
        "eas de ticket," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sin perjuicio de que estos precios puedan ser editados po" &
        "steriormente por el usuario.")
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'LblNombreTarifa
        '
        Me.LblNombreTarifa.AutoSize = True
        Me.LblNombreTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarifa.Location = New System.Drawing.Point(97, 0)
        Me.LblNombreTarifa.Name = "LblNombreTarifa"
        Me.LblNombreTarifa.Size = New System.Drawing.Size(225, 18)
        Me.LblNombreTarifa.TabIndex = 3
        Me.LblNombreTarifa.Text = "Descripción"
        Me.LblNombreTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDtoRedondeo
        '
        Me.TxtDtoRedondeo.BackColor = System.Drawing.Color.Empty
        Me.TxtDtoRedondeo.DataBaseField = "DtoRedondeo"
        Me.TxtDtoRedondeo.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtDtoRedondeo.Decimals = CType(2, Byte)
        Me.TxtDtoRedondeo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoRedondeo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDtoRedondeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoRedondeo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoRedondeo.Location = New System.Drawing.Point(443, 69)
        Me.TxtDtoRedondeo.MaxRecommendedValue = New Decimal(New Integer() {1874919423, 2328306, 0, 0})
        Me.TxtDtoRedondeo.Maxvalue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoRedondeo.MinRecommendedValue = New Decimal(New Integer() {1569325055, 23283064, 0, -2147483648})
        Me.TxtDtoRedondeo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoRedondeo.Name = "TxtDtoRedondeo"
        Me.TxtDtoRedondeo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDtoRedondeo.Size = New System.Drawing.Size(110, 20)
        Me.TxtDtoRedondeo.TabIndex = 15
        Me.TxtDtoRedondeo.Text = "0,00"
        Me.TxtDtoRedondeo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtDtoRedondeo, "Descuento general por redondeo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Permite indicar un Importe que se restará al tTotal del " &
        "Ticket a modo de Descuento para Redondear el Importe Total.")
        Me.TxtDtoRedondeo.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblDtoRedondeo
        '
        Me.LblDtoRedondeo.AutoSize = True
        Me.LblDtoRedondeo.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoRedondeo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoRedondeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoRedondeo.Location = New System.Drawing.Point(443, 48)
        Me.LblDtoRedondeo.Name = "LblDtoRedondeo"
        Me.LblDtoRedondeo.Size = New System.Drawing.Size(110, 18)
        Me.LblDtoRedondeo.TabIndex = 14
        Me.LblDtoRedondeo.Text = "Redondeo"
        Me.LblDtoRedondeo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTarifa
        '
        Me.CmdSearchTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTarifa.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchTarifa.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTarifa.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdSearchTarifa.Name = "CmdSearchTarifa"
        Me.CmdSearchTarifa.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchTarifa.TabIndex = 2
        Me.CmdSearchTarifa.TextBox = Me.TxtTarifa
        Me.MainToolTip.SetToolTip(Me.CmdSearchTarifa, "Seleccione el Código del Vendedor para el Ticket")
        '
        'LblTarifa
        '
        Me.LblTarifa.AutoSize = True
        Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
        Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTarifa.Location = New System.Drawing.Point(3, 0)
        Me.LblTarifa.Name = "LblTarifa"
        Me.LblTarifa.Size = New System.Drawing.Size(64, 18)
        Me.LblTarifa.TabIndex = 0
        Me.LblTarifa.Text = "Tarifa"
        Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTarjeta
        '
        Me.LblNombreTarjeta.AutoSize = True
        Me.LblNombreTarjeta.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTarjeta.Location = New System.Drawing.Point(97, 48)
        Me.LblNombreTarjeta.Name = "LblNombreTarjeta"
        Me.LblNombreTarjeta.Size = New System.Drawing.Size(225, 18)
        Me.LblNombreTarjeta.TabIndex = 10
        Me.LblNombreTarjeta.Text = "Descripción"
        Me.LblNombreTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTJDto
        '
        Me.LblTJDto.AutoSize = True
        Me.LblTJDto.BackColor = System.Drawing.SystemColors.Control
        Me.LblTJDto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTJDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTJDto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTJDto.Location = New System.Drawing.Point(3, 48)
        Me.LblTJDto.Name = "LblTJDto"
        Me.LblTJDto.Size = New System.Drawing.Size(64, 18)
        Me.LblTJDto.TabIndex = 7
        Me.LblTJDto.Text = "Tarjeta Dto."
        Me.LblTJDto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTjDto
        '
        Me.TxtTjDto.AutoFill = True
        Me.TxtTjDto.BackColor = System.Drawing.Color.Empty
        Me.TxtTjDto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTjDto.DataBaseField = "TarjetaDto"
        Me.TxtTjDto.DataBaseValue = ""
        Me.TxtTjDto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTjDto.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTjDto.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTjDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTjDto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTjDto.Location = New System.Drawing.Point(3, 69)
        Me.TxtTjDto.MaxLength = 3
        Me.TxtTjDto.Name = "TxtTjDto"
        Me.TxtTjDto.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim FieldRelation405 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation405.FieldName = "Nombre"
        FieldRelation405.RelatedControl = Me.TxtNombreTarjeta
        Dim FieldRelation406 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation406.FieldName = "Porcentaje"
        FieldRelation406.RelatedControl = Me.TxtDtoTarjeta
        Me.TxtTjDto.RelatedFields.Add(FieldRelation405)
        Me.TxtTjDto.RelatedFields.Add(FieldRelation406)
        Me.TxtTjDto.RelatedForm = GetType(Maestros.Clientes.FrmTarjetasDto)
        Me.TxtTjDto.RelatedTable = Me.TTjDto
        Me.TxtTjDto.Size = New System.Drawing.Size(64, 20)
        Me.TxtTjDto.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtTjDto, "Código de la Tarjeta de Descuento para el Ticket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TTjDto
        '
        Me.TTjDto.MaxIdLenght = CType(3, Byte)
        Me.TTjDto.QuickMaxRegisters = CType(30, Short)
        Me.TTjDto.TableName = "TarjetasDescuento"
        '
        'CmdSearchTjtDto
        '
        Me.CmdSearchTjtDto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTjtDto.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchTjtDto.Location = New System.Drawing.Point(71, 69)
        Me.CmdSearchTjtDto.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTjtDto.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdSearchTjtDto.Name = "CmdSearchTjtDto"
        Me.CmdSearchTjtDto.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchTjtDto.TabIndex = 9
        Me.CmdSearchTjtDto.TextBox = Me.TxtTjDto
        Me.MainToolTip.SetToolTip(Me.CmdSearchTjtDto, "Seleccione el Código de la Tarjeta de Descuento para el Ticket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblDtoTarjeta
        '
        Me.LblDtoTarjeta.AutoSize = True
        Me.LblDtoTarjeta.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoTarjeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoTarjeta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoTarjeta.Location = New System.Drawing.Point(328, 48)
        Me.LblDtoTarjeta.Name = "LblDtoTarjeta"
        Me.LblDtoTarjeta.Size = New System.Drawing.Size(109, 18)
        Me.LblDtoTarjeta.TabIndex = 12
        Me.LblDtoTarjeta.Text = "% Descuento"
        Me.LblDtoTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCaja
        '
        Me.LblCaja.AutoSize = True
        Me.LblCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCaja.Location = New System.Drawing.Point(3, 96)
        Me.LblCaja.Name = "LblCaja"
        Me.LblCaja.Size = New System.Drawing.Size(64, 18)
        Me.LblCaja.TabIndex = 16
        Me.LblCaja.Text = "Nº Caja"
        Me.LblCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCaja
        '
        Me.TxtCaja.AutoFill = True
        Me.TxtCaja.BackColor = System.Drawing.Color.Empty
        Me.TxtCaja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCaja.DataBaseField = "Caja"
        Me.TxtCaja.DataBaseValue = ""
        Me.TxtCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCaja.FocusedBackColor = System.Drawing.Color.Empty
    End Sub

End Class
End Namespace
