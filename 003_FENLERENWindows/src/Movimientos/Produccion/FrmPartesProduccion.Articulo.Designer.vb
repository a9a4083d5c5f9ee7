Namespace Movimientos.Produccion
Partial Class FrmPartesProduccion
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVColumnFieldRelation3 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVComboBoxCell1 As Pribeza.WinForms.DGVComboBoxCell = New Pribeza.WinForms.DGVComboBoxCell
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        TxtTiempoMaq.Size = New System.Drawing.Size(89, 20)
        TxtTiempoMaq.TabIndex = 14
        TxtTiempoMaq.TabStop = False
        TxtTiempoMaq.Text = "0,00"
        TxtTiempoMaq.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtTiempoMaq, "Horas empleadas por la máquina")
        Me.TxtTiempoMaq.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        LblHorasMaquina.AutoSize = True
        LblHorasMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        LblHorasMaquina.Location = New System.Drawing.Point(962, 0)
        LblHorasMaquina.Name = "LblHorasMaquina"
        LblHorasMaquina.Size = New System.Drawing.Size(89, 18)
        LblHorasMaquina.TabIndex = 13
        LblHorasMaquina.Text = "Tiempo"
        LblHorasMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblFinMaquina.AutoSize = True
        LblFinMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        LblFinMaquina.Location = New System.Drawing.Point(862, 0)
        LblFinMaquina.Name = "LblFinMaquina"
        LblFinMaquina.Size = New System.Drawing.Size(94, 18)
        LblFinMaquina.TabIndex = 11
        LblFinMaquina.Text = "Hora Fin Maq."
        LblFinMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblInicioMaquina.AutoSize = True
        LblInicioMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        LblInicioMaquina.Location = New System.Drawing.Point(662, 0)
        LblInicioMaquina.Name = "LblInicioMaquina"
        LblInicioMaquina.Size = New System.Drawing.Size(94, 18)
        LblInicioMaquina.TabIndex = 7
        LblInicioMaquina.Text = "Hora Inicio Maq."
        LblInicioMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        CmdSearchMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        CmdSearchMaquina.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        CmdSearchMaquina.Location = New System.Drawing.Point(111, 21)
        CmdSearchMaquina.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        CmdSearchMaquina.Name = "CmdSearchMaquina"
        CmdSearchMaquina.Size = New System.Drawing.Size(21, 18)
        CmdSearchMaquina.TabIndex = 3
        CmdSearchMaquina.TextBox = Me.TxtMaquina
        Me.MainToolTip.SetToolTip(Me.CmdSearchMaquina, "Seleccione el Código de máquina")
        TxtMaquina.AutoFill = True
        TxtMaquina.BackColor = System.Drawing.SystemColors.Control
        TxtMaquina.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtMaquina.DataBaseField = "Maquina"
        TxtMaquina.DataBaseValue = ""
        TxtMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        TxtMaquina.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        TxtMaquina.FocusedBackColor = System.Drawing.Color.Azure
        TxtMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtMaquina.ForeColor = System.Drawing.SystemColors.ControlText
        TxtMaquina.Location = New System.Drawing.Point(3, 21)
        TxtMaquina.MaxLength = 6
        TxtMaquina.Name = "TxtMaquina"
        TxtMaquina.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreMaquina
        TxtMaquina.RelatedFields.Add(FieldRelation1)
        TxtMaquina.RelatedForm = GetType(FENLEREN.Windows.Maestros.Produccion.FrmMaquinas)
        TxtMaquina.RelatedTable = Me.TMaquinas
        TxtMaquina.Size = New System.Drawing.Size(104, 20)
        TxtMaquina.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtMaquina, "Máquina que realiza el trabajo")
        Me.TMaquinas.MaxIdLenght = CType(6, Byte)
        Me.TMaquinas.QuickMaxRegisters = CType(30, Short)
        Me.TMaquinas.TableName = "Maquinas"
        LblMaquina.AutoSize = True
        LblMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        LblMaquina.Location = New System.Drawing.Point(3, 0)
        LblMaquina.Name = "LblMaquina"
        LblMaquina.Size = New System.Drawing.Size(104, 18)
        LblMaquina.TabIndex = 0
        LblMaquina.Text = "Máquina"
        LblMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblNombreMaquina.AutoSize = True
        LblNombreMaquina.Dock = System.Windows.Forms.DockStyle.Fill
        LblNombreMaquina.Location = New System.Drawing.Point(137, 0)
        LblNombreMaquina.Name = "LblNombreMaquina"
        LblNombreMaquina.Size = New System.Drawing.Size(419, 18)
        LblNombreMaquina.TabIndex = 2
        LblNombreMaquina.Text = "Nombre de la Máquina"
        LblNombreMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblFechaIniMaq.AutoSize = True
        LblFechaIniMaq.Dock = System.Windows.Forms.DockStyle.Fill
        LblFechaIniMaq.Location = New System.Drawing.Point(562, 0)
        LblFechaIniMaq.Name = "LblFechaIniMaq"
        LblFechaIniMaq.Size = New System.Drawing.Size(94, 18)
        LblFechaIniMaq.TabIndex = 5
        LblFechaIniMaq.Text = "Fecha Inicio Maq."
        LblFechaIniMaq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblFechaFinMaq.AutoSize = True
        LblFechaFinMaq.Dock = System.Windows.Forms.DockStyle.Fill
        LblFechaFinMaq.Location = New System.Drawing.Point(762, 0)
        LblFechaFinMaq.Name = "LblFechaFinMaq"
        LblFechaFinMaq.Size = New System.Drawing.Size(94, 18)
        LblFechaFinMaq.TabIndex = 9
        LblFechaFinMaq.Text = "Fecha Fin Maq."
        LblFechaFinMaq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Row05.ColumnCount = 13
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Row05.Controls.Add(Me.TxtRechazadas, 12, 1)
        Row05.Controls.Add(LblRechazadas, 12, 0)
        Row05.Controls.Add(Me.TxtUnidades, 11, 1)
        Row05.Controls.Add(LblUnidades, 11, 0)
        Row05.Controls.Add(CmdSearchVariante, 8, 1)
        Row05.Controls.Add(CmdArticulo, 1, 1)
        Row05.Controls.Add(LblArticulo, 0, 0)
        Row05.Controls.Add(LblLote, 3, 0)
        Row05.Controls.Add(LblCaducidad, 4, 0)
        Row05.Controls.Add(LblUbicacion, 5, 0)
        Row05.Controls.Add(LblVariante, 7, 0)
        Row05.Controls.Add(LblNombreVariante, 9, 0)
        Row05.Controls.Add(LblUndMedida, 10, 0)
        Row05.Controls.Add(LblDescripcion, 2, 0)
        Row05.Controls.Add(Me.TxtArticulo, 0, 1)
        Row05.Controls.Add(Me.TxtDescripcionArticulo, 2, 1)
        Row05.Controls.Add(Me.TxtLote, 3, 1)
        Row05.Controls.Add(Me.TxtCaducidad, 4, 1)
        Row05.Controls.Add(Me.TxtVariante, 7, 1)
        Row05.Controls.Add(Me.TxtNombreVariante, 9, 1)
        Row05.Controls.Add(Me.CmbUndMedida, 10, 1)
        Row05.Controls.Add(Me.TxtUbicacion, 5, 1)
        Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Row05.Location = New System.Drawing.Point(3, 313)
        Row05.Name = "Row05"
        Row05.RowCount = 2
        Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Row05.Size = New System.Drawing.Size(1149, 42)
        Row05.TabIndex = 4
        TxtRechazadas.BackColor = System.Drawing.SystemColors.Control
        TxtRechazadas.DataBaseField = "Rechazadas"
        TxtRechazadas.DataBaseValue = CType(0, Decimal)
        TxtRechazadas.Decimals = CType(0, Byte)
        TxtRechazadas.Dock = System.Windows.Forms.DockStyle.Fill
        TxtRechazadas.FocusedBackColor = System.Drawing.Color.Azure
        TxtRechazadas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtRechazadas.ForeColor = System.Drawing.SystemColors.ControlText
        TxtRechazadas.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        TxtRechazadas.Location = New System.Drawing.Point(1057, 21)
        TxtRechazadas.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        TxtRechazadas.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        TxtRechazadas.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        TxtRechazadas.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        TxtRechazadas.Name = "TxtRechazadas"
        TxtRechazadas.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtRechazadas.Size = New System.Drawing.Size(89, 20)
        TxtRechazadas.TabIndex = 20
        TxtRechazadas.Text = "0"
        TxtRechazadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtRechazadas, "Unidades Rechazadas")
        Me.TxtRechazadas.Value = CType(0, Decimal)
        LblRechazadas.AutoSize = True
        LblRechazadas.Dock = System.Windows.Forms.DockStyle.Fill
        LblRechazadas.Location = New System.Drawing.Point(1057, 0)
        LblRechazadas.Name = "LblRechazadas"
        LblRechazadas.Size = New System.Drawing.Size(89, 18)
        LblRechazadas.TabIndex = 19
        LblRechazadas.Text = "Uds Rechazo"
        LblRechazadas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TxtUnidades.BackColor = System.Drawing.SystemColors.Control
        TxtUnidades.DataBaseField = "Fabricadas"
        TxtUnidades.DataBaseValue = CType(0, Decimal)
        TxtUnidades.Decimals = CType(0, Byte)
        TxtUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        TxtUnidades.FocusedBackColor = System.Drawing.Color.Azure
        TxtUnidades.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtUnidades.ForeColor = System.Drawing.SystemColors.ControlText
        TxtUnidades.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        TxtUnidades.Location = New System.Drawing.Point(962, 21)
        TxtUnidades.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        TxtUnidades.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        TxtUnidades.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        TxtUnidades.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        TxtUnidades.Name = "TxtUnidades"
        TxtUnidades.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtUnidades.Size = New System.Drawing.Size(89, 20)
        TxtUnidades.TabIndex = 18
        TxtUnidades.Text = "0"
        TxtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtUnidades, "Unidades Fabricadas")
        Me.TxtUnidades.Value = CType(0, Decimal)
        LblUnidades.AutoSize = True
        LblUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        LblUnidades.Location = New System.Drawing.Point(962, 0)
        LblUnidades.Name = "LblUnidades"
        LblUnidades.Size = New System.Drawing.Size(89, 18)
        LblUnidades.TabIndex = 17
        LblUnidades.Text = "Uds Fabricadas"
        LblUnidades.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        CmdSearchVariante.Dock = System.Windows.Forms.DockStyle.Fill
        CmdSearchVariante.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        CmdSearchVariante.Location = New System.Drawing.Point(610, 21)
        CmdSearchVariante.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        CmdSearchVariante.MinimumSize = New System.Drawing.Size(21, 18)
        CmdSearchVariante.Name = "CmdSearchVariante"
        CmdSearchVariante.Size = New System.Drawing.Size(21, 18)
        CmdSearchVariante.TabIndex = 13
        CmdSearchVariante.TextBox = Me.TxtVariante
        Me.MainToolTip.SetToolTip(Me.CmdSearchVariante, "Seleccione el Código de Variante")
        CmdArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        CmdArticulo.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        CmdArticulo.Location = New System.Drawing.Point(111, 21)
        CmdArticulo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        CmdArticulo.Name = "CmdArticulo"
        CmdArticulo.Size = New System.Drawing.Size(21, 18)
        CmdArticulo.TabIndex = 3
        CmdArticulo.TextBox = Me.TxtArticulo
        Me.MainToolTip.SetToolTip(Me.CmdArticulo, "Seleccione el Código de Artículo")
        LblArticulo.AutoSize = True
        LblArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        LblArticulo.Location = New System.Drawing.Point(3, 0)
        LblArticulo.Name = "LblArticulo"
        LblArticulo.Size = New System.Drawing.Size(104, 18)
        LblArticulo.TabIndex = 0
        LblArticulo.Text = "Artículo"
        LblArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblLote.AutoSize = True
        LblLote.Dock = System.Windows.Forms.DockStyle.Fill
        LblLote.Location = New System.Drawing.Point(145, 0)
        LblLote.Name = "LblLote"
        LblLote.Size = New System.Drawing.Size(124, 18)
        LblLote.TabIndex = 2
        LblLote.Text = "Lote"
        LblLote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblCaducidad.AutoSize = True
        LblCaducidad.Dock = System.Windows.Forms.DockStyle.Fill
        LblCaducidad.Location = New System.Drawing.Point(275, 0)
        LblCaducidad.Name = "LblCaducidad"
        LblCaducidad.Size = New System.Drawing.Size(94, 18)
        LblCaducidad.TabIndex = 6
        LblCaducidad.Text = "Caducidad"
        LblCaducidad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblUbicacion.AutoSize = True
        LblUbicacion.Dock = System.Windows.Forms.DockStyle.Fill
        LblUbicacion.Location = New System.Drawing.Point(375, 0)
        LblUbicacion.Name = "LblUbicacion"
        LblUbicacion.Size = New System.Drawing.Size(121, 18)
        LblUbicacion.TabIndex = 8
        LblUbicacion.Text = "Ubicación"
        LblUbicacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblVariante.AutoSize = True
        LblVariante.Dock = System.Windows.Forms.DockStyle.Fill
        LblVariante.Location = New System.Drawing.Point(502, 0)
        LblVariante.Name = "LblVariante"
        LblVariante.Size = New System.Drawing.Size(104, 18)
        LblVariante.TabIndex = 10
        LblVariante.Text = "Variante"
        LblVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblNombreVariante.AutoSize = True
        LblNombreVariante.Dock = System.Windows.Forms.DockStyle.Fill
        LblNombreVariante.Location = New System.Drawing.Point(636, 0)
        LblNombreVariante.Name = "LblNombreVariante"
        LblNombreVariante.Size = New System.Drawing.Size(154, 18)
        LblNombreVariante.TabIndex = 12
        LblNombreVariante.Text = "Nombre Variante"
        LblNombreVariante.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblUndMedida.AutoSize = True
        LblUndMedida.Dock = System.Windows.Forms.DockStyle.Fill
        LblUndMedida.Location = New System.Drawing.Point(796, 0)
        LblUndMedida.Name = "LblUndMedida"
        LblUndMedida.Size = New System.Drawing.Size(160, 18)
        LblUndMedida.TabIndex = 15
        LblUndMedida.Text = "Und. Medida"
        LblUndMedida.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblDescripcion.AutoSize = True
        LblDescripcion.Dock = System.Windows.Forms.DockStyle.Fill
        LblDescripcion.Location = New System.Drawing.Point(137, 0)
        LblDescripcion.Name = "LblDescripcion"
        LblDescripcion.Size = New System.Drawing.Size(2, 18)
        LblDescripcion.TabIndex = 2
        LblDescripcion.Text = "Descripción"
        LblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TxtLote.BackColor = System.Drawing.SystemColors.Control
        TxtLote.DataBaseField = "Lote"
        TxtLote.DataBaseValue = ""
        TxtLote.Dock = System.Windows.Forms.DockStyle.Fill
        TxtLote.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        TxtLote.FocusedBackColor = System.Drawing.Color.Azure
        TxtLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtLote.ForeColor = System.Drawing.SystemColors.ControlText
        TxtLote.Location = New System.Drawing.Point(145, 21)
        TxtLote.MaxLength = 25
        TxtLote.MinimumSize = New System.Drawing.Size(124, 20)
        TxtLote.Name = "TxtLote"
        TxtLote.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtLote.RelatedForm = Nothing
        TxtLote.RelatedTable = Nothing
        TxtLote.Size = New System.Drawing.Size(124, 20)
        TxtLote.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtLote, "Lote que se va a producir")
        TxtCaducidad.BackColor = System.Drawing.SystemColors.Window
        TxtCaducidad.DataBaseField = "Caducidad"
        TxtCaducidad.DateValue = Nothing
        TxtCaducidad.Dock = System.Windows.Forms.DockStyle.Fill
        TxtCaducidad.DropDownHeight = 1
        TxtCaducidad.FocusedBackColor = System.Drawing.Color.Azure
        TxtCaducidad.IntegralHeight = False
        TxtCaducidad.Location = New System.Drawing.Point(275, 21)
        TxtCaducidad.MinimumSize = New System.Drawing.Size(94, 0)
        TxtCaducidad.Name = "TxtCaducidad"
        TxtCaducidad.Size = New System.Drawing.Size(94, 21)
        TxtCaducidad.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtCaducidad, "Caducidad del lote que se va a producir")
        TxtUbicacion.BackColor = System.Drawing.Color.Empty
        TxtUbicacion.ContentType = Pribeza.WinForms.DbContentType.Free
        TxtUbicacion.DataBaseField = "Ubicacion"
        TxtUbicacion.DataBaseValue = ""
        TxtUbicacion.Dock = System.Windows.Forms.DockStyle.Fill
        TxtUbicacion.FocusedBackColor = System.Drawing.Color.Azure
        TxtUbicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtUbicacion.ForeColor = System.Drawing.SystemColors.ControlText
        TxtUbicacion.Location = New System.Drawing.Point(375, 21)
        TxtUbicacion.MaxLength = 10
        TxtUbicacion.Name = "TxtUbicacion"
        TxtUbicacion.RelatedForm = Nothing
        TxtUbicacion.Size = New System.Drawing.Size(121, 21)
        TxtUbicacion.TabIndex = 9
        Row06.ColumnCount = 3
        Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Row06.Controls.Add(TxtCosteNeto, 2, 0)
        Row06.Controls.Add(LblCosteNeto, 1, 0)
        Row06.Controls.Add(LblObservaciones, 0, 0)
        Row06.Controls.Add(TxtObservaciones, 0, 1)
        Row06.Dock = System.Windows.Forms.DockStyle.Fill
        Row06.Location = New System.Drawing.Point(3, 361)
        Row06.Name = "Row06"
        Row06.RowCount = 2
        Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Row06.Size = New System.Drawing.Size(1149, 104)
        Row06.TabIndex = 5
        TxtCosteNeto.BackColor = System.Drawing.SystemColors.Control
        TxtCosteNeto.DataBaseField = "CosteNeto"
        TxtCosteNeto.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 262144})
        TxtCosteNeto.Decimals = CType(4, Byte)
        TxtCosteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        TxtCosteNeto.FocusedBackColor = System.Drawing.Color.Azure
        TxtCosteNeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtCosteNeto.ForeColor = System.Drawing.SystemColors.ControlText
        TxtCosteNeto.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        TxtCosteNeto.Location = New System.Drawing.Point(1057, 3)
        TxtCosteNeto.MaxRecommendedValue = New Decimal(New Integer() {100000000, 0, 0, 0})
        TxtCosteNeto.Maxvalue = New Decimal(New Integer() {100000000, 0, 0, 0})
        TxtCosteNeto.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        TxtCosteNeto.MinValue = New Decimal(New Integer() {1215752191, 23, 0, Integer.MinValue})
        TxtCosteNeto.Name = "TxtCosteNeto"
        TxtCosteNeto.ReadOnly = True
        TxtCosteNeto.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtCosteNeto.Size = New System.Drawing.Size(89, 20)
        TxtCosteNeto.TabIndex = 19
        TxtCosteNeto.TabStop = False
        TxtCosteNeto.Text = "0,0000"
        TxtCosteNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtCosteNeto, "Coste Neto Total de todos los artículos de la producción")
        Me.TxtCosteNeto.Value = New Decimal(New Integer() {0, 0, 0, 262144})
        LblCosteNeto.AutoSize = True
        LblCosteNeto.Dock = System.Windows.Forms.DockStyle.Fill
        LblCosteNeto.Location = New System.Drawing.Point(962, 0)
        LblCosteNeto.Name = "LblCosteNeto"
        LblCosteNeto.Size = New System.Drawing.Size(89, 22)
        LblCosteNeto.TabIndex = 18
        LblCosteNeto.Text = "Coste Neto"
        LblCosteNeto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LblObservaciones.AutoSize = True
        LblObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        LblObservaciones.Location = New System.Drawing.Point(3, 0)
        LblObservaciones.Name = "LblObservaciones"
        LblObservaciones.Size = New System.Drawing.Size(953, 22)
        LblObservaciones.TabIndex = 0
        LblObservaciones.Text = "Observaciones"
        LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        TxtObservaciones.BackColor = System.Drawing.SystemColors.Control
        Row06.SetColumnSpan(Me.TxtObservaciones, 3)
        TxtObservaciones.DataBaseField = "Observaciones"
        TxtObservaciones.DataBaseValue = ""
        TxtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        TxtObservaciones.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        TxtObservaciones.FocusedBackColor = System.Drawing.Color.Azure
        TxtObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
        TxtObservaciones.Location = New System.Drawing.Point(3, 25)
        TxtObservaciones.MaxLength = 0
        TxtObservaciones.Multiline = True
        TxtObservaciones.Name = "TxtObservaciones"
        TxtObservaciones.ReadOnlyBackColor = System.Drawing.Color.Khaki
        TxtObservaciones.RelatedForm = Nothing
        TxtObservaciones.RelatedTable = Nothing
        TxtObservaciones.Size = New System.Drawing.Size(1143, 76)
        TxtObservaciones.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtObservaciones, "Observaciones del parte de producción")
        PnInvisibleDeApoyo.Controls.Add(Me.TxtLinPedCliente)
        PnInvisibleDeApoyo.Dock = System.Windows.Forms.DockStyle.Fill
        PnInvisibleDeApoyo.Location = New System.Drawing.Point(3, 471)
        PnInvisibleDeApoyo.Name = "PnInvisibleDeApoyo"
        PnInvisibleDeApoyo.Size = New System.Drawing.Size(1149, 1)
        PnInvisibleDeApoyo.TabIndex = 21
        PnInvisibleDeApoyo.Visible = False
        TxtLinPedCliente.AutoFill = True
        TxtLinPedCliente.BackColor = System.Drawing.SystemColors.Control
        TxtLinPedCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TxtLinPedCliente.DataBaseField = Nothing
        TxtLinPedCliente.DataBaseValue = ""
        TxtLinPedCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        TxtLinPedCliente.FocusedBackColor = System.Drawing.Color.Azure
        TxtLinPedCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtLinPedCliente.ForeColor = System.Drawing.SystemColors.ControlText
        TxtLinPedCliente.Location = New System.Drawing.Point(6, 3)
        TxtLinPedCliente.MaxLength = 10
        TxtLinPedCliente.Name = "TxtLinPedCliente"
        TxtLinPedCliente.ReadOnly = True
        TxtLinPedCliente.ReadOnlyBackColor = System.Drawing.Color.Khaki
        FieldRelation2.FieldName = "Pedido"
        FieldRelation2.RelatedControl = Me.TxtNumeroPedido
        TxtLinPedCliente.RelatedFields.Add(FieldRelation2)
        TxtLinPedCliente.RelatedForm = Nothing
        TxtLinPedCliente.RelatedTable = Nothing
        TxtLinPedCliente.Size = New System.Drawing.Size(74, 20)
        TxtLinPedCliente.TabIndex = 15
        TxtLinPedCliente.TabStop = False
        TxtLinPedCliente.Visible = False
        TbConsumos.BackColor = System.Drawing.SystemColors.Control
        TbConsumos.Controls.Add(Me.TbLConsumos)
        TbConsumos.Location = New System.Drawing.Point(4, 22)
        TbConsumos.Name = "TbConsumos"
        TbConsumos.Padding = New System.Windows.Forms.Padding(3)
        TbConsumos.Size = New System.Drawing.Size(1161, 475)
        TbConsumos.TabIndex = 2
        TbConsumos.Text = "Consumos/Subproductos"
        TbLConsumos.ColumnCount = 1
        TbLConsumos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TbLConsumos.Controls.Add(Me.DGVSubProductos, 0, 3)
        TbLConsumos.Controls.Add(LblConsumos, 0, 0)
        TbLConsumos.Controls.Add(Me.DGVConsumos, 0, 1)
        TbLConsumos.Controls.Add(LblSubProductos, 0, 2)
        TbLConsumos.Dock = System.Windows.Forms.DockStyle.Fill
        TbLConsumos.Location = New System.Drawing.Point(3, 3)
        TbLConsumos.Name = "TbLConsumos"
        TbLConsumos.RowCount = 4
        TbLConsumos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TbLConsumos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TbLConsumos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TbLConsumos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        TbLConsumos.Size = New System.Drawing.Size(1155, 469)
        TbLConsumos.TabIndex = 0
        DGVSubProductos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        DGVSubProductos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        DGVSubProductos.AlternatingRowsDefaultCellStyle.Font = Nothing
        DGVSubProductos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        DGVSubProductos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        DGVSubProductos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        DGVSubProductos.Columns.Add(ClSuArticulos)
        DGVSubProductos.Columns.Add(ClSuDescripcionArticulo)
        DGVSubProductos.Columns.Add(ClSuVariante)
        DGVSubProductos.Columns.Add(ClSuDescripcionVariante)
        DGVSubProductos.Columns.Add(ClSuAlmacen)
        DGVSubProductos.Columns.Add(ClSuDescripcionAlmacen)
        DGVSubProductos.Columns.Add(ClSuUndMedida)
        DGVSubProductos.Columns.Add(ClSuLote)
        DGVSubProductos.Columns.Add(ClSuCaducidad)
        DGVSubProductos.Columns.Add(ClSuUbicacion)
        DGVSubProductos.Columns.Add(ClSuUnidades)
        DGVSubProductos.Columns.Add(ClSuCoste)
        DGVSubProductos.Columns.Add(ClSuTotal)
        DGVSubProductos.DataTable = Me.TSubProductos
        DGVSubProductos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        DGVSubProductos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        DGVSubProductos.DefaultCellStyle.Font = Nothing
        DGVSubProductos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        DGVSubProductos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        DGVSubProductos.Dock = System.Windows.Forms.DockStyle.Fill
        DGVSubProductos.EditorValue = Nothing
        DGVSubProductos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DGVSubProductos.Location = New System.Drawing.Point(3, 257)
        DGVSubProductos.MarkFormAsModified = True
        DGVSubProductos.Name = "DGVSubProductos"
        DGVSubProductos.ReadOnly = False
        DGVSubProductos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        DGVSubProductos.RowsDefaultCellStyle.Font = Nothing
        DGVSubProductos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        DGVSubProductos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DGVSubProductos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        DGVSubProductos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Dashed
        DGVSubProductos.RowsEditingCellStyle.Font = Nothing
        DGVSubProductos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        DGVSubProductos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        DGVSubProductos.Size = New System.Drawing.Size(1149, 209)
        DGVSubProductos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        DGVSubProductos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DGVSubProductos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        DGVSubProductos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        DGVSubProductos.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.DGVSubProductos, "SubProductos generados en el parte")
        ClSuArticulos.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        ClSuArticulos.ColumnTitle = "Artículo"
        ClSuArticulos.DataBaseField = "Articulo"
        ClSuArticulos.DataTable = Me.TSUArticulos
        ClSuArticulos.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuArticulos.DefaultCellStyle.Font = Nothing
        ClSuArticulos.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuArticulos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuArticulos.FillWeight = CType(100, Byte)
        ClSuArticulos.IsRequired = True
        ClSuArticulos.MinimumWidth = 100
        ClSuArticulos.Name = "ClSuArticulos"
        ClSuArticulos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation1.FieldName = "Nombre"
        DGVColumnFieldRelation1.RelatedColumn = Me.ClSuDescripcionArticulo
        ClSuArticulos.RelatedFields.Add(DGVColumnFieldRelation1)
        ClSuArticulos.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        ClSuArticulos.ShowButton = True
        ClSuArticulos.ShowSummaryCell = True
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        ClSuArticulos.SummaryCell = DGVTextBoxCell1
        ClSuArticulos.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuArticulos.SummaryCellStyle.Font = Nothing
        ClSuArticulos.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuArticulos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuArticulos.ToolTipText = "Artículo producido en la producción"
        Me.TSUArticulos.FixedLenght = False
        Me.TSUArticulos.MaxIdLenght = CType(0, Byte)
        Me.TSUArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TSUArticulos.TableName = "Articulos"
        ClSuVariante.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        ClSuVariante.ColumnTitle = "Variante"
        ClSuVariante.DataBaseField = "Variante"
        ClSuVariante.DataTable = Me.TSUVariantes
        ClSuVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuVariante.DefaultCellStyle.Font = Nothing
        ClSuVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuVariante.FillWeight = CType(100, Byte)
        ClSuVariante.MinimumWidth = 10
        ClSuVariante.Name = "ClSuVariante"
        ClSuVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClSuDescripcionVariante
        ClSuVariante.RelatedFields.Add(DGVColumnFieldRelation2)
        ClSuVariante.RelatedForm = Nothing
        ClSuVariante.ShowButton = True
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        ClSuVariante.SummaryCell = DGVTextBoxCell2
        ClSuVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuVariante.SummaryCellStyle.Font = Nothing
        ClSuVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuVariante.ToolTipText = Nothing
        ClSuVariante.Width = 60
        Me.TSUVariantes.MaxIdLenght = CType(4, Byte)
        Me.TSUVariantes.QuickMaxRegisters = CType(30, Short)
        Me.TSUVariantes.TableName = "Variantes"
        ClSuAlmacen.AutoFill = True
        ClSuAlmacen.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        ClSuAlmacen.ColumnTitle = "Almacén"
        ClSuAlmacen.DataBaseField = "Almacen"
        ClSuAlmacen.DataTable = Me.TSUAlmacenes
        ClSuAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuAlmacen.DefaultCellStyle.Font = Nothing
        ClSuAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuAlmacen.FillWeight = CType(100, Byte)
        ClSuAlmacen.IsRequired = True
        ClSuAlmacen.MaxLenght = 2
        ClSuAlmacen.Name = "ClSuAlmacen"
        ClSuAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation3.FieldName = "Nombre"
        DGVColumnFieldRelation3.RelatedColumn = Me.ClSuDescripcionAlmacen
        ClSuAlmacen.RelatedFields.Add(DGVColumnFieldRelation3)
        ClSuAlmacen.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        ClSuAlmacen.ShowButton = True
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        ClSuAlmacen.SummaryCell = DGVTextBoxCell3
        ClSuAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuAlmacen.SummaryCellStyle.Font = Nothing
        ClSuAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuAlmacen.ToolTipText = "Código de Almacén"
        ClSuAlmacen.Width = 70
        Me.TSUAlmacenes.MaxIdLenght = CType(2, Byte)
        Me.TSUAlmacenes.QuickMaxRegisters = CType(30, Short)
        Me.TSUAlmacenes.TableName = "Almacenes"
        ClSuUndMedida.ButtonImage = Nothing
        ClSuUndMedida.ColumnTitle = "Und. Medida"
        ClSuUndMedida.ContentType = Pribeza.WinForms.DbContentType.UnidadMedida
        ClSuUndMedida.DataBaseField = "UndMedida"
        ClSuUndMedida.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuUndMedida.DefaultCellStyle.Font = Nothing
        ClSuUndMedida.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuUndMedida.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuUndMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ClSuUndMedida.FillWeight = CType(100, Byte)
        ClSuUndMedida.IsRequired = True
        ClSuUndMedida.Name = "ClSuUndMedida"
        DGVComboBoxCell1.DataValue = ""
        DGVComboBoxCell1.ShowButton = False
        ClSuUndMedida.SummaryCell = DGVComboBoxCell1
        ClSuUndMedida.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuUndMedida.SummaryCellStyle.Font = Nothing
        ClSuUndMedida.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuUndMedida.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuUndMedida.ToolTipText = "Unidad de Medida"
        ClSuLote.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        ClSuLote.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ClSuLote.ColumnTitle = "Lote"
        ClSuLote.DataBaseField = "Lote"
        ClSuLote.DataTable = Nothing
        ClSuLote.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuLote.DefaultCellStyle.Font = Nothing
        ClSuLote.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuLote.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuLote.FillWeight = CType(100, Byte)
        ClSuLote.MaxLenght = 25
        ClSuLote.MinimumWidth = 100
        ClSuLote.Name = "ClSuLote"
        ClSuLote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClSuLote.RelatedForm = Nothing
        ClSuLote.ShowButton = True
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        ClSuLote.SummaryCell = DGVTextBoxCell4
        ClSuLote.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuLote.SummaryCellStyle.Font = Nothing
        ClSuLote.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuLote.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuLote.ToolTipText = "Indica el número de serie o de lote del producto"
        ClSuCaducidad.ButtonImage = Nothing
        ClSuCaducidad.ColumnTitle = "Caducidad"
        ClSuCaducidad.DataBaseField = "Caducidad"
        ClSuCaducidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuCaducidad.DefaultCellStyle.Font = Nothing
        ClSuCaducidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuCaducidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuCaducidad.FillWeight = CType(100, Byte)
        ClSuCaducidad.Name = "ClSuCaducidad"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        ClSuCaducidad.SummaryCell = DGVDatePickerCell1
        ClSuCaducidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuCaducidad.SummaryCellStyle.Font = Nothing
        ClSuCaducidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuCaducidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuCaducidad.ToolTipText = "Fecha de caducidad del producto subproducido"
        ClSuUbicacion.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        ClSuUbicacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        ClSuUbicacion.ColumnTitle = "Ubicación"
        ClSuUbicacion.DataBaseField = "Ubicacion"
        ClSuUbicacion.DataTable = Nothing
        ClSuUbicacion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuUbicacion.DefaultCellStyle.Font = Nothing
        ClSuUbicacion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuUbicacion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuUbicacion.FillWeight = CType(100, Byte)
        ClSuUbicacion.MaxLenght = 10
        ClSuUbicacion.MinimumWidth = 80
        ClSuUbicacion.Name = "ClSuUbicacion"
        ClSuUbicacion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClSuUbicacion.RelatedForm = Nothing
        ClSuUbicacion.ShowButton = True
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        ClSuUbicacion.SummaryCell = DGVTextBoxCell6
        ClSuUbicacion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuUbicacion.SummaryCellStyle.Font = Nothing
        ClSuUbicacion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuUbicacion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        ClSuUbicacion.ToolTipText = "Ubicación"
        ClSuUbicacion.Width = 80
        ClSuUnidades.ButtonImage = Nothing
        ClSuUnidades.ColumnTitle = "Unidades"
        ClSuUnidades.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        ClSuUnidades.DataBaseField = "Unidades"
        ClSuUnidades.Decimals = CType(3, Byte)
        ClSuUnidades.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
        ClSuUnidades.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        ClSuUnidades.DefaultCellStyle.Font = Nothing
        ClSuUnidades.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        ClSuUnidades.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
    End Sub

End Class
End Namespace
