Namespace Movimientos.Ventas
    Partial Class FrmPedidosClientes

        Inherits FENLEREN.Windows.Components.BaseWindow

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponentPart5()
            Me.CmbIvaPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
            Me.CmbIvaPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CmbIvaPortes.FocusedBackColor = System.Drawing.Color.Azure
            Me.CmbIvaPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmbIvaPortes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmbIvaPortes.FormattingEnabled = True
            Me.CmbIvaPortes.Location = New System.Drawing.Point(3, 21)
            Me.CmbIvaPortes.Name = "CmbIvaPortes"
            Me.CmbIvaPortes.RelatedForm = Nothing
            Me.CmbIvaPortes.Size = New System.Drawing.Size(125, 21)
            Me.CmbIvaPortes.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.CmbIvaPortes, "Indica el Tipo de IVA que se aplicará en los Portes")
            '
            'LblPortes
            '
            Me.LblPortes.BackColor = System.Drawing.SystemColors.Control
            Me.LblPortes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblPortes.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblPortes.Location = New System.Drawing.Point(265, 3)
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
            Me.TxtPortes.Location = New System.Drawing.Point(265, 21)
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
            Me.LblPaquetes.Location = New System.Drawing.Point(345, 3)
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
            Me.TxtPaquetes.Location = New System.Drawing.Point(345, 21)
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
            Me.LblPeso.Location = New System.Drawing.Point(415, 3)
            Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
            Me.LblPeso.Name = "LblPeso"
            Me.LblPeso.Size = New System.Drawing.Size(77, 15)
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
            Me.TxtPeso.Location = New System.Drawing.Point(415, 21)
            Me.TxtPeso.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtPeso.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtPeso.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPeso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtPeso.Name = "TxtPeso"
            Me.TxtPeso.ReadOnly = True
            Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtPeso.Size = New System.Drawing.Size(77, 20)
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
            Me.Row51.Size = New System.Drawing.Size(495, 44)
            Me.Row51.TabIndex = 0
            '
            'CmdSearchTransporte
            '
            Me.CmdSearchTransporte.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdSearchTransporte.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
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
            Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
            FieldRelation1.FieldName = "Nombre"
            FieldRelation1.RelatedControl = Me.TxtNombreTransporte
            Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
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
            Me.LblNombreTransporte.Size = New System.Drawing.Size(260, 18)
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
            Me.LblTelfTransporte.Location = New System.Drawing.Point(383, 0)
            Me.LblTelfTransporte.Name = "LblTelfTransporte"
            Me.LblTelfTransporte.Size = New System.Drawing.Size(109, 18)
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
            Me.TbpObservaciones.Size = New System.Drawing.Size(501, 178)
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
            Me.Row30.Size = New System.Drawing.Size(501, 178)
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
            Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(438, 83)
            Me.TxtObservacionesPantalla.TabIndex = 1
            Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones Visibles del Pedido." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones se impri" &
            "mirán en el Pedido.")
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
            Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(438, 83)
            Me.TxtObservacionesImpresora.TabIndex = 3
            '
            'TbpCosteRiego
            '
            Me.TbpCosteRiego.BackColor = System.Drawing.SystemColors.Control
            Me.TbpCosteRiego.Controls.Add(Me.Row40)
            Me.TbpCosteRiego.Location = New System.Drawing.Point(4, 4)
            Me.TbpCosteRiego.Name = "TbpCosteRiego"
            Me.TbpCosteRiego.Size = New System.Drawing.Size(501, 178)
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
            Me.Row40.Size = New System.Drawing.Size(501, 178)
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
            Me.Row44.Size = New System.Drawing.Size(495, 44)
            Me.Row44.TabIndex = 4
            '
            'CmdEditaIBAN
            '
            Me.CmdEditaIBAN.Dock = System.Windows.Forms.DockStyle.Fill
            Me.CmdEditaIBAN.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
            Me.CmdEditaIBAN.FlatAppearance.BorderSize = 0
            Me.CmdEditaIBAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdEditaIBAN.Image = Global.FENLEREN.Windows.My.Resources.Resources.FullView_16x16
            Me.CmdEditaIBAN.Location = New System.Drawing.Point(236, 19)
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
            Me.LblIBAN.Size = New System.Drawing.Size(229, 18)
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
            Me.LblBanco.Location = New System.Drawing.Point(262, 0)
            Me.LblBanco.Name = "LblBanco"
            Me.LblBanco.Size = New System.Drawing.Size(230, 18)
            Me.LblBanco.TabIndex = 2
            Me.LblBanco.Text = "Banco de cobro (SWIFT)"
            Me.LblBanco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmbIBAN
            '
            Me.CmbIBAN.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
            Me.CmbIBAN.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
            Me.CmbIBAN.BackColor = System.Drawing.Color.Empty
            Me.CmbIBAN.ContentType = Pribeza.WinForms.DbContentType.Predefined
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
            Me.CmbIBAN.Size = New System.Drawing.Size(229, 21)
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
            Me.CmbBanco.Location = New System.Drawing.Point(262, 21)
            Me.CmbBanco.MaxLength = 4
            Me.CmbBanco.Name = "CmbBanco"
            Me.CmbBanco.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmBancos)
            Me.CmbBanco.Size = New System.Drawing.Size(230, 21)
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
            Me.Row41.Size = New System.Drawing.Size(495, 44)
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
            Me.LblMargenLineaPvp.Size = New System.Drawing.Size(93, 18)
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
            Me.TxtMargenLineaCoste.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
            Me.TxtMargenLineaCoste.Name = "TxtMargenLineaCoste"
            Me.TxtMargenLineaCoste.ReadOnly = True
            Me.TxtMargenLineaCoste.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtMargenLineaCoste.Size = New System.Drawing.Size(93, 20)
            Me.TxtMargenLineaCoste.TabIndex = 7
            Me.TxtMargenLineaCoste.TabStop = False
            Me.TxtMargenLineaCoste.Text = "0,00"
            Me.TxtMargenLineaCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtMargenLineaCoste.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'TxtMargenLineaPvp
            '
            Me.TxtMargenLineaPvp.BackColor = System.Drawing.Color.Empty
            Me.TxtMargenLineaPvp.DataBaseField = ""
            Me.TxtMargenLineaPvp.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtMargenLineaPvp.Decimals = CType(2, Byte)
            Me.TxtMargenLineaPvp.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtMargenLineaPvp.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtMargenLineaPvp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtMargenLineaPvp.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtMargenLineaPvp.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.TxtMargenLineaPvp.Location = New System.Drawing.Point(399, 21)
            Me.TxtMargenLineaPvp.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtMargenLineaPvp.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtMargenLineaPvp.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtMargenLineaPvp.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
            Me.TxtMargenLineaPvp.Name = "TxtMargenLineaPvp"
            Me.TxtMargenLineaPvp.ReadOnly = True
            Me.TxtMargenLineaPvp.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtMargenLineaPvp.Size = New System.Drawing.Size(93, 20)
            Me.TxtMargenLineaPvp.TabIndex = 9
            Me.TxtMargenLineaPvp.TabStop = False
            Me.TxtMargenLineaPvp.Text = "0,00"
            Me.TxtMargenLineaPvp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtMargenLineaPvp.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'Row42
            '
            Me.Row42.ColumnCount = 5
            Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.Row42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
            Me.Row42.Controls.Add(Me.LblCosteTotal, 0, 0)
            Me.Row42.Controls.Add(Me.TxtCosteTotal, 0, 1)
            Me.Row42.Controls.Add(Me.LblNetoVenta, 1, 0)
            Me.Row42.Controls.Add(Me.LblBenefTotal, 2, 0)
            Me.Row42.Controls.Add(Me.LblMargenCoste, 3, 0)
            Me.Row42.Controls.Add(Me.LblMargenPvp, 4, 0)
            Me.Row42.Controls.Add(Me.TxtNetoVenta, 1, 1)
            Me.Row42.Controls.Add(Me.TxtBenefTotal, 2, 1)
            Me.Row42.Controls.Add(Me.TxtMargenCoste, 3, 1)
            Me.Row42.Controls.Add(Me.TxtMargenPvp, 4, 1)
            Me.Row42.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Row42.Location = New System.Drawing.Point(3, 44)
            Me.Row42.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
            Me.Row42.Name = "Row42"
            Me.Row42.RowCount = 2
            Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
            Me.Row42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.Row42.Size = New System.Drawing.Size(495, 44)
            Me.Row42.TabIndex = 1
            '
            'LblCosteTotal
            '
            Me.LblCosteTotal.AutoSize = True
            Me.LblCosteTotal.BackColor = System.Drawing.SystemColors.Control
            Me.LblCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblCosteTotal.Location = New System.Drawing.Point(3, 0)
            Me.LblCosteTotal.Name = "LblCosteTotal"
            Me.LblCosteTotal.Size = New System.Drawing.Size(93, 18)
            Me.LblCosteTotal.TabIndex = 0
            Me.LblCosteTotal.Text = "Coste Total"
            Me.LblCosteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'TxtCosteTotal
            '
            Me.TxtCosteTotal.BackColor = System.Drawing.Color.Empty
            Me.TxtCosteTotal.DataBaseField = "Coste"
            Me.TxtCosteTotal.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
            Me.TxtCosteTotal.Decimals = CType(2, Byte)
            Me.TxtCosteTotal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.TxtCosteTotal.FocusedBackColor = System.Drawing.Color.Empty
            Me.TxtCosteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCosteTotal.ForeColor = System.Drawing.SystemColors.ControlText
            Me.TxtCosteTotal.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.TxtCosteTotal.Location = New System.Drawing.Point(3, 21)
            Me.TxtCosteTotal.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtCosteTotal.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
            Me.TxtCosteTotal.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.TxtCosteTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
            Me.TxtCosteTotal.Name = "TxtCosteTotal"
            Me.TxtCosteTotal.ReadOnly = True
            Me.TxtCosteTotal.ReadOnlyBackColor = System.Drawing.Color.Empty
            Me.TxtCosteTotal.Size = New System.Drawing.Size(93, 20)
            Me.TxtCosteTotal.TabIndex = 1
            Me.TxtCosteTotal.TabStop = False
            Me.TxtCosteTotal.Text = "0,00"
            Me.TxtCosteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            Me.TxtCosteTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
            '
            'LblNetoVenta
            '
            Me.LblNetoVenta.AutoSize = True
            Me.LblNetoVenta.BackColor = System.Drawing.SystemColors.Control
            Me.LblNetoVenta.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblNetoVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblNetoVenta.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblNetoVenta.Location = New System.Drawing.Point(102, 0)
            Me.LblNetoVenta.Name = "LblNetoVenta"
            Me.LblNetoVenta.Size = New System.Drawing.Size(93, 18)
            Me.LblNetoVenta.TabIndex = 2
            Me.LblNetoVenta.Text = "Neto de Venta"
            Me.LblNetoVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'LblBenefTotal
            '
            Me.LblBenefTotal.AutoSize = True
            Me.LblBenefTotal.BackColor = System.Drawing.SystemColors.Control
            Me.LblBenefTotal.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LblBenefTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblBenefTotal.ForeColor = System.Drawing.SystemColors.ControlText
            Me.LblBenefTotal.Location = New System.Drawing.Point(201, 0)
            Me.LblBenefTotal.Name = "LblBenefTotal"
        End Sub

    End Class
End Namespace
