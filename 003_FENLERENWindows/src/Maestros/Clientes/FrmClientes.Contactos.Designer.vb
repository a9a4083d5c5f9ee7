Namespace Maestros.Clientes
Partial Class FrmClientes
    Inherits FENLEREN.Windows.Components.BaseWindow

    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmClientes))
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        '
        'CmbBloqueo
        '
        Me.CmbBloqueo.BackColor = System.Drawing.Color.Empty
        Me.CmbBloqueo.ContentType = Pribeza.WinForms.DbContentType.List
        Me.CmbBloqueo.DataBaseField = "TipoBloqueo"
        Me.CmbBloqueo.DataBaseValue = -1
        Me.CmbBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbBloqueo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbBloqueo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBloqueo.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbBloqueo.Items.AddRange(New Object() {"Sin asignar", "Advertencia", "Bloqueado"})
        Me.CmbBloqueo.Location = New System.Drawing.Point(3, 27)
        Me.CmbBloqueo.Name = "CmbBloqueo"
        Me.CmbBloqueo.RelatedForm = Nothing
        Me.CmbBloqueo.Size = New System.Drawing.Size(294, 21)
        Me.CmbBloqueo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbBloqueo, "Indica el tipo de bloqueo que afecta al cliente")
        '
        'LblTextoBloqueo
        '
        Me.LblTextoBloqueo.AutoSize = True
        Me.LblTextoBloqueo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTextoBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTextoBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTextoBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTextoBloqueo.Location = New System.Drawing.Point(3, 51)
        Me.LblTextoBloqueo.Name = "LblTextoBloqueo"
        Me.LblTextoBloqueo.Size = New System.Drawing.Size(294, 20)
        Me.LblTextoBloqueo.TabIndex = 2
        Me.LblTextoBloqueo.Text = "Texto de bloqueo"
        Me.LblTextoBloqueo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTextoBloqueo
        '
        Me.TxtTextoBloqueo.BackColor = System.Drawing.Color.Empty
        Me.TxtTextoBloqueo.DataBaseField = "TextoBloqueo"
        Me.TxtTextoBloqueo.DataBaseValue = ""
        Me.TxtTextoBloqueo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTextoBloqueo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTextoBloqueo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTextoBloqueo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTextoBloqueo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTextoBloqueo.Location = New System.Drawing.Point(3, 74)
        Me.TxtTextoBloqueo.MaxLength = 2000
        Me.TxtTextoBloqueo.Multiline = True
        Me.TxtTextoBloqueo.Name = "TxtTextoBloqueo"
        Me.TxtTextoBloqueo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTextoBloqueo.RelatedForm = Nothing
        Me.TxtTextoBloqueo.RelatedTable = Nothing
        Me.TxtTextoBloqueo.Size = New System.Drawing.Size(294, 67)
        Me.TxtTextoBloqueo.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtTextoBloqueo, "En caso de bloquear un cliente, se mostrará este texto en las ventanas de movimien" &
                "tos para indicar al usuario el motivo.")
        '
        'Row07
        '
        Me.Row07.ColumnCount = 2
        Me.Row07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row07.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.Row07.Controls.Add(Me.DGVContactos, 0, 1)
        Me.Row07.Controls.Add(Me.GbCheckOptions, 1, 0)
        Me.Row07.Controls.Add(Me.LblContactos, 0, 0)
        Me.Row07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row07.Location = New System.Drawing.Point(0, 270)
        Me.Row07.Margin = New System.Windows.Forms.Padding(0)
        Me.Row07.Name = "Row07"
        Me.Row07.RowCount = 2
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row07.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row07.Size = New System.Drawing.Size(965, 143)
        Me.Row07.TabIndex = 6
        '
        'DGVContactos
        '
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Double
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DGVContactos.Columns.Add(Me.CLContactosNombre)
        Me.DGVContactos.Columns.Add(Me.CLContactoCargo)
        Me.DGVContactos.Columns.Add(Me.ClContactoTelefono)
        Me.DGVContactos.Columns.Add(Me.ClContactoMovil)
        Me.DGVContactos.Columns.Add(Me.ClContactoMail)
        Me.DGVContactos.Columns.Add(Me.ClContactosNotas)
        Me.DGVContactos.DataTable = Me.TContactos
        Me.DGVContactos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Double
        Me.DGVContactos.DefaultCellStyle.Font = Nothing
        Me.DGVContactos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVContactos.EditorValue = Nothing
        Me.DGVContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.Location = New System.Drawing.Point(3, 23)
        Me.DGVContactos.MarkFormAsModified = True
        Me.DGVContactos.Name = "DGVContactos"
        Me.DGVContactos.ReadOnly = False
        Me.DGVContactos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
        Me.DGVContactos.RowsEditingCellStyle.Font = Nothing
        Me.DGVContactos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Size = New System.Drawing.Size(659, 117)
        Me.DGVContactos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVContactos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVContactos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.DGVContactos, "Contactos de Cliente")
        '
        'CLContactosNombre
        '
        Me.CLContactosNombre.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.CLContactosNombre.ButtonImage = Nothing
        Me.CLContactosNombre.ColumnTitle = "Nombre"
        Me.CLContactosNombre.DataBaseField = "Nombre"
        Me.CLContactosNombre.DataTable = Nothing
        Me.CLContactosNombre.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.DefaultCellStyle.Font = Nothing
        Me.CLContactosNombre.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.FillWeight = CType(30, Byte)
        Me.CLContactosNombre.IsRequired = True
        Me.CLContactosNombre.MaxLenght = 200
        Me.CLContactosNombre.Name = "CLContactosNombre"
        Me.CLContactosNombre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CLContactosNombre.RelatedForm = Nothing
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.CLContactosNombre.SummaryCell = DGVTextBoxCell1
        Me.CLContactosNombre.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.SummaryCellStyle.Font = Nothing
        Me.CLContactosNombre.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactosNombre.ToolTipText = "Nombre del Contacto"
        Me.CLContactosNombre.Width = 158
        '
        'CLContactoCargo
        '
        Me.CLContactoCargo.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.CLContactoCargo.ButtonImage = Nothing
        Me.CLContactoCargo.ColumnTitle = "Cargo"
        Me.CLContactoCargo.DataBaseField = "Cargo"
        Me.CLContactoCargo.DataTable = Nothing
        Me.CLContactoCargo.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.DefaultCellStyle.Font = Nothing
        Me.CLContactoCargo.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.FillWeight = CType(15, Byte)
        Me.CLContactoCargo.MaxLenght = 50
        Me.CLContactoCargo.Name = "CLContactoCargo"
        Me.CLContactoCargo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CLContactoCargo.RelatedForm = Nothing
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.CLContactoCargo.SummaryCell = DGVTextBoxCell2
        Me.CLContactoCargo.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.SummaryCellStyle.Font = Nothing
        Me.CLContactoCargo.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLContactoCargo.ToolTipText = "Cargo del Contacto"
        Me.CLContactoCargo.Width = 79
        '
        'ClContactoTelefono
        '
        Me.ClContactoTelefono.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactoTelefono.ButtonImage = Nothing
        Me.ClContactoTelefono.ColumnTitle = "Teléfono Fijo"
        Me.ClContactoTelefono.DataBaseField = "Tlf"
        Me.ClContactoTelefono.DataTable = Nothing
        Me.ClContactoTelefono.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.DefaultCellStyle.Font = Nothing
        Me.ClContactoTelefono.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.FillWeight = CType(15, Byte)
        Me.ClContactoTelefono.MaxLenght = 30
        Me.ClContactoTelefono.Name = "ClContactoTelefono"
        Me.ClContactoTelefono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactoTelefono.RelatedForm = Nothing
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClContactoTelefono.SummaryCell = DGVTextBoxCell3
        Me.ClContactoTelefono.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.SummaryCellStyle.Font = Nothing
        Me.ClContactoTelefono.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoTelefono.ToolTipText = "Teléfono Fijo del Contacto"
        Me.ClContactoTelefono.Width = 79
        '
        'ClContactoMovil
        '
        Me.ClContactoMovil.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactoMovil.ButtonImage = Nothing
        Me.ClContactoMovil.ColumnTitle = "Móvil"
        Me.ClContactoMovil.DataBaseField = "Movil"
        Me.ClContactoMovil.DataTable = Nothing
        Me.ClContactoMovil.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.DefaultCellStyle.Font = Nothing
        Me.ClContactoMovil.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.FillWeight = CType(15, Byte)
        Me.ClContactoMovil.MaxLenght = 30
        Me.ClContactoMovil.Name = "ClContactoMovil"
        Me.ClContactoMovil.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactoMovil.RelatedForm = Nothing
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClContactoMovil.SummaryCell = DGVTextBoxCell4
        Me.ClContactoMovil.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.SummaryCellStyle.Font = Nothing
        Me.ClContactoMovil.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMovil.ToolTipText = "Teléfono Móvil del Contacto"
        Me.ClContactoMovil.Width = 79
        '
        'ClContactoMail
        '
        Me.ClContactoMail.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactoMail.ButtonImage = Nothing
        Me.ClContactoMail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.ClContactoMail.ColumnTitle = "E-Mail"
        Me.ClContactoMail.DataBaseField = "Email"
        Me.ClContactoMail.DataTable = Nothing
        Me.ClContactoMail.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.DefaultCellStyle.Font = Nothing
        Me.ClContactoMail.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMail.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.FillWeight = CType(25, Byte)
        Me.ClContactoMail.MaxLenght = 200
        Me.ClContactoMail.Name = "ClContactoMail"
        Me.ClContactoMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactoMail.RelatedForm = Nothing
        Me.ClContactoMail.ShowButton = True
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClContactoMail.SummaryCell = DGVTextBoxCell5
        Me.ClContactoMail.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.SummaryCellStyle.Font = Nothing
        Me.ClContactoMail.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactoMail.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactoMail.ToolTipText = "E-Mail del Contacto"
        Me.ClContactoMail.Width = 131
        '
        'ClContactosNotas
        '
        Me.ClContactosNotas.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
        Me.ClContactosNotas.ButtonImage = Nothing
        Me.ClContactosNotas.ColumnTitle = "Notas"
        Me.ClContactosNotas.DataBaseField = "Notas"
        Me.ClContactosNotas.DataTable = Nothing
        Me.ClContactosNotas.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.DefaultCellStyle.Font = Nothing
        Me.ClContactosNotas.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.FillWeight = CType(25, Byte)
        Me.ClContactosNotas.MaxLenght = 200
        Me.ClContactosNotas.Name = "ClContactosNotas"
        Me.ClContactosNotas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClContactosNotas.RelatedForm = Nothing
        DGVTextBoxCell6.DataTable = Nothing
        DGVTextBoxCell6.DataValue = ""
        DGVTextBoxCell6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell6.ShowButton = False
        Me.ClContactosNotas.SummaryCell = DGVTextBoxCell6
        Me.ClContactosNotas.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.SummaryCellStyle.Font = Nothing
        Me.ClContactosNotas.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClContactosNotas.ToolTipText = "Notas internas acerca del contacto"
        Me.ClContactosNotas.Width = 131
        '
        'TContactos
        '
        Me.TContactos.MaxIdLenght = CType(6, Byte)
        Me.TContactos.QuickMaxRegisters = CType(30, Short)
        Me.TContactos.TableName = "Contactos"
        '
        'GbCheckOptions
        '
        Me.GbCheckOptions.Controls.Add(Me.TxtPasswordWeb)
        Me.GbCheckOptions.Controls.Add(Me.ChkAccesoWeb)
        Me.GbCheckOptions.Controls.Add(Me.ChkFacturaElectronica)
        Me.GbCheckOptions.Controls.Add(Me.ChkFacturaEmail)
        Me.GbCheckOptions.Controls.Add(Me.ChkFirmaSEPA)
        Me.GbCheckOptions.Controls.Add(Me.ChkFirmaLOPD)
        Me.GbCheckOptions.Controls.Add(Me.ChkFirmaB2B)
        Me.GbCheckOptions.Controls.Add(Me.ChkNoSumaPuntos)
        Me.GbCheckOptions.Controls.Add(Me.ChkNoPubli)
        Me.GbCheckOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbCheckOptions.Location = New System.Drawing.Point(668, 3)
        Me.GbCheckOptions.Name = "GbCheckOptions"
        Me.Row07.SetRowSpan(Me.GbCheckOptions, 2)
        Me.GbCheckOptions.Size = New System.Drawing.Size(294, 137)
        Me.GbCheckOptions.TabIndex = 2
        Me.GbCheckOptions.TabStop = False
        Me.GbCheckOptions.Text = "Opciones"
        '
        'TxtPasswordWeb
        '
        Me.TxtPasswordWeb.BackColor = System.Drawing.SystemColors.Control
        Me.TxtPasswordWeb.DataBaseField = Nothing
        Me.TxtPasswordWeb.DataBaseValue = ""
        Me.TxtPasswordWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtPasswordWeb.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtPasswordWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPasswordWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPasswordWeb.Location = New System.Drawing.Point(157, 111)
        Me.TxtPasswordWeb.MaxLength = 16
        Me.TxtPasswordWeb.Name = "TxtPasswordWeb"
        Me.TxtPasswordWeb.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPasswordWeb.ReadOnly = True
        Me.TxtPasswordWeb.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtPasswordWeb.RelatedForm = Nothing
        Me.TxtPasswordWeb.RelatedTable = Nothing
        Me.TxtPasswordWeb.Size = New System.Drawing.Size(128, 20)
        Me.TxtPasswordWeb.TabIndex = 8
        Me.TxtPasswordWeb.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtPasswordWeb, resources.GetString("TxtPasswordWeb.ToolTip"))
        '
        'ChkAccesoWeb
        '
        Me.ChkAccesoWeb.AutoSize = True
        Me.ChkAccesoWeb.DataBaseField = "AccesoWeb"
        Me.ChkAccesoWeb.DataBaseValue = False
        Me.ChkAccesoWeb.Location = New System.Drawing.Point(6, 111)
        Me.ChkAccesoWeb.Name = "ChkAccesoWeb"
        Me.ChkAccesoWeb.Size = New System.Drawing.Size(145, 17)
        Me.ChkAccesoWeb.TabIndex = 7
        Me.ChkAccesoWeb.TabStop = False
        Me.ChkAccesoWeb.Text = "Accede a la web (Clave:)"
        Me.MainToolTip.SetToolTip(Me.ChkAccesoWeb, "Si marca esta casilla indica que el usuario puede acceder a la página web de vent" &
                "a online de la empresa")
        Me.ChkAccesoWeb.UseVisualStyleBackColor = True
        '
        'ChkFacturaElectronica
        '
        Me.ChkFacturaElectronica.AutoSize = True
        Me.ChkFacturaElectronica.DataBaseField = "FacturaElectronica"
        Me.ChkFacturaElectronica.DataBaseValue = False
        Me.ChkFacturaElectronica.Location = New System.Drawing.Point(6, 88)
        Me.ChkFacturaElectronica.Name = "ChkFacturaElectronica"
        Me.ChkFacturaElectronica.Size = New System.Drawing.Size(253, 17)
        Me.ChkFacturaElectronica.TabIndex = 6
        Me.ChkFacturaElectronica.TabStop = False
        Me.ChkFacturaElectronica.Text = "Requiere factura electrónia por Plataforma WEB"
        Me.MainToolTip.SetToolTip(Me.ChkFacturaElectronica, "El cliente requiere que se le envíe la factura electrónica mediante una plataform" &
                "a de comunicación Web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por ejemplo, en el caso de los ayuntamientos, la pla" &
                "taforma FACE (https://face.gob.es/es)")
        Me.ChkFacturaElectronica.UseVisualStyleBackColor = True
        '
        'ChkFacturaEmail
        '
        Me.ChkFacturaEmail.AutoSize = True
        Me.ChkFacturaEmail.DataBaseField = "FacturaEmail"
        Me.ChkFacturaEmail.DataBaseValue = False
        Me.ChkFacturaEmail.Location = New System.Drawing.Point(6, 65)
        Me.ChkFacturaEmail.Name = "ChkFacturaEmail"
        Me.ChkFacturaEmail.Size = New System.Drawing.Size(140, 17)
        Me.ChkFacturaEmail.TabIndex = 4
        Me.ChkFacturaEmail.TabStop = False
        Me.ChkFacturaEmail.Text = "Enviar factura por e-mail"
        Me.MainToolTip.SetToolTip(Me.ChkFacturaEmail, "Indica que el cliente prefiere recibir las facturas por correo electrónico.")
        Me.ChkFacturaEmail.UseVisualStyleBackColor = True
        '
        'ChkFirmaSEPA
        '
        Me.ChkFirmaSEPA.AutoSize = True
        Me.ChkFirmaSEPA.DataBaseField = "FirmaSepa"
        Me.ChkFirmaSEPA.DataBaseValue = False
        Me.ChkFirmaSEPA.Location = New System.Drawing.Point(166, 19)
        Me.ChkFirmaSEPA.Name = "ChkFirmaSEPA"
        Me.ChkFirmaSEPA.Size = New System.Drawing.Size(119, 17)
        Me.ChkFirmaSEPA.TabIndex = 1
        Me.ChkFirmaSEPA.TabStop = False
        Me.ChkFirmaSEPA.Text = "Ha firmado el SEPA"
        Me.MainToolTip.SetToolTip(Me.ChkFirmaSEPA, "Indica que el cliente ha firmado el acuerdo para recibir adeudos SEPA." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta opción no" &
                " limita la funcionalidad de emisión de remesas. Es solamente informativo.")
        Me.ChkFirmaSEPA.UseVisualStyleBackColor = True
        '
        'ChkFirmaLOPD
        '
        Me.ChkFirmaLOPD.AutoSize = True
        Me.ChkFirmaLOPD.DataBaseField = "FirmaLOPD"
        Me.ChkFirmaLOPD.DataBaseValue = False
        Me.ChkFirmaLOPD.Location = New System.Drawing.Point(166, 65)
        Me.ChkFirmaLOPD.Name = "ChkFirmaLOPD"
        Me.ChkFirmaLOPD.Size = New System.Drawing.Size(120, 17)
        Me.ChkFirmaLOPD.TabIndex = 5
        Me.ChkFirmaLOPD.TabStop = False
        Me.ChkFirmaLOPD.Text = "Ha firmado la LOPD"
        Me.MainToolTip.SetToolTip(Me.ChkFirmaLOPD, "Indica que el cliente ha firmado el acuerdo de confidencialidad de la LOPD")
        Me.ChkFirmaLOPD.UseVisualStyleBackColor = True
        '
        'ChkFirmaB2B
        '
        Me.ChkFirmaB2B.AutoSize = True
        Me.ChkFirmaB2B.DataBaseField = "FirmaB2B"
        Me.ChkFirmaB2B.DataBaseValue = False
        Me.ChkFirmaB2B.Location = New System.Drawing.Point(166, 42)
        Me.ChkFirmaB2B.Name = "ChkFirmaB2B"
        Me.ChkFirmaB2B.Size = New System.Drawing.Size(111, 17)
        Me.ChkFirmaB2B.TabIndex = 3
        Me.ChkFirmaB2B.TabStop = False
        Me.ChkFirmaB2B.Text = "Ha firmado el B2B"
        Me.MainToolTip.SetToolTip(Me.ChkFirmaB2B, "Indica que el cliente acepta el giro de recibos B2B." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Deberá activar esta casilla para " &
                "girar este tipo de recibos al cliente desde la gestión de remesas.")
        Me.ChkFirmaB2B.UseVisualStyleBackColor = True
        '
        'ChkNoSumaPuntos
        '
        Me.ChkNoSumaPuntos.AutoSize = True
        Me.ChkNoSumaPuntos.DataBaseField = "NoSumaPuntos"
        Me.ChkNoSumaPuntos.DataBaseValue = False
        Me.ChkNoSumaPuntos.Location = New System.Drawing.Point(6, 42)
        Me.ChkNoSumaPuntos.Name = "ChkNoSumaPuntos"
        Me.ChkNoSumaPuntos.Size = New System.Drawing.Size(143, 17)
        Me.ChkNoSumaPuntos.TabIndex = 2
        Me.ChkNoSumaPuntos.TabStop = False
        Me.ChkNoSumaPuntos.Text = "No accede a fidelización"
        Me.MainToolTip.SetToolTip(Me.ChkNoSumaPuntos, "Activar esta casilla impédira que el cliente acumule puntos de fidelización en los" &
                " documentos de venta.")
        Me.ChkNoSumaPuntos.UseVisualStyleBackColor = True
        '
        'ChkNoPubli
        '
        Me.ChkNoPubli.AutoSize = True
        Me.ChkNoPubli.DataBaseField = "NoPublicidad"
        Me.ChkNoPubli.DataBaseValue = False
        Me.ChkNoPubli.Location = New System.Drawing.Point(6, 19)
        Me.ChkNoPubli.Name = "ChkNoPubli"
        Me.ChkNoPubli.Size = New System.Drawing.Size(154, 17)
        Me.ChkNoPubli.TabIndex = 0
        Me.ChkNoPubli.TabStop = False
        Me.ChkNoPubli.Text = "No quiere recibir publicidad"
        Me.MainToolTip.SetToolTip(Me.ChkNoPubli, "Indique si el Cliente no quiere recibir Publicidad")
        Me.ChkNoPubli.UseVisualStyleBackColor = True
        '
        'LblContactos
        '
        Me.LblContactos.AutoSize = True
        Me.LblContactos.BackColor = System.Drawing.Color.LightGreen
        Me.LblContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblContactos.ForeColor = System.Drawing.Color.Navy
        Me.LblContactos.Location = New System.Drawing.Point(3, 0)
        Me.LblContactos.Name = "LblContactos"
        Me.LblContactos.Size = New System.Drawing.Size(659, 20)
        Me.LblContactos.TabIndex = 3
        Me.LblContactos.Text = "Contactos de cliente"
        Me.LblContactos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row08
        '
        Me.Row08.ColumnCount = 8
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row08.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.Row08.Controls.Add(Me.TxtNombreSector, 2, 1)
        Me.Row08.Controls.Add(Me.LblNombreSector, 2, 0)
        Me.Row08.Controls.Add(Me.LblSector, 0, 0)
        Me.Row08.Controls.Add(Me.TxtSector, 0, 1)
        Me.Row08.Controls.Add(Me.TxtSubSector, 3, 1)
        Me.Row08.Controls.Add(Me.LblSubSector, 3, 0)
        Me.Row08.Controls.Add(Me.CmdSearchSubSector, 4, 1)
        Me.Row08.Controls.Add(Me.LblNombreSubSector, 5, 0)
        Me.Row08.Controls.Add(Me.TxtNombreSubSector, 5, 1)
        Me.Row08.Controls.Add(Me.CmdSearchSector, 1, 1)
        Me.Row08.Controls.Add(Me.LblFechaUltVenta, 6, 0)
        Me.Row08.Controls.Add(Me.CmbFechaUltVenta, 6, 1)
        Me.Row08.Controls.Add(Me.CmbFechaAlta, 7, 1)
        Me.Row08.Controls.Add(Me.LblFechaAlta, 7, 0)
        Me.Row08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row08.Location = New System.Drawing.Point(0, 225)
        Me.Row08.Margin = New System.Windows.Forms.Padding(0)
        Me.Row08.Name = "Row08"
        Me.Row08.RowCount = 2
        Me.Row08.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row08.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row08.Size = New System.Drawing.Size(965, 45)
        Me.Row08.TabIndex = 5
        '
        'LblNombreSector
        '
        Me.LblNombreSector.AutoSize = True
        Me.LblNombreSector.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreSector.Location = New System.Drawing.Point(97, 3)
        Me.LblNombreSector.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreSector.Name = "LblNombreSector"
        Me.LblNombreSector.Size = New System.Drawing.Size(272, 15)
        Me.LblNombreSector.TabIndex = 3
        Me.LblNombreSector.Text = "Descripción"
        Me.LblNombreSector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSector
        '
        Me.LblSector.AutoSize = True
        Me.LblSector.BackColor = System.Drawing.SystemColors.Control
        Me.LblSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSector.Location = New System.Drawing.Point(3, 3)
        Me.LblSector.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblSector.Name = "LblSector"
        Me.LblSector.Size = New System.Drawing.Size(64, 15)
        Me.LblSector.TabIndex = 0
        Me.LblSector.Text = "Sector"
        Me.LblSector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSubSector
        '
        Me.TxtSubSector.AutoFill = True
        Me.TxtSubSector.BackColor = System.Drawing.Color.Empty
        Me.TxtSubSector.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSubSector.DataBaseField = "SubSector"
        Me.TxtSubSector.DataBaseValue = ""
        Me.TxtSubSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSubSector.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSubSector.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSubSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErrorProvider.SetIconPadding(Me.TxtSubSector, -20)
        Me.TxtSubSector.Location = New System.Drawing.Point(375, 21)
        Me.TxtSubSector.MaxLength = 6
        Me.TxtSubSector.Name = "TxtSubSector"
        Me.TxtSubSector.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreSubSector
        Me.TxtSubSector.RelatedFields.Add(FieldRelation3)
        Me.TxtSubSector.RelatedForm = GetType(FrmSubSectores)
        Me.TxtSubSector.RelatedTable = Me.TSubSectores
        Me.TxtSubSector.Size = New System.Drawing.Size(64, 20)
        Me.TxtSubSector.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtSubSector, "Sub-Sector de actividad del cliente")
        '
        'TSubSectores
        '
        Me.TSubSectores.MaxIdLenght = CType(6, Byte)
        Me.TSubSectores.QuickMaxRegisters = CType(30, Short)
        Me.TSubSectores.TableName = "SubSectores"
        '
        'LblSubSector
        '
        Me.LblSubSector.AutoSize = True
        Me.LblSubSector.BackColor = System.Drawing.SystemColors.Control
        Me.LblSubSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSubSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSubSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSubSector.Location = New System.Drawing.Point(375, 3)
        Me.LblSubSector.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblSubSector.Name = "LblSubSector"
        Me.LblSubSector.Size = New System.Drawing.Size(64, 15)
        Me.LblSubSector.TabIndex = 5
        Me.LblSubSector.Text = "Sub-Sector"
        Me.LblSubSector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchSubSector
        '
        Me.CmdSearchSubSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchSubSector.Image = CType(resources.GetObject("CmdSearchSubSector.Image"), System.Drawing.Image)
        Me.CmdSearchSubSector.Location = New System.Drawing.Point(443, 21)
        Me.CmdSearchSubSector.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchSubSector.Name = "CmdSearchSubSector"
        Me.CmdSearchSubSector.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchSubSector.TabIndex = 7
        Me.CmdSearchSubSector.TextBox = Me.TxtSubSector
        Me.MainToolTip.SetToolTip(Me.CmdSearchSubSector, "Seleccione el Código de Sector del Cliente")
        '
        'LblNombreSubSector
        '
        Me.LblNombreSubSector.AutoSize = True
        Me.LblNombreSubSector.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreSubSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreSubSector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreSubSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreSubSector.Location = New System.Drawing.Point(469, 3)
        Me.LblNombreSubSector.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreSubSector.Name = "LblNombreSubSector"
        Me.LblNombreSubSector.Size = New System.Drawing.Size(272, 15)
        Me.LblNombreSubSector.TabIndex = 8
        Me.LblNombreSubSector.Text = "Descripción"
        Me.LblNombreSubSector.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchSector
        '
        Me.CmdSearchSector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchSector.Image = CType(resources.GetObject("CmdSearchSector.Image"), System.Drawing.Image)
        Me.CmdSearchSector.Location = New System.Drawing.Point(71, 21)
        Me.CmdSearchSector.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchSector.Name = "CmdSearchSector"
        Me.CmdSearchSector.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchSector.TabIndex = 2
        Me.CmdSearchSector.TextBox = Me.TxtSector
        '
        'LblFechaUltVenta
        '
        Me.LblFechaUltVenta.AutoSize = True
        Me.LblFechaUltVenta.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaUltVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaUltVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaUltVenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaUltVenta.Location = New System.Drawing.Point(747, 0)
        Me.LblFechaUltVenta.Name = "LblFechaUltVenta"
        Me.LblFechaUltVenta.Size = New System.Drawing.Size(104, 18)
        Me.LblFechaUltVenta.TabIndex = 10
        Me.LblFechaUltVenta.Text = "Fecha Ult Venta"
        Me.LblFechaUltVenta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbFechaUltVenta
        '
        Me.CmbFechaUltVenta.BackColor = System.Drawing.SystemColors.Window
        Me.CmbFechaUltVenta.DataBaseField = "FechaUltVent"
        Me.CmbFechaUltVenta.DateValue = Nothing
        Me.CmbFechaUltVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbFechaUltVenta.DropDownHeight = 1
        Me.CmbFechaUltVenta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbFechaUltVenta.IntegralHeight = False
        Me.CmbFechaUltVenta.Location = New System.Drawing.Point(747, 21)
        Me.CmbFechaUltVenta.Name = "CmbFechaUltVenta"
        Me.CmbFechaUltVenta.ReadOnly = True
        Me.CmbFechaUltVenta.Size = New System.Drawing.Size(104, 21)
        Me.CmbFechaUltVenta.TabIndex = 11
        Me.CmbFechaUltVenta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbFechaUltVenta, "Indica la fecha en la que se le realizó una venta por última vez al cliente." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta fecha se actualiz" &
                "a con los albaranes de venta o los tickets.")
        '
        'CmbFechaAlta
        '
        Me.CmbFechaAlta.BackColor = System.Drawing.SystemColors.Window
        Me.CmbFechaAlta.DataBaseField = "FechaCrea"
        Me.CmbFechaAlta.DateValue = Nothing
        Me.CmbFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbFechaAlta.DropDownHeight = 1
        Me.CmbFechaAlta.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbFechaAlta.IntegralHeight = False
        Me.CmbFechaAlta.Location = New System.Drawing.Point(857, 21)
        Me.CmbFechaAlta.Name = "CmbFechaAlta"
        Me.CmbFechaAlta.ReadOnly = True
        Me.CmbFechaAlta.Size = New System.Drawing.Size(105, 21)
        Me.CmbFechaAlta.TabIndex = 13
        Me.CmbFechaAlta.TabStop = False
        Me.MainToolTip.SetToolTip(Me.CmbFechaAlta, "Fecha en la que fue dada de alta la ficha de cliente")
        '
        'LblFechaAlta
        '
        Me.LblFechaAlta.AutoSize = True
        Me.LblFechaAlta.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaAlta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaAlta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaAlta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaAlta.Location = New System.Drawing.Point(857, 0)
        Me.LblFechaAlta.Name = "LblFechaAlta"
        Me.LblFechaAlta.Size = New System.Drawing.Size(105, 18)
        Me.LblFechaAlta.TabIndex = 12
        Me.LblFechaAlta.Text = "Fecha Alta"
        Me.LblFechaAlta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row12
        '
        Me.Row12.ColumnCount = 7
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.Row12.Controls.Add(Me.LblGrupoFact, 0, 0)
        Me.Row12.Controls.Add(Me.TxtGrupoFact, 0, 1)
        Me.Row12.Controls.Add(Me.CmdSearchGrupoFact, 1, 1)
        Me.Row12.Controls.Add(Me.LblNombreGrupoFact, 2, 0)
        Me.Row12.Controls.Add(Me.TxtNombreGrupoFact, 2, 1)
        Me.Row12.Controls.Add(Me.LblEmailFact, 3, 0)
        Me.Row12.Controls.Add(Me.LblPeriodoFact, 4, 0)
        Me.Row12.Controls.Add(Me.CmbPeriodoFact, 4, 1)
        Me.Row12.Controls.Add(Me.LblSerieFact, 5, 0)
        Me.Row12.Controls.Add(Me.TxtSerieFact, 5, 1)
        Me.Row12.Controls.Add(Me.lblNuCopFact, 6, 0)
        Me.Row12.Controls.Add(Me.TxtNuCopiaFact, 6, 1)
        Me.Row12.Controls.Add(Me.TxtEmailFact, 3, 1)
        Me.Row12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row12.Location = New System.Drawing.Point(0, 45)
        Me.Row12.Margin = New System.Windows.Forms.Padding(0)
        Me.Row12.Name = "Row12"
        Me.Row12.RowCount = 2
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row12.Size = New System.Drawing.Size(965, 45)
        Me.Row12.TabIndex = 1
        '
        'LblGrupoFact
        '
        Me.LblGrupoFact.AutoSize = True
        Me.LblGrupoFact.BackColor = System.Drawing.SystemColors.Control
        Me.LblGrupoFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblGrupoFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrupoFact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGrupoFact.Location = New System.Drawing.Point(3, 3)
        Me.LblGrupoFact.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblGrupoFact.Name = "LblGrupoFact"
        Me.LblGrupoFact.Size = New System.Drawing.Size(84, 14)
        Me.LblGrupoFact.TabIndex = 0
        Me.LblGrupoFact.Text = "Grupo Factura"
        Me.LblGrupoFact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtGrupoFact
        '
        Me.TxtGrupoFact.AutoFill = True
        Me.TxtGrupoFact.BackColor = System.Drawing.Color.Empty
        Me.TxtGrupoFact.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtGrupoFact.DataBaseField = "Grupo"
        Me.TxtGrupoFact.DataBaseValue = ""
        Me.TxtGrupoFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGrupoFact.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtGrupoFact.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtGrupoFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGrupoFact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ErrorProvider.SetIconPadding(Me.TxtGrupoFact, -20)
        Me.TxtGrupoFact.Location = New System.Drawing.Point(3, 20)
        Me.TxtGrupoFact.MaxLength = 3
        Me.TxtGrupoFact.Name = "TxtGrupoFact"
        Me.TxtGrupoFact.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreGrupoFact
        Me.TxtGrupoFact.RelatedFields.Add(FieldRelation4)
        Me.TxtGrupoFact.RelatedForm = GetType(FrmGruposFact)
        Me.TxtGrupoFact.RelatedTable = Me.TGruposFact
        Me.TxtGrupoFact.Size = New System.Drawing.Size(84, 20)
        Me.TxtGrupoFact.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtGrupoFact, "Código del Gruop de Facturación")
        '
        'TGruposFact
        '
        Me.TGruposFact.MaxIdLenght = CType(3, Byte)
        Me.TGruposFact.QuickMaxRegisters = CType(30, Short)
        Me.TGruposFact.TableName = "GruposFact"
        '
        'CmdSearchGrupoFact
        '
        Me.CmdSearchGrupoFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchGrupoFact.Image = CType(resources.GetObject("CmdSearchGrupoFact.Image"), System.Drawing.Image)
        Me.CmdSearchGrupoFact.Location = New System.Drawing.Point(91, 20)
        Me.CmdSearchGrupoFact.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchGrupoFact.Name = "CmdSearchGrupoFact"
        Me.CmdSearchGrupoFact.Size = New System.Drawing.Size(21, 22)
        Me.CmdSearchGrupoFact.TabIndex = 2
        Me.CmdSearchGrupoFact.Text = "gruposfac"
        Me.CmdSearchGrupoFact.TextBox = Me.TxtGrupoFact
    End Sub

End Class
End Namespace
