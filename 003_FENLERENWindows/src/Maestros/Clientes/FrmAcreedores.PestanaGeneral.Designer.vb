Namespace Maestros.Clientes
Partial Public Class FrmAcreedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAcreedores))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.46154!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.76923!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.76923!))
        Me.Row03.Controls.Add(Me.TxtCP, 0, 1)
        Me.Row03.Controls.Add(Me.LblCP, 0, 0)
        Me.Row03.Controls.Add(Me.LblPais, 4, 0)
        Me.Row03.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row03.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row03.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row03.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row03.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row03.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 90)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(870, 45)
        Me.Row03.TabIndex = 2
        '
        'TxtCP
        '
        Me.TxtCP.BackColor = System.Drawing.Color.Empty
        Me.TxtCP.DataBaseField = "CP"
        Me.TxtCP.DataBaseValue = ""
        Me.TxtCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCP.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCP.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCP.Location = New System.Drawing.Point(3, 21)
        Me.TxtCP.MaxLength = 10
        Me.TxtCP.Name = "TxtCP"
        Me.TxtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCP.RelatedForm = Nothing
        Me.TxtCP.RelatedTable = Nothing
        Me.TxtCP.Size = New System.Drawing.Size(64, 20)
        Me.TxtCP.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtCP, "Código Postal de la dirección fiscal")
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(3, 3)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(64, 15)
        Me.LblCP.TabIndex = 0
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(633, 3)
        Me.LblPais.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(234, 15)
        Me.LblPais.TabIndex = 3
        Me.LblPais.Text = "País"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(97, 3)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(292, 15)
        Me.LblPoblacion.TabIndex = 1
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
        Me.LblProvincia.Location = New System.Drawing.Point(395, 3)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(232, 15)
        Me.LblProvincia.TabIndex = 2
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 3, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(20, 21)
        Me.CmdSearchPobla.TabIndex = 5
        Me.CmdSearchPobla.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        '
        'CmbPais
        '
        Me.CmbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.Combobox
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.EnableClear = True
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(633, 21)
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = Nothing
        Me.CmbPais.Size = New System.Drawing.Size(234, 21)
        Me.CmbPais.Sorted = True
        Me.CmbPais.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País de la dirección fiscal")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPoblacion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Simple
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(97, 21)
        Me.CmbPoblacion.MaxLength = 45
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(292, 21)
        Me.CmbPoblacion.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población de la dirección fiscal")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Simple
        Me.CmbProvincia.DataBaseField = "Provincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(395, 21)
        Me.CmbProvincia.MaxLength = 45
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(232, 21)
        Me.CmbProvincia.Sorted = True
        Me.CmbProvincia.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia de la dirección fiscal")
        '
        'Row01
        '
        Me.Row01.ColumnCount = 6
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row01.Controls.Add(Me.LblTipoNif, 2, 0)
        Me.Row01.Controls.Add(Me.CmbTipoNif, 2, 1)
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblNIF, 1, 0)
        Me.Row01.Controls.Add(Me.TxtApellido2, 5, 1)
        Me.Row01.Controls.Add(Me.LblApellido2, 5, 0)
        Me.Row01.Controls.Add(Me.TxtApellido1, 4, 1)
        Me.Row01.Controls.Add(Me.TxtNIF, 1, 1)
        Me.Row01.Controls.Add(Me.LblApellido1, 4, 0)
        Me.Row01.Controls.Add(Me.TxtNombre, 3, 1)
        Me.Row01.Controls.Add(Me.LblNombre, 3, 0)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(0, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(870, 45)
        Me.Row01.TabIndex = 0
        '
        'LblTipoNif
        '
        Me.LblTipoNif.AutoSize = True
        Me.LblTipoNif.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipoNif.Location = New System.Drawing.Point(223, 0)
        Me.LblTipoNif.Name = "LblTipoNif"
        Me.LblTipoNif.Size = New System.Drawing.Size(134, 18)
        Me.LblTipoNif.TabIndex = 4
        Me.LblTipoNif.Text = "Tipo NIF SII"
        Me.LblTipoNif.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbTipoNif
        '
        Me.CmbTipoNif.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoNif.ContentType = Pribeza.WinForms.DbContentType.NullableIndex ' the position in its list or none (TipoNIF is a nullable number), as its Nothing value says
        Me.CmbTipoNif.DataBaseField = "TipoNIF"
        Me.CmbTipoNif.DataBaseValue = Nothing
        Me.CmbTipoNif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoNif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoNif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoNif.DropDownWidth = 410
        Me.CmbTipoNif.EnableClear = True
        Me.CmbTipoNif.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoNif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoNif.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoNif.Items.AddRange(New Object() {"NIF-DNI", "NIF-IVA", "Pasaporte", "Documento oficial de identificación expedido por el país o territorio de residencia", "Certificado de residencia", "Otro documento probatorio"})
        Me.CmbTipoNif.Location = New System.Drawing.Point(223, 21)
        Me.CmbTipoNif.Name = "CmbTipoNif"
        Me.CmbTipoNif.RelatedForm = Nothing
        Me.CmbTipoNif.Size = New System.Drawing.Size(134, 21)
        Me.CmbTipoNif.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbTipoNif, resources.GetString("CmbTipoNif.ToolTip"))
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(3, 3)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(74, 15)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IdTxt
        '
        Me.IdTxt.AcceptsReturn = False
        Me.IdTxt.AcceptsTab = False
        Me.IdTxt.AutoCompleteCustomSource = False
        Me.IdTxt.AutoCompleteMode = False
        Me.IdTxt.AutoCompleteSource = False
        Me.IdTxt.BackColor = System.Drawing.SystemColors.Window
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = False
        Me.IdTxt.Location = New System.Drawing.Point(3, 21)
        Me.IdTxt.MaxLength = 6
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(74, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Código de Acreedor / Proveedor")
        '
        'LblNIF
        '
        Me.LblNIF.AutoSize = True
        Me.LblNIF.BackColor = System.Drawing.SystemColors.Control
        Me.LblNIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNIF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNIF.Location = New System.Drawing.Point(83, 3)
        Me.LblNIF.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNIF.Name = "LblNIF"
        Me.LblNIF.Size = New System.Drawing.Size(134, 15)
        Me.LblNIF.TabIndex = 2
        Me.LblNIF.Text = "NIF / DNI"
        Me.LblNIF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtApellido2
        '
        Me.TxtApellido2.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.DataBaseField = "Apellido2"
        Me.TxtApellido2.DataBaseValue = ""
        Me.TxtApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido2.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido2.Location = New System.Drawing.Point(703, 21)
        Me.TxtApellido2.MaxLength = 40
        Me.TxtApellido2.Name = "TxtApellido2"
        Me.TxtApellido2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido2.RelatedForm = Nothing
        Me.TxtApellido2.RelatedTable = Nothing
        Me.TxtApellido2.Size = New System.Drawing.Size(164, 20)
        Me.TxtApellido2.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtApellido2, "Segundo Apellido cuando se trate de una persona física")
        '
        'LblApellido2
        '
        Me.LblApellido2.AutoSize = True
        Me.LblApellido2.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido2.Location = New System.Drawing.Point(703, 3)
        Me.LblApellido2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblApellido2.Name = "LblApellido2"
        Me.LblApellido2.Size = New System.Drawing.Size(164, 15)
        Me.LblApellido2.TabIndex = 10
        Me.LblApellido2.Text = "Segundo Apellido"
        Me.LblApellido2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtApellido1
        '
        Me.TxtApellido1.BackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.DataBaseField = "Apellido1"
        Me.TxtApellido1.DataBaseValue = ""
        Me.TxtApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtApellido1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtApellido1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtApellido1.Location = New System.Drawing.Point(533, 21)
        Me.TxtApellido1.MaxLength = 40
        Me.TxtApellido1.Name = "TxtApellido1"
        Me.TxtApellido1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtApellido1.RelatedForm = Nothing
        Me.TxtApellido1.RelatedTable = Nothing
        Me.TxtApellido1.Size = New System.Drawing.Size(164, 20)
        Me.TxtApellido1.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtApellido1, "Primer Apellido si se trata de una persona física")
        '
        'TxtNIF
        '
        Me.TxtNIF.BackColor = System.Drawing.Color.Empty
        Me.TxtNIF.DataBaseField = "NIF"
        Me.TxtNIF.DataBaseValue = ""
        Me.TxtNIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNIF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNIF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNIF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNIF.Location = New System.Drawing.Point(83, 21)
        Me.TxtNIF.MaxLength = 15
        Me.TxtNIF.Name = "TxtNIF"
        Me.TxtNIF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNIF.RelatedForm = Nothing
        Me.TxtNIF.RelatedTable = Nothing
        Me.TxtNIF.Size = New System.Drawing.Size(134, 20)
        Me.TxtNIF.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtNIF, "Número de Identificación Fiscal o Documento Nacional de Identidad.")
        '
        'LblApellido1
        '
        Me.LblApellido1.AutoSize = True
        Me.LblApellido1.BackColor = System.Drawing.SystemColors.Control
        Me.LblApellido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblApellido1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblApellido1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblApellido1.Location = New System.Drawing.Point(533, 3)
        Me.LblApellido1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblApellido1.Name = "LblApellido1"
        Me.LblApellido1.Size = New System.Drawing.Size(164, 15)
        Me.LblApellido1.TabIndex = 8
        Me.LblApellido1.Text = "Primer Apellido"
        Me.LblApellido1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombre
        '
        Me.TxtNombre.BackColor = System.Drawing.Color.Empty
        Me.TxtNombre.DataBaseField = "Nombre"
        Me.TxtNombre.DataBaseValue = ""
        Me.TxtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombre.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombre.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombre.IsRequired = True
        Me.TxtNombre.Location = New System.Drawing.Point(363, 21)
        Me.TxtNombre.MaxLength = 50
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(164, 20)
        Me.TxtNombre.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Nombre de pila si es persona física." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si es un ente jurídico i" &
        "ndique el nombre fiscal al completo en este campo.")
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(363, 3)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(44, 13)
        Me.LblNombre.TabIndex = 6
        Me.LblNombre.Text = "Nombre"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.ColumnCount = 3
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 0, 1)
        Me.Row02.Controls.Add(Me.LblNombreFiscal, 0, 0)
        Me.Row02.Controls.Add(Me.LblDomicilio, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreComercial, 1, 1)
        Me.Row02.Controls.Add(Me.LblnombreComercial, 1, 0)
        Me.Row02.Controls.Add(Me.TxtDomicilio, 2, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(0, 45)
        Me.Row02.Margin = New System.Windows.Forms.Padding(0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(870, 45)
        Me.Row02.TabIndex = 1
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = "NombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(3, 21)
        Me.TxtNombreFiscal.MaxLength = 50
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(284, 20)
        Me.TxtNombreFiscal.TabIndex = 3
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Acreedor / Proveedor")
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(3, 3)
        Me.LblNombreFiscal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(284, 15)
        Me.LblNombreFiscal.TabIndex = 0
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDomicilio
        '
        Me.LblDomicilio.AutoSize = True
        Me.LblDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.LblDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDomicilio.Location = New System.Drawing.Point(583, 3)
        Me.LblDomicilio.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDomicilio.Name = "LblDomicilio"
        Me.LblDomicilio.Size = New System.Drawing.Size(284, 15)
        Me.LblDomicilio.TabIndex = 2
        Me.LblDomicilio.Text = "Domicilio"
        Me.LblDomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNombreComercial
        '
        Me.TxtNombreComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.DataBaseField = "NombreComercial"
        Me.TxtNombreComercial.DataBaseValue = ""
        Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreComercial.Location = New System.Drawing.Point(293, 21)
        Me.TxtNombreComercial.MaxLength = 50
        Me.TxtNombreComercial.Name = "TxtNombreComercial"
        Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreComercial.RelatedForm = Nothing
        Me.TxtNombreComercial.RelatedTable = Nothing
        Me.TxtNombreComercial.Size = New System.Drawing.Size(284, 20)
        Me.TxtNombreComercial.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.TxtNombreComercial, "Nombre Comercial (Indicar solo en caso de que sea distinta de la fiscal)")
        '
        'LblnombreComercial
        '
        Me.LblnombreComercial.AutoSize = True
        Me.LblnombreComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblnombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblnombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblnombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblnombreComercial.Location = New System.Drawing.Point(293, 3)
        Me.LblnombreComercial.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblnombreComercial.Name = "LblnombreComercial"
        Me.LblnombreComercial.Size = New System.Drawing.Size(284, 15)
        Me.LblnombreComercial.TabIndex = 1
        Me.LblnombreComercial.Text = "Nombre Comercial"
        Me.LblnombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDomicilio
        '
        Me.TxtDomicilio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.DataBaseField = "Domicilio"
        Me.TxtDomicilio.DataBaseValue = ""
        Me.TxtDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilio.Location = New System.Drawing.Point(583, 21)
        Me.TxtDomicilio.MaxLength = 100
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(284, 20)
        Me.TxtDomicilio.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio de la dirección fiscal")
        '
        'Row05
        '
        Me.Row05.ColumnCount = 3
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.Controls.Add(Me.lblISO9001, 1, 0)
        Me.Row05.Controls.Add(Me.LblRegimenIva, 0, 0)
        Me.Row05.Controls.Add(Me.CmbRegimenIva, 0, 1)
        Me.Row05.Controls.Add(Me.TxtISO9001, 1, 1)
        Me.Row05.Controls.Add(Me.TextBox1, 2, 1)
        Me.Row05.Controls.Add(Me.TxtRegSanitario, 2, 0)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(0, 180)
        Me.Row05.Margin = New System.Windows.Forms.Padding(0)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(870, 45)
        Me.Row05.TabIndex = 4
        '
        'lblISO9001
        '
        Me.lblISO9001.AutoSize = True
        Me.lblISO9001.BackColor = System.Drawing.SystemColors.Control
        Me.lblISO9001.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblISO9001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISO9001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblISO9001.Location = New System.Drawing.Point(183, 0)
        Me.lblISO9001.Name = "lblISO9001"
        Me.lblISO9001.Size = New System.Drawing.Size(339, 18)
        Me.lblISO9001.TabIndex = 2
        Me.lblISO9001.Text = "ISO 9001"
        Me.lblISO9001.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRegimenIva
        '
        Me.LblRegimenIva.AutoSize = True
        Me.LblRegimenIva.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIva.Location = New System.Drawing.Point(3, 3)
        Me.LblRegimenIva.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRegimenIva.Name = "LblRegimenIva"
        Me.LblRegimenIva.Size = New System.Drawing.Size(174, 15)
        Me.LblRegimenIva.TabIndex = 0
        Me.LblRegimenIva.Text = "Régimen IVA"
        Me.LblRegimenIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.Array
        Me.CmbRegimenIva.DataBaseField = "RegimenIva"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.FormattingEnabled = True
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(3, 21)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(174, 21)
        Me.CmbRegimenIva.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIva, "Régimen de I.V.A")
        '
        'TxtISO9001
        '
        Me.TxtISO9001.BackColor = System.Drawing.Color.Empty
        Me.TxtISO9001.DataBaseField = "ISO9001"
        Me.TxtISO9001.DataBaseValue = ""
        Me.TxtISO9001.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtISO9001.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtISO9001.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtISO9001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISO9001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtISO9001.Location = New System.Drawing.Point(183, 21)
        Me.TxtISO9001.MaxLength = 40
        Me.TxtISO9001.Name = "TxtISO9001"
        Me.TxtISO9001.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtISO9001.RelatedForm = Nothing
        Me.TxtISO9001.RelatedTable = Nothing
        Me.TxtISO9001.Size = New System.Drawing.Size(339, 20)
        Me.TxtISO9001.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtISO9001, "Código para normativa ISO 9001")
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Empty
        Me.TextBox1.DataBaseField = Nothing
        Me.TextBox1.DataBaseValue = ""
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TextBox1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox1.Location = New System.Drawing.Point(528, 21)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TextBox1.RelatedForm = Nothing
        Me.TextBox1.RelatedTable = Nothing
        Me.TextBox1.Size = New System.Drawing.Size(339, 20)
        Me.TextBox1.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TextBox1, "Número de registro sanitario")
        '
        'TxtRegSanitario
        '
        Me.TxtRegSanitario.AutoSize = True
        Me.TxtRegSanitario.BackColor = System.Drawing.SystemColors.Control
        Me.TxtRegSanitario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRegSanitario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegSanitario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRegSanitario.Location = New System.Drawing.Point(528, 0)
        Me.TxtRegSanitario.Name = "TxtRegSanitario"
        Me.TxtRegSanitario.Size = New System.Drawing.Size(339, 18)
        Me.TxtRegSanitario.TabIndex = 4
        Me.TxtRegSanitario.Text = "Reg. Sanitario"
        Me.TxtRegSanitario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row07
        '
        Me.Row07.ColumnCount = 4
        Me.Row07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.Row07.Controls.Add(Me.LblSectorDeno, 3, 2)
        Me.Row07.Controls.Add(Me.lblZona, 1, 0)
        Me.Row07.Controls.Add(Me.TxtSector, 1, 3)
        Me.Row07.Controls.Add(Me.LblSector, 1, 2)
        Me.Row07.Controls.Add(Me.LblSubSectorDeno, 3, 4)
        Me.Row07.Controls.Add(Me.TxtSubsectorDeno, 3, 5)
        Me.Row07.Controls.Add(Me.TxtSubsector, 1, 5)
        Me.Row07.Controls.Add(Me.CmdSearchSubSector, 2, 5)
        Me.Row07.Controls.Add(Me.CmdSearchSector, 2, 3)
        Me.Row07.Controls.Add(Me.TxtSectorDeno, 3, 3)
        Me.Row07.Controls.Add(Me.LblSubSector, 1, 4)
        Me.Row07.Controls.Add(Me.TxtZona, 1, 1)
        Me.Row07.Controls.Add(Me.SearchButton2, 2, 1)
        Me.Row07.Controls.Add(Me.LblZonaDeno, 3, 0)
        Me.Row07.Controls.Add(Me.TxtZonaDeno, 3, 1)
        Me.Row07.Controls.Add(Me.LblBloqueo, 0, 0)
        Me.Row07.Controls.Add(Me.CmbBloqueo, 0, 1)
        Me.Row07.Controls.Add(Me.LblTextoBloqueo, 0, 2)
        Me.Row07.Controls.Add(Me.TxtTextoBloqueo, 0, 3)
        Me.Row07.Controls.Add(Me.LblGrupoCompras, 1, 6)
        Me.Row07.Controls.Add(Me.LblNombreGrupo, 3, 6)
        Me.Row07.Controls.Add(Me.TxtGrupoCompras, 1, 7)
        Me.Row07.Controls.Add(Me.TxtNombreGrupo, 3, 7)
        Me.Row07.Controls.Add(Me.CmdBuscaGrupoCompras, 2, 7)
        Me.Row07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row07.Location = New System.Drawing.Point(3, 228)
        Me.Row07.Name = "Row07"
        Me.Row07.RowCount = 8
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row07.Size = New System.Drawing.Size(864, 176)
        Me.Row07.TabIndex = 5
        '
        'LblSectorDeno
        '
        Me.LblSectorDeno.AutoSize = True
        Me.LblSectorDeno.BackColor = System.Drawing.SystemColors.Control
        Me.LblSectorDeno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSectorDeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSectorDeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSectorDeno.Location = New System.Drawing.Point(417, 47)
        Me.LblSectorDeno.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblSectorDeno.Name = "LblSectorDeno"
        Me.LblSectorDeno.Size = New System.Drawing.Size(444, 15)
        Me.LblSectorDeno.TabIndex = 12
        Me.LblSectorDeno.Text = "Descripción"
        Me.LblSectorDeno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZona
        '
        Me.lblZona.AutoSize = True
        Me.lblZona.BackColor = System.Drawing.SystemColors.Control
        Me.lblZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZona.Location = New System.Drawing.Point(303, 0)
        Me.lblZona.Name = "lblZona"
        Me.lblZona.Size = New System.Drawing.Size(84, 18)
        Me.lblZona.TabIndex = 4
        Me.lblZona.Text = "Zona"
        Me.lblZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSector
        '
        Me.TxtSector.AutoFill = True
        Me.TxtSector.BackColor = System.Drawing.Color.Empty
        Me.TxtSector.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSector.DataBaseField = "Sector"
        Me.TxtSector.DataBaseValue = ""
        Me.TxtSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSector.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSector.Location = New System.Drawing.Point(303, 65)
        Me.TxtSector.MaxLength = 6
        Me.TxtSector.Name = "TxtSector"
        Me.TxtSector.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtSectorDeno
        Me.TxtSector.RelatedFields.Add(FieldRelation1)
        Me.TxtSector.RelatedForm = GetType(FrmSectores)
        Me.TxtSector.RelatedTable = Me.TSectores
        Me.TxtSector.Size = New System.Drawing.Size(84, 20)
        Me.TxtSector.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.TxtSector, "Código de Sector de actividad")
        '
        'TSectores
        '
        Me.TSectores.MaxIdLenght = CType(6, Byte)
        Me.TSectores.QuickMaxRegisters = CType(30, Short)
        Me.TSectores.TableName = "Sectores"
        '
        'LblSector
        '
        Me.LblSector.AutoSize = True
        Me.LblSector.BackColor = System.Drawing.SystemColors.Control
        Me.LblSector.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
End Namespace
