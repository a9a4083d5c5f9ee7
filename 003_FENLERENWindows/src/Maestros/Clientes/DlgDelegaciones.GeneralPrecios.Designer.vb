Namespace Maestros.Clientes
Partial Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVColumnFieldRelation2 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation
        Dim DGVCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Me.TxtDomicilio.Size = New System.Drawing.Size(355, 22)
        Me.TxtDomicilio.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio de envío a la Delegación")
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(4, 4)
        Me.LblDomicilio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(355, 18)
        Me.LblDomicilio.TabIndex = 0
        Me.LblDomicilio.Text = "Domicilo"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 9
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 107.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.Row04.Controls.Add(Me.TxtNombreVendedor, 5, 1)
        Me.Row04.Controls.Add(Me.LblFechaUltVenta, 6, 0)
        Me.Row04.Controls.Add(Me.TxtVendedor, 3, 1)
        Me.Row04.Controls.Add(Me.LblVendedor, 3, 0)
        Me.Row04.Controls.Add(Me.ChkObraFinalizada, 8, 1)
        Me.Row04.Controls.Add(Me.CmdSearchVendedor, 4, 1)
        Me.Row04.Controls.Add(Me.LblNombreVendedor, 5, 0)
        Me.Row04.Controls.Add(Me.TxtZona, 0, 1)
        Me.Row04.Controls.Add(Me.LblZona, 0, 0)
        Me.Row04.Controls.Add(Me.TxtNombreZona, 2, 1)
        Me.Row04.Controls.Add(Me.CmdSearchZona, 1, 1)
        Me.Row04.Controls.Add(Me.LblFechaAlta, 7, 0)
        Me.Row04.Controls.Add(Me.TxtFechaUltVenta, 6, 1)
        Me.Row04.Controls.Add(Me.TxtFecahAlta, 7, 1)
        Me.Row04.Controls.Add(Me.LblNombreZona, 2, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(4, 181)
        Me.Row04.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(1143, 55)
        Me.Row04.TabIndex = 3
        '
        'LblFechaUltVenta
        '
        Me.LblFechaUltVenta.AutoSize = True
        Me.LblFechaUltVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaUltVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaUltVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaUltVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaUltVenta.Location = New System.Drawing.Point(666, 4)
        Me.LblFechaUltVenta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblFechaUltVenta.Name = "LblFechaUltVenta"
        Me.LblFechaUltVenta.Size = New System.Drawing.Size(152, 18)
        Me.LblFechaUltVenta.TabIndex = 10
        Me.LblFechaUltVenta.Text = "Fecha Ult. Venta"
        Me.LblFechaUltVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(335, 4)
        Me.LblVendedor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(99, 18)
        Me.LblVendedor.TabIndex = 5
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkObraFinalizada
        '
        Me.ChkObraFinalizada.AutoSize = True
        Me.ChkObraFinalizada.DataBaseField = "ObraFinalizada"
        Me.ChkObraFinalizada.DataBaseValue = CType(False, Object)
        Me.ChkObraFinalizada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkObraFinalizada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkObraFinalizada.Location = New System.Drawing.Point(995, 22)
        Me.ChkObraFinalizada.Margin = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.ChkObraFinalizada.Name = "ChkObraFinalizada"
        Me.ChkObraFinalizada.Size = New System.Drawing.Size(148, 33)
        Me.ChkObraFinalizada.TabIndex = 14
        Me.ChkObraFinalizada.TabStop = False
        Me.ChkObraFinalizada.Text = "Obra Finalizada"
        Me.MainToolTip.SetToolTip(Me.ChkObraFinalizada, "Indicar si la Obra está Finalizada")
        Me.ChkObraFinalizada.UseVisualStyleBackColor = True
        '
        'CmdSearchVendedor
        '
        Me.CmdSearchVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchVendedor.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchVendedor.Location = New System.Drawing.Point(439, 26)
        Me.CmdSearchVendedor.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchVendedor.Name = "CmdSearchVendedor"
        Me.CmdSearchVendedor.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchVendedor.TabIndex = 7
        Me.CmdSearchVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdSearchVendedor, "Seleccione el Código de Vendedor de la Delegación")
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(474, 0)
        Me.LblNombreVendedor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(184, 22)
        Me.LblNombreVendedor.TabIndex = 8
        Me.LblNombreVendedor.Text = "Descripción"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtZona
        '
        Me.TxtZona.AutoFill = True
        Me.TxtZona.BackColor = System.Drawing.Color.Empty
        Me.TxtZona.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtZona.DataBaseField = "Zona"
        Me.TxtZona.DataBaseValue = CType("", Object)
        Me.TxtZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtZona.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtZona.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtZona.Location = New System.Drawing.Point(4, 26)
        Me.TxtZona.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtZona.MaxLength = 4
        Me.TxtZona.Name = "TxtZona"
        Me.TxtZona.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreZona
        Me.TxtZona.RelatedFields.Add(FieldRelation1)
        Me.TxtZona.RelatedForm = GetType(FrmZonas)
        Me.TxtZona.RelatedTable = Me.TZonas
        Me.TxtZona.Size = New System.Drawing.Size(99, 22)
        Me.TxtZona.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtZona, "Zona en la cuál se encuentra la delegación")
        '
        'TZonas
        '
        Me.TZonas.MaxIdLenght = CType(4, Byte)
        Me.TZonas.QuickMaxRegisters = CType(30, Short)
        Me.TZonas.TableName = "Zonas"
        '
        'LblZona
        '
        Me.LblZona.AutoSize = True
        Me.LblZona.BackColor = System.Drawing.SystemColors.Control
        Me.LblZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblZona.Location = New System.Drawing.Point(4, 4)
        Me.LblZona.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblZona.Name = "LblZona"
        Me.LblZona.Size = New System.Drawing.Size(99, 18)
        Me.LblZona.TabIndex = 0
        Me.LblZona.Text = "Zona"
        Me.LblZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchZona
        '
        Me.CmdSearchZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchZona.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchZona.Location = New System.Drawing.Point(108, 26)
        Me.CmdSearchZona.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchZona.Name = "CmdSearchZona"
        Me.CmdSearchZona.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchZona.TabIndex = 2
        Me.CmdSearchZona.TextBox = Nothing
        '
        'LblFechaAlta
        '
        Me.LblFechaAlta.AutoSize = True
        Me.LblFechaAlta.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaAlta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaAlta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaAlta.Location = New System.Drawing.Point(826, 4)
        Me.LblFechaAlta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblFechaAlta.Name = "LblFechaAlta"
        Me.LblFechaAlta.Size = New System.Drawing.Size(153, 18)
        Me.LblFechaAlta.TabIndex = 12
        Me.LblFechaAlta.Text = "Fecha Alta"
        Me.LblFechaAlta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaUltVenta
        '
        Me.TxtFechaUltVenta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaUltVenta.DataBaseField = "FechaUltVenta"
        Me.TxtFechaUltVenta.DateValue = Nothing
        Me.TxtFechaUltVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaUltVenta.DropDownHeight = 1
        Me.TxtFechaUltVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaUltVenta.IntegralHeight = False
        Me.TxtFechaUltVenta.Location = New System.Drawing.Point(666, 26)
        Me.TxtFechaUltVenta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFechaUltVenta.Name = "TxtFechaUltVenta"
        Me.TxtFechaUltVenta.ReadOnly = True
        Me.TxtFechaUltVenta.Size = New System.Drawing.Size(152, 24)
        Me.TxtFechaUltVenta.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtFechaUltVenta, "Fecha de última compra de la delegación")
        '
        'TxtFecahAlta
        '
        Me.TxtFecahAlta.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecahAlta.DataBaseField = "FechaAlta"
        Me.TxtFecahAlta.DateValue = Nothing
        Me.TxtFecahAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecahAlta.DropDownHeight = 1
        Me.TxtFecahAlta.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecahAlta.IntegralHeight = False
        Me.TxtFecahAlta.Location = New System.Drawing.Point(826, 26)
        Me.TxtFecahAlta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFecahAlta.Name = "TxtFecahAlta"
        Me.TxtFecahAlta.ReadOnly = True
        Me.TxtFecahAlta.Size = New System.Drawing.Size(153, 24)
        Me.TxtFecahAlta.TabIndex = 13
        Me.MainToolTip.SetToolTip(Me.TxtFecahAlta, "Fecha de alta de la delegación")
        '
        'LblNombreZona
        '
        Me.LblNombreZona.AutoSize = True
        Me.LblNombreZona.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreZona.Location = New System.Drawing.Point(143, 0)
        Me.LblNombreZona.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreZona.Name = "LblNombreZona"
        Me.LblNombreZona.Size = New System.Drawing.Size(184, 22)
        Me.LblNombreZona.TabIndex = 3
        Me.LblNombreZona.Text = "Nombre"
        Me.LblNombreZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row03
        '
        Me.Row03.ColumnCount = 6
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.Row03.Controls.Add(Me.TxtEmail, 3, 1)
        Me.Row03.Controls.Add(Me.CmdGotoWeb, 5, 1)
        Me.Row03.Controls.Add(Me.LblTlf, 0, 0)
        Me.Row03.Controls.Add(Me.TxtTlf, 0, 1)
        Me.Row03.Controls.Add(Me.LbLFax, 1, 0)
        Me.Row03.Controls.Add(Me.LblEmail, 3, 0)
        Me.Row03.Controls.Add(Me.TxtFax, 1, 1)
        Me.Row03.Controls.Add(Me.LblMovil, 2, 0)
        Me.Row03.Controls.Add(Me.TxtMovil, 2, 1)
        Me.Row03.Controls.Add(Me.LblWeb, 4, 0)
        Me.Row03.Controls.Add(Me.TxtWeb, 4, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(4, 122)
        Me.Row03.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(1143, 55)
        Me.Row03.TabIndex = 2
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.DataBaseField = "email"
        Me.TxtEmail.DataBaseValue = CType("", Object)
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(580, 26)
        Me.TxtEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtEmail.MaxLength = 200
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(238, 22)
        Me.TxtEmail.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "E-Mail de la Delegación")
        '
        'CmdGotoWeb
        '
        Me.CmdGotoWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdGotoWeb.Image = Global.FENLEREN.Windows.My.Resources.Resources.Web
        Me.CmdGotoWeb.Location = New System.Drawing.Point(1071, 26)
        Me.CmdGotoWeb.Margin = New System.Windows.Forms.Padding(3, 4, 5, 4)
        Me.CmdGotoWeb.MaximumSize = New System.Drawing.Size(32, 0)
        Me.CmdGotoWeb.Name = "CmdGotoWeb"
        Me.CmdGotoWeb.Size = New System.Drawing.Size(32, 25)
        Me.CmdGotoWeb.TabIndex = 10
        Me.CmdGotoWeb.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdGotoWeb, "Muestra la página web en el navegador predeterminado")
        '
        'LblTlf
        '
        Me.LblTlf.AutoSize = True
        Me.LblTlf.BackColor = System.Drawing.SystemColors.Control
        Me.LblTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTlf.Location = New System.Drawing.Point(4, 4)
        Me.LblTlf.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblTlf.Name = "LblTlf"
        Me.LblTlf.Size = New System.Drawing.Size(184, 18)
        Me.LblTlf.TabIndex = 0
        Me.LblTlf.Text = "Teléfono(s)"
        Me.LblTlf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTlf
        '
        Me.TxtTlf.BackColor = System.Drawing.Color.Empty
        Me.TxtTlf.DataBaseField = "Tlf"
        Me.TxtTlf.DataBaseValue = CType("", Object)
        Me.TxtTlf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTlf.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTlf.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTlf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTlf.Location = New System.Drawing.Point(4, 26)
        Me.TxtTlf.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtTlf.MaxLength = 25
        Me.TxtTlf.Name = "TxtTlf"
        Me.TxtTlf.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTlf.RelatedForm = Nothing
        Me.TxtTlf.RelatedTable = Nothing
        Me.TxtTlf.Size = New System.Drawing.Size(184, 22)
        Me.TxtTlf.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTlf, "Teléfono de la Delegación")
        '
        'LbLFax
        '
        Me.LbLFax.AutoSize = True
        Me.LbLFax.BackColor = System.Drawing.SystemColors.Control
        Me.LbLFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbLFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LbLFax.Location = New System.Drawing.Point(196, 4)
        Me.LbLFax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LbLFax.Name = "LbLFax"
        Me.LbLFax.Size = New System.Drawing.Size(184, 18)
        Me.LbLFax.TabIndex = 2
        Me.LbLFax.Text = "Fax"
        Me.LbLFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(580, 4)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(238, 18)
        Me.LblEmail.TabIndex = 6
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFax
        '
        Me.TxtFax.BackColor = System.Drawing.Color.Empty
        Me.TxtFax.DataBaseField = "Fax"
        Me.TxtFax.DataBaseValue = CType("", Object)
        Me.TxtFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFax.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFax.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFax.Location = New System.Drawing.Point(196, 26)
        Me.TxtFax.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFax.MaxLength = 25
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(184, 22)
        Me.TxtFax.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Fax de contacto con la delegación")
        '
        'LblMovil
        '
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(388, 4)
        Me.LblMovil.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(184, 18)
        Me.LblMovil.TabIndex = 4
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtMovil
        '
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = "Movil"
        Me.TxtMovil.DataBaseValue = CType("", Object)
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(388, 26)
        Me.TxtMovil.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtMovil.MaxLength = 25
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(184, 22)
        Me.TxtMovil.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Teléfono móvil de contacto con la delegación")
        '
        'LblWeb
        '
        Me.LblWeb.AutoSize = True
        Me.LblWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeb.Location = New System.Drawing.Point(826, 4)
        Me.LblWeb.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblWeb.Name = "LblWeb"
        Me.LblWeb.Size = New System.Drawing.Size(238, 18)
        Me.LblWeb.TabIndex = 8
        Me.LblWeb.Text = "Web"
        Me.LblWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtWeb
        '
        Me.TxtWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtWeb.DataBaseField = "web"
        Me.TxtWeb.DataBaseValue = CType("", Object)
        Me.TxtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtWeb.Location = New System.Drawing.Point(826, 26)
        Me.TxtWeb.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtWeb.MaxLength = 200
        Me.TxtWeb.Name = "TxtWeb"
        Me.TxtWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.RelatedForm = Nothing
        Me.TxtWeb.RelatedTable = Nothing
        Me.TxtWeb.Size = New System.Drawing.Size(238, 22)
        Me.TxtWeb.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtWeb, "Página web de contacto con la delegación")
        '
        'LblPreciosCliente
        '
        Me.LblPreciosCliente.AutoSize = True
        Me.LblPreciosCliente.BackColor = System.Drawing.Color.LightGreen
        Me.LblPreciosCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPreciosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPreciosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LblPreciosCliente.ForeColor = System.Drawing.Color.Navy
        Me.LblPreciosCliente.Location = New System.Drawing.Point(4, 396)
        Me.LblPreciosCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPreciosCliente.Name = "LblPreciosCliente"
        Me.LblPreciosCliente.Size = New System.Drawing.Size(1151, 25)
        Me.LblPreciosCliente.TabIndex = 4
        Me.LblPreciosCliente.Text = "Precios especiales por artículo"
        Me.LblPreciosCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDtosCliente
        '
        Me.LblDtosCliente.AutoSize = True
        Me.LblDtosCliente.BackColor = System.Drawing.Color.LightGreen
        Me.LblDtosCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDtosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDtosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LblDtosCliente.ForeColor = System.Drawing.Color.Navy
        Me.LblDtosCliente.Location = New System.Drawing.Point(4, 118)
        Me.LblDtosCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDtosCliente.Name = "LblDtosCliente"
        Me.LblDtosCliente.Size = New System.Drawing.Size(1151, 25)
        Me.LblDtosCliente.TabIndex = 2
        Me.LblDtosCliente.Text = "Descuentos por categorización"
        Me.LblDtosCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DgvPreciosCliente
        '
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPreciosCliente.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPreciosCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DgvPreciosCliente.Columns.Add(Me.ClArtículosArticulo)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosNombre)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosCantidad)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosPrecio)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosDto)
        Me.DgvPreciosCliente.Columns.Add(Me.ClArticulosCaduca)
        Me.DgvPreciosCliente.ContextMenuStrip = Me.CtxCopiarCondiciones
        Me.DgvPreciosCliente.DataTable = Me.TTarifasCliente
        Me.DgvPreciosCliente.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPreciosCliente.DefaultCellStyle.BorderStyle = CType(1, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPreciosCliente.DefaultCellStyle.Font = Nothing
        Me.DgvPreciosCliente.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPreciosCliente.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPreciosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvPreciosCliente.EditorValue = Nothing
        Me.DgvPreciosCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPreciosCliente.HeaderHeight = 27
        Me.DgvPreciosCliente.Location = New System.Drawing.Point(4, 425)
        Me.DgvPreciosCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DgvPreciosCliente.MarkFormAsModified = True
        Me.DgvPreciosCliente.Name = "DgvPreciosCliente"
        Me.DgvPreciosCliente.ReadOnly = False
        Me.DgvPreciosCliente.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.RowsDefaultCellStyle.Font = Nothing
        Me.DgvPreciosCliente.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DgvPreciosCliente.RowsEditingCellStyle.BorderStyle = CType(2, Pribeza.WinForms.DGVCellStyle.BorderStyles)
        Me.DgvPreciosCliente.RowsEditingCellStyle.Font = Nothing
        Me.DgvPreciosCliente.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DgvPreciosCliente.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DgvPreciosCliente.Size = New System.Drawing.Size(1151, 245)
        Me.DgvPreciosCliente.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DgvPreciosCliente.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvPreciosCliente.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DgvPreciosCliente.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DgvPreciosCliente.TabIndex = 5
        '
        'ClArtículosArticulo
        '
        Me.ClArtículosArticulo.AutoFill = True
        Me.ClArtículosArticulo.ButtonImage = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.ClArtículosArticulo.ColumnTitle = "Artículo"
        Me.ClArtículosArticulo.DataBaseField = "Articulo"
        Me.ClArtículosArticulo.DataTable = Me.TArticulos
        Me.ClArtículosArticulo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.DefaultCellStyle.Font = Nothing
        Me.ClArtículosArticulo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.FillWeight = CType(100, Byte)
        Me.ClArtículosArticulo.IsRequired = True
        Me.ClArtículosArticulo.MaxLenght = 15
        Me.ClArtículosArticulo.Name = "ClArtículosArticulo"
        Me.ClArtículosArticulo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVColumnFieldRelation2.FieldName = "Nombre"
        DGVColumnFieldRelation2.RelatedColumn = Me.ClArticulosNombre
        Me.ClArtículosArticulo.RelatedFields.Add(DGVColumnFieldRelation2)
        Me.ClArtículosArticulo.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.ClArtículosArticulo.ShowButton = True
        DGVCell1.DataTable = Nothing
        DGVCell1.DataValue = CType("", Object)
        DGVCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVCell1.ShowButton = False
        Me.ClArtículosArticulo.SummaryCell = DGVCell1
        Me.ClArtículosArticulo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.SummaryCellStyle.Font = Nothing
        Me.ClArtículosArticulo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArtículosArticulo.ToolTipText = "Código de artículo al que se aplica el precio o descuento especial"
        Me.ClArtículosArticulo.Width = 120
        '
        'TArticulos
        '
        Me.TArticulos.FixedLenght = False
        Me.TArticulos.MaxIdLenght = CType(0, Byte)
        Me.TArticulos.QuickMaxRegisters = CType(30, Short)
        Me.TArticulos.TableName = "Articulos"
        '
        'ClArticulosCantidad
        '
        Me.ClArticulosCantidad.ButtonImage = Nothing
        Me.ClArticulosCantidad.ColumnTitle = "Cantidad"
        Me.ClArticulosCantidad.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClArticulosCantidad.DataBaseField = "UdsMin"
        Me.ClArticulosCantidad.Decimals = CType(0, Byte)
        Me.ClArticulosCantidad.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosCantidad.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.DefaultCellStyle.Font = Nothing
        Me.ClArticulosCantidad.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.FillWeight = CType(100, Byte)
        Me.ClArticulosCantidad.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosCantidad.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosCantidad.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosCantidad.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosCantidad.Name = "ClArticulosCantidad"
        DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.Decimals = CType(0, Byte)
        DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell1.ShowButton = False
        Me.ClArticulosCantidad.SummaryCell = DgvNumericCell1
        Me.ClArticulosCantidad.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosCantidad.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.SummaryCellStyle.Font = Nothing
        Me.ClArticulosCantidad.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCantidad.ToolTipText = "Cantidad mínima de venta que debe alcanzar el cliente para acceder a la oferta"
        '
        'ClArticulosPrecio
        '
        Me.ClArticulosPrecio.ButtonImage = Nothing
        Me.ClArticulosPrecio.ColumnTitle = "Precio"
        Me.ClArticulosPrecio.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClArticulosPrecio.DataBaseField = "Precio"
        Me.ClArticulosPrecio.Decimals = CType(2, Byte)
        Me.ClArticulosPrecio.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosPrecio.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.DefaultCellStyle.Font = Nothing
        Me.ClArticulosPrecio.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.FillWeight = CType(100, Byte)
        Me.ClArticulosPrecio.MaxRangeValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosPrecio.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.ClArticulosPrecio.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosPrecio.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosPrecio.Name = "ClArticulosPrecio"
        Me.ClArticulosPrecio.Nullable = True
        DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.Decimals = CType(0, Byte)
        DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell2.ShowButton = False
        Me.ClArticulosPrecio.SummaryCell = DgvNumericCell2
        Me.ClArticulosPrecio.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosPrecio.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.SummaryCellStyle.Font = Nothing
        Me.ClArticulosPrecio.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosPrecio.ToolTipText = "Indica el precio de la oferta"
        '
        'ClArticulosDto
        '
        Me.ClArticulosDto.ButtonImage = Nothing
        Me.ClArticulosDto.ColumnTitle = "Descuento"
        Me.ClArticulosDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.ClArticulosDto.DataBaseField = "Dto"
        Me.ClArticulosDto.Decimals = CType(2, Byte)
        Me.ClArticulosDto.DefaultCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.DefaultCellStyle.Font = Nothing
        Me.ClArticulosDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.FillWeight = CType(100, Byte)
        Me.ClArticulosDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClArticulosDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ClArticulosDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ClArticulosDto.Name = "ClArticulosDto"
        Me.ClArticulosDto.Nullable = True
        DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.Decimals = CType(0, Byte)
        DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell3.ShowButton = False
        Me.ClArticulosDto.SummaryCell = DgvNumericCell3
        Me.ClArticulosDto.SummaryCellStyle.Align = CType(6, Pribeza.WinForms.DGVContentAlignment)
        Me.ClArticulosDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.SummaryCellStyle.Font = Nothing
        Me.ClArticulosDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosDto.ToolTipText = "Indica el porcentaje de descuento de la oferta"
        '
        'ClArticulosCaduca
        '
        Me.ClArticulosCaduca.ButtonImage = Nothing
        Me.ClArticulosCaduca.ColumnTitle = "Caducidad"
        Me.ClArticulosCaduca.DataBaseField = "Caduca"
        Me.ClArticulosCaduca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.DefaultCellStyle.Font = Nothing
        Me.ClArticulosCaduca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.FillWeight = CType(100, Byte)
        Me.ClArticulosCaduca.Name = "ClArticulosCaduca"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClArticulosCaduca.SummaryCell = DGVDatePickerCell1
        Me.ClArticulosCaduca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.SummaryCellStyle.Font = Nothing
        Me.ClArticulosCaduca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClArticulosCaduca.ToolTipText = "Fecha en la que caduca la oferta de precio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica una fecha se entiende q" & _
            "ue la oferta no caduca nunca."
        '
        'TTarifasCliente
        '
        Me.TTarifasCliente.MaxIdLenght = CType(10, Byte)
        Me.TTarifasCliente.QuickMaxRegisters = CType(30, Short)
        Me.TTarifasCliente.TableName = "TarifasCli"
        '
        'Row06
        '
        Me.Row06.ColumnCount = 7
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.Row06.Controls.Add(Me.LblFPago, 0, 0)
        Me.Row06.Controls.Add(Me.TxtFpago, 0, 1)
        Me.Row06.Controls.Add(Me.CmdSearchFormaPago, 1, 1)
        Me.Row06.Controls.Add(Me.LblNombreFormaPago, 2, 0)
        Me.Row06.Controls.Add(Me.TxtNombreFormaPago, 2, 1)
        Me.Row06.Controls.Add(Me.LblVcto1, 3, 0)
        Me.Row06.Controls.Add(Me.TxtVcto1, 3, 1)
        Me.Row06.Controls.Add(Me.LblVcto2, 4, 0)
        Me.Row06.Controls.Add(Me.TxtVcto2, 4, 1)
        Me.Row06.Controls.Add(Me.LblVcto3, 5, 0)
        Me.Row06.Controls.Add(Me.TxtVcto3, 5, 1)
        Me.Row06.Controls.Add(Me.LblMesNOPag, 6, 0)
        Me.Row06.Controls.Add(Me.CmbMesNoPago, 6, 1)
        Me.Row06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row06.Location = New System.Drawing.Point(4, 63)
        Me.Row06.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.Row06.Name = "Row06"
        Me.Row06.RowCount = 2
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row06.Size = New System.Drawing.Size(1151, 55)
        Me.Row06.TabIndex = 1
        '
        'LblFPago
        '
        Me.LblFPago.AutoSize = True
        Me.LblFPago.BackColor = System.Drawing.SystemColors.Control
        Me.LblFPago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
End Namespace
