Namespace Movimientos.Ventas
Partial Class FrmAlbaranesVenta
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart5()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        '
        'Row51
        '
        Me.Row51.Size = New System.Drawing.Size(498, 44)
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
        Me.TxtTransportista.RelatedTable = Me.TTransportistas
        Me.TxtTransportista.Size = New System.Drawing.Size(84, 20)
        Me.TxtTransportista.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTransportista, "Código del transportista que realiza el transporte")
        '
        'TTransportistas
        '
        Me.TTransportistas.MaxIdLenght = CType(6, Byte)
        Me.TTransportistas.QuickMaxRegisters = CType(30, Short)
        Me.TTransportistas.TableName = "Transportistas"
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
        Me.LblNombreTransporte.Size = New System.Drawing.Size(243, 18)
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
        Me.LblTelfTransporte.Location = New System.Drawing.Point(366, 0)
        Me.LblTelfTransporte.Name = "LblTelfTransporte"
        Me.LblTelfTransporte.Size = New System.Drawing.Size(129, 18)
        Me.LblTelfTransporte.TabIndex = 5
        Me.LblTelfTransporte.Text = "Teléfono"
        Me.LblTelfTransporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row52
        '
        Me.Row52.ColumnCount = 5
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.Row52.Controls.Add(Me.LblRetiradoPor, 0, 0)
        Me.Row52.Controls.Add(Me.LblMatricula, 3, 0)
        Me.Row52.Controls.Add(Me.CmbIvaPortes, 4, 1)
        Me.Row52.Controls.Add(Me.LblIvaPortes, 4, 0)
        Me.Row52.Controls.Add(Me.CmbRetiradoPor, 0, 1)
        Me.Row52.Controls.Add(Me.CmbMatricula, 3, 1)
        Me.Row52.Controls.Add(Me.TxtFechaEnvio, 1, 1)
        Me.Row52.Controls.Add(Me.TxtHoraEnvio, 2, 1)
        Me.Row52.Controls.Add(Me.LblFechaHoraEnvio, 1, 0)
        Me.Row52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row52.Location = New System.Drawing.Point(3, 44)
        Me.Row52.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row52.Name = "Row52"
        Me.Row52.RowCount = 2
        Me.Row52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row52.Size = New System.Drawing.Size(498, 44)
        Me.Row52.TabIndex = 1
        '
        'LblRetiradoPor
        '
        Me.LblRetiradoPor.AutoSize = True
        Me.LblRetiradoPor.BackColor = System.Drawing.SystemColors.Control
        Me.LblRetiradoPor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRetiradoPor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRetiradoPor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRetiradoPor.Location = New System.Drawing.Point(3, 0)
        Me.LblRetiradoPor.Name = "LblRetiradoPor"
        Me.LblRetiradoPor.Size = New System.Drawing.Size(132, 18)
        Me.LblRetiradoPor.TabIndex = 0
        Me.LblRetiradoPor.Text = "Retirado por"
        Me.LblRetiradoPor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMatricula
        '
        Me.LblMatricula.AutoSize = True
        Me.LblMatricula.BackColor = System.Drawing.SystemColors.Control
        Me.LblMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMatricula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMatricula.Location = New System.Drawing.Point(321, 0)
        Me.LblMatricula.Name = "LblMatricula"
        Me.LblMatricula.Size = New System.Drawing.Size(114, 18)
        Me.LblMatricula.TabIndex = 6
        Me.LblMatricula.Text = "Matrícula"
        Me.LblMatricula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.CmbIvaPortes.Location = New System.Drawing.Point(441, 21)
        Me.CmbIvaPortes.Name = "CmbIvaPortes"
        Me.CmbIvaPortes.RelatedForm = Nothing
        Me.CmbIvaPortes.Size = New System.Drawing.Size(54, 21)
        Me.CmbIvaPortes.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el Tipo de IVA que se aplicará en los Portes")
        '
        'LblIvaPortes
        '
        Me.LblIvaPortes.BackColor = System.Drawing.SystemColors.Control
        Me.LblIvaPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblIvaPortes.Location = New System.Drawing.Point(441, 3)
        Me.LblIvaPortes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblIvaPortes.Name = "LblIvaPortes"
        Me.LblIvaPortes.Size = New System.Drawing.Size(54, 15)
        Me.LblIvaPortes.TabIndex = 8
        Me.LblIvaPortes.Text = "Tipo IVA Portes"
        Me.LblIvaPortes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbRetiradoPor
        '
        Me.CmbRetiradoPor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbRetiradoPor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbRetiradoPor.BackColor = System.Drawing.Color.Empty
        Me.CmbRetiradoPor.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbRetiradoPor.DataBaseField = "RetiradoPor"
        Me.CmbRetiradoPor.DataBaseValue = ""
        Me.CmbRetiradoPor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRetiradoPor.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRetiradoPor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRetiradoPor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRetiradoPor.Location = New System.Drawing.Point(3, 21)
        Me.CmbRetiradoPor.MaxLength = 40
        Me.CmbRetiradoPor.Name = "CmbRetiradoPor"
        Me.CmbRetiradoPor.RelatedForm = Nothing
        Me.CmbRetiradoPor.Size = New System.Drawing.Size(132, 21)
        Me.CmbRetiradoPor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbRetiradoPor, "Indica la persona que retira la mercancía." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esto puede ser un operario de la empresa de transpor" & _
        "tes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o un operario en nombre del cliente.")
        '
        'CmbMatricula
        '
        Me.CmbMatricula.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbMatricula.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMatricula.BackColor = System.Drawing.Color.Empty
        Me.CmbMatricula.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbMatricula.DataBaseField = "Matricula"
        Me.CmbMatricula.DataBaseValue = ""
        Me.CmbMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbMatricula.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMatricula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbMatricula.Location = New System.Drawing.Point(321, 21)
        Me.CmbMatricula.MaxLength = 10
        Me.CmbMatricula.Name = "CmbMatricula"
        Me.CmbMatricula.RelatedForm = Nothing
        Me.CmbMatricula.Size = New System.Drawing.Size(114, 21)
        Me.CmbMatricula.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbMatricula, "Matrícula del vehículo en el que se transporta la mercancía.")
        '
        'TxtFechaEnvio
        '
        Me.TxtFechaEnvio.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaEnvio.DataBaseField = Nothing
        Me.TxtFechaEnvio.DateValue = Nothing
        Me.TxtFechaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaEnvio.DropDownHeight = 1
        Me.TxtFechaEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaEnvio.IntegralHeight = False
        Me.TxtFechaEnvio.Location = New System.Drawing.Point(141, 21)
        Me.TxtFechaEnvio.Name = "TxtFechaEnvio"
        Me.TxtFechaEnvio.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaEnvio.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFechaEnvio, "Fecha de envío del paquete")
        '
        'TxtHoraEnvio
        '
        Me.TxtHoraEnvio.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHoraEnvio.ContentType = Pribeza.WinForms.HourBoxContentType.Hours
        Me.TxtHoraEnvio.DataBaseField = "FechaEnvio"
        Me.TxtHoraEnvio.DataBaseValue = Nothing
        Me.TxtHoraEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtHoraEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtHoraEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHoraEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtHoraEnvio.Location = New System.Drawing.Point(251, 21)
        Me.TxtHoraEnvio.MaxLength = 5
        Me.TxtHoraEnvio.Name = "TxtHoraEnvio"
        Me.TxtHoraEnvio.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtHoraEnvio.RelatedDatePicker = Me.TxtFechaEnvio
        Me.TxtHoraEnvio.Size = New System.Drawing.Size(64, 20)
        Me.TxtHoraEnvio.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtHoraEnvio, "Hora de envío del paquete")
        '
        'LblFechaHoraEnvio
        '
        Me.LblFechaHoraEnvio.AutoSize = True
        Me.LblFechaHoraEnvio.BackColor = System.Drawing.SystemColors.Control
        Me.Row52.SetColumnSpan(Me.LblFechaHoraEnvio, 2)
        Me.LblFechaHoraEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaHoraEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaHoraEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaHoraEnvio.Location = New System.Drawing.Point(141, 0)
        Me.LblFechaHoraEnvio.Name = "LblFechaHoraEnvio"
        Me.LblFechaHoraEnvio.Size = New System.Drawing.Size(174, 18)
        Me.LblFechaHoraEnvio.TabIndex = 2
        Me.LblFechaHoraEnvio.Text = "Fecha y hora del Envío"
        Me.LblFechaHoraEnvio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Row54.Size = New System.Drawing.Size(498, 46)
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
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones se imprimirán en el Albarán.")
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
        Me.Row40.RowCount = 5
        Me.Row40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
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
        Me.Row44.Size = New System.Drawing.Size(498, 44)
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
        Me.CmdEditaIBAN.Size = New System.Drawing.Size(20, 22)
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
        Me.LblNetoLinea.Location = New System.Drawing.Point(102, 0)
        Me.LblNetoLinea.Name = "LblNetoLinea"
        Me.LblNetoLinea.Size = New System.Drawing.Size(93, 18)
        Me.LblNetoLinea.TabIndex = 2
        Me.LblNetoLinea.Text = "Neto Linea"
        Me.LblNetoLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblBenefLinea
        '
        Me.LblBenefLinea.AutoSize = True
        Me.LblBenefLinea.BackColor = System.Drawing.SystemColors.Control
        Me.LblBenefLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBenefLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBenefLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBenefLinea.Location = New System.Drawing.Point(201, 0)
        Me.LblBenefLinea.Name = "LblBenefLinea"
        Me.LblBenefLinea.Size = New System.Drawing.Size(93, 18)
        Me.LblBenefLinea.TabIndex = 4
        Me.LblBenefLinea.Text = "Beneficio"
        Me.LblBenefLinea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenLineaCoste
        '
        Me.LblMargenLineaCoste.AutoSize = True
        Me.LblMargenLineaCoste.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenLineaCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenLineaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenLineaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenLineaCoste.Location = New System.Drawing.Point(300, 0)
        Me.LblMargenLineaCoste.Name = "LblMargenLineaCoste"
        Me.LblMargenLineaCoste.Size = New System.Drawing.Size(93, 18)
        Me.LblMargenLineaCoste.TabIndex = 6
        Me.LblMargenLineaCoste.Text = "%Margen Coste"
        Me.LblMargenLineaCoste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenLineaPvp
        '
        Me.LblMargenLineaPvp.AutoSize = True
        Me.LblMargenLineaPvp.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenLineaPvp.Location = New System.Drawing.Point(399, 0)
        Me.LblMargenLineaPvp.Name = "LblMargenLineaPvp"
        Me.LblMargenLineaPvp.Size = New System.Drawing.Size(96, 18)
        Me.LblMargenLineaPvp.TabIndex = 8
        Me.LblMargenLineaPvp.Text = "%Margen Pvp"
        Me.LblMargenLineaPvp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNetoLinea
        '
        Me.TxtNetoLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.DataBaseField = ""
        Me.TxtNetoLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtNetoLinea.Decimals = CType(2, Byte)
        Me.TxtNetoLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetoLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetoLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNetoLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtNetoLinea.Location = New System.Drawing.Point(102, 21)
        Me.TxtNetoLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtNetoLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtNetoLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtNetoLinea.Name = "TxtNetoLinea"
        Me.TxtNetoLinea.ReadOnly = True
        Me.TxtNetoLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNetoLinea.Size = New System.Drawing.Size(93, 20)
        Me.TxtNetoLinea.TabIndex = 3
        Me.TxtNetoLinea.TabStop = False
        Me.TxtNetoLinea.Text = "0,00"
        Me.TxtNetoLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetoLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtBenefLinea
        '
        Me.TxtBenefLinea.BackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.DataBaseField = ""
        Me.TxtBenefLinea.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtBenefLinea.Decimals = CType(2, Byte)
        Me.TxtBenefLinea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtBenefLinea.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBenefLinea.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtBenefLinea.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtBenefLinea.Location = New System.Drawing.Point(201, 21)
        Me.TxtBenefLinea.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefLinea.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtBenefLinea.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtBenefLinea.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtBenefLinea.Name = "TxtBenefLinea"
        Me.TxtBenefLinea.ReadOnly = True
        Me.TxtBenefLinea.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtBenefLinea.Size = New System.Drawing.Size(93, 20)
        Me.TxtBenefLinea.TabIndex = 5
        Me.TxtBenefLinea.TabStop = False
        Me.TxtBenefLinea.Text = "0,00"
        Me.TxtBenefLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtBenefLinea.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtMargenLineaCoste
        '
        Me.TxtMargenLineaCoste.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.DataBaseField = ""
        Me.TxtMargenLineaCoste.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtMargenLineaCoste.Decimals = CType(2, Byte)
        Me.TxtMargenLineaCoste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenLineaCoste.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenLineaCoste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenLineaCoste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenLineaCoste.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtMargenLineaCoste.Location = New System.Drawing.Point(300, 21)
        Me.TxtMargenLineaCoste.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaCoste.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtMargenLineaCoste.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
    End Sub

End Class
End Namespace
