Namespace Movimientos.Compras
Partial Public Class FrmDevolucionesCompra
    Inherits Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim CellStyle57 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim CellStyle50 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim CellStyle52 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim CellStyle2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim CellStyle1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell()
        Dim ColumnFieldRelation6 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
        Dim CellStyle7 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim CellStyle8 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
        Dim CellStyle11 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim CellStyle12 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
        Me.Row53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row53.Size = New System.Drawing.Size(506, 134)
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
        Me.CmbIvaPortes.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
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
        Me.TxtPortes.Location = New System.Drawing.Point(277, 21)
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
        Me.MainToolTip.SetToolTip(Me.TxtPortes, "Indica el Importe de Portes a pagar")
        Me.TxtPortes.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPaquetes
        '
        Me.LblPaquetes.BackColor = System.Drawing.SystemColors.Control
        Me.LblPaquetes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPaquetes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaquetes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPaquetes.Location = New System.Drawing.Point(357, 3)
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
        Me.TxtPaquetes.Location = New System.Drawing.Point(357, 21)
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
        Me.MainToolTip.SetToolTip(Me.TxtPaquetes, "Número de paquetes en el envío")
        Me.TxtPaquetes.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPeso
        '
        Me.LblPeso.BackColor = System.Drawing.SystemColors.Control
        Me.LblPeso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPeso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPeso.Location = New System.Drawing.Point(427, 3)
        Me.LblPeso.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPeso.Name = "LblPeso"
        Me.LblPeso.Size = New System.Drawing.Size(76, 15)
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
        Me.TxtPeso.Location = New System.Drawing.Point(427, 21)
        Me.TxtPeso.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPeso.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPeso.Name = "TxtPeso"
        Me.TxtPeso.ReadOnly = True
        Me.TxtPeso.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPeso.Size = New System.Drawing.Size(76, 20)
        Me.TxtPeso.TabIndex = 9
        Me.TxtPeso.TabStop = False
        Me.TxtPeso.Text = "0,000"
        Me.TxtPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPeso, "Peso del material enviado")
        Me.TxtPeso.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'Row51
        '
        Me.Row51.ColumnCount = 5
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.66667!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row51.Controls.Add(Me.CmbMatricula, 3, 1)
        Me.Row51.Controls.Add(Me.LblMatricula, 3, 0)
        Me.Row51.Controls.Add(Me.CmdSearchTransporte, 1, 1)
        Me.Row51.Controls.Add(Me.LblTransportista, 0, 0)
        Me.Row51.Controls.Add(Me.TxtTransportista, 0, 1)
        Me.Row51.Controls.Add(Me.TxtNombreTransporte, 2, 1)
        Me.Row51.Controls.Add(Me.LblNombreTransporte, 2, 0)
        Me.Row51.Controls.Add(Me.TxtTelfTransporte, 4, 1)
        Me.Row51.Controls.Add(Me.LblTelfTransporte, 4, 0)
        Me.Row51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row51.Location = New System.Drawing.Point(3, 0)
        Me.Row51.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row51.Name = "Row51"
        Me.Row51.RowCount = 2
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row51.Size = New System.Drawing.Size(506, 44)
        Me.Row51.TabIndex = 0
        '
        'CmbMatricula
        '
        Me.CmbMatricula.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbMatricula.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbMatricula.BackColor = System.Drawing.Color.Empty
        Me.CmbMatricula.ContentType = Pribeza.WinForms.DbContentType.NoContent
        Me.CmbMatricula.DataBaseField = "Matricula"
        Me.CmbMatricula.DataBaseValue = ""
        Me.CmbMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbMatricula.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMatricula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbMatricula.Location = New System.Drawing.Point(117, 21)
        Me.CmbMatricula.MaxLength = 10
        Me.CmbMatricula.Name = "CmbMatricula"
        Me.CmbMatricula.RelatedForm = Nothing
        Me.CmbMatricula.Size = New System.Drawing.Size(176, 21)
        Me.CmbMatricula.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.CmbMatricula, "Matrícula del vehículo en el que se transporta la mercancía.")
        '
        'LblMatricula
        '
        Me.LblMatricula.AutoSize = True
        Me.LblMatricula.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMatricula.Location = New System.Drawing.Point(299, 0)
        Me.LblMatricula.Name = "LblMatricula"
        Me.LblMatricula.Size = New System.Drawing.Size(124, 18)
        Me.LblMatricula.TabIndex = 10
        Me.LblMatricula.Text = "Matrícula"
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
        Me.LblNombreTransporte.Size = New System.Drawing.Size(176, 18)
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
        Me.LblTelfTransporte.Location = New System.Drawing.Point(429, 0)
        Me.LblTelfTransporte.Name = "LblTelfTransporte"
        Me.LblTelfTransporte.Size = New System.Drawing.Size(74, 18)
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
        Me.TbpObservaciones.Size = New System.Drawing.Size(512, 178)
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
        Me.Row30.Size = New System.Drawing.Size(512, 178)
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
        Me.TxtObservacionesPantalla.Size = New System.Drawing.Size(449, 83)
        Me.TxtObservacionesPantalla.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesPantalla, "Observaciones visibles de la devolución." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estas observaciones sólo s" &
                "e visualizarán en la pantalla de la devolución")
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
        Me.TxtObservacionesImpresora.Size = New System.Drawing.Size(449, 83)
        Me.TxtObservacionesImpresora.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtObservacionesImpresora, "Observaciones visibles de la devolución. Éstas se imprimirán el el devolución")
        '
        'TbpFacturas
        '
        Me.TbpFacturas.BackColor = System.Drawing.SystemColors.Control
        Me.TbpFacturas.Controls.Add(Me.LstFacturas)
        Me.TbpFacturas.Location = New System.Drawing.Point(4, 4)
        Me.TbpFacturas.Name = "TbpFacturas"
        Me.TbpFacturas.Size = New System.Drawing.Size(512, 178)
        Me.TbpFacturas.TabIndex = 4
        Me.TbpFacturas.Text = "Facturas"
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
        Me.LstFacturas.Size = New System.Drawing.Size(512, 178)
        Me.LstFacturas.TabIndex = 1
        Me.LstFacturas.UseCompatibleStateImageBehavior = False
        Me.LstFacturas.View = System.Windows.Forms.View.Details
        '
        'ClFechaFra
        '
        Me.LstFacturas.SetHeaderToolTip(Me.ClFechaFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClFechaFra, "DateTime")
        Me.ClFechaFra.Text = "Fecha"
        '
        'ClNumeroFra
        '
        Me.LstFacturas.SetHeaderToolTip(Me.ClNumeroFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClNumeroFra, "String")
        Me.ClNumeroFra.Text = "Num. Fra"
        '
        'ClImporteFra
        '
        Me.LstFacturas.SetHeaderToolTip(Me.ClImporteFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClImporteFra, "Decimal")
        Me.ClImporteFra.Text = "Importe"
        Me.ClImporteFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClComentarioFra
        '
        Me.LstFacturas.SetHeaderToolTip(Me.ClComentarioFra, "")
        Me.LstFacturas.SetSortDataType(Me.ClComentarioFra, "String")
        Me.ClComentarioFra.Text = "Comentario"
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
        Me.DgvArticulos.Columns.Add(Me.ClLote)
        Me.DgvArticulos.Columns.Add(Me.ClCaducidad)
        Me.DgvArticulos.Columns.Add(Me.ClUbicacion)
        Me.DgvArticulos.Columns.Add(Me.ClUds)
        Me.DgvArticulos.Columns.Add(Me.ClPrecio)
        Me.DgvArticulos.Columns.Add(Me.ClDto1)
        Me.DgvArticulos.Columns.Add(Me.ClDto2)
        Me.DgvArticulos.Columns.Add(Me.ClDto3)
        Me.DgvArticulos.Columns.Add(Me.ClPorte)
        Me.DgvArticulos.Columns.Add(Me.ClImporte)
        Me.DgvArticulos.Columns.Add(Me.ClIVA)
        Me.DgvArticulos.Columns.Add(Me.ClNeto)
        Me.MainLayout.SetColumnSpan(Me.DgvArticulos, 2)
        Me.DgvArticulos.DataTable = Me.TLDevolucionCompra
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
        Me.DgvArticulos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Bold
        Me.DgvArticulos.RowsEditingCellStyle.Font = Nothing
        Me.DgvArticulos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvArticulos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvArticulos.Size = New System.Drawing.Size(1158, 260)
        Me.DgvArticulos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvArticulos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvArticulos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvArticulos.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.DgvArticulos, "Líneas de artículo de la devolución")
        '
        'ClArticulo
        '
        Me.ClArticulo.ButtonImage = My.Resources.Resources.Magnify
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
        CellStyle57.DataTable = Nothing
        CellStyle57.DataValue = ""
        CellStyle57.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        CellStyle57.ShowButton = False
        Me.ClArticulo.SummaryCell = CellStyle57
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
        CellStyle50.DataTable = Nothing
        CellStyle50.DataValue = ""
        CellStyle50.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        CellStyle50.ShowButton = False
        Me.ClNombreArticulo.SummaryCell = CellStyle50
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
        Me.ClVariante.ButtonImage = My.Resources.Resources.Magnify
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
        ColumnFieldRelation1.FieldName = "Nombre"
        ColumnFieldRelation1.RelatedColumn = Me.ClNombreVariante
        Me.ClVariante.RelatedFields.Add(ColumnFieldRelation1)
        Me.ClVariante.RelatedForm = Nothing
        Me.ClVariante.ShowButton = True
        CellStyle52.DataTable = Nothing
        CellStyle52.DataValue = ""
        CellStyle52.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        CellStyle52.ShowButton = False
        Me.ClVariante.SummaryCell = CellStyle52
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
        Me.ClAlmacen.ButtonImage = My.Resources.Resources.Magnify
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
        ColumnFieldRelation2.FieldName = "Nombre"
        ColumnFieldRelation2.RelatedColumn = Me.ClNombreAlmacen
        Me.ClAlmacen.RelatedFields.Add(ColumnFieldRelation2)
        Me.ClAlmacen.RelatedForm = Nothing
        Me.ClAlmacen.ShowButton = True
        CellStyle2.DataTable = Nothing
        CellStyle2.DataValue = ""
        CellStyle2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        CellStyle2.ShowButton = False
        Me.ClAlmacen.SummaryCell = CellStyle2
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
        Me.ClUndMedida.ColumnTitle = "Unidad Medida"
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
        CellStyle1.DataValue = ""
        CellStyle1.ShowButton = False
        Me.ClUndMedida.SummaryCell = CellStyle1
        Me.ClUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.Font = Nothing
        Me.ClUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUndMedida.ToolTipText = "Unidad de medida de la compra"
        Me.ClUndMedida.Width = 150
        '
        'ClLote
        '
        Me.ClLote.ButtonImage = My.Resources.Resources.Magnify
        Me.ClLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClLote.ColumnTitle = "Serie/Lote"
        Me.ClLote.DataBaseField = "Lote"
        Me.ClLote.DataTable = Nothing
        Me.ClLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.Font = Nothing
        Me.ClLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.FillWeight = CType(100, Byte)
        Me.ClLote.Name = "ClLote"
        Me.ClLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ColumnFieldRelation6.FieldName = Nothing
        ColumnFieldRelation6.RelatedColumn = Nothing
        Me.ClLote.RelatedFields.Add(ColumnFieldRelation6)
        Me.ClLote.RelatedForm = Nothing
        Me.ClLote.ShowButton = True
        CellStyle7.DataTable = Nothing
        CellStyle7.DataValue = ""
        CellStyle7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        CellStyle7.ShowButton = False
        Me.ClLote.SummaryCell = CellStyle7
        Me.ClLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.Font = Nothing
        Me.ClLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClLote.ToolTipText = "Número de Lote"
        '
        'ClCaducidad
        '
        Me.ClCaducidad.ButtonImage = Nothing
        Me.ClCaducidad.ColumnTitle = "Caducidad"
        Me.ClCaducidad.DataBaseField = "Caducidad"
        Me.ClCaducidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.Font = Nothing
        Me.ClCaducidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.FillWeight = CType(100, Byte)
        Me.ClCaducidad.Name = "ClCaducidad"
        CellStyle8.DataValue = Nothing
        CellStyle8.ShowButton = False
        Me.ClCaducidad.SummaryCell = CellStyle8
        Me.ClCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.Font = Nothing
        Me.ClCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClCaducidad.ToolTipText = Nothing
        '
        'ClUbicacion
        '
        Me.ClUbicacion.ButtonImage = My.Resources.Resources.Magnify
        Me.ClUbicacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ClUbicacion.ColumnTitle = "Ubicación"
        Me.ClUbicacion.DataBaseField = "Ubicacion"
        Me.ClUbicacion.DataTable = Nothing
        Me.ClUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.Font = Nothing
        Me.ClUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.FillWeight = CType(100, Byte)
        Me.ClUbicacion.Name = "ClUbicacion"
        Me.ClUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClUbicacion.RelatedForm = Nothing
        Me.ClUbicacion.ShowButton = True
        CellStyle11.DataTable = Nothing
        CellStyle11.DataValue = ""
        CellStyle11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        CellStyle11.ShowButton = False
        Me.ClUbicacion.SummaryCell = CellStyle11
        Me.ClUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.Font = Nothing
        Me.ClUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUbicacion.ToolTipText = "Ubicación del Artículo"
        '
        'ClUds
        '
        Me.ClUds.ButtonImage = Nothing
        Me.ClUds.ColumnTitle = "Unidades"
        Me.ClUds.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClUds.DataBaseField = "Unidades"
        Me.ClUds.Decimals = CType(3, Byte)
        Me.ClUds.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.Right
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
        CellStyle12.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        CellStyle12.Decimals = CType(0, Byte)
        CellStyle12.MaxRangeValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        CellStyle12.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        CellStyle12.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        CellStyle12.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        CellStyle12.OutOfRangeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CellStyle12.ShowButton = False
        Me.ClUds.SummaryCell = CellStyle12
        Me.ClUds.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.Right
        Me.ClUds.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.Font = Nothing
        Me.ClUds.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClUds.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClUds.ToolTipText = "Unidades de Compra"
        Me.ClUds.Width = 60
        '
        'ClPrecio
        '
        Me.ClPrecio.ButtonImage = Nothing
        Me.ClPrecio.ColumnTitle = "Precio Compra"
        Me.ClPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClPrecio.DataBaseField = "Precio"
        Me.ClPrecio.Decimals = CType(4, Byte)
        Me.ClPrecio.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.Right
        Me.ClPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClPrecio.DefaultCellStyle.Font = Nothing
        Me.ClPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
    End Sub

End Class
End Namespace
