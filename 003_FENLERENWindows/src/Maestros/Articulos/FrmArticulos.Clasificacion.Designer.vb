Namespace Maestros.Articulos
Partial Class FrmArticulos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponentPart3()
        Dim FieldRelation1 As Global.Pribeza.WinForms.FieldRelation = New Global.Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Global.Pribeza.WinForms.FieldRelation = New Global.Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Global.Pribeza.WinForms.FieldRelation = New Global.Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Global.Pribeza.WinForms.FieldRelation = New Global.Pribeza.WinForms.FieldRelation()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticulos))

        Row02.Controls.Add(Me.LblNombreSubFamilia, 5, 0)
        Row02.Controls.Add(Me.LblCodSubFamilia, 3, 0)
        Row02.Controls.Add(Me.LblNombreFamilia, 2, 0)
        Row02.Controls.Add(Me.LblFamilia, 0, 0)
        Row02.Controls.Add(Me.TxtNombreMarca, 8, 1)
        Row02.Controls.Add(Me.CmdMarca, 7, 1)
        Row02.Controls.Add(Me.TxtMarca, 6, 1)
        Row02.Controls.Add(Me.TxtNombreSubFamilia, 5, 1)
        Row02.Controls.Add(Me.CmdSubFamilia, 4, 1)
        Row02.Controls.Add(Me.TxtCodSubFamilia, 3, 1)
        Row02.Controls.Add(Me.TxtNombreFamilia, 2, 1)
        Row02.Controls.Add(Me.CmdFamilia, 1, 1)
        Row02.Controls.Add(Me.TxtFamilia, 0, 1)
        Row02.Dock = DockStyle.Fill
        Row02.Location = New System.Drawing.Point(0, 45)
        Row02.Margin = New Padding(0)
        Row02.Name = "Row02"
        Row02.RowCount = 2
        Row02.RowStyles.Add(New RowStyle(SizeType.Absolute, 18.0!))
        Row02.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Row02.Size = New System.Drawing.Size(1094, 45)
        Row02.TabIndex = 1
        '
        'LblNombreMarca
        '
        Me.LblNombreMarca.AutoSize = True
        Me.LblNombreMarca.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreMarca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreMarca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreMarca.Location = New System.Drawing.Point(834, 3)
        Me.LblNombreMarca.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreMarca.Name = "LblNombreMarca"
        Me.LblNombreMarca.Size = New System.Drawing.Size(257, 15)
        Me.LblNombreMarca.TabIndex = 13
        Me.LblNombreMarca.Text = "Nombre Marca Comercial"
        Me.LblNombreMarca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMarca
        '
        Me.LblMarca.AutoSize = True
        Me.LblMarca.BackColor = System.Drawing.SystemColors.Control
        Me.LblMarca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMarca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMarca.Location = New System.Drawing.Point(735, 3)
        Me.LblMarca.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMarca.Name = "LblMarca"
        Me.LblMarca.Size = New System.Drawing.Size(69, 15)
        Me.LblMarca.TabIndex = 10
        Me.LblMarca.Text = "Marca"
        Me.LblMarca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreSubFamilia
        '
        Me.LblNombreSubFamilia.AutoSize = True
        Me.LblNombreSubFamilia.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreSubFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreSubFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreSubFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreSubFamilia.Location = New System.Drawing.Point(473, 3)
        Me.LblNombreSubFamilia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreSubFamilia.Name = "LblNombreSubFamilia"
        Me.LblNombreSubFamilia.Size = New System.Drawing.Size(256, 15)
        Me.LblNombreSubFamilia.TabIndex = 8
        Me.LblNombreSubFamilia.Text = "Descripción"
        Me.LblNombreSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCodSubFamilia
        '
        Me.LblCodSubFamilia.AutoSize = True
        Me.LblCodSubFamilia.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodSubFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodSubFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodSubFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodSubFamilia.Location = New System.Drawing.Point(374, 3)
        Me.LblCodSubFamilia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodSubFamilia.Name = "LblCodSubFamilia"
        Me.LblCodSubFamilia.Size = New System.Drawing.Size(69, 15)
        Me.LblCodSubFamilia.TabIndex = 5
        Me.LblCodSubFamilia.Text = "SubFamilia"
        Me.LblCodSubFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreFamilia
        '
        Me.LblNombreFamilia.AutoSize = True
        Me.LblNombreFamilia.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFamilia.Location = New System.Drawing.Point(112, 3)
        Me.LblNombreFamilia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreFamilia.Name = "LblNombreFamilia"
        Me.LblNombreFamilia.Size = New System.Drawing.Size(256, 15)
        Me.LblNombreFamilia.TabIndex = 3
        Me.LblNombreFamilia.Text = "Descripción"
        Me.LblNombreFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblFamilia
        '
        Me.LblFamilia.AutoSize = True
        Me.LblFamilia.BackColor = System.Drawing.SystemColors.Control
        Me.LblFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFamilia.Location = New System.Drawing.Point(3, 3)
        Me.LblFamilia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFamilia.Name = "LblFamilia"
        Me.LblFamilia.Size = New System.Drawing.Size(79, 15)
        Me.LblFamilia.TabIndex = 0
        Me.LblFamilia.Text = "Familia"
        Me.LblFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdMarca
        '
        Me.CmdMarca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdMarca.Image = My.Resources.Resources.Magnify
        Me.CmdMarca.Location = New System.Drawing.Point(808, 21)
        Me.CmdMarca.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdMarca.Name = "CmdMarca"
        Me.CmdMarca.Size = New System.Drawing.Size(21, 21)
        Me.CmdMarca.TabIndex = 12
        Me.CmdMarca.TextBox = Me.TxtMarca
        Me.MainToolTip.SetToolTip(Me.CmdMarca, "Seleccione el Código de la Marca Comercial del Artículo")
        '
        'TxtMarca
        '
        Me.TxtMarca.AutoFill = True
        Me.TxtMarca.BackColor = System.Drawing.Color.Empty
        Me.TxtMarca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMarca.DataBaseField = "Marca"
        Me.TxtMarca.DataBaseValue = ""
        Me.TxtMarca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMarca.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMarca.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMarca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMarca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMarca.Location = New System.Drawing.Point(735, 21)
        Me.TxtMarca.MaxLength = 6
        Me.TxtMarca.Name = "TxtMarca"
        Me.TxtMarca.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreMarca
        Me.TxtMarca.RelatedFields.Add(FieldRelation1)
        Me.TxtMarca.RelatedForm = GetType(FrmMarcas)
        Me.TxtMarca.RelatedTable = Me.TMarcas
        Me.TxtMarca.Size = New System.Drawing.Size(69, 20)
        Me.TxtMarca.TabIndex = 11
        Me.MainToolTip.SetToolTip(Me.TxtMarca, "Código de la Marca Comercial del Artículo")
        '
        'TMarcas
        '
        Me.TMarcas.MaxIdLenght = CType(6, Byte)
        Me.TMarcas.QuickMaxRegisters = CType(30, Short)
        Me.TMarcas.TableName = "Marcas"
        '
        'CmdSubFamilia
        '
        Me.CmdSubFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSubFamilia.Image = My.Resources.Resources.Magnify
        Me.CmdSubFamilia.Location = New System.Drawing.Point(447, 21)
        Me.CmdSubFamilia.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSubFamilia.Name = "CmdSubFamilia"
        Me.CmdSubFamilia.Size = New System.Drawing.Size(21, 21)
        Me.CmdSubFamilia.TabIndex = 7
        Me.CmdSubFamilia.TextBox = Me.TxtCodSubFamilia
        Me.MainToolTip.SetToolTip(Me.CmdSubFamilia, "Seleccione el Código de la SubFamilia del Artículo")
        '
        'CmdFamilia
        '
        Me.CmdFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdFamilia.Image = My.Resources.Resources.Magnify
        Me.CmdFamilia.Location = New System.Drawing.Point(86, 21)
        Me.CmdFamilia.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdFamilia.Name = "CmdFamilia"
        Me.CmdFamilia.Size = New System.Drawing.Size(21, 21)
        Me.CmdFamilia.TabIndex = 2
        Me.CmdFamilia.TextBox = Me.TxtFamilia
        Me.MainToolTip.SetToolTip(Me.CmdFamilia, "Seleccione el Código de la Familia del Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtFamilia
        '
        Me.TxtFamilia.AutoFill = True
        Me.TxtFamilia.BackColor = System.Drawing.Color.Empty
        Me.TxtFamilia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFamilia.DataBaseField = "Familia"
        Me.TxtFamilia.DataBaseValue = ""
        Me.TxtFamilia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFamilia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtFamilia.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtFamilia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFamilia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFamilia.Location = New System.Drawing.Point(3, 21)
        Me.TxtFamilia.MaxLength = 6
        Me.TxtFamilia.Name = "TxtFamilia"
        Me.TxtFamilia.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreFamilia
        Me.TxtFamilia.RelatedFields.Add(FieldRelation2)
        Me.TxtFamilia.RelatedForm = GetType(FrmFamilias)
        Me.TxtFamilia.RelatedTable = Me.TFamilias
        Me.TxtFamilia.Size = New System.Drawing.Size(79, 20)
        Me.TxtFamilia.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtFamilia, "Código de la Familia del Artículo")
        '
        'TFamilias
        '
        Me.TFamilias.MaxIdLenght = CType(6, Byte)
        Me.TFamilias.QuickMaxRegisters = CType(30, Short)
        Me.TFamilias.TableName = "Familias"
        '
        'LblTarifas
        '
        Me.LblTarifas.AutoSize = True
        Me.LblTarifas.BackColor = System.Drawing.Color.LightGreen
        Me.LblTarifas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTarifas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblTarifas.ForeColor = System.Drawing.Color.Navy
        Me.LblTarifas.Location = New System.Drawing.Point(3, 471)
        Me.LblTarifas.Name = "LblTarifas"
        Me.LblTarifas.Size = New System.Drawing.Size(1088, 18)
        Me.LblTarifas.TabIndex = 7
        Me.LblTarifas.Text = "Tarifas de venta"
        Me.LblTarifas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row03
        '
        Me.Row03.ColumnCount = 9
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.Row03.Controls.Add(Me.TxtNombreProveedor, 8, 1)
        Me.Row03.Controls.Add(Me.LblNombreProveedor, 8, 0)
        Me.Row03.Controls.Add(Me.TxtCodProveedor, 6, 1)
        Me.Row03.Controls.Add(Me.CmdProveedor, 7, 1)
        Me.Row03.Controls.Add(Me.TxtTipo, 0, 1)
        Me.Row03.Controls.Add(Me.TxtNombreTipo, 2, 1)
        Me.Row03.Controls.Add(Me.LblCodProveedor, 6, 0)
        Me.Row03.Controls.Add(Me.LblNombreTipo, 2, 0)
        Me.Row03.Controls.Add(Me.LblTipo, 0, 0)
        Me.Row03.Controls.Add(Me.CmdSearchTipo, 1, 1)
        Me.Row03.Controls.Add(Me.LblModelo, 3, 0)
        Me.Row03.Controls.Add(Me.TxtModelo, 3, 1)
        Me.Row03.Controls.Add(Me.CmdSearchModelo, 4, 1)
        Me.Row03.Controls.Add(Me.LblNombreModelo, 5, 0)
        Me.Row03.Controls.Add(Me.TxtNombreModelo, 5, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(0, 90)
        Me.Row03.Margin = New System.Windows.Forms.Padding(0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.Size = New System.Drawing.Size(1094, 45)
        Me.Row03.TabIndex = 2
        '
        'LblNombreProveedor
        '
        Me.LblNombreProveedor.AutoSize = True
        Me.LblNombreProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreProveedor.Location = New System.Drawing.Point(834, 3)
        Me.LblNombreProveedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreProveedor.Name = "LblNombreProveedor"
        Me.LblNombreProveedor.Size = New System.Drawing.Size(257, 15)
        Me.LblNombreProveedor.TabIndex = 13
        Me.LblNombreProveedor.Text = "Nombre Fiscal"
        Me.LblNombreProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdProveedor
        '
        Me.CmdProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdProveedor.Image = My.Resources.Resources.Magnify
        Me.CmdProveedor.Location = New System.Drawing.Point(808, 21)
        Me.CmdProveedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdProveedor.Name = "CmdProveedor"
        Me.CmdProveedor.Size = New System.Drawing.Size(21, 21)
        Me.CmdProveedor.TabIndex = 12
        Me.CmdProveedor.TextBox = Me.TxtCodProveedor
        Me.MainToolTip.SetToolTip(Me.CmdProveedor, "Seleccione el Código de la Proveedor del Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TxtTipo
        '
        Me.TxtTipo.AutoFill = True
        Me.TxtTipo.BackColor = System.Drawing.Color.Empty
        Me.TxtTipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTipo.DataBaseField = "Tipo"
        Me.TxtTipo.DataBaseValue = ""
        Me.TxtTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTipo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTipo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTipo.Location = New System.Drawing.Point(3, 21)
        Me.TxtTipo.MaxLength = 6
        Me.TxtTipo.Name = "TxtTipo"
        Me.TxtTipo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreTipo
        Me.TxtTipo.RelatedFields.Add(FieldRelation3)
        Me.TxtTipo.RelatedForm = GetType(FrmTiposArticulo)
        Me.TxtTipo.RelatedTable = Me.TTiposArticulo
        Me.TxtTipo.Size = New System.Drawing.Size(79, 20)
        Me.TxtTipo.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTipo, "Código del Tipo del Artículo")
        '
        'TTiposArticulo
        '
        Me.TTiposArticulo.MaxIdLenght = CType(6, Byte)
        Me.TTiposArticulo.QuickMaxRegisters = CType(30, Short)
        Me.TTiposArticulo.TableName = "TiposArticulo"
        '
        'LblCodProveedor
        '
        Me.LblCodProveedor.AutoSize = True
        Me.LblCodProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodProveedor.Location = New System.Drawing.Point(735, 3)
        Me.LblCodProveedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCodProveedor.Name = "LblCodProveedor"
        Me.LblCodProveedor.Size = New System.Drawing.Size(69, 15)
        Me.LblCodProveedor.TabIndex = 10
        Me.LblCodProveedor.Text = "Proveedor"
        Me.LblCodProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreTipo
        '
        Me.LblNombreTipo.AutoSize = True
        Me.LblNombreTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreTipo.Location = New System.Drawing.Point(112, 3)
        Me.LblNombreTipo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreTipo.Name = "LblNombreTipo"
        Me.LblNombreTipo.Size = New System.Drawing.Size(256, 15)
        Me.LblNombreTipo.TabIndex = 3
        Me.LblNombreTipo.Text = "Descipción"
        Me.LblNombreTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.BackColor = System.Drawing.SystemColors.Control
        Me.LblTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipo.Location = New System.Drawing.Point(3, 3)
        Me.LblTipo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(79, 15)
        Me.LblTipo.TabIndex = 0
        Me.LblTipo.Text = "Tipo"
        Me.LblTipo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchTipo
        '
        Me.CmdSearchTipo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchTipo.Image = My.Resources.Resources.Magnify
        Me.CmdSearchTipo.Location = New System.Drawing.Point(86, 21)
        Me.CmdSearchTipo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchTipo.Name = "CmdSearchTipo"
        Me.CmdSearchTipo.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchTipo.TabIndex = 2
        Me.CmdSearchTipo.TextBox = Me.TxtTipo
        Me.MainToolTip.SetToolTip(Me.CmdSearchTipo, "Seleccione el Código del Tipo del artículo")
        '
        'LblModelo
        '
        Me.LblModelo.AutoSize = True
        Me.LblModelo.BackColor = System.Drawing.SystemColors.Control
        Me.LblModelo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblModelo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblModelo.Location = New System.Drawing.Point(374, 3)
        Me.LblModelo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblModelo.Name = "LblModelo"
        Me.LblModelo.Size = New System.Drawing.Size(69, 15)
        Me.LblModelo.TabIndex = 5
        Me.LblModelo.Text = "Modelo"
        Me.LblModelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtModelo
        '
        Me.TxtModelo.AutoFill = True
        Me.TxtModelo.BackColor = System.Drawing.Color.Empty
        Me.TxtModelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtModelo.DataBaseField = "Modelo"
        Me.TxtModelo.DataBaseValue = ""
        Me.TxtModelo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtModelo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtModelo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtModelo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtModelo.Location = New System.Drawing.Point(374, 21)
        Me.TxtModelo.MaxLength = 6
        Me.TxtModelo.Name = "TxtModelo"
        Me.TxtModelo.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreModelo
        Me.TxtModelo.RelatedFields.Add(FieldRelation4)
        Me.TxtModelo.RelatedForm = GetType(FrmModelos)
        Me.TxtModelo.RelatedTable = Me.TModelos
        Me.TxtModelo.Size = New System.Drawing.Size(69, 20)
        Me.TxtModelo.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtModelo, "Código del Modelo del artículo")
        '
        'TModelos
        '
        Me.TModelos.MaxIdLenght = CType(6, Byte)
        Me.TModelos.QuickMaxRegisters = CType(30, Short)
        Me.TModelos.TableName = "Modelos"
        '
        'CmdSearchModelo
        '
        Me.CmdSearchModelo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchModelo.Image = My.Resources.Resources.Magnify
        Me.CmdSearchModelo.Location = New System.Drawing.Point(447, 21)
        Me.CmdSearchModelo.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchModelo.Name = "CmdSearchModelo"
        Me.CmdSearchModelo.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchModelo.TabIndex = 7
        Me.CmdSearchModelo.TextBox = Me.TxtModelo
        Me.MainToolTip.SetToolTip(Me.CmdSearchModelo, "Seleccione el Código del Modelo")
        '
        'LblNombreModelo
        '
        Me.LblNombreModelo.AutoSize = True
        Me.LblNombreModelo.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreModelo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreModelo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreModelo.Location = New System.Drawing.Point(473, 3)
        Me.LblNombreModelo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreModelo.Name = "LblNombreModelo"
        Me.LblNombreModelo.Size = New System.Drawing.Size(256, 15)
        Me.LblNombreModelo.TabIndex = 8
        Me.LblNombreModelo.Text = "Descripción"
        Me.LblNombreModelo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row04
        '
        Me.Row04.ColumnCount = 8
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.Controls.Add(Me.DPCreationDate, 7, 1)
        Me.Row04.Controls.Add(Me.CmdWeb, 2, 1)
        Me.Row04.Controls.Add(Me.LblCreationDate, 7, 0)
        Me.Row04.Controls.Add(Me.TxtWeb, 1, 1)
        Me.Row04.Controls.Add(Me.LblWeb, 1, 0)
        Me.Row04.Controls.Add(Me.TxtPesoUd, 3, 1)
        Me.Row04.Controls.Add(Me.LblPesoUd, 3, 0)
        Me.Row04.Controls.Add(Me.TxtComision, 4, 1)
        Me.Row04.Controls.Add(Me.TxtMargenMinimo, 5, 1)
        Me.Row04.Controls.Add(Me.TxtStockDisponible, 6, 1)
        Me.Row04.Controls.Add(Me.LblComision, 4, 0)
        Me.Row04.Controls.Add(Me.LblMargenMinimo, 5, 0)
        Me.Row04.Controls.Add(Me.LblStockDisponible, 6, 0)
        Me.Row04.Controls.Add(Me.LblReferencia, 0, 0)
        Me.Row04.Controls.Add(Me.TxtReferencia, 0, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(0, 180)
        Me.Row04.Margin = New System.Windows.Forms.Padding(0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(1094, 45)
        Me.Row04.TabIndex = 4
        '
        'DPCreationDate
        '
        Me.DPCreationDate.BackColor = System.Drawing.SystemColors.Window
        Me.DPCreationDate.DataBaseField = "CreationDate"
        Me.DPCreationDate.DateValue = Nothing
        Me.DPCreationDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DPCreationDate.DropDownHeight = 1
        Me.DPCreationDate.FocusedBackColor = System.Drawing.Color.Azure
        Me.DPCreationDate.IntegralHeight = False
        Me.DPCreationDate.Location = New System.Drawing.Point(977, 21)
        Me.DPCreationDate.Name = "DPCreationDate"
        Me.DPCreationDate.ReadOnly = True
        Me.DPCreationDate.Size = New System.Drawing.Size(114, 21)
        Me.DPCreationDate.TabIndex = 14
        Me.DPCreationDate.TabStop = False
        Me.MainToolTip.SetToolTip(Me.DPCreationDate, "Indica la Fecha en que ha sido dada de alta esta Ficha.")
        '
        'CmdWeb
        '
        Me.CmdWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdWeb.Image = My.Resources.Resources.Web
        Me.CmdWeb.Location = New System.Drawing.Point(575, 21)
        Me.CmdWeb.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdWeb.Name = "CmdWeb"
        Me.CmdWeb.Size = New System.Drawing.Size(22, 21)
        Me.CmdWeb.TabIndex = 4
        Me.CmdWeb.TextBox = Nothing
        Me.MainToolTip.SetToolTip(Me.CmdWeb, "Visitar Sitio Web del Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblCreationDate
        '
        Me.LblCreationDate.AutoSize = True
        Me.LblCreationDate.BackColor = System.Drawing.SystemColors.Control
        Me.LblCreationDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCreationDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreationDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCreationDate.Location = New System.Drawing.Point(977, 3)
        Me.LblCreationDate.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCreationDate.Name = "LblCreationDate"
        Me.LblCreationDate.Size = New System.Drawing.Size(114, 15)
        Me.LblCreationDate.TabIndex = 13
        Me.LblCreationDate.Text = "Fecha Creación"
        Me.LblCreationDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtWeb
        '
        Me.TxtWeb.BackColor = System.Drawing.Color.Empty
        Me.TxtWeb.DataBaseField = "WEB"
        Me.TxtWeb.DataBaseValue = ""
        Me.TxtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtWeb.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtWeb.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtWeb.Location = New System.Drawing.Point(153, 21)
        Me.TxtWeb.MaxLength = 450
        Me.TxtWeb.Name = "TxtWeb"
        Me.TxtWeb.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtWeb.RelatedForm = Nothing
        Me.TxtWeb.RelatedTable = Nothing
        Me.TxtWeb.Size = New System.Drawing.Size(418, 20)
        Me.TxtWeb.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtWeb, "Indica la Página Web del Artículo")
        '
        'LblWeb
        '
        Me.LblWeb.AutoSize = True
        Me.LblWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWeb.Location = New System.Drawing.Point(153, 3)
        Me.LblWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblWeb.Name = "LblWeb"
        Me.LblWeb.Size = New System.Drawing.Size(418, 15)
        Me.LblWeb.TabIndex = 2
        Me.LblWeb.Text = "Web"
        Me.LblWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPesoUd
        '
        Me.TxtPesoUd.BackColor = System.Drawing.Color.Empty
        Me.TxtPesoUd.DataBaseField = "Peso"
        Me.TxtPesoUd.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 327680})
        Me.TxtPesoUd.Decimals = CType(5, Byte)
        Me.TxtPesoUd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPesoUd.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPesoUd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPesoUd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPesoUd.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPesoUd.Location = New System.Drawing.Point(602, 21)
        Me.TxtPesoUd.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPesoUd.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtPesoUd.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPesoUd.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPesoUd.Name = "TxtPesoUd"
        Me.TxtPesoUd.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPesoUd.Size = New System.Drawing.Size(79, 20)
        Me.TxtPesoUd.TabIndex = 6
        Me.TxtPesoUd.Text = "0,00000"
        Me.TxtPesoUd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPesoUd, "Indica el Peso en Kilos por Unidad de Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.TxtPesoUd.Value = New Decimal(New Integer() {0, 0, 0, 327680})
        '
        'LblPesoUd
        '
        Me.LblPesoUd.AutoSize = True
        Me.LblPesoUd.BackColor = System.Drawing.SystemColors.Control
        Me.LblPesoUd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPesoUd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPesoUd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPesoUd.Location = New System.Drawing.Point(602, 3)
        Me.LblPesoUd.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblPesoUd.Name = "LblPesoUd"
        Me.LblPesoUd.Size = New System.Drawing.Size(79, 15)
        Me.LblPesoUd.TabIndex = 5
        Me.LblPesoUd.Text = "Peso Ud."
        Me.LblPesoUd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComision
        '
        Me.TxtComision.BackColor = System.Drawing.Color.Empty
        Me.TxtComision.DataBaseField = "Comision"
        Me.TxtComision.DataBaseValue = Nothing
        Me.TxtComision.Decimals = CType(2, Byte)
        Me.TxtComision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComision.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComision.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComision.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtComision.Location = New System.Drawing.Point(687, 21)
        Me.TxtComision.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtComision.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtComision.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtComision.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtComision.Name = "TxtComision"
        Me.TxtComision.Nullable = True
        Me.TxtComision.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComision.Size = New System.Drawing.Size(79, 20)
        Me.TxtComision.TabIndex = 8
        Me.TxtComision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtComision, "Porcentaje de Comision qyue se lleva el vendedor")
        Me.TxtComision.Value = Nothing
        '
        'TxtMargenMinimo
        '
        Me.TxtMargenMinimo.BackColor = System.Drawing.Color.Empty
        Me.TxtMargenMinimo.DataBaseField = "MargenMinimo"
        Me.TxtMargenMinimo.DataBaseValue = Nothing
        Me.TxtMargenMinimo.Decimals = CType(2, Byte)
        Me.TxtMargenMinimo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMargenMinimo.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMargenMinimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMargenMinimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMargenMinimo.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtMargenMinimo.Location = New System.Drawing.Point(772, 21)
        Me.TxtMargenMinimo.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtMargenMinimo.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtMargenMinimo.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenMinimo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMargenMinimo.Name = "TxtMargenMinimo"
        Me.TxtMargenMinimo.Nullable = True
        Me.TxtMargenMinimo.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtMargenMinimo.Size = New System.Drawing.Size(79, 20)
        Me.TxtMargenMinimo.TabIndex = 10
        Me.TxtMargenMinimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtMargenMinimo, "Margen mínimo de beneficio que se le puede aplicar al producto. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si este campo tiene valo" &
        "r, no se permite vender el producto por debajo de este margen")
        Me.TxtMargenMinimo.Value = Nothing
        '
        'TxtStockDisponible
        '
        Me.TxtStockDisponible.BackColor = System.Drawing.Color.Empty
        Me.TxtStockDisponible.DataBaseField = ""
        Me.TxtStockDisponible.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 196608})
        Me.TxtStockDisponible.Decimals = CType(3, Byte)
        Me.TxtStockDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtStockDisponible.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtStockDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStockDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtStockDisponible.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtStockDisponible.Location = New System.Drawing.Point(857, 21)
        Me.TxtStockDisponible.MaxRecommendedValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtStockDisponible.Maxvalue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.TxtStockDisponible.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtStockDisponible.MinValue = New Decimal(New Integer() {9999999, 0, 0, -2147483648})
        Me.TxtStockDisponible.Name = "TxtStockDisponible"
        Me.TxtStockDisponible.ReadOnly = True
        Me.TxtStockDisponible.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtStockDisponible.Size = New System.Drawing.Size(114, 20)
        Me.TxtStockDisponible.TabIndex = 12
        Me.TxtStockDisponible.TabStop = False
        Me.TxtStockDisponible.Text = "0,000"
        Me.TxtStockDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtStockDisponible, "Stock disponible del artículo")
        Me.TxtStockDisponible.Value = New Decimal(New Integer() {0, 0, 0, 196608})
        '
        'LblComision
        '
        Me.LblComision.AutoSize = True
        Me.LblComision.BackColor = System.Drawing.SystemColors.Control
        Me.LblComision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComision.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComision.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComision.Location = New System.Drawing.Point(687, 3)
        Me.LblComision.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblComision.Name = "LblComision"
        Me.LblComision.Size = New System.Drawing.Size(79, 15)
        Me.LblComision.TabIndex = 7
        Me.LblComision.Text = "%Comisión"
        Me.LblComision.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMargenMinimo
        '
        Me.LblMargenMinimo.AutoSize = True
        Me.LblMargenMinimo.BackColor = System.Drawing.SystemColors.Control
        Me.LblMargenMinimo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMargenMinimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMargenMinimo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMargenMinimo.Location = New System.Drawing.Point(772, 3)
        Me.LblMargenMinimo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMargenMinimo.Name = "LblMargenMinimo"
        Me.LblMargenMinimo.Size = New System.Drawing.Size(79, 15)
        Me.LblMargenMinimo.TabIndex = 9
        Me.LblMargenMinimo.Text = "%Marg. Mín."
        Me.LblMargenMinimo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblStockDisponible
        '
        Me.LblStockDisponible.AutoSize = True
        Me.LblStockDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.LblStockDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStockDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStockDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblStockDisponible.Location = New System.Drawing.Point(857, 3)
        Me.LblStockDisponible.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblStockDisponible.Name = "LblStockDisponible"
        Me.LblStockDisponible.Size = New System.Drawing.Size(114, 15)
        Me.LblStockDisponible.TabIndex = 11
        Me.LblStockDisponible.Text = "Stock Disponible"
        Me.LblStockDisponible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblReferencia
        '
        Me.LblReferencia.AutoSize = True
        Me.LblReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.LblReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblReferencia.Location = New System.Drawing.Point(3, 0)
        Me.LblReferencia.Name = "LblReferencia"
        Me.LblReferencia.Size = New System.Drawing.Size(144, 18)
        Me.LblReferencia.TabIndex = 0
        Me.LblReferencia.Text = "Referencia"
        Me.LblReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtReferencia
        '
        Me.TxtReferencia.BackColor = System.Drawing.SystemColors.Control
        Me.TxtReferencia.DataBaseField = "Referencia"
        Me.TxtReferencia.DataBaseValue = ""
        Me.TxtReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtReferencia.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtReferencia.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReferencia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtReferencia.Location = New System.Drawing.Point(3, 21)
        Me.TxtReferencia.MaxLength = 50
        Me.TxtReferencia.Name = "TxtReferencia"
        Me.TxtReferencia.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtReferencia.RelatedForm = Nothing
        Me.TxtReferencia.RelatedTable = Nothing
        Me.TxtReferencia.Size = New System.Drawing.Size(144, 20)
        Me.TxtReferencia.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtReferencia, resources.GetString("TxtReferencia.ToolTip"))
        '
        'Row05
        '
        Me.Row05.ColumnCount = 4
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 360.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.Row05.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row05.Controls.Add(Me.LblOpciones, 1, 0)
        Me.Row05.Controls.Add(Me.RbgLote, 2, 0)
        Me.Row05.Controls.Add(Me.RbgObsoleto, 3, 0)
        Me.Row05.Controls.Add(Me.LblAtributos, 0, 0)
        Me.Row05.Controls.Add(Me.DgvAtributos, 0, 1)
        Me.Row05.Controls.Add(Me.FlowLayoutPanelOpciones, 1, 1)
        Me.Row05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row05.Location = New System.Drawing.Point(0, 225)
        Me.Row05.Margin = New System.Windows.Forms.Padding(0)
        Me.Row05.Name = "Row05"
        Me.Row05.RowCount = 2
    End Sub

End Class
End Namespace
