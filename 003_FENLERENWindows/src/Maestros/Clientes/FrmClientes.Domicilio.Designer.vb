Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
        Me.TxtDomicilio.Size = New System.Drawing.Size(317, 20)
        Me.TxtDomicilio.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtDomicilio, "Domicilio fiscal de Cliente")
        Me.TxtFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtFiscal.DataBaseField = "NombreFiscal"
        Me.TxtFiscal.DataBaseValue = ""
        Me.TxtFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFiscal.Location = New System.Drawing.Point(3, 21)
        Me.TxtFiscal.MaxLength = 200
        Me.TxtFiscal.Name = "TxtFiscal"
        Me.TxtFiscal.ReadOnly = True
        Me.TxtFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFiscal.RelatedForm = Nothing
        Me.TxtFiscal.RelatedTable = Nothing
        Me.TxtFiscal.Size = New System.Drawing.Size(315, 20)
        Me.TxtFiscal.TabIndex = 1
        Me.TxtFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtFiscal, "Muestra el Nombre Fiscal de Cliente")
        Me.Lbldomicilio.AutoSize = True
        Me.Lbldomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.Lbldomicilio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbldomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbldomicilio.Location = New System.Drawing.Point(645, 3)
        Me.Lbldomicilio.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Lbldomicilio.Name = "Lbldomicilio"
        Me.Lbldomicilio.Size = New System.Drawing.Size(49, 13)
        Me.Lbldomicilio.TabIndex = 4
        Me.Lbldomicilio.Text = "Domicilio"
        Me.Lbldomicilio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFiscal.AutoSize = True
        Me.LblFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFiscal.Location = New System.Drawing.Point(3, 3)
        Me.LblFiscal.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFiscal.Name = "LblFiscal"
        Me.LblFiscal.Size = New System.Drawing.Size(315, 15)
        Me.LblFiscal.TabIndex = 0
        Me.LblFiscal.Text = "Nombre Fiscal"
        Me.LblFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtComercial.BackColor = System.Drawing.Color.Empty
        Me.TxtComercial.DataBaseField = "NombreComercial"
        Me.TxtComercial.DataBaseValue = ""
        Me.TxtComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComercial.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComercial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComercial.Location = New System.Drawing.Point(324, 21)
        Me.TxtComercial.MaxLength = 200
        Me.TxtComercial.Name = "TxtComercial"
        Me.TxtComercial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComercial.RelatedForm = Nothing
        Me.TxtComercial.RelatedTable = Nothing
        Me.TxtComercial.Size = New System.Drawing.Size(315, 20)
        Me.TxtComercial.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtComercial, "Nombre Comercial de Cliente")
        Me.LblComercial.AutoSize = True
        Me.LblComercial.BackColor = System.Drawing.SystemColors.Control
        Me.LblComercial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComercial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComercial.Location = New System.Drawing.Point(324, 3)
        Me.LblComercial.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblComercial.Name = "LblComercial"
        Me.LblComercial.Size = New System.Drawing.Size(315, 15)
        Me.LblComercial.TabIndex = 2
        Me.LblComercial.Text = "Nombre Comercial"
        Me.LblComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row03.ColumnCount = 5
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.46!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.77!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.77!))
        Me.Row03.Controls.Add(Me.LblProvincia, 3, 0)
        Me.Row03.Controls.Add(Me.LblPoblacion, 2, 0)
        Me.Row03.Controls.Add(Me.LblPais, 4, 0)
        Me.Row03.Controls.Add(Me.LblCP, 0, 0)
        Me.Row03.Controls.Add(Me.TxtCP, 0, 1)
        Me.Row03.Controls.Add(Me.CmdSearchPobla, 1, 1)
        Me.Row03.Controls.Add(Me.CmbProvincia, 3, 1)
        Me.Row03.Controls.Add(Me.CmbPoblacion, 2, 1)
        Me.Row03.Controls.Add(Me.CmbPais, 4, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 90)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(965, 45)
        Me.Row03.TabIndex = 2
        ' 
        ' LblProvincia
        ' 
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(431, 3)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(262, 15)
        Me.LblProvincia.TabIndex = 5
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' LblPoblacion
        ' 
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(97, 3)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(328, 15)
        Me.LblPoblacion.TabIndex = 3
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' LblPais
        ' 
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(699, 3)
        Me.LblPais.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(263, 15)
        Me.LblPais.TabIndex = 7
        Me.LblPais.Text = "País"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' LblCP
        ' 
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(3, 3)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(21, 13)
        Me.LblCP.TabIndex = 0
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' TxtCP
        ' 
        Me.TxtCP.BackColor = System.Drawing.Color.Empty
        Me.TxtCP.DataBaseField = "CP"
        Me.TxtCP.DataBaseValue = ""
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
        Me.TxtCP.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCP, "Código Postal de la dirección fiscal del Cliente")
        ' 
        ' CmdSearchPobla
        ' 
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = CType(resources.GetObject("CmdSearchPobla.Image"), System.Drawing.Image)
        Me.CmdSearchPobla.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchPobla.TabIndex = 2
        Me.CmdSearchPobla.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        ' 
        ' CmbProvincia
        ' 
        Me.CmbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbProvincia.DataBaseField = "Provincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(431, 21)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(262, 21)
        Me.CmbProvincia.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia de la dirección fiscal del Cliente")
        ' 
        ' CmbPoblacion
        ' 
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(97, 21)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(328, 21)
        Me.CmbPoblacion.TabIndex = 4
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población de la dirección fiscal del Cliente")
        ' 
        ' CmbPais
        ' 
        Me.CmbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.DbObject
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(699, 21)
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(263, 21)
        Me.CmbPais.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País de la dirección fiscal del Cliente")
        ' 
        ' Row04
        ' 
        Me.Row04.ColumnCount = 7
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.Row04.Controls.Add(Me.CmdEmail, 4, 1)
        Me.Row04.Controls.Add(Me.TxtWeb, 5, 1)
        Me.Row04.Controls.Add(Me.TxtEmail, 3, 1)
        Me.Row04.Controls.Add(Me.LblTelefonos, 0, 0)
        Me.Row04.Controls.Add(Me.TxtTelfs, 0, 1)
        Me.Row04.Controls.Add(Me.CmdGotoWeb, 6, 1)
        Me.Row04.Controls.Add(Me.LblWeb, 5, 0)
        Me.Row04.Controls.Add(Me.LblFax, 1, 0)
        Me.Row04.Controls.Add(Me.TxtFax, 1, 1)
        Me.Row04.Controls.Add(Me.LblMovil, 2, 0)
        Me.Row04.Controls.Add(Me.TxtMovil, 2, 1)
        Me.Row04.Controls.Add(Me.LblEmail, 3, 0)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 135)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(965, 45)
        Me.Row04.TabIndex = 3
        ' 
        ' CmdEmail
        ' 
        Me.CmdEmail.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEmail.Image = My.Resources.Resources.mail_send
        Me.CmdEmail.Location = New System.Drawing.Point(694, 20)
        Me.CmdEmail.Margin = New System.Windows.Forms.Padding(1, 2, 3, 0)
        Me.CmdEmail.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdEmail.Name = "CmdEmail"
        Me.CmdEmail.Size = New System.Drawing.Size(20, 21)
        Me.CmdEmail.TabIndex = 11
        Me.CmdEmail.Text = "SearchButton1"
        Me.CmdEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdEmail.TextBox = Me.TxtEmail
        Me.MainToolTip.SetToolTip(Me.CmdEmail, "Pulse para enviar un correo electrónico a la direción indicada (F2)")
        ' 
        ' TxtEmail
        ' 
        Me.TxtEmail.BackColor = System.Drawing.Color.Empty
        Me.TxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtEmail.DataBaseField = "Email"
        Me.TxtEmail.DataBaseValue = ""
        Me.TxtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEmail.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEmail.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEmail.Location = New System.Drawing.Point(489, 21)
        Me.TxtEmail.MaxLength = 50
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEmail.RelatedForm = Nothing
        Me.TxtEmail.RelatedTable = Nothing
        Me.TxtEmail.Size = New System.Drawing.Size(201, 20)
        Me.TxtEmail.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtEmail, "Dirección de E-Mail de Cliente")
        ' 
        ' TxtWeb
        ' 
        Me.TxtWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxtWeb.DataBaseField = "Web"
        Me.TxtWeb.DataBaseValue = ""
        Me.TxtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtWeb.Location = New System.Drawing.Point(720, 21)
        Me.TxtWeb.MaxLength = 50
        Me.TxtWeb.Name = "TxtWeb"
        Me.TxtWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.RelatedForm = Nothing
        Me.TxtWeb.RelatedTable = Nothing
        Me.TxtWeb.Size = New System.Drawing.Size(201, 20)
        Me.TxtWeb.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtWeb, "Dirección Web de Cliente")
        ' 
        ' LblTelefonos
        ' 
        Me.LblTelefonos.AutoSize = True
        Me.LblTelefonos.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelefonos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelefonos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelefonos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelefonos.Location = New System.Drawing.Point(3, 3)
        Me.LblTelefonos.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelefonos.Name = "LblTelefonos"
        Me.LblTelefonos.Size = New System.Drawing.Size(156, 15)
        Me.LblTelefonos.TabIndex = 0
        Me.LblTelefonos.Text = "Teléfono(s)"
        Me.LblTelefonos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' TxtTelfs
        ' 
        Me.TxtTelfs.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.DataBaseField = "Telfs"
        Me.TxtTelfs.DataBaseValue = ""
        Me.TxtTelfs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfs.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfs.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfs.Location = New System.Drawing.Point(3, 21)
        Me.TxtTelfs.MaxLength = 25
        Me.TxtTelfs.Name = "TxtTelfs"
        Me.TxtTelfs.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfs.RelatedForm = Nothing
        Me.TxtTelfs.RelatedTable = Nothing
        Me.TxtTelfs.Size = New System.Drawing.Size(156, 20)
        Me.TxtTelfs.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTelfs, "Número/s de Teléfono/s de Cliente")
        ' 
        ' CmdGotoWeb
        ' 
        Me.CmdGotoWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdGotoWeb.Image = My.Resources.Resources.Web
        Me.CmdGotoWeb.Location = New System.Drawing.Point(926, 21)
        Me.CmdGotoWeb.Margin = New System.Windows.Forms.Padding(2, 3, 4, 3)
        Me.CmdGotoWeb.MaximumSize = New System.Drawing.Size(24, 0)
        Me.CmdGotoWeb.Name = "CmdGotoWeb"
        Me.CmdGotoWeb.Size = New System.Drawing.Size(24, 21)
        Me.CmdGotoWeb.TabIndex = 10
        Me.CmdGotoWeb.TextBox = Nothing
        ' 
        ' LblWeb
        ' 
        Me.LblWeb.AutoSize = True
        Me.LblWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeb.Location = New System.Drawing.Point(720, 3)
        Me.LblWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblWeb.Name = "LblWeb"
        Me.LblWeb.Size = New System.Drawing.Size(201, 15)
        Me.LblWeb.TabIndex = 8
        Me.LblWeb.Text = "Web"
        Me.LblWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' LblFax
        ' 
        Me.LblFax.AutoSize = True
        Me.LblFax.BackColor = System.Drawing.SystemColors.Control
        Me.LblFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFax.Location = New System.Drawing.Point(165, 3)
        Me.LblFax.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFax.Name = "LblFax"
        Me.LblFax.Size = New System.Drawing.Size(156, 15)
        Me.LblFax.TabIndex = 2
        Me.LblFax.Text = "Fax"
        Me.LblFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' TxtFax
        ' 
        Me.TxtFax.BackColor = System.Drawing.Color.Empty
        Me.TxtFax.DataBaseField = "Fax"
        Me.TxtFax.DataBaseValue = ""
        Me.TxtFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFax.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFax.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFax.Location = New System.Drawing.Point(165, 21)
        Me.TxtFax.MaxLength = 25
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtFax.RelatedForm = Nothing
        Me.TxtFax.RelatedTable = Nothing
        Me.TxtFax.Size = New System.Drawing.Size(156, 20)
        Me.TxtFax.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFax, "Número de Fax de Cliente")
        ' 
        ' LblMovil
        ' 
        Me.LblMovil.AutoSize = True
        Me.LblMovil.BackColor = System.Drawing.SystemColors.Control
        Me.LblMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMovil.Location = New System.Drawing.Point(327, 3)
        Me.LblMovil.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMovil.Name = "LblMovil"
        Me.LblMovil.Size = New System.Drawing.Size(156, 15)
        Me.LblMovil.TabIndex = 4
        Me.LblMovil.Text = "Móvil"
        Me.LblMovil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' TxtMovil
        ' 
        Me.TxtMovil.BackColor = System.Drawing.Color.Empty
        Me.TxtMovil.DataBaseField = "Movil"
        Me.TxtMovil.DataBaseValue = ""
        Me.TxtMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMovil.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMovil.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMovil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMovil.Location = New System.Drawing.Point(327, 21)
        Me.TxtMovil.MaxLength = 25
        Me.TxtMovil.Name = "TxtMovil"
        Me.TxtMovil.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMovil.RelatedForm = Nothing
        Me.TxtMovil.RelatedTable = Nothing
        Me.TxtMovil.Size = New System.Drawing.Size(156, 20)
        Me.TxtMovil.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtMovil, "Número de Teléfono Móvil de Cliente")
        ' 
        ' LblEmail
        ' 
        Me.LblEmail.AutoSize = True
        Me.LblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEmail.Location = New System.Drawing.Point(489, 3)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(201, 15)
        Me.LblEmail.TabIndex = 6
        Me.LblEmail.Text = "E-Mail"
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Row05
        ' 
        Me.Row05.ColumnCount = 7
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 221.0!))
        Me.Row05.Controls.Add(Me.LblVendedor, 3, 0)
        Me.Row05.Controls.Add(Me.TxtVendedor, 3, 1)
        Me.Row05.Controls.Add(Me.LblNombreVendedor, 5, 0)
        Me.Row05.Controls.Add(Me.TxtNombreVendedor, 5, 1)
        Me.Row05.Controls.Add(Me.CmdSearchVendedor, 4, 1)
        Me.Row05.Controls.Add(Me.TxtZona, 0, 1)
        Me.Row05.Controls.Add(Me.LblZona, 0, 0)
        Me.Row05.Controls.Add(Me.LblRegimenIVA, 6, 0)
        Me.Row05.Controls.Add(Me.CmdSearchZona, 1, 1)
        Me.Row05.Controls.Add(Me.TxtNombreZona, 2, 1)
        Me.Row05.Controls.Add(Me.LblNombreZona, 2, 0)
        Me.Row05.Controls.Add(Me.CmbRegimenIVA, 6, 1)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(0, 180)
        Me.Row05.Margin = New System.Windows.Forms.Padding(0)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row05.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.Size = New System.Drawing.Size(965, 45)
        Me.Row05.TabIndex = 4
        ' 
        ' LblVendedor
        ' 
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(375, 3)
        Me.LblVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(64, 15)
        Me.LblVendedor.TabIndex = 5
        Me.LblVendedor.Text = "CD Vend."
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' LblNombreVendedor
        ' 
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(469, 3)
        Me.LblNombreVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(272, 15)
        Me.LblNombreVendedor.TabIndex = 8
        Me.LblNombreVendedor.Text = "Nombre Vendedor"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' CmdSearchVendedor
        ' 
        Me.CmdSearchVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchVendedor.Image = CType(resources.GetObject("CmdSearchVendedor.Image"), System.Drawing.Image)
        Me.CmdSearchVendedor.Location = New System.Drawing.Point(443, 21)
        Me.CmdSearchVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchVendedor.Name = "CmdSearchVendedor"
        Me.CmdSearchVendedor.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchVendedor.TabIndex = 7
        Me.CmdSearchVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdSearchVendedor, "Seleccione Código de Vendedor")
        ' 
        ' LblZona
        ' 
        Me.LblZona.AutoSize = True
        Me.LblZona.BackColor = System.Drawing.SystemColors.Control
        Me.LblZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblZona.Location = New System.Drawing.Point(3, 3)
        Me.LblZona.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblZona.Name = "LblZona"
        Me.LblZona.Size = New System.Drawing.Size(64, 15)
        Me.LblZona.TabIndex = 0
        Me.LblZona.Text = "Zona"
        Me.LblZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' LblRegimenIVA
        ' 
        Me.LblRegimenIVA.AutoSize = True
        Me.LblRegimenIVA.BackColor = System.Drawing.SystemColors.Control
        Me.LblRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRegimenIVA.Location = New System.Drawing.Point(747, 3)
        Me.LblRegimenIVA.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRegimenIVA.Name = "LblRegimenIVA"
        Me.LblRegimenIVA.Size = New System.Drawing.Size(215, 15)
        Me.LblRegimenIVA.TabIndex = 10
        Me.LblRegimenIVA.Text = "Régimen IVA"
        Me.LblRegimenIVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' CmdSearchZona
        ' 
        Me.CmdSearchZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchZona.Image = CType(resources.GetObject("CmdSearchZona.Image"), System.Drawing.Image)
        Me.CmdSearchZona.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchZona.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchZona.Name = "CmdSearchZona"
        Me.CmdSearchZona.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchZona.TabIndex = 2
        Me.CmdSearchZona.TextBox = Me.TxtZona
        Me.MainToolTip.SetToolTip(Me.CmdSearchZona, "Seleccione el Código de Zona de Cliente")
        ' 
        ' LblNombreZona
        ' 
        Me.LblNombreZona.AutoSize = True
        Me.LblNombreZona.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreZona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreZona.Location = New System.Drawing.Point(97, 3)
        Me.LblNombreZona.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreZona.Name = "LblNombreZona"
        Me.LblNombreZona.Size = New System.Drawing.Size(272, 15)
        Me.LblNombreZona.TabIndex = 3
        Me.LblNombreZona.Text = "Descripción"
        Me.LblNombreZona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' CmbRegimenIVA
        ' 
        Me.CmbRegimenIVA.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIVA.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CmbRegimenIVA.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIVA.DataBaseValue = -1
        Me.CmbRegimenIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIVA.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIVA.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIVA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIVA.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Exportación", "Exento: Otros motivos"})
        Me.CmbRegimenIVA.Location = New System.Drawing.Point(747, 21)
        Me.CmbRegimenIVA.Name = "CmbRegimenIVA"
        Me.CmbRegimenIVA.RelatedForm = Nothing
        Me.CmbRegimenIVA.Size = New System.Drawing.Size(215, 21)
        Me.CmbRegimenIVA.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIVA, "Indica el régimen fiscal en el que se inscribe al cliente")
        ' 
        ' Row06
        ' 
        Me.Row06.ColumnCount = 2
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.Row06.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row06.Controls.Add(Me.TsbDelegaciones, 1, 0)
        Me.Row06.Controls.Add(Me.LstObras, 1, 1)
        Me.Row06.Controls.Add(Me.LblBloqueo, 0, 0)
        Me.Row06.Controls.Add(Me.CmbBloqueo, 0, 1)
        Me.Row06.Controls.Add(Me.LblTextoBloqueo, 0, 2)
        Me.Row06.Controls.Add(Me.TxtTextoBloqueo, 0, 3)
        Me.Row06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row06.Location = New System.Drawing.Point(0, 413)
        Me.Row06.Margin = New System.Windows.Forms.Padding(0)
        Me.Row06.Name = "Row06"
        Me.Row06.RowCount = 4
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row06.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row06.Size = New System.Drawing.Size(965, 144)
        Me.Row06.TabIndex = 7
        ' 
        ' TsbDelegaciones
        ' 
        Me.TsbDelegaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TsbDelegaciones.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TsbDelegaciones.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TsbDelegaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsDeleteObra, Me.TsEditObra, Me.TsAddObra, Me.LblDelegaciones})
        Me.TsbDelegaciones.Location = New System.Drawing.Point(300, 0)
        Me.TsbDelegaciones.Name = "TsbDelegaciones"
        Me.TsbDelegaciones.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TsbDelegaciones.Size = New System.Drawing.Size(665, 24)
        Me.TsbDelegaciones.TabIndex = 4
        Me.TsbDelegaciones.Text = "ToolStrip1"
        ' 
        ' TsDeleteObra
        ' 
        Me.TsDeleteObra.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsDeleteObra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsDeleteObra.Enabled = False
        Me.TsDeleteObra.Image = CType(resources.GetObject("TsDeleteObra.Image"), System.Drawing.Image)
        Me.TsDeleteObra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDeleteObra.Margin = New System.Windows.Forms.Padding(0, 1, 6, 2)
        Me.TsDeleteObra.Name = "TsDeleteObra"
        Me.TsDeleteObra.Size = New System.Drawing.Size(24, 21)
        Me.TsDeleteObra.Text = "Eliminar Delegación"
        ' 
        ' TsEditObra
        ' 
        Me.TsEditObra.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsEditObra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsEditObra.Enabled = False
        Me.TsEditObra.Image = CType(resources.GetObject("TsEditObra.Image"), System.Drawing.Image)
        Me.TsEditObra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEditObra.Name = "TsEditObra"
        Me.TsEditObra.Size = New System.Drawing.Size(24, 21)
        Me.TsEditObra.Text = "Editar Delegación"
        ' 
        ' TsAddObra
        ' 
        Me.TsAddObra.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TsAddObra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TsAddObra.Image = CType(resources.GetObject("TsAddObra.Image"), System.Drawing.Image)
        Me.TsAddObra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAddObra.Name = "TsAddObra"
        Me.TsAddObra.Size = New System.Drawing.Size(24, 21)
        Me.TsAddObra.Text = "Agregar Delegación"
        ' 
        ' LblDelegaciones
        ' 
        Me.LblDelegaciones.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblDelegaciones.ForeColor = System.Drawing.Color.Navy
        Me.LblDelegaciones.Margin = New System.Windows.Forms.Padding(6, 1, 0, 2)
        Me.LblDelegaciones.Name = "LblDelegaciones"
        Me.LblDelegaciones.Size = New System.Drawing.Size(81, 21)
        Me.LblDelegaciones.Text = "Delegaciones"
        ' 
        ' LstObras
        ' 
        Me.LstObras.AllowRemove = False
        Me.LstObras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCodigoObra, Me.ClNombreObra, Me.ClEncargadoObra, Me.ClTelefonoObra})
        Me.LstObras.ContextMenuStrip = Me.CtxDelegaciones
        Me.LstObras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstObras.FullRowSelect = True
        Me.LstObras.HideSelection = False
        Me.LstObras.Location = New System.Drawing.Point(303, 27)
        Me.LstObras.MultiSelect = False
        Me.LstObras.Name = "LstObras"
        Me.Row06.SetRowSpan(Me.LstObras, 3)
        Me.LstObras.Size = New System.Drawing.Size(659, 114)
        Me.LstObras.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.LstObras, "Lista de delegaciones de Cliente." & vbCrLf & "Las delegaciones son direcciones de envío que pueden tener condiciones" &
        " de facturación y venta personalizadas.")
        Me.LstObras.UseCompatibleStateImageBehavior = False
        Me.LstObras.View = System.Windows.Forms.View.Details
        ' 
        ' ClCodigoObra
        ' 
        Me.LstObras.SetHeaderToolTip(Me.ClCodigoObra, "Código de la delegación." & vbCrLf & "Es un número que, junto con el código de cliente, identifica a la delegación.")
        Me.LstObras.SetSortDataType(Me.ClCodigoObra, "String")
        Me.ClCodigoObra.Text = "Código"
        Me.ClCodigoObra.Width = 100
        ' 
        ' ClNombreObra
        ' 
        Me.LstObras.SetHeaderToolTip(Me.ClNombreObra, "Nombre descriptivo de la delegación")
        Me.LstObras.SetSortDataType(Me.ClNombreObra, "String")
        Me.ClNombreObra.Text = "Descripción"
        Me.ClNombreObra.Width = 226
        ' 
        ' ClEncargadoObra
        ' 
        Me.LstObras.SetHeaderToolTip(Me.ClEncargadoObra, "Nombre de la persona encargada de la delegación")
        Me.LstObras.SetSortDataType(Me.ClEncargadoObra, "String")
        Me.ClEncargadoObra.Text = "Encargado"
        Me.ClEncargadoObra.Width = 117
        ' 
        ' ClTelefonoObra
        ' 
        Me.LstObras.SetHeaderToolTip(Me.ClTelefonoObra, "Teléfono de contacto principal de la delegación")
        Me.LstObras.SetSortDataType(Me.ClTelefonoObra, "String")
        Me.ClTelefonoObra.Text = "Teléfono"
        Me.ClTelefonoObra.Width = 148
        ' 
        ' CtxDelegaciones
        ' 
        Me.CtxDelegaciones.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CtxDelegaciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CtxNewObra, Me.CtxEditObra, Me.CtxRemoveObra})
        Me.CtxDelegaciones.Name = "CtxDelegaciones"
        Me.CtxDelegaciones.Size = New System.Drawing.Size(175, 82)
        ' 
        ' CtxNewObra
        ' 
        Me.CtxNewObra.Image = CType(resources.GetObject("CtxNewObra.Image"), System.Drawing.Image)
        Me.CtxNewObra.Name = "CtxNewObra"
        Me.CtxNewObra.Size = New System.Drawing.Size(174, 26)
        Me.CtxNewObra.Text = "Nueva Delegación"
        ' 
        ' CtxEditObra
        ' 
        Me.CtxEditObra.Enabled = False
        Me.CtxEditObra.Image = CType(resources.GetObject("CtxEditObra.Image"), System.Drawing.Image)
        Me.CtxEditObra.Name = "CtxEditObra"
        Me.CtxEditObra.Size = New System.Drawing.Size(174, 26)
        Me.CtxEditObra.Text = "Editar Delegación"
        ' 
        ' CtxRemoveObra
        ' 
        Me.CtxRemoveObra.Enabled = False
        Me.CtxRemoveObra.Image = CType(resources.GetObject("CtxRemoveObra.Image"), System.Drawing.Image)
        Me.CtxRemoveObra.Name = "CtxRemoveObra"
        Me.CtxRemoveObra.Size = New System.Drawing.Size(174, 26)
        Me.CtxRemoveObra.Text = "Borrar Delegación"
        ' 
        ' LblBloqueo
        ' 
        Me.LblBloqueo.AutoSize = True
        Me.LblBloqueo.BackColor = System.Drawing.SystemColors.Control
        Me.LblBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBloqueo.Location = New System.Drawing.Point(3, 0)
        Me.LblBloqueo.Name = "LblBloqueo"
        Me.LblBloqueo.Size = New System.Drawing.Size(294, 24)
        Me.LblBloqueo.TabIndex = 0
        Me.LblBloqueo.Text = "Bloqueo de cliente"
        Me.LblBloqueo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

    End Sub

End Class
End Namespace
