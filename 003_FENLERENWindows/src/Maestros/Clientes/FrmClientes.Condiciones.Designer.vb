Namespace Maestros.Clientes

    Partial Public Class FrmClientes
        Inherits FENLEREN.Windows.Components.BaseWindow

        Private Sub InitializeComponentPart5()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
            Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            Me.MainToolTip.SetToolTip(Me.CmdSearchGrupoFact, "Seleccione el Código de Grupo de Facturación de Cliente")
            Me.LblNombreGrupoFact.AutoSize = True
            Me.LblNombreGrupoFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreGrupoFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreGrupoFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreGrupoFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreGrupoFact.Location = New System.Drawing.Point(117, 0)
            Me.LblNombreGrupoFact.Name = "LblNombreGrupoFact"
            Me.LblNombreGrupoFact.Size = New System.Drawing.Size(262, 17)
            Me.LblNombreGrupoFact.TabIndex = 3
            Me.LblNombreGrupoFact.Text = "Descripción"
            Me.LblNombreGrupoFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblEmailFact
            '
            Me.LblEmailFact.AutoSize = True
            Me.LblEmailFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblEmailFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblEmailFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblEmailFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblEmailFact.Location = New System.Drawing.Point(385, 3)
            Me.LblEmailFact.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblEmailFact.Name = "LblEmailFact"
            Me.LblEmailFact.Size = New System.Drawing.Size(262, 14)
            Me.LblEmailFact.TabIndex = 5
            Me.LblEmailFact.Text = "E-Mail para envío de facturas"
            Me.LblEmailFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblPeriodoFact
            '
            Me.LblPeriodoFact.AutoSize = True
            Me.LblPeriodoFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblPeriodoFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPeriodoFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPeriodoFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPeriodoFact.Location = New System.Drawing.Point(653, 3)
            Me.LblPeriodoFact.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblPeriodoFact.Name = "LblPeriodoFact"
            Me.LblPeriodoFact.Size = New System.Drawing.Size(128, 14)
            Me.LblPeriodoFact.TabIndex = 7
            Me.LblPeriodoFact.Text = "Período"
            Me.LblPeriodoFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbPeriodoFact
            '
            Me.CmbPeriodoFact.BackColor = System.Drawing.Color.Empty
            Me.CmbPeriodoFact.ContentType = Pribeza.WinForms.DbContentType.ForeignKey ' the code of a Periodos row (LoadTable in Load), as its "" value says
            Me.CmbPeriodoFact.DataBaseField = "Periodo"
            Me.CmbPeriodoFact.DataBaseValue = ""
            Me.CmbPeriodoFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbPeriodoFact.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbPeriodoFact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbPeriodoFact.EnableClear = True
            Me.CmbPeriodoFact.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbPeriodoFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbPeriodoFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbPeriodoFact.FormattingEnabled = True
            Me.CmbPeriodoFact.Items.AddRange(New Object() {"Facturación Completa", "Facturación Agrupada", "Facturación Resumida"})
            Me.CmbPeriodoFact.Location = New System.Drawing.Point(653, 20)
            Me.CmbPeriodoFact.MaxLength = 2
            Me.CmbPeriodoFact.Name = "CmbPeriodoFact"
            Me.CmbPeriodoFact.RelatedForm = GetType(FrmPeriodos)
            Me.CmbPeriodoFact.Size = New System.Drawing.Size(128, 21)
            Me.CmbPeriodoFact.TabIndex = 8
            Me.MainToolTip.SetToolTip(Me.CmbPeriodoFact, "Período de facturación del cliente.")
            '
            'LblSerieFact
            '
            Me.LblSerieFact.AutoSize = True
            Me.LblSerieFact.BackColor = System.Drawing.SystemColors.Control
            Me.LblSerieFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblSerieFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSerieFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblSerieFact.Location = New System.Drawing.Point(787, 3)
            Me.LblSerieFact.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblSerieFact.Name = "LblSerieFact"
            Me.LblSerieFact.Size = New System.Drawing.Size(84, 14)
            Me.LblSerieFact.TabIndex = 9
            Me.LblSerieFact.Text = "Serie Factura"
            Me.LblSerieFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtSerieFact
            '
            Me.TxtSerieFact.BackColor = System.Drawing.Color.Empty
            Me.TxtSerieFact.DataBaseField = "SerieFact"
            Me.TxtSerieFact.DataBaseValue = ""
            Me.TxtSerieFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtSerieFact.FillCharacter = CType("0", Char)
            Me.TxtSerieFact.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtSerieFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtSerieFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtSerieFact.Location = New System.Drawing.Point(787, 20)
            Me.TxtSerieFact.MaxLength = 20
            Me.TxtSerieFact.Name = "TxtSerieFact"
            Me.TxtSerieFact.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtSerieFact.RelatedForm = Nothing
            Me.TxtSerieFact.RelatedTable = Nothing
            Me.TxtSerieFact.Size = New System.Drawing.Size(84, 20)
            Me.TxtSerieFact.TabIndex = 10
            Me.MainToolTip.SetToolTip(Me.TxtSerieFact, "Serie de Factura. Se aplica de forma automática en los diálogos de facturación.")
            '
            'lblNuCopFact
            '
            Me.lblNuCopFact.AutoSize = True
            Me.lblNuCopFact.BackColor = System.Drawing.SystemColors.Control
            Me.lblNuCopFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.lblNuCopFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblNuCopFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblNuCopFact.Location = New System.Drawing.Point(877, 3)
            Me.lblNuCopFact.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.lblNuCopFact.Name = "lblNuCopFact"
            Me.lblNuCopFact.Size = New System.Drawing.Size(85, 14)
            Me.lblNuCopFact.TabIndex = 11
            Me.lblNuCopFact.Text = "Nº Copias"
            Me.lblNuCopFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtNuCopiaFact
            '
            Me.TxtNuCopiaFact.BackColor = System.Drawing.Color.Empty
            Me.TxtNuCopiaFact.DataBaseField = "NuCopFact"
            Me.TxtNuCopiaFact.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtNuCopiaFact.Decimals = CType(0, Byte)
            Me.TxtNuCopiaFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtNuCopiaFact.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtNuCopiaFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtNuCopiaFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtNuCopiaFact.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtNuCopiaFact.Location = New System.Drawing.Point(877, 20)
            Me.TxtNuCopiaFact.MaxLength = 2
            Me.TxtNuCopiaFact.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtNuCopiaFact.Maxvalue = New Decimal(New Integer() {99, 0, 0, 0})
            Me.TxtNuCopiaFact.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtNuCopiaFact.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtNuCopiaFact.Name = "TxtNuCopiaFact"
            Me.TxtNuCopiaFact.Nullable = True
            Me.TxtNuCopiaFact.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtNuCopiaFact.Size = New System.Drawing.Size(85, 20)
            Me.TxtNuCopiaFact.TabIndex = 12
            Me.TxtNuCopiaFact.Text = "0"
            Me.TxtNuCopiaFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtNuCopiaFact, "Número de Copias de Factura." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa en el proceso de facturación múlti" &
        "ple.")
            Me.TxtNuCopiaFact.Value = New Decimal(New Integer() {0, 0, 0, 0})
            '
            'TxtEmailFact
            '
            Me.TxtEmailFact.BackColor = System.Drawing.SystemColors.Control
            Me.TxtEmailFact.DataBaseField = "EmailFacturas"
            Me.TxtEmailFact.DataBaseValue = ""
            Me.TxtEmailFact.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtEmailFact.FillCharacter = CType("0", Char)
            Me.TxtEmailFact.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtEmailFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtEmailFact.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtEmailFact.Location = New System.Drawing.Point(385, 20)
            Me.TxtEmailFact.MaxLength = 200
            Me.TxtEmailFact.Name = "TxtEmailFact"
            Me.TxtEmailFact.ReadOnlyBackColor = System.Drawing.Color.Khaki
            Me.TxtEmailFact.RelatedForm = Nothing
            Me.TxtEmailFact.RelatedTable = Nothing
            Me.TxtEmailFact.Size = New System.Drawing.Size(262, 20)
            Me.TxtEmailFact.TabIndex = 6
            Me.MainToolTip.SetToolTip(Me.TxtEmailFact, "Dirección de e-mail preferida para el envío de facturas por e-mail de forma automá" &
        "tica." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En caso de no rellenarse este campo, se empleará el E-mail proporcio" &
        "nado en la pestaña General.")
            '
            'Row13
            '
            Me.Row13.ColumnCount = 7
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
            Me.Row13.Controls.Add(Me.LblFormaPago, 0, 0)
            Me.Row13.Controls.Add(Me.TxtFormaPago, 0, 1)
            Me.Row13.Controls.Add(Me.CmdSearchFormaPago, 1, 1)
            Me.Row13.Controls.Add(Me.LblNombreFormaPago, 2, 0)
            Me.Row13.Controls.Add(Me.TxtNombreFormaPago, 2, 1)
            Me.Row13.Controls.Add(Me.LblVcto1, 3, 0)
            Me.Row13.Controls.Add(Me.TxtVcto1, 3, 1)
            Me.Row13.Controls.Add(Me.LblVcto2, 4, 0)
            Me.Row13.Controls.Add(Me.TxtVcto2, 4, 1)
            Me.Row13.Controls.Add(Me.LblVcto3, 5, 0)
            Me.Row13.Controls.Add(Me.TxtVcto3, 5, 1)
            Me.Row13.Controls.Add(Me.LblMesNOPag, 6, 0)
            Me.Row13.Controls.Add(Me.CmbMesNoPago, 6, 1)
            Me.Row13.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row13.Location = New System.Drawing.Point(0, 90)
            Me.Row13.Margin = New System.Windows.Forms.Padding(0)
            Me.Row13.Name = "Row13"
            Me.Row13.RowCount = 2
            Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row13.Size = New System.Drawing.Size(965, 45)
            Me.Row13.TabIndex = 2
            '
            'LblFormaPago
            '
            Me.LblFormaPago.AutoSize = True
            Me.LblFormaPago.BackColor = System.Drawing.SystemColors.Control
            Me.LblFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblFormaPago.Location = New System.Drawing.Point(3, 3)
            Me.LblFormaPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblFormaPago.Name = "LblFormaPago"
            Me.LblFormaPago.Size = New System.Drawing.Size(84, 15)
            Me.LblFormaPago.TabIndex = 0
            Me.LblFormaPago.Text = "Forma Pago"
            Me.LblFormaPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtFormaPago
            '
            Me.TxtFormaPago.AutoFill = True
            Me.TxtFormaPago.BackColor = System.Drawing.Color.Empty
            Me.TxtFormaPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.TxtFormaPago.DataBaseField = "FPago"
            Me.TxtFormaPago.DataBaseValue = ""
            Me.TxtFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtFormaPago.FillCharacter = CType("0", Char)
            Me.TxtFormaPago.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ErrorProvider.SetIconPadding(Me.TxtFormaPago, -20)
            Me.TxtFormaPago.Location = New System.Drawing.Point(3, 21)
            Me.TxtFormaPago.MaxLength = 3
            Me.TxtFormaPago.Name = "TxtFormaPago"
            Me.TxtFormaPago.ReadOnlyBackColor = System.Drawing.Color.Empty
            FieldRelation4.FieldName = "Nombre"
            FieldRelation4.RelatedControl = Me.TxtNombreFormaPago
            Me.TxtFormaPago.RelatedFields.Add(FieldRelation4)
            Me.TxtFormaPago.RelatedForm = GetType(Tesoreria.FrmPagos)
            Me.TxtFormaPago.RelatedTable = Me.TFPagos
            Me.TxtFormaPago.Size = New System.Drawing.Size(84, 20)
            Me.TxtFormaPago.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtFormaPago, "Forma de pago por defecto para los documentos de venta al cliente")
            Me.TFPagos.MaxIdLenght = CType(3, Byte)
            Me.TFPagos.QuickMaxRegisters = CType(30, Short)
            Me.TFPagos.TableName = "FPagos"
            '
            'CmdSearchFormaPago
            '
            Me.CmdSearchFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchFormaPago.Image = CType(resources.GetObject("CmdSearchFormaPago.Image"), System.Drawing.Image)
            Me.CmdSearchFormaPago.Location = New System.Drawing.Point(91, 21)
            Me.CmdSearchFormaPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.CmdSearchFormaPago.Name = "CmdSearchFormaPago"
            Me.CmdSearchFormaPago.Size = New System.Drawing.Size(21, 21)
            Me.CmdSearchFormaPago.TabIndex = 2
            Me.CmdSearchFormaPago.TextBox = Me.TxtFormaPago
            Me.MainToolTip.SetToolTip(Me.CmdSearchFormaPago, "Muestra el diálogo de búsqueda de formas de pago (F3)")
            '
            'LblNombreFormaPago
            '
            Me.LblNombreFormaPago.AutoSize = True
            Me.LblNombreFormaPago.BackColor = System.Drawing.SystemColors.Control
            Me.LblNombreFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNombreFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNombreFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNombreFormaPago.Location = New System.Drawing.Point(117, 3)
            Me.LblNombreFormaPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblNombreFormaPago.Name = "LblNombreFormaPago"
            Me.LblNombreFormaPago.Size = New System.Drawing.Size(495, 15)
            Me.LblNombreFormaPago.TabIndex = 3
            Me.LblNombreFormaPago.Text = "Descripción"
            Me.LblNombreFormaPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblVcto1
            '
            Me.LblVcto1.AutoSize = True
            Me.LblVcto1.BackColor = System.Drawing.SystemColors.Control
            Me.LblVcto1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVcto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVcto1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVcto1.Location = New System.Drawing.Point(618, 3)
            Me.LblVcto1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVcto1.Name = "LblVcto1"
            Me.LblVcto1.Size = New System.Drawing.Size(64, 15)
            Me.LblVcto1.TabIndex = 5
            Me.LblVcto1.Text = "Día Vcto 1"
            Me.LblVcto1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtVcto1
            '
            Me.TxtVcto1.BackColor = System.Drawing.Color.Empty
            Me.TxtVcto1.DataBaseField = "DiaPago1"
            Me.TxtVcto1.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
            Me.TxtVcto1.Decimals = CType(0, Byte)
            Me.TxtVcto1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtVcto1.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtVcto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtVcto1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtVcto1.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtVcto1.Location = New System.Drawing.Point(618, 21)
            Me.TxtVcto1.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtVcto1.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
            Me.TxtVcto1.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtVcto1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
            Me.TxtVcto1.Name = "TxtVcto1"
            Me.TxtVcto1.Nullable = True
            Me.TxtVcto1.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtVcto1.Size = New System.Drawing.Size(64, 20)
            Me.TxtVcto1.TabIndex = 6
            Me.TxtVcto1.Text = "1"
            Me.TxtVcto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtVcto1, resources.GetString("TxtVcto1.ToolTip"))
            Me.TxtVcto1.Value = New Decimal(New Integer() {1, 0, 0, 0})
            '
            'LblVcto2
            '
            Me.LblVcto2.AutoSize = True
            Me.LblVcto2.BackColor = System.Drawing.SystemColors.Control
            Me.LblVcto2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVcto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVcto2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVcto2.Location = New System.Drawing.Point(688, 3)
            Me.LblVcto2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVcto2.Name = "LblVcto2"
            Me.LblVcto2.Size = New System.Drawing.Size(64, 15)
            Me.LblVcto2.TabIndex = 7
            Me.LblVcto2.Text = "Día Vcto 2"
            Me.LblVcto2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtVcto2
            '
            Me.TxtVcto2.BackColor = System.Drawing.Color.Empty
            Me.TxtVcto2.DataBaseField = "DiaPago2"
            Me.TxtVcto2.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
            Me.TxtVcto2.Decimals = CType(0, Byte)
            Me.TxtVcto2.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtVcto2.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtVcto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtVcto2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtVcto2.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtVcto2.Location = New System.Drawing.Point(688, 21)
            Me.TxtVcto2.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtVcto2.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
            Me.TxtVcto2.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtVcto2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
            Me.TxtVcto2.Name = "TxtVcto2"
            Me.TxtVcto2.Nullable = True
            Me.TxtVcto2.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtVcto2.Size = New System.Drawing.Size(64, 20)
            Me.TxtVcto2.TabIndex = 8
            Me.TxtVcto2.Text = "1"
            Me.TxtVcto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtVcto2, resources.GetString("TxtVcto2.ToolTip"))
            Me.TxtVcto2.Value = New Decimal(New Integer() {1, 0, 0, 0})
            '
            'LblVcto3
            '
            Me.LblVcto3.AutoSize = True
            Me.LblVcto3.BackColor = System.Drawing.SystemColors.Control
            Me.LblVcto3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblVcto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblVcto3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblVcto3.Location = New System.Drawing.Point(758, 3)
            Me.LblVcto3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblVcto3.Name = "LblVcto3"
            Me.LblVcto3.Size = New System.Drawing.Size(64, 15)
            Me.LblVcto3.TabIndex = 9
            Me.LblVcto3.Text = "Día Vcto 3"
            Me.LblVcto3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtVcto3
            '
            Me.TxtVcto3.BackColor = System.Drawing.Color.Empty
            Me.TxtVcto3.DataBaseField = "DiaPago3"
            Me.TxtVcto3.DataBaseValue = New Decimal(New Integer() {1, 0, 0, 0})
            Me.TxtVcto3.Decimals = CType(0, Byte)
            Me.TxtVcto3.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtVcto3.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtVcto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtVcto3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtVcto3.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtVcto3.Location = New System.Drawing.Point(758, 21)
            Me.TxtVcto3.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtVcto3.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
            Me.TxtVcto3.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtVcto3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
            Me.TxtVcto3.Name = "TxtVcto3"
            Me.TxtVcto3.Nullable = True
            Me.TxtVcto3.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtVcto3.Size = New System.Drawing.Size(64, 20)
            Me.TxtVcto3.TabIndex = 10
            Me.TxtVcto3.Text = "1"
            Me.TxtVcto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtVcto3, resources.GetString("TxtVcto3.ToolTip"))
            Me.TxtVcto3.Value = New Decimal(New Integer() {1, 0, 0, 0})
            '
            'LblMesNOPag
            '
            Me.LblMesNOPag.AutoSize = True
            Me.LblMesNOPag.BackColor = System.Drawing.SystemColors.Control
            Me.LblMesNOPag.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblMesNOPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblMesNOPag.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblMesNOPag.Location = New System.Drawing.Point(828, 3)
            Me.LblMesNOPag.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblMesNOPag.Name = "LblMesNOPag"
            Me.LblMesNOPag.Size = New System.Drawing.Size(134, 15)
            Me.LblMesNOPag.TabIndex = 11
            Me.LblMesNOPag.Text = "Mes No Pago"
            Me.LblMesNOPag.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbMesNoPago
            '
            Me.CmbMesNoPago.BackColor = System.Drawing.Color.Empty
            Me.CmbMesNoPago.ContentType = Pribeza.WinForms.DbContentType.Int
            Me.CmbMesNoPago.DataBaseField = "MesSinPago"
            Me.CmbMesNoPago.DataBaseValue = -1
            Me.CmbMesNoPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbMesNoPago.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbMesNoPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbMesNoPago.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbMesNoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbMesNoPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbMesNoPago.Items.AddRange(New Object() {"Ninguno", "Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
            Me.CmbMesNoPago.Location = New System.Drawing.Point(828, 21)
            Me.CmbMesNoPago.Name = "CmbMesNoPago"
            Me.CmbMesNoPago.RelatedForm = Nothing
            Me.CmbMesNoPago.Size = New System.Drawing.Size(134, 21)
            Me.CmbMesNoPago.TabIndex = 12
            Me.MainToolTip.SetToolTip(Me.CmbMesNoPago, "Mes de No Pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los recibos que coincidan c" &
        "on el mes seleccionado serán desplazados al siguiente mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTA" &
        ": Esto puede hacer coincidir varios recibos en el mismo mes.")
            '
            'LblDtoGral
            '
            Me.LblDtoGral.AutoSize = True
            Me.LblDtoGral.BackColor = System.Drawing.SystemColors.Control
            Me.LblDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDtoGral.Location = New System.Drawing.Point(301, 3)
            Me.LblDtoGral.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblDtoGral.Name = "LblDtoGral"
            Me.LblDtoGral.Size = New System.Drawing.Size(54, 15)
            Me.LblDtoGral.TabIndex = 5
            Me.LblDtoGral.Text = "Dto. Gral."
            Me.LblDtoGral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtDtoGral
            '
            Me.TxtDtoGral.BackColor = System.Drawing.Color.Empty
            Me.TxtDtoGral.DataBaseField = "DtoGral"
            Me.TxtDtoGral.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtDtoGral.Decimals = CType(2, Byte)
            Me.TxtDtoGral.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDtoGral.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtDtoGral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDtoGral.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDtoGral.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtDtoGral.Location = New System.Drawing.Point(301, 21)
            Me.TxtDtoGral.MaxLength = 6
            Me.TxtDtoGral.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtDtoGral.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
            Me.TxtDtoGral.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoGral.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoGral.Name = "TxtDtoGral"
            Me.TxtDtoGral.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtDtoGral.Size = New System.Drawing.Size(54, 20)
            Me.TxtDtoGral.TabIndex = 6
            Me.TxtDtoGral.Text = "0,00"
            Me.TxtDtoGral.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtDtoGral, "Descuento General que se aplica en la cabecera de los documentos.")
            Me.TxtDtoGral.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'TxtDtoPPago
            '
            Me.TxtDtoPPago.BackColor = System.Drawing.Color.Empty
            Me.TxtDtoPPago.DataBaseField = "DtoPpag"
            Me.TxtDtoPPago.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtDtoPPago.Decimals = CType(2, Byte)
            Me.TxtDtoPPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtDtoPPago.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtDtoPPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtDtoPPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtDtoPPago.ForeColorSpecial = System.Drawing.SystemColors.ControlText
            Me.TxtDtoPPago.Location = New System.Drawing.Point(361, 21)
            Me.TxtDtoPPago.MaxLength = 6
            Me.TxtDtoPPago.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
            Me.TxtDtoPPago.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
            Me.TxtDtoPPago.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoPPago.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtDtoPPago.Name = "TxtDtoPPago"
            Me.TxtDtoPPago.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtDtoPPago.Size = New System.Drawing.Size(54, 20)
            Me.TxtDtoPPago.TabIndex = 8
            Me.TxtDtoPPago.Text = "0,00"
            Me.TxtDtoPPago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.MainToolTip.SetToolTip(Me.TxtDtoPPago, "Descuento por Pronto Pago que se aplica en la cabecera de todos los documentos")
            Me.TxtDtoPPago.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LblDtoPPago
            '
            Me.LblDtoPPago.AutoSize = True
            Me.LblDtoPPago.BackColor = System.Drawing.SystemColors.Control
            Me.LblDtoPPago.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDtoPPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDtoPPago.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDtoPPago.Location = New System.Drawing.Point(361, 3)
            Me.LblDtoPPago.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblDtoPPago.Name = "LblDtoPPago"
            Me.LblDtoPPago.Size = New System.Drawing.Size(54, 15)
            Me.LblDtoPPago.TabIndex = 7
            Me.LblDtoPPago.Text = "Dto. P.p."
            Me.LblDtoPPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Row11
            '
            Me.Row11.ColumnCount = 9
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
            Me.Row11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
            Me.Row11.Controls.Add(Me.LblTarifa, 0, 0)
            Me.Row11.Controls.Add(Me.TxtTarifa, 0, 1)
            Me.Row11.Controls.Add(Me.SearchTarifa, 1, 1)
            Me.Row11.Controls.Add(Me.LblDescripcionTarifa, 2, 0)
            Me.Row11.Controls.Add(Me.TxtNombreTarifa, 2, 1)
            Me.Row11.Controls.Add(Me.LblDtoGral, 3, 0)
            Me.Row11.Controls.Add(Me.TxtDtoGral, 3, 1)
            Me.Row11.Controls.Add(Me.LblDtoPPago, 4, 0)
            Me.Row11.Controls.Add(Me.TxtDtoPPago, 4, 1)
            Me.Row11.Controls.Add(Me.LblTarjetaDto, 5, 0)
            Me.Row11.Controls.Add(Me.CmbTarjetaDto, 5, 1)
            Me.Row11.Controls.Add(Me.LblTarjetaNumero, 6, 0)
            Me.Row11.Controls.Add(Me.TxtTarjetaNumero, 6, 1)
            Me.Row11.Controls.Add(Me.LblTarjetaCaducidad, 7, 0)
            Me.Row11.Controls.Add(Me.TxtTarjetaCaducidad, 7, 1)
            Me.Row11.Controls.Add(Me.LblTarjetaCvc, 8, 0)
            Me.Row11.Controls.Add(Me.TxtTarjetaCVC, 8, 1)
            Me.Row11.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row11.Location = New System.Drawing.Point(0, 0)
            Me.Row11.Margin = New System.Windows.Forms.Padding(0)
            Me.Row11.Name = "Row11"
            Me.Row11.RowCount = 2
            Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row11.Size = New System.Drawing.Size(965, 45)
            Me.Row11.TabIndex = 0
            '
            'LblTarifa
            '
            Me.LblTarifa.AutoSize = True
            Me.LblTarifa.BackColor = System.Drawing.SystemColors.Control
            Me.LblTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTarifa.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTarifa.Location = New System.Drawing.Point(3, 3)
            Me.LblTarifa.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTarifa.Name = "LblTarifa"
            Me.LblTarifa.Size = New System.Drawing.Size(64, 15)
            Me.LblTarifa.TabIndex = 0
            Me.LblTarifa.Text = "Tarifa"
            Me.LblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'SearchTarifa
            '
            Me.SearchTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SearchTarifa.Image = CType(resources.GetObject("SearchTarifa.Image"), System.Drawing.Image)
            Me.SearchTarifa.Location = New System.Drawing.Point(71, 21)
            Me.SearchTarifa.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
            Me.SearchTarifa.Name = "SearchTarifa"
            Me.SearchTarifa.Size = New System.Drawing.Size(21, 21)
            Me.SearchTarifa.TabIndex = 2
            Me.SearchTarifa.TextBox = Me.TxtTarifa
            Me.MainToolTip.SetToolTip(Me.SearchTarifa, "Seleccione el Código de Tarifa de Cliente")
            '
            'LblDescripcionTarifa
            '
            Me.LblDescripcionTarifa.AutoSize = True
            Me.LblDescripcionTarifa.BackColor = System.Drawing.SystemColors.Control
            Me.LblDescripcionTarifa.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblDescripcionTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDescripcionTarifa.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblDescripcionTarifa.Location = New System.Drawing.Point(97, 0)
            Me.LblDescripcionTarifa.Name = "LblDescripcionTarifa"
            Me.LblDescripcionTarifa.Size = New System.Drawing.Size(198, 18)
            Me.LblDescripcionTarifa.TabIndex = 3
            Me.LblDescripcionTarifa.Text = "Descripción"
            Me.LblDescripcionTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblTarjetaDto
            '
            Me.LblTarjetaDto.AutoSize = True
            Me.LblTarjetaDto.BackColor = System.Drawing.SystemColors.Control
            Me.LblTarjetaDto.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTarjetaDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTarjetaDto.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTarjetaDto.Location = New System.Drawing.Point(421, 3)
            Me.LblTarjetaDto.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTarjetaDto.Name = "LblTarjetaDto"
            Me.LblTarjetaDto.Size = New System.Drawing.Size(198, 15)
            Me.LblTarjetaDto.TabIndex = 9
            Me.LblTarjetaDto.Text = "Tipo de Tarjeta Dto"
            Me.LblTarjetaDto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbTarjetaDto
            '
            Me.CmbTarjetaDto.BackColor = System.Drawing.Color.Empty
            Me.CmbTarjetaDto.ContentType = Pribeza.WinForms.DbContentType.NullForeignKey ' the code of a TarjetasDescuento row or none (LoadTable in Load), as its Nothing value says
            Me.CmbTarjetaDto.DataBaseField = "TarjetaDTo"
            Me.CmbTarjetaDto.DataBaseValue = Nothing
            Me.CmbTarjetaDto.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmbTarjetaDto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbTarjetaDto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbTarjetaDto.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbTarjetaDto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbTarjetaDto.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbTarjetaDto.FormattingEnabled = True
            Me.CmbTarjetaDto.Items.AddRange(New Object() {"Facturación Completa", "Facturación Agrupada", "Facturación Resumida"})
            Me.CmbTarjetaDto.Location = New System.Drawing.Point(421, 21)
            Me.CmbTarjetaDto.MaxLength = 3
            Me.CmbTarjetaDto.Name = "CmbTarjetaDto"
            Me.CmbTarjetaDto.RelatedForm = GetType(FrmTarjetasDto)
            Me.CmbTarjetaDto.Size = New System.Drawing.Size(198, 21)
            Me.CmbTarjetaDto.TabIndex = 10
            Me.MainToolTip.SetToolTip(Me.CmbTarjetaDto, "Tipo de Tarjeta de descuento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se selecciona al introducir el clien" &
        "te en la cabecera de un ticket.")
            '
            'LblTarjetaNumero
            '
            Me.LblTarjetaNumero.AutoSize = True
            Me.LblTarjetaNumero.BackColor = System.Drawing.SystemColors.Control
            Me.LblTarjetaNumero.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTarjetaNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTarjetaNumero.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTarjetaNumero.Location = New System.Drawing.Point(625, 3)
            Me.LblTarjetaNumero.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTarjetaNumero.Name = "LblTarjetaNumero"
            Me.LblTarjetaNumero.Size = New System.Drawing.Size(134, 15)
            Me.LblTarjetaNumero.TabIndex = 11
            Me.LblTarjetaNumero.Text = "Nº Tarjeta"
            Me.LblTarjetaNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTarjetaNumero
            '
            Me.TxtTarjetaNumero.AutoFill = True
            Me.TxtTarjetaNumero.BackColor = System.Drawing.Color.Empty
            Me.TxtTarjetaNumero.DataBaseField = ""
            Me.TxtTarjetaNumero.DataBaseValue = ""
            Me.TxtTarjetaNumero.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTarjetaNumero.FillCharacter = CType("0", Char)
            Me.TxtTarjetaNumero.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTarjetaNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTarjetaNumero.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ErrorProvider.SetIconPadding(Me.TxtTarjetaNumero, -20)
            Me.TxtTarjetaNumero.Location = New System.Drawing.Point(625, 21)
            Me.TxtTarjetaNumero.MaxLength = 16
            Me.TxtTarjetaNumero.Name = "TxtTarjetaNumero"
            Me.TxtTarjetaNumero.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtTarjetaNumero.RelatedForm = Nothing
            Me.TxtTarjetaNumero.RelatedTable = Nothing
            Me.TxtTarjetaNumero.Size = New System.Drawing.Size(134, 20)
            Me.TxtTarjetaNumero.TabIndex = 12
            Me.MainToolTip.SetToolTip(Me.TxtTarjetaNumero, "Número de la tarjeta de crédito del cliente.")
            '
            'LblTarjetaCaducidad
            '
            Me.LblTarjetaCaducidad.AutoSize = True
            Me.LblTarjetaCaducidad.BackColor = System.Drawing.SystemColors.Control
            Me.LblTarjetaCaducidad.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTarjetaCaducidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTarjetaCaducidad.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTarjetaCaducidad.Location = New System.Drawing.Point(765, 3)
            Me.LblTarjetaCaducidad.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTarjetaCaducidad.Name = "LblTarjetaCaducidad"
            Me.LblTarjetaCaducidad.Size = New System.Drawing.Size(134, 15)
            Me.LblTarjetaCaducidad.TabIndex = 13
            Me.LblTarjetaCaducidad.Text = "Fecha Caducidad"
            Me.LblTarjetaCaducidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTarjetaCaducidad
            '
            Me.TxtTarjetaCaducidad.BackColor = System.Drawing.SystemColors.Window
            Me.TxtTarjetaCaducidad.DataBaseField = "TarjetaCaduca"
            Me.TxtTarjetaCaducidad.DateValue = New Date?()
            Me.TxtTarjetaCaducidad.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTarjetaCaducidad.DropDownHeight = 1
            Me.TxtTarjetaCaducidad.FocusedBackColor = System.Drawing.Color.Azure
            Me.TxtTarjetaCaducidad.IntegralHeight = False
            Me.TxtTarjetaCaducidad.Location = New System.Drawing.Point(765, 21)
            Me.TxtTarjetaCaducidad.Name = "TxtTarjetaCaducidad"
            Me.TxtTarjetaCaducidad.Size = New System.Drawing.Size(134, 21)
            Me.TxtTarjetaCaducidad.TabIndex = 14
            Me.MainToolTip.SetToolTip(Me.TxtTarjetaCaducidad, "Fecha de caducidad de la tarjeta de crédito del cliente.")
            '
            'LblTarjetaCvc
            '
            Me.LblTarjetaCvc.AutoSize = True
            Me.LblTarjetaCvc.BackColor = System.Drawing.SystemColors.Control
            Me.LblTarjetaCvc.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblTarjetaCvc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblTarjetaCvc.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblTarjetaCvc.Location = New System.Drawing.Point(905, 3)
            Me.LblTarjetaCvc.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblTarjetaCvc.Name = "LblTarjetaCvc"
            Me.LblTarjetaCvc.Size = New System.Drawing.Size(57, 15)
            Me.LblTarjetaCvc.TabIndex = 15
            Me.LblTarjetaCvc.Text = "CVC"
            Me.LblTarjetaCvc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtTarjetaCVC
            '
            Me.TxtTarjetaCVC.AutoFill = True
            Me.TxtTarjetaCVC.BackColor = System.Drawing.Color.Empty
            Me.TxtTarjetaCVC.DataBaseField = ""
            Me.TxtTarjetaCVC.DataBaseValue = ""
            Me.TxtTarjetaCVC.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtTarjetaCVC.FillCharacter = CType("0", Char)
            Me.TxtTarjetaCVC.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtTarjetaCVC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtTarjetaCVC.ForeColor = System.Drawing.SystemColors.ControlText
            Me.ErrorProvider.SetIconPadding(Me.TxtTarjetaCVC, -20)
            Me.TxtTarjetaCVC.Location = New System.Drawing.Point(905, 21)
            Me.TxtTarjetaCVC.MaxLength = 3
            Me.TxtTarjetaCVC.Name = "TxtTarjetaCVC"
            Me.TxtTarjetaCVC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.TxtTarjetaCVC.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtTarjetaCVC.RelatedForm = Nothing
            Me.TxtTarjetaCVC.RelatedTable = Nothing
            Me.TxtTarjetaCVC.Size = New System.Drawing.Size(57, 20)
            Me.TxtTarjetaCVC.TabIndex = 16
            Me.MainToolTip.SetToolTip(Me.TxtTarjetaCVC, "CVC de la tarjeta de crédito del cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se guarda encriptada en la base de d" &
        "atos.")
            '
            'TClientes
            '
            Me.TClientes.EnsureUpdate = True
            Me.TClientes.MaxIdLenght = CType(6, Byte)
            Me.TClientes.QuickMaxRegisters = CType(30, Short)
            Me.TClientes.TableName = "Clientes"
            '
            'MainTab
            '
            Me.MainTab.Controls.Add(Me.TbpGeneral)
            Me.MainTab.Controls.Add(Me.TbpCondiciones)
            Me.MainTab.Controls.Add(Me.TbgOtrosDatos)
            Me.MainTab.Controls.Add(Me.TbpObservaciones)
            Me.MainTab.Controls.Add(Me.TbpDocumentacion)
            Me.MainTab.Controls.Add(Me.TbgPresuPed)
            Me.MainTab.Controls.Add(Me.TbpAlbFact)
            Me.MainTab.Controls.Add(Me.TbpReservas)
            Me.MainTab.Controls.Add(Me.TbpRecibosEntregas)
            Me.MainTab.Controls.Add(Me.TbHistVentas)
            Me.MainTab.Controls.Add(Me.TbDiagrama)
            Me.MainTab.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTab.Location = New System.Drawing.Point(0, 31)
            Me.MainTab.Name = "MainTab"
            Me.MainTab.SelectedIndex = 0
            Me.MainTab.Size = New System.Drawing.Size(979, 589)
            Me.MainTab.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.MainTab, "Ficha de Cliente")
            '
            'TbpGeneral
            '
            Me.TbpGeneral.AutoScroll = True
            Me.TbpGeneral.AutoScrollMinSize = New System.Drawing.Size(676, 540)
            Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
            Me.TbpGeneral.Controls.Add(Me.LayOutGenereal)
            Me.TbpGeneral.Location = New System.Drawing.Point(4, 22)
            Me.TbpGeneral.Name = "TbpGeneral"
            Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(3)
            Me.TbpGeneral.Size = New System.Drawing.Size(971, 563)
            Me.TbpGeneral.TabIndex = 0
            Me.TbpGeneral.Text = "General"
            '
            'TbpCondiciones
            '
            Me.TbpCondiciones.BackColor = System.Drawing.SystemColors.Control
        End Sub

    End Class

End Namespace
