Namespace Movimientos.TPV
Partial Class FrmTickets
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTickets))
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        '
        'TxtCaja
        '
        Me.TxtCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCaja.IsRequired = True
        Me.TxtCaja.Location = New System.Drawing.Point(3, 117)
        Me.TxtCaja.MaxLength = 2
        Me.TxtCaja.Name = "TxtCaja"
        Me.TxtCaja.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreCaja
        Me.TxtCaja.RelatedFields.Add(FieldRelation3)
        Me.TxtCaja.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmCajas)
        Me.TxtCaja.RelatedTable = Me.TCajas
        Me.TxtCaja.Size = New System.Drawing.Size(64, 20)
        Me.TxtCaja.TabIndex = 17
        Me.MainToolTip.SetToolTip(Me.TxtCaja, "Número de caja donde se insertan las operaciones de tesorería de este ticket")
        '
        'TCajas
        '
        Me.TCajas.MaxIdLenght = CType(2, Byte)
        Me.TCajas.QuickMaxRegisters = CType(30, Short)
        Me.TCajas.TableName = "Cajas"
        '
        'CmdSearchCaja
        '
        Me.CmdSearchCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCaja.Image = My.Resources.Resources.Magnify
        Me.CmdSearchCaja.Location = New System.Drawing.Point(71, 117)
        Me.CmdSearchCaja.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCaja.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdSearchCaja.Name = "CmdSearchCaja"
        Me.CmdSearchCaja.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCaja.TabIndex = 18
        Me.CmdSearchCaja.TextBox = Me.TxtCaja
        '
        'LblNombreCaja
        '
        Me.LblNombreCaja.AutoSize = True
        Me.LblNombreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCaja.Location = New System.Drawing.Point(97, 96)
        Me.LblNombreCaja.Name = "LblNombreCaja"
        Me.LblNombreCaja.Size = New System.Drawing.Size(225, 18)
        Me.LblNombreCaja.TabIndex = 19
        Me.LblNombreCaja.Text = "Descripción"
        Me.LblNombreCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCierreCaja
        '
        Me.TxtCierreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.TxtCierreCaja.DataBaseField = "CierreCaja"
        Me.TxtCierreCaja.DataBaseValue = CType("", Object)
        Me.TxtCierreCaja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCierreCaja.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCierreCaja.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCierreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCierreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCierreCaja.Location = New System.Drawing.Point(328, 117)
        Me.TxtCierreCaja.MaxLength = 10
        Me.TxtCierreCaja.Name = "TxtCierreCaja"
        Me.TxtCierreCaja.ReadOnly = True
        Me.TxtCierreCaja.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCierreCaja.RelatedForm = Nothing
        Me.TxtCierreCaja.RelatedTable = Nothing
        Me.TxtCierreCaja.Size = New System.Drawing.Size(109, 20)
        Me.TxtCierreCaja.TabIndex = 21
        Me.TxtCierreCaja.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtCierreCaja, "Código del cierre de caja donde está incluido este ticket." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En blanco si el ticket no es" & _
        "tá incluido en ninguna operación de cierre de caja.")
        '
        'LblCierreCaja
        '
        Me.LblCierreCaja.AutoSize = True
        Me.LblCierreCaja.BackColor = System.Drawing.SystemColors.Control
        Me.LblCierreCaja.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblCierreCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCierreCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCierreCaja.Location = New System.Drawing.Point(328, 101)
        Me.LblCierreCaja.Name = "LblCierreCaja"
        Me.LblCierreCaja.Size = New System.Drawing.Size(109, 13)
        Me.LblCierreCaja.TabIndex = 22
        Me.LblCierreCaja.Text = "Cierre Caja"
        Me.LblCierreCaja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblReserva
        '
        Me.LblReserva.AutoSize = True
        Me.LblReserva.BackColor = System.Drawing.SystemColors.Control
        Me.LblReserva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReserva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReserva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblReserva.Location = New System.Drawing.Point(443, 96)
        Me.LblReserva.Name = "LblReserva"
        Me.LblReserva.Size = New System.Drawing.Size(110, 18)
        Me.LblReserva.TabIndex = 23
        Me.LblReserva.Text = "Nº Reserva"
        Me.LblReserva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtReserva
        '
        Me.TxtReserva.BackColor = System.Drawing.SystemColors.Control
        Me.TxtReserva.DataBaseField = "Reserva"
        Me.TxtReserva.DataBaseValue = CType("", Object)
        Me.TxtReserva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReserva.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtReserva.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReserva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReserva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReserva.Location = New System.Drawing.Point(443, 117)
        Me.TxtReserva.MaxLength = 8
        Me.TxtReserva.Name = "TxtReserva"
        Me.TxtReserva.ReadOnly = True
        Me.TxtReserva.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReserva.RelatedForm = GetType(FrmReservas)
        Me.TxtReserva.RelatedTable = Nothing
        Me.TxtReserva.Size = New System.Drawing.Size(110, 20)
        Me.TxtReserva.TabIndex = 24
        Me.TxtReserva.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtReserva, "Número de reserva origen de este Ticket")
        '
        'TlpPuntos
        '
        Me.TlpPuntos.ColumnCount = 7
        Me.TlpMasDatos.SetColumnSpan(Me.TlpPuntos, 5)
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28816!))
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TlpPuntos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TlpPuntos.Controls.Add(Me.LblPuntosManuales, 0, 0)
        Me.TlpPuntos.Controls.Add(Me.TxtPuntosManuales, 0, 1)
        Me.TlpPuntos.Controls.Add(Me.LblPuntosObtenidos, 1, 0)
        Me.TlpPuntos.Controls.Add(Me.LblPuntosGastados, 3, 0)
        Me.TlpPuntos.Controls.Add(Me.LblDtoPuntos, 4, 0)
        Me.TlpPuntos.Controls.Add(Me.TxtPuntosObtenidos, 1, 1)
        Me.TlpPuntos.Controls.Add(Me.TxtPuntosGastados, 3, 1)
        Me.TlpPuntos.Controls.Add(Me.TxtDtoPuntos, 4, 1)
        Me.TlpPuntos.Controls.Add(Me.LblEurosObtenidos, 2, 0)
        Me.TlpPuntos.Controls.Add(Me.TxtEurosObtenidos, 2, 1)
        Me.TlpPuntos.Controls.Add(Me.LblPuntosDisponibles, 5, 0)
        Me.TlpPuntos.Controls.Add(Me.TxtPuntosDisponibles, 5, 1)
        Me.TlpPuntos.Controls.Add(Me.TxtEurosDisponibles, 6, 1)
        Me.TlpPuntos.Controls.Add(Me.LblEurosDisponibles, 6, 0)
        Me.TlpPuntos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpPuntos.Location = New System.Drawing.Point(0, 144)
        Me.TlpPuntos.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpPuntos.Name = "TlpPuntos"
        Me.TlpPuntos.RowCount = 2
        Me.TlpMasDatos.SetRowSpan(Me.TlpPuntos, 2)
        Me.TlpPuntos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpPuntos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpPuntos.Size = New System.Drawing.Size(556, 49)
        Me.TlpPuntos.TabIndex = 25
        '
        'LblPuntosManuales
        '
        Me.LblPuntosManuales.AutoSize = True
        Me.LblPuntosManuales.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntosManuales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPuntosManuales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosManuales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntosManuales.Location = New System.Drawing.Point(3, 0)
        Me.LblPuntosManuales.Name = "LblPuntosManuales"
        Me.LblPuntosManuales.Size = New System.Drawing.Size(73, 18)
        Me.LblPuntosManuales.TabIndex = 0
        Me.LblPuntosManuales.Text = "Puntos Obsequio"
        Me.LblPuntosManuales.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPuntosManuales
        '
        Me.TxtPuntosManuales.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuntosManuales.DataBaseField = "PuntosManuales"
        Me.TxtPuntosManuales.DataBaseValue = CType(0D, Decimal)
        Me.TxtPuntosManuales.Decimals = CType(0, Byte)
        Me.TxtPuntosManuales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuntosManuales.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuntosManuales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntosManuales.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosManuales.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosManuales.Location = New System.Drawing.Point(3, 21)
        Me.TxtPuntosManuales.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosManuales.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosManuales.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosManuales.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosManuales.Name = "TxtPuntosManuales"
        Me.TxtPuntosManuales.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPuntosManuales.Size = New System.Drawing.Size(73, 20)
        Me.TxtPuntosManuales.TabIndex = 1
        Me.TxtPuntosManuales.TabStop = False
        Me.TxtPuntosManuales.Text = "0"
        Me.TxtPuntosManuales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPuntosManuales, resources.GetString("TxtPuntosManuales.ToolTip"))
        Me.TxtPuntosManuales.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LblPuntosObtenidos
        '
        Me.LblPuntosObtenidos.AutoSize = True
        Me.LblPuntosObtenidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntosObtenidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPuntosObtenidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosObtenidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntosObtenidos.Location = New System.Drawing.Point(82, 0)
        Me.LblPuntosObtenidos.Name = "LblPuntosObtenidos"
        Me.LblPuntosObtenidos.Size = New System.Drawing.Size(73, 18)
        Me.LblPuntosObtenidos.TabIndex = 2
        Me.LblPuntosObtenidos.Text = "Puntos obtenidos"
        Me.LblPuntosObtenidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPuntosGastados
        '
        Me.LblPuntosGastados.AutoSize = True
        Me.LblPuntosGastados.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntosGastados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPuntosGastados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosGastados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntosGastados.Location = New System.Drawing.Point(240, 0)
        Me.LblPuntosGastados.Name = "LblPuntosGastados"
        Me.LblPuntosGastados.Size = New System.Drawing.Size(73, 18)
        Me.LblPuntosGastados.TabIndex = 6
        Me.LblPuntosGastados.Text = "Puntos gastados"
        Me.LblPuntosGastados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDtoPuntos
        '
        Me.LblDtoPuntos.AutoSize = True
        Me.LblDtoPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.LblDtoPuntos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtoPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDtoPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDtoPuntos.Location = New System.Drawing.Point(319, 0)
        Me.LblDtoPuntos.Name = "LblDtoPuntos"
        Me.LblDtoPuntos.Size = New System.Drawing.Size(73, 18)
        Me.LblDtoPuntos.TabIndex = 8
        Me.LblDtoPuntos.Text = "Valor en Euros"
        Me.LblDtoPuntos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPuntosObtenidos
        '
        Me.TxtPuntosObtenidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuntosObtenidos.DataBaseField = "PuntosObtenidos"
        Me.TxtPuntosObtenidos.DataBaseValue = CType(0D, Decimal)
        Me.TxtPuntosObtenidos.Decimals = CType(0, Byte)
        Me.TxtPuntosObtenidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuntosObtenidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuntosObtenidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntosObtenidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosObtenidos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosObtenidos.Location = New System.Drawing.Point(82, 21)
        Me.TxtPuntosObtenidos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosObtenidos.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosObtenidos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosObtenidos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosObtenidos.Name = "TxtPuntosObtenidos"
        Me.TxtPuntosObtenidos.ReadOnly = True
        Me.TxtPuntosObtenidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPuntosObtenidos.Size = New System.Drawing.Size(73, 20)
        Me.TxtPuntosObtenidos.TabIndex = 3
        Me.TxtPuntosObtenidos.TabStop = False
        Me.TxtPuntosObtenidos.Text = "0"
        Me.TxtPuntosObtenidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPuntosObtenidos, "Puntos que obtiene el cliente con este Ticket")
        Me.TxtPuntosObtenidos.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtPuntosGastados
        '
        Me.TxtPuntosGastados.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuntosGastados.DataBaseField = "PuntosConsumidos"
        Me.TxtPuntosGastados.DataBaseValue = CType(0D, Decimal)
        Me.TxtPuntosGastados.Decimals = CType(0, Byte)
        Me.TxtPuntosGastados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuntosGastados.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuntosGastados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntosGastados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosGastados.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosGastados.Location = New System.Drawing.Point(240, 21)
        Me.TxtPuntosGastados.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosGastados.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosGastados.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosGastados.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosGastados.Name = "TxtPuntosGastados"
        Me.TxtPuntosGastados.ReadOnly = True
        Me.TxtPuntosGastados.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPuntosGastados.Size = New System.Drawing.Size(73, 20)
        Me.TxtPuntosGastados.TabIndex = 7
        Me.TxtPuntosGastados.TabStop = False
        Me.TxtPuntosGastados.Text = "0"
        Me.TxtPuntosGastados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPuntosGastados.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtDtoPuntos
        '
        Me.TxtDtoPuntos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtDtoPuntos.DataBaseField = "PuntosDtoEnEuros"
        Me.TxtDtoPuntos.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}), Object)
        Me.TxtDtoPuntos.Decimals = CType(2, Byte)
        Me.TxtDtoPuntos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDtoPuntos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtDtoPuntos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDtoPuntos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPuntos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtDtoPuntos.Location = New System.Drawing.Point(319, 21)
        Me.TxtDtoPuntos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoPuntos.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtDtoPuntos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPuntos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtDtoPuntos.Name = "TxtDtoPuntos"
        Me.TxtDtoPuntos.ReadOnly = True
        Me.TxtDtoPuntos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtDtoPuntos.Size = New System.Drawing.Size(73, 20)
        Me.TxtDtoPuntos.TabIndex = 9
        Me.TxtDtoPuntos.TabStop = False
        Me.TxtDtoPuntos.Text = "0,00"
        Me.TxtDtoPuntos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDtoPuntos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblEurosObtenidos
        '
        Me.LblEurosObtenidos.AutoSize = True
        Me.LblEurosObtenidos.BackColor = System.Drawing.SystemColors.Control
        Me.LblEurosObtenidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEurosObtenidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEurosObtenidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEurosObtenidos.Location = New System.Drawing.Point(161, 0)
        Me.LblEurosObtenidos.Name = "LblEurosObtenidos"
        Me.LblEurosObtenidos.Size = New System.Drawing.Size(73, 18)
        Me.LblEurosObtenidos.TabIndex = 4
        Me.LblEurosObtenidos.Text = "Valor en Euros"
        Me.LblEurosObtenidos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEurosObtenidos
        '
        Me.TxtEurosObtenidos.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEurosObtenidos.DataBaseField = ""
        Me.TxtEurosObtenidos.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}), Object)
        Me.TxtEurosObtenidos.Decimals = CType(2, Byte)
        Me.TxtEurosObtenidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEurosObtenidos.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEurosObtenidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEurosObtenidos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEurosObtenidos.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEurosObtenidos.Location = New System.Drawing.Point(161, 21)
        Me.TxtEurosObtenidos.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEurosObtenidos.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEurosObtenidos.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEurosObtenidos.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEurosObtenidos.Name = "TxtEurosObtenidos"
        Me.TxtEurosObtenidos.ReadOnly = True
        Me.TxtEurosObtenidos.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEurosObtenidos.Size = New System.Drawing.Size(73, 20)
        Me.TxtEurosObtenidos.TabIndex = 5
        Me.TxtEurosObtenidos.TabStop = False
        Me.TxtEurosObtenidos.Text = "0,00"
        Me.TxtEurosObtenidos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEurosObtenidos, "Valor en Euros de los puntos obtenidos con el ticket")
        Me.TxtEurosObtenidos.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblPuntosDisponibles
        '
        Me.LblPuntosDisponibles.AutoSize = True
        Me.LblPuntosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.LblPuntosDisponibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPuntosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPuntosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPuntosDisponibles.Location = New System.Drawing.Point(398, 0)
        Me.LblPuntosDisponibles.Name = "LblPuntosDisponibles"
        Me.LblPuntosDisponibles.Size = New System.Drawing.Size(73, 18)
        Me.LblPuntosDisponibles.TabIndex = 10
        Me.LblPuntosDisponibles.Text = "Puntos Disponibles"
        Me.LblPuntosDisponibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPuntosDisponibles
        '
        Me.TxtPuntosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPuntosDisponibles.DataBaseField = ""
        Me.TxtPuntosDisponibles.DataBaseValue = CType(0D, Decimal)
        Me.TxtPuntosDisponibles.Decimals = CType(0, Byte)
        Me.TxtPuntosDisponibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPuntosDisponibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPuntosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPuntosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosDisponibles.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPuntosDisponibles.Location = New System.Drawing.Point(398, 21)
        Me.TxtPuntosDisponibles.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosDisponibles.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPuntosDisponibles.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosDisponibles.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPuntosDisponibles.Name = "TxtPuntosDisponibles"
        Me.TxtPuntosDisponibles.ReadOnly = True
        Me.TxtPuntosDisponibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPuntosDisponibles.Size = New System.Drawing.Size(73, 20)
        Me.TxtPuntosDisponibles.TabIndex = 11
        Me.TxtPuntosDisponibles.TabStop = False
        Me.TxtPuntosDisponibles.Text = "0"
        Me.TxtPuntosDisponibles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPuntosDisponibles.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'TxtEurosDisponibles
        '
        Me.TxtEurosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.TxtEurosDisponibles.DataBaseField = ""
        Me.TxtEurosDisponibles.DataBaseValue = CType(New Decimal(New Integer() {0, 0, 0, 131072}), Object)
        Me.TxtEurosDisponibles.Decimals = CType(2, Byte)
        Me.TxtEurosDisponibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEurosDisponibles.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtEurosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEurosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEurosDisponibles.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEurosDisponibles.Location = New System.Drawing.Point(477, 21)
        Me.TxtEurosDisponibles.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEurosDisponibles.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEurosDisponibles.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEurosDisponibles.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEurosDisponibles.Name = "TxtEurosDisponibles"
        Me.TxtEurosDisponibles.ReadOnly = True
        Me.TxtEurosDisponibles.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtEurosDisponibles.Size = New System.Drawing.Size(76, 20)
        Me.TxtEurosDisponibles.TabIndex = 13
        Me.TxtEurosDisponibles.TabStop = False
        Me.TxtEurosDisponibles.Text = "0,00"
        Me.TxtEurosDisponibles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtEurosDisponibles.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LblEurosDisponibles
        '
        Me.LblEurosDisponibles.AutoSize = True
        Me.LblEurosDisponibles.BackColor = System.Drawing.SystemColors.Control
        Me.LblEurosDisponibles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEurosDisponibles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEurosDisponibles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEurosDisponibles.Location = New System.Drawing.Point(477, 0)
        Me.LblEurosDisponibles.Name = "LblEurosDisponibles"
        Me.LblEurosDisponibles.Size = New System.Drawing.Size(76, 18)
        Me.LblEurosDisponibles.TabIndex = 12
        Me.LblEurosDisponibles.Text = "Valor en Euros"
        Me.LblEurosDisponibles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpDatosCliente
        '
        Me.TbpDatosCliente.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosCliente.Controls.Add(Me.TbDatosCliente)
        Me.TbpDatosCliente.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosCliente.Name = "TbpDatosCliente"
        Me.TbpDatosCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDatosCliente.Size = New System.Drawing.Size(562, 199)
        Me.TbpDatosCliente.TabIndex = 0
        Me.TbpDatosCliente.Text = "Datos Cliente"
        '
        'TbDatosCliente
        '
        Me.TbDatosCliente.ColumnCount = 1
        Me.TbDatosCliente.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TbDatosCliente.Controls.Add(Me.Row21, 0, 0)
        Me.TbDatosCliente.Controls.Add(Me.Row22, 0, 1)
        Me.TbDatosCliente.Controls.Add(Me.Row23, 0, 3)
        Me.TbDatosCliente.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TbDatosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbDatosCliente.Location = New System.Drawing.Point(3, 3)
        Me.TbDatosCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.TbDatosCliente.Name = "TbDatosCliente"
        Me.TbDatosCliente.RowCount = 4
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TbDatosCliente.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TbDatosCliente.Size = New System.Drawing.Size(556, 193)
        Me.TbDatosCliente.TabIndex = 0
        '
        'Row21
        '
        Me.Row21.ColumnCount = 3
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 41.17648!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.41176!))
        Me.Row21.Controls.Add(Me.LblNombreCliente, 0, 0)
        Me.Row21.Controls.Add(Me.TxtNombre, 0, 1)
        Me.Row21.Controls.Add(Me.LblApellido1, 1, 0)
        Me.Row21.Controls.Add(Me.TxtApellido1, 1, 1)
        Me.Row21.Controls.Add(Me.LblApellido2, 2, 0)
        Me.Row21.Controls.Add(Me.TxtApellido2, 2, 1)
        Me.Row21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row21.Location = New System.Drawing.Point(0, 0)
        Me.Row21.Margin = New System.Windows.Forms.Padding(0)
        Me.Row21.Name = "Row21"
        Me.Row21.RowCount = 2
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row21.Size = New System.Drawing.Size(556, 49)
        Me.Row21.TabIndex = 0
        '
        'LblNombreCliente
        '
        Me.LblNombreCliente.AutoSize = True
        Me.LblNombreCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCliente.Location = New System.Drawing.Point(3, 0)
        Me.LblNombreCliente.Name = "LblNombreCliente"
        Me.LblNombreCliente.Size = New System.Drawing.Size(222, 18)
        Me.LblNombreCliente.TabIndex = 0
        Me.LblNombreCliente.Text = "Nombre"
        Me.LblNombreCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblApellido1
        '
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(231, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(157, 18)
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
        Me.LblApellido2.Location = New System.Drawing.Point(394, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(159, 18)
        Me.LblApellido2.TabIndex = 4
        Me.LblApellido2.Text = "Apellido 2"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row22
        '
        Me.Row22.ColumnCount = 4
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.Row22.Controls.Add(Me.LblTipoNif, 3, 0)
        Me.Row22.Controls.Add(Me.CmbTipoNif, 3, 1)
        Me.Row22.Controls.Add(Me.LblNombreComercial, 0, 0)
        Me.Row22.Controls.Add(Me.TxtNombreComercial, 0, 1)
        Me.Row22.Controls.Add(Me.LblNif, 2, 0)
        Me.Row22.Controls.Add(Me.TxtNif, 2, 1)
        Me.Row22.Controls.Add(Me.LblTelefonos, 1, 0)
        Me.Row22.Controls.Add(Me.TxtTelefonos, 1, 1)
        Me.Row22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row22.Location = New System.Drawing.Point(0, 49)
        Me.Row22.Margin = New System.Windows.Forms.Padding(0)
        Me.Row22.Name = "Row22"
        Me.Row22.RowCount = 2
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row22.Size = New System.Drawing.Size(556, 50)
        Me.Row22.TabIndex = 1
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(438, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(115, 18)
        Me.LblTipoNif.TabIndex = 6
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblNombreComercial.Size = New System.Drawing.Size(183, 18)
        Me.LblNombreComercial.TabIndex = 0
        Me.LblNombreComercial.Text = "Nombre Comercial"
        Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNif
        '
        Me.LblNif.AutoSize = True
        Me.LblNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNif.Location = New System.Drawing.Point(318, 0)
        Me.LblNif.Name = "LblNif"
        Me.LblNif.Size = New System.Drawing.Size(114, 18)
        Me.LblNif.TabIndex = 4
        Me.LblNif.Text = "NIF / DNI"
        Me.LblNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelefonos
        '
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(192, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(120, 18)
        Me.LblTelefonos.TabIndex = 2
        Me.LblTelefonos.Text = "Teléfono"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row23
        '
        Me.Row23.ColumnCount = 5
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row23.Controls.Add(Me.LblCodPostal, 0, 0)
        Me.Row23.Controls.Add(Me.TxtCodPostal, 0, 1)
        Me.Row23.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row23.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row23.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row23.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row23.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row23.Controls.Add(Me.LblPais, 4, 0)
        Me.Row23.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row23.Location = New System.Drawing.Point(0, 149)
        Me.Row23.Margin = New System.Windows.Forms.Padding(0)
        Me.Row23.Name = "Row23"
        Me.Row23.RowCount = 2
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row23.Size = New System.Drawing.Size(556, 44)
        Me.Row23.TabIndex = 3
        '
        'LblCodPostal
        '
        Me.LblCodPostal.AutoSize = True
        Me.LblCodPostal.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodPostal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodPostal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodPostal.Location = New System.Drawing.Point(3, 0)
        Me.LblCodPostal.Name = "LblCodPostal"
        Me.LblCodPostal.Size = New System.Drawing.Size(74, 18)
        Me.LblCodPostal.TabIndex = 0
        Me.LblCodPostal.Text = "Cod. Postal"
        Me.LblCodPostal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(81, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 20)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Me.TxtCodPostal
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(107, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(144, 18)
        Me.LblPoblacion.TabIndex = 3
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
        Me.LblProvincia.Location = New System.Drawing.Point(257, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(144, 18)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(407, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(146, 18)
        Me.LblPais.TabIndex = 7
        Me.LblPais.Text = "País"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CmbRegimenIVA, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDomicilio, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDomicilio, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblRegimenIVA, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 99)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(556, 50)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(281, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(272, 18)
        Me.LblDomicilio.TabIndex = 2
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRegimenIVA
        '
        Me.LblRegimenIVA.AutoSize = True
        Me.LblRegimenIVA.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIVA.Location = New System.Drawing.Point(3, 0)
        Me.LblRegimenIVA.Name = "LblRegimenIVA"
        Me.LblRegimenIVA.Size = New System.Drawing.Size(272, 18)
        Me.LblRegimenIVA.TabIndex = 0
        Me.LblRegimenIVA.Text = "Régimen IVA"
        Me.LblRegimenIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbpObservaciones
        '
        Me.TbpObservaciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpObservaciones.Controls.Add(Me.Row30)
        Me.TbpObservaciones.Location = New System.Drawing.Point(4, 4)
        Me.TbpObservaciones.Name = "TbpObservaciones"
        Me.TbpObservaciones.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpObservaciones.Size = New System.Drawing.Size(562, 199)
        Me.TbpObservaciones.TabIndex = 2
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
        Me.Row30.Location = New System.Drawing.Point(3, 3)
        Me.Row30.Margin = New System.Windows.Forms.Padding(0)
        Me.Row30.Name = "Row30"
        Me.Row30.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row30.RowCount = 2
        Me.Row30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    End Sub

End Class
End Namespace
