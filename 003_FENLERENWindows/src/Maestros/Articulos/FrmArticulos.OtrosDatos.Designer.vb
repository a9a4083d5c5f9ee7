Imports Pribeza.Language.My.Resources
Imports Fenleren.Windows.Maestros


Namespace Maestros.Articulos
Partial Class FrmArticulos
	Inherits FENLEREN.Windows.Components.BaseWindow

	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmArticulos))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.LblObservaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblObservaciones.ForeColor = System.Drawing.Color.Navy
        Me.LblObservaciones.Location = New System.Drawing.Point(3, 300)
        Me.LblObservaciones.Name = "LblObservaciones"
        Me.LblObservaciones.Size = New System.Drawing.Size(1094, 20)
        Me.LblObservaciones.TabIndex = 4
        Me.LblObservaciones.Text = "Observaciones internas del artículo"
        Me.LblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbpOtrosDatos
        '
        Me.TbpOtrosDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpOtrosDatos.Controls.Add(Me.TlpOtrosDatos)
        Me.TbpOtrosDatos.Location = New System.Drawing.Point(4, 22)
        Me.TbpOtrosDatos.Name = "TbpOtrosDatos"
        Me.TbpOtrosDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpOtrosDatos.Size = New System.Drawing.Size(1100, 601)
        Me.TbpOtrosDatos.TabIndex = 9
        Me.TbpOtrosDatos.Text = "Otros Datos"
        '
        'TlpOtrosDatos
        '
        Me.TlpOtrosDatos.ColumnCount = 1
        Me.TlpOtrosDatos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOtrosDatos.Controls.Add(Me.TableLayoutPF, 0, 1)
        Me.TlpOtrosDatos.Controls.Add(Me.TlpIntrastat, 0, 0)
        Me.TlpOtrosDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpOtrosDatos.Location = New System.Drawing.Point(3, 3)
        Me.TlpOtrosDatos.Name = "TlpOtrosDatos"
        Me.TlpOtrosDatos.RowCount = 3
        Me.TlpOtrosDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TlpOtrosDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TlpOtrosDatos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpOtrosDatos.Size = New System.Drawing.Size(1094, 595)
        Me.TlpOtrosDatos.TabIndex = 0
        '
        'TableLayoutPF
        '
        Me.TableLayoutPF.ColumnCount = 8
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPF.Controls.Add(Me.TxtComentarioCtaVentas, 3, 2)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombreCtaVentas, 2, 2)
        Me.TableLayoutPF.Controls.Add(Me.LblComentarioCtaVentas, 3, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblNombreCtaVentas, 2, 1)
        Me.TableLayoutPF.Controls.Add(Me.LblCtaVentas, 0, 1)
        Me.TableLayoutPF.Controls.Add(Me.TxtCtaVentas, 0, 2)
        Me.TableLayoutPF.Controls.Add(Me.CmdSearchCtaVentas, 1, 2)
        Me.TableLayoutPF.Controls.Add(Me.LblContabilidad, 0, 0)
        Me.TableLayoutPF.Controls.Add(Me.LblCtaCompras, 4, 1)
        Me.TableLayoutPF.Controls.Add(Me.TxtCtaCompras, 4, 2)
        Me.TableLayoutPF.Controls.Add(Me.CmdSearchCtaCompras, 5, 2)
        Me.TableLayoutPF.Controls.Add(Me.TxtNombreCtaCompras, 6, 2)
        Me.TableLayoutPF.Controls.Add(Me.LblNombreCtaCompras, 6, 1)
        Me.TableLayoutPF.Controls.Add(Me.TxtComentarioCtaCompras, 7, 2)
        Me.TableLayoutPF.Controls.Add(Me.LblComentarioCtaCompras, 7, 1)
        Me.TableLayoutPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPF.Location = New System.Drawing.Point(0, 66)
        Me.TableLayoutPF.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPF.Name = "TableLayoutPF"
        Me.TableLayoutPF.RowCount = 3
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPF.Size = New System.Drawing.Size(1094, 66)
        Me.TableLayoutPF.TabIndex = 1
        '
        'TxtComentarioCtaVentas
        '
        Me.TxtComentarioCtaVentas.BackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaVentas.DataBaseField = "ComentCtaVentas"
        Me.TxtComentarioCtaVentas.DataBaseValue = CType("", Object)
        Me.TxtComentarioCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComentarioCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentarioCtaVentas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentarioCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentarioCtaVentas.Location = New System.Drawing.Point(338, 39)
        Me.TxtComentarioCtaVentas.MaxLength = 200
        Me.TxtComentarioCtaVentas.Name = "TxtComentarioCtaVentas"
        Me.TxtComentarioCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaVentas.RelatedForm = Nothing
        Me.TxtComentarioCtaVentas.RelatedTable = Nothing
        Me.TxtComentarioCtaVentas.Size = New System.Drawing.Size(205, 20)
        Me.TxtComentarioCtaVentas.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtComentarioCtaVentas, resources.GetString("TxtComentarioCtaVentas.ToolTip"))
        '
        'LblComentarioCtaVentas
        '
        Me.LblComentarioCtaVentas.AutoSize = True
        Me.LblComentarioCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentarioCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComentarioCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentarioCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentarioCtaVentas.Location = New System.Drawing.Point(338, 18)
        Me.LblComentarioCtaVentas.Name = "LblComentarioCtaVentas"
        Me.LblComentarioCtaVentas.Size = New System.Drawing.Size(205, 18)
        Me.LblComentarioCtaVentas.TabIndex = 6
        Me.LblComentarioCtaVentas.Text = "Comentario Personalizado Ventas"
        Me.LblComentarioCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCtaVentas
        '
        Me.LblNombreCtaVentas.AutoSize = True
        Me.LblNombreCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaVentas.Location = New System.Drawing.Point(127, 18)
        Me.LblNombreCtaVentas.Name = "LblNombreCtaVentas"
        Me.LblNombreCtaVentas.Size = New System.Drawing.Size(205, 18)
        Me.LblNombreCtaVentas.TabIndex = 4
        Me.LblNombreCtaVentas.Text = "Descripción de cuenta"
        Me.LblNombreCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCtaVentas
        '
        Me.LblCtaVentas.AutoSize = True
        Me.LblCtaVentas.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaVentas.Location = New System.Drawing.Point(3, 18)
        Me.LblCtaVentas.Name = "LblCtaVentas"
        Me.LblCtaVentas.Size = New System.Drawing.Size(94, 18)
        Me.LblCtaVentas.TabIndex = 1
        Me.LblCtaVentas.Text = "Cuenta Ventas"
        Me.LblCtaVentas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaVentas
        '
        Me.TxtCtaVentas.BackColor = System.Drawing.Color.Empty
        Me.TxtCtaVentas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaVentas.DataBaseField = "CuentaVentas"
        Me.TxtCtaVentas.DataBaseValue = CType("", Object)
        Me.TxtCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaVentas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaVentas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCtaVentas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaVentas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaVentas.Location = New System.Drawing.Point(3, 39)
        Me.TxtCtaVentas.MaxLength = 0
        Me.TxtCtaVentas.Name = "TxtCtaVentas"
        Me.TxtCtaVentas.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreCtaVentas
        Me.TxtCtaVentas.RelatedFields.Add(FieldRelation1)
        Me.TxtCtaVentas.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaVentas.RelatedTable = Me.TPgc
        Me.TxtCtaVentas.Size = New System.Drawing.Size(94, 20)
        Me.TxtCtaVentas.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtCtaVentas, "Código de cuenta contable para la contrapartida de ventas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se" &
        " indica este parámetro se usará la cuenta de contrapartida predeterminada.")
        '
        'TPgc
        '
        Me.TPgc.FixedLenght = False
        Me.TPgc.MaxIdLenght = CType(0, Byte)
        Me.TPgc.QuickMaxRegisters = CType(30, Short)
        Me.TPgc.TableName = "PGC"
        '
        'CmdSearchCtaVentas
        '
        Me.CmdSearchCtaVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaVentas.Image = CType(resources.GetObject("CmdSearchCtaVentas.Image"), System.Drawing.Image)
        Me.CmdSearchCtaVentas.Location = New System.Drawing.Point(101, 39)
        Me.CmdSearchCtaVentas.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaVentas.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaVentas.Name = "CmdSearchCtaVentas"
        Me.CmdSearchCtaVentas.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaVentas.TabIndex = 3
        Me.CmdSearchCtaVentas.TextBox = Me.TxtCtaVentas
        Me.MainToolTip.SetToolTip(Me.CmdSearchCtaVentas, "Seleccione la cuenta de contrapartida para el cliente")
        '
        'LblContabilidad
        '
        Me.LblContabilidad.AutoSize = True
        Me.LblContabilidad.BackColor = System.Drawing.Color.LightGreen
        Me.LblContabilidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPF.SetColumnSpan(Me.LblContabilidad, 8)
        Me.LblContabilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContabilidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblContabilidad.ForeColor = System.Drawing.Color.Navy
        Me.LblContabilidad.Location = New System.Drawing.Point(3, 0)
        Me.LblContabilidad.Name = "LblContabilidad"
        Me.LblContabilidad.Size = New System.Drawing.Size(1088, 18)
        Me.LblContabilidad.TabIndex = 0
        Me.LblContabilidad.Text = "Cuentas contables"
        Me.LblContabilidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblCtaCompras
        '
        Me.LblCtaCompras.AutoSize = True
        Me.LblCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCtaCompras.Location = New System.Drawing.Point(549, 18)
        Me.LblCtaCompras.Name = "LblCtaCompras"
        Me.LblCtaCompras.Size = New System.Drawing.Size(94, 18)
        Me.LblCtaCompras.TabIndex = 8
        Me.LblCtaCompras.Text = "Cuenta Compras"
        Me.LblCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCtaCompras
        '
        Me.TxtCtaCompras.BackColor = System.Drawing.Color.Empty
        Me.TxtCtaCompras.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCtaCompras.DataBaseField = "CuentaCompras"
        Me.TxtCtaCompras.DataBaseValue = CType("", Object)
        Me.TxtCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCtaCompras.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCtaCompras.Location = New System.Drawing.Point(549, 39)
        Me.TxtCtaCompras.MaxLength = 0
        Me.TxtCtaCompras.Name = "TxtCtaCompras"
        Me.TxtCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreCtaCompras
        Me.TxtCtaCompras.RelatedFields.Add(FieldRelation2)
        Me.TxtCtaCompras.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmPGC)
        Me.TxtCtaCompras.RelatedTable = Me.TPgc
        Me.TxtCtaCompras.Size = New System.Drawing.Size(94, 20)
        Me.TxtCtaCompras.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtCtaCompras, "Código de cuenta contable para la contrapartida de compras." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se" &
        " indica este parámetro se usará la cuenta de contrapartida predeterminada.")
        '
        'CmdSearchCtaCompras
        '
        Me.CmdSearchCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchCtaCompras.Image = CType(resources.GetObject("CmdSearchCtaCompras.Image"), System.Drawing.Image)
        Me.CmdSearchCtaCompras.Location = New System.Drawing.Point(647, 39)
        Me.CmdSearchCtaCompras.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdSearchCtaCompras.MaximumSize = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaCompras.Name = "CmdSearchCtaCompras"
        Me.CmdSearchCtaCompras.Size = New System.Drawing.Size(21, 21)
        Me.CmdSearchCtaCompras.TabIndex = 10
        Me.CmdSearchCtaCompras.TextBox = Me.TxtCtaCompras
        '
        'LblNombreCtaCompras
        '
        Me.LblNombreCtaCompras.AutoSize = True
        Me.LblNombreCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCtaCompras.Location = New System.Drawing.Point(673, 18)
        Me.LblNombreCtaCompras.Name = "LblNombreCtaCompras"
        Me.LblNombreCtaCompras.Size = New System.Drawing.Size(205, 18)
        Me.LblNombreCtaCompras.TabIndex = 11
        Me.LblNombreCtaCompras.Text = "Descripción de cuenta"
        Me.LblNombreCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtComentarioCtaCompras
        '
        Me.TxtComentarioCtaCompras.BackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaCompras.DataBaseField = "ComentCtaCompras"
        Me.TxtComentarioCtaCompras.DataBaseValue = CType("", Object)
        Me.TxtComentarioCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComentarioCtaCompras.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtComentarioCtaCompras.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComentarioCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtComentarioCtaCompras.Location = New System.Drawing.Point(884, 39)
        Me.TxtComentarioCtaCompras.MaxLength = 200
        Me.TxtComentarioCtaCompras.Name = "TxtComentarioCtaCompras"
        Me.TxtComentarioCtaCompras.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtComentarioCtaCompras.RelatedForm = Nothing
        Me.TxtComentarioCtaCompras.RelatedTable = Nothing
        Me.TxtComentarioCtaCompras.Size = New System.Drawing.Size(207, 20)
        Me.TxtComentarioCtaCompras.TabIndex = 14
        Me.MainToolTip.SetToolTip(Me.TxtComentarioCtaCompras, resources.GetString("TxtComentarioCtaCompras.ToolTip"))
        '
        'LblComentarioCtaCompras
        '
        Me.LblComentarioCtaCompras.AutoSize = True
        Me.LblComentarioCtaCompras.BackColor = System.Drawing.SystemColors.Control
        Me.LblComentarioCtaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblComentarioCtaCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComentarioCtaCompras.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblComentarioCtaCompras.Location = New System.Drawing.Point(884, 18)
        Me.LblComentarioCtaCompras.Name = "LblComentarioCtaCompras"
        Me.LblComentarioCtaCompras.Size = New System.Drawing.Size(207, 18)
        Me.LblComentarioCtaCompras.TabIndex = 13
        Me.LblComentarioCtaCompras.Text = "Comentario Personalizado Compras"
        Me.LblComentarioCtaCompras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TlpIntrastat
        '
        Me.TlpIntrastat.ColumnCount = 5
        Me.TlpIntrastat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TlpIntrastat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TlpIntrastat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TlpIntrastat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.TlpIntrastat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpIntrastat.Controls.Add(Me.TxtArancel, 0, 2)
        Me.TlpIntrastat.Controls.Add(Me.BtnArancel, 1, 2)
        Me.TlpIntrastat.Controls.Add(Me.TxtNombreArancel, 2, 2)
        Me.TlpIntrastat.Controls.Add(Me.LblArancel, 0, 1)
        Me.TlpIntrastat.Controls.Add(Me.Label2, 2, 1)
        Me.TlpIntrastat.Controls.Add(Me.LblIntrastat, 0, 0)
        Me.TlpIntrastat.Controls.Add(Me.LblDatosWeb, 3, 0)
        Me.TlpIntrastat.Controls.Add(Me.LblMedidas, 3, 1)
        Me.TlpIntrastat.Controls.Add(Me.LblSincWeb, 4, 1)
        Me.TlpIntrastat.Controls.Add(Me.TxtMedidas, 3, 2)
        Me.TlpIntrastat.Controls.Add(Me.CboSyncWeb, 4, 2)
        Me.TlpIntrastat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpIntrastat.Location = New System.Drawing.Point(0, 3)
        Me.TlpIntrastat.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.TlpIntrastat.Name = "TlpIntrastat"
        Me.TlpIntrastat.RowCount = 3
        Me.TlpIntrastat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpIntrastat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TlpIntrastat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpIntrastat.Size = New System.Drawing.Size(1094, 63)
        Me.TlpIntrastat.TabIndex = 0
        '
        'TxtArancel
        '
        Me.TxtArancel.AutoFill = True
        Me.TxtArancel.BackColor = System.Drawing.Color.Empty
        Me.TxtArancel.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtArancel.DataBaseField = "Arancel"
        Me.TxtArancel.DataBaseValue = CType("", Object)
        Me.TxtArancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtArancel.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtArancel.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtArancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtArancel.Location = New System.Drawing.Point(3, 39)
        Me.TxtArancel.MaxLength = 12
        Me.TxtArancel.Name = "TxtArancel"
        Me.TxtArancel.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombreArancel
        Me.TxtArancel.RelatedFields.Add(FieldRelation3)
        Me.TxtArancel.RelatedForm = GetType(FrmAranceles)
        Me.TxtArancel.RelatedTable = Me.TAranceles
        Me.TxtArancel.Size = New System.Drawing.Size(144, 20)
        Me.TxtArancel.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.TxtArancel, "Código de la Familia del Artículo")
        '
        'TAranceles
        '
        Me.TAranceles.MaxIdLenght = CType(12, Byte)
        Me.TAranceles.QuickMaxRegisters = CType(30, Short)
        Me.TAranceles.TableName = "Aranceles"
        '
        'BtnArancel
        '
        Me.BtnArancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnArancel.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.BtnArancel.Location = New System.Drawing.Point(151, 39)
        Me.BtnArancel.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.BtnArancel.Name = "BtnArancel"
        Me.BtnArancel.Size = New System.Drawing.Size(22, 21)
        Me.BtnArancel.TabIndex = 3
        Me.BtnArancel.TextBox = Me.TxtArancel
        Me.MainToolTip.SetToolTip(Me.BtnArancel, "Seleccione el Código Arancelario del Artículo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'LblArancel
        '
        Me.LblArancel.AutoSize = True
        Me.LblArancel.BackColor = System.Drawing.SystemColors.Control
        Me.LblArancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblArancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblArancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblArancel.Location = New System.Drawing.Point(3, 21)
        Me.LblArancel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblArancel.Name = "LblArancel"
        Me.LblArancel.Size = New System.Drawing.Size(144, 15)
        Me.LblArancel.TabIndex = 1
        Me.LblArancel.Text = "Código Arancelario"
        Me.LblArancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(178, 21)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(294, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Descripción"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblIntrastat
        '
        Me.LblIntrastat.AutoSize = True
        Me.LblIntrastat.BackColor = System.Drawing.Color.LightGreen
        Me.LblIntrastat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpIntrastat.SetColumnSpan(Me.LblIntrastat, 3)
        Me.LblIntrastat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblIntrastat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblIntrastat.ForeColor = System.Drawing.Color.Navy
        Me.LblIntrastat.Location = New System.Drawing.Point(3, 0)
        Me.LblIntrastat.Name = "LblIntrastat"
        Me.LblIntrastat.Size = New System.Drawing.Size(469, 18)
        Me.LblIntrastat.TabIndex = 0
        Me.LblIntrastat.Text = "Intrastat"
        Me.LblIntrastat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDatosWeb
        '
        Me.LblDatosWeb.AutoSize = True
        Me.LblDatosWeb.BackColor = System.Drawing.Color.LightGreen
        Me.LblDatosWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TlpIntrastat.SetColumnSpan(Me.LblDatosWeb, 2)
        Me.LblDatosWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDatosWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDatosWeb.ForeColor = System.Drawing.Color.Navy
        Me.LblDatosWeb.Location = New System.Drawing.Point(478, 0)
        Me.LblDatosWeb.Name = "LblDatosWeb"
        Me.LblDatosWeb.Size = New System.Drawing.Size(613, 18)
        Me.LblDatosWeb.TabIndex = 6
        Me.LblDatosWeb.Text = "Datos Web"
        Me.LblDatosWeb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblMedidas
        '
        Me.LblMedidas.AutoSize = True
        Me.LblMedidas.BackColor = System.Drawing.SystemColors.Control
        Me.LblMedidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMedidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMedidas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMedidas.Location = New System.Drawing.Point(478, 21)
        Me.LblMedidas.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblMedidas.Name = "LblMedidas"
        Me.LblMedidas.Size = New System.Drawing.Size(219, 15)
        Me.LblMedidas.TabIndex = 7
        Me.LblMedidas.Text = "Medidas"
        Me.LblMedidas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSincWeb
        '
        Me.LblSincWeb.AutoSize = True
        Me.LblSincWeb.BackColor = System.Drawing.SystemColors.Control
        Me.LblSincWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblSincWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSincWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSincWeb.Location = New System.Drawing.Point(703, 21)
        Me.LblSincWeb.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblSincWeb.Name = "LblSincWeb"
        Me.LblSincWeb.Size = New System.Drawing.Size(388, 15)
        Me.LblSincWeb.TabIndex = 9
        Me.LblSincWeb.Text = "Sincronismo Web"
        Me.LblSincWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtMedidas
        '
        Me.TxtMedidas.BackColor = System.Drawing.Color.Empty
        Me.TxtMedidas.DataBaseField = "Medidas"
        Me.TxtMedidas.DataBaseValue = CType("", Object)
        Me.TxtMedidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMedidas.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtMedidas.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtMedidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMedidas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtMedidas.Location = New System.Drawing.Point(478, 39)
        Me.TxtMedidas.MaxLength = 50
        Me.TxtMedidas.Name = "TxtMedidas"
        Me.TxtMedidas.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreArancel
        Me.TxtMedidas.RelatedFields.Add(FieldRelation4)
        Me.TxtMedidas.RelatedForm = Nothing
        Me.TxtMedidas.RelatedTable = Nothing
        Me.TxtMedidas.Size = New System.Drawing.Size(219, 20)
        Me.TxtMedidas.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.TxtMedidas, "Campo de texto libre para indicar medidas en el formato que se desee.")
        '
        'CboSyncWeb
        '
        Me.CboSyncWeb.BackColor = System.Drawing.SystemColors.Window
        Me.CboSyncWeb.ContentType = Pribeza.WinForms.DbContentType.Integer
        Me.CboSyncWeb.DataBaseField = "SincronismoWeb"
        Me.CboSyncWeb.DataBaseValue = CType(-1, Object)
        Me.CboSyncWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboSyncWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSyncWeb.FocusedBackColor = System.Drawing.Color.Azure
        Me.CboSyncWeb.Items.AddRange(New Object() {"No sube web", "Artículo normal", "Artículo destacado", "Outlet"})
        Me.CboSyncWeb.Location = New System.Drawing.Point(703, 39)
        Me.CboSyncWeb.MaxLength = 8
        Me.CboSyncWeb.Name = "CboSyncWeb"
        Me.CboSyncWeb.RelatedForm = Nothing
        Me.CboSyncWeb.Size = New System.Drawing.Size(388, 21)
        Me.CboSyncWeb.TabIndex = 10
        '
        'TbpDocumentos
        '
        Me.TbpDocumentos.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDocumentos.Controls.Add(Me.DocumentControl1)
        Me.TbpDocumentos.Location = New System.Drawing.Point(4, 22)
        Me.TbpDocumentos.Name = "TbpDocumentos"
        Me.TbpDocumentos.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDocumentos.Size = New System.Drawing.Size(1100, 601)
        Me.TbpDocumentos.TabIndex = 7
        Me.TbpDocumentos.Text = "Documentos"
        '
        'DocumentControl1
        '
        Me.DocumentControl1.DataBaseField = "Articulo"
        Me.DocumentControl1.DataBaseKey = Nothing
        Me.DocumentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentControl1.Location = New System.Drawing.Point(3, 3)
        Me.DocumentControl1.Name = "DocumentControl1"
        Me.DocumentControl1.Size = New System.Drawing.Size(1094, 595)
        Me.DocumentControl1.TabIndex = 0
        '
        'TbpImages
        '
        Me.TbpImages.BackColor = System.Drawing.SystemColors.Control
        Me.TbpImages.Controls.Add(Me.LstImagenes)
        Me.TbpImages.Controls.Add(Me.TsImagenes)
        Me.TbpImages.Location = New System.Drawing.Point(4, 22)
        Me.TbpImages.Name = "TbpImages"
        Me.TbpImages.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpImages.Size = New System.Drawing.Size(1100, 601)
        Me.TbpImages.TabIndex = 3
        Me.TbpImages.Text = "Imágenes asociadas"
        '
        'LstImagenes
        '
        Me.LstImagenes.AllowRemove = False
        Me.LstImagenes.ContextMenuStrip = Me.ContextImagenes
        Me.LstImagenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstImagenes.FullRowSelect = True
        Me.LstImagenes.HideSelection = False
        Me.LstImagenes.LabelEdit = True
        Me.LstImagenes.LargeImageList = Me.IlImagenes
        Me.LstImagenes.Location = New System.Drawing.Point(3, 28)
        Me.LstImagenes.Name = "LstImagenes"
        Me.LstImagenes.Size = New System.Drawing.Size(1094, 570)
        Me.LstImagenes.TabIndex = 1
        Me.LstImagenes.UseCompatibleStateImageBehavior = False
        '
        'ContextImagenes
        '
        Me.ContextImagenes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CtxAddImage, Me.CtxEditImage, Me.CtxRemoveImage, Me.CtxSeparator, Me.CtxExportImage})
        Me.ContextImagenes.Name = "ContextImagenes"
        Me.ContextImagenes.Size = New System.Drawing.Size(159, 98)
        '
        'CtxAddImage
        '
        Me.CtxAddImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit_Add
        Me.CtxAddImage.Name = "CtxAddImage"
        Me.CtxAddImage.Size = New System.Drawing.Size(158, 22)
        Me.CtxAddImage.Text = "Agregar"
        '
        'CtxEditImage
        '
        Me.CtxEditImage.Enabled = False
        Me.CtxEditImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit
        Me.CtxEditImage.Name = "CtxEditImage"
        Me.CtxEditImage.Size = New System.Drawing.Size(158, 22)
        Me.CtxEditImage.Text = "Editar nombre"
        '
        'CtxRemoveImage
        '
        Me.CtxRemoveImage.Enabled = False
        Me.CtxRemoveImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Remove
        Me.CtxRemoveImage.Name = "CtxRemoveImage"
        Me.CtxRemoveImage.Size = New System.Drawing.Size(158, 22)
        Me.CtxRemoveImage.Text = "Eliminar"
        '
        'CtxSeparator
        '
        Me.CtxSeparator.Name = "CtxSeparator"
        Me.CtxSeparator.Size = New System.Drawing.Size(155, 6)
        '
        'CtxExportImage
        '
        Me.CtxExportImage.Enabled = False
        Me.CtxExportImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save_as
        Me.CtxExportImage.Name = "CtxExportImage"
        Me.CtxExportImage.Size = New System.Drawing.Size(158, 22)
        Me.CtxExportImage.Text = "Exportar a disco"
        '
        'IlImagenes
        '
        Me.IlImagenes.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.IlImagenes.ImageSize = New System.Drawing.Size(160, 160)
        Me.IlImagenes.TransparentColor = System.Drawing.Color.Transparent
        '
        'TsImagenes
        '
        Me.TsImagenes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TsImagenes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmdSaveImage, Me.CmdViewImage, Me.ToolSeparator2, Me.CmdRemoveImage, Me.CmdEditImage, Me.CmdAddImage, Me.LblImagenes})
        Me.TsImagenes.Location = New System.Drawing.Point(3, 3)
        Me.TsImagenes.Name = "TsImagenes"
        Me.TsImagenes.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TsImagenes.Size = New System.Drawing.Size(1094, 25)
        Me.TsImagenes.TabIndex = 0
        Me.TsImagenes.Text = "TsImages"
        '
        'CmdSaveImage
        '
        Me.CmdSaveImage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdSaveImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdSaveImage.Enabled = False
        Me.CmdSaveImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Save_as
        Me.CmdSaveImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdSaveImage.Name = "CmdSaveImage"
        Me.CmdSaveImage.Size = New System.Drawing.Size(23, 22)
        Me.CmdSaveImage.Text = "Guardar en Disco"
        '
        'CmdViewImage
        '
        Me.CmdViewImage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdViewImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdViewImage.Enabled = False
        Me.CmdViewImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Preview_small
        Me.CmdViewImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdViewImage.Name = "CmdViewImage"
        Me.CmdViewImage.Size = New System.Drawing.Size(23, 22)
        Me.CmdViewImage.Text = "Mostrar Imágen"
        '
        'ToolSeparator2
        '
        Me.ToolSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolSeparator2.Name = "ToolSeparator2"
        Me.ToolSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'CmdRemoveImage
        '
        Me.CmdRemoveImage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdRemoveImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdRemoveImage.Enabled = False
        Me.CmdRemoveImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Remove
        Me.CmdRemoveImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdRemoveImage.Name = "CmdRemoveImage"
        Me.CmdRemoveImage.Size = New System.Drawing.Size(23, 22)
        Me.CmdRemoveImage.Text = "Eliminar Imágen"
        '
        'CmdEditImage
        '
        Me.CmdEditImage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdEditImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdEditImage.Enabled = False
        Me.CmdEditImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.[Edit]
        Me.CmdEditImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdEditImage.Name = "CmdEditImage"
        Me.CmdEditImage.Size = New System.Drawing.Size(23, 22)
        Me.CmdEditImage.Text = "Editar Título"
        '
        'CmdAddImage
        '
        Me.CmdAddImage.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CmdAddImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CmdAddImage.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit_Add
        Me.CmdAddImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CmdAddImage.Name = "CmdAddImage"
        Me.CmdAddImage.Size = New System.Drawing.Size(23, 22)
        Me.CmdAddImage.Text = "Agregar Imágen"
        '
        'LblImagenes
        '
        Me.LblImagenes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblImagenes.ForeColor = System.Drawing.Color.Navy
        Me.LblImagenes.Name = "LblImagenes"
        Me.LblImagenes.Size = New System.Drawing.Size(120, 22)
        Me.LblImagenes.Text = "Galería de Imágenes"
        '
        'TbExistencias
        '
        Me.TbExistencias.BackColor = System.Drawing.SystemColors.Control
        Me.TbExistencias.Controls.Add(Me.InfoTabLayout)
        Me.TbExistencias.Location = New System.Drawing.Point(4, 22)
        Me.TbExistencias.Name = "TbExistencias"
        Me.TbExistencias.Size = New System.Drawing.Size(1100, 601)
        Me.TbExistencias.TabIndex = 2
        Me.TbExistencias.Text = "Existencia y Acumulados"
        '
        'InfoTabLayout
        '
        Me.InfoTabLayout.ColumnCount = 1
        Me.InfoTabLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.InfoTabLayout.Controls.Add(Me.LstStock, 0, 3)
        Me.InfoTabLayout.Controls.Add(Me.TlpAcumulados, 0, 1)
        Me.InfoTabLayout.Controls.Add(Me.LblAcumulados, 0, 0)
        Me.InfoTabLayout.Controls.Add(Me.LblExistencias, 0, 2)
        Me.InfoTabLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoTabLayout.Location = New System.Drawing.Point(0, 0)
        Me.InfoTabLayout.Name = "InfoTabLayout"
        Me.InfoTabLayout.RowCount = 4
        Me.InfoTabLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.InfoTabLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.InfoTabLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.InfoTabLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.InfoTabLayout.Size = New System.Drawing.Size(1100, 601)
        Me.InfoTabLayout.TabIndex = 0
        '
        'LstStock
        '
        Me.LstStock.AllowRemove = False
        Me.LstStock.AllowSort = False
        Me.LstStock.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClStockVariante, Me.ClStockNombreVar, Me.ClStockUbicacion, Me.ClStockLote, Me.ClStockCaducidad, Me.ClStockFisico, Me.ClStockARecibir, Me.ClStockReservado, Me.ClStockDisponible, Me.ClStockPMP, Me.ClStockEntrada})
        Me.LstStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstStock.FullRowSelect = True
        Me.LstStock.HideSelection = False
        Me.LstStock.Location = New System.Drawing.Point(3, 97)
        Me.LstStock.MultiSelect = False
        Me.LstStock.Name = "LstStock"
        Me.LstStock.Size = New System.Drawing.Size(1094, 501)
        Me.LstStock.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstStock.TabIndex = 3
        Me.LstStock.UseCompatibleStateImageBehavior = False
        Me.LstStock.View = System.Windows.Forms.View.Details
        '
        'ClStockVariante
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockVariante, "Identificador de la variante en la base de datos")
        Me.LstStock.SetSortDataType(Me.ClStockVariante, "String")
        Me.ClStockVariante.Text = "Variante"
        '
        'ClStockNombreVar
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockNombreVar, "Descripción de la variante")
        Me.LstStock.SetSortDataType(Me.ClStockNombreVar, "String")
        Me.ClStockNombreVar.Text = "Descripción"
        Me.ClStockNombreVar.Width = 75
        '
        'ClStockUbicacion
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockUbicacion, "Ubicación de almacén en la que se encuentra depositada la existencia")
        Me.LstStock.SetSortDataType(Me.ClStockUbicacion, "String")
        Me.ClStockUbicacion.Text = "Ubicación"
        '
        'ClStockLote
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockLote, "Nº de Lote / Serie al que pertenece la existencia")
        Me.LstStock.SetSortDataType(Me.ClStockLote, "String")
        Me.ClStockLote.Text = "Nº Lote / Serie"
        '
        'ClStockCaducidad
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockCaducidad, "Fecha de caducidad del Lote. Solo aplicable a artículos con lote.")
        Me.LstStock.SetSortDataType(Me.ClStockCaducidad, "String")
        Me.ClStockCaducidad.Text = "Fecha Caducidad"
        Me.ClStockCaducidad.Width = 116
        '
        'ClStockDisponible
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockDisponible, "Unidades de producto que están disponibles para la venta. (Existencia - Reservado" &
        ")")
        Me.LstStock.SetSortDataType(Me.ClStockDisponible, "String")
        Me.ClStockDisponible.Text = "Disponible"
        Me.ClStockDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClStockEntrada
        '
        Me.LstStock.SetHeaderToolTip(Me.ClStockEntrada, "Fecha de la última entrada del producto.")
        Me.LstStock.SetSortDataType(Me.ClStockEntrada, "String")
        Me.ClStockEntrada.Text = "Ultima Entrada"
        '
        'TlpAcumulados
        '
        Me.TlpAcumulados.ColumnCount = 5
        Me.TlpAcumulados.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TlpAcumulados.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TlpAcumulados.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TlpAcumulados.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 119.0!))
        Me.TlpAcumulados.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAcumulados.Controls.Add(Me.LblPMP, 0, 0)
        Me.TlpAcumulados.Controls.Add(Me.TxtPMP, 0, 1)
        Me.TlpAcumulados.Controls.Add(Me.LblPUE, 1, 0)
        Me.TlpAcumulados.Controls.Add(Me.TxtPUE, 1, 1)
        Me.TlpAcumulados.Controls.Add(Me.LblFechaUltCompra, 2, 0)
        Me.TlpAcumulados.Controls.Add(Me.LblFechaUltVenta, 3, 0)
        Me.TlpAcumulados.Controls.Add(Me.FechaUltCompra, 2, 1)
        Me.TlpAcumulados.Controls.Add(Me.TxtFechaUltVenta, 3, 1)
        Me.TlpAcumulados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpAcumulados.Location = New System.Drawing.Point(0, 20)
        Me.TlpAcumulados.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpAcumulados.Name = "TlpAcumulados"
        Me.TlpAcumulados.RowCount = 2
        Me.TlpAcumulados.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpAcumulados.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpAcumulados.Size = New System.Drawing.Size(1100, 54)
        Me.TlpAcumulados.TabIndex = 4
        '
        'LblPMP
        '
        Me.LblPMP.AutoSize = True
        Me.LblPMP.BackColor = System.Drawing.SystemColors.Control
        Me.LblPMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPMP.Location = New System.Drawing.Point(3, 0)
        Me.LblPMP.Name = "LblPMP"
        Me.LblPMP.Size = New System.Drawing.Size(124, 20)
        Me.LblPMP.TabIndex = 0
        Me.LblPMP.Text = "Precio medio ponderado"
        Me.LblPMP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPMP.UseMnemonic = False
        '
        'TxtPMP
        '
        Me.TxtPMP.BackColor = System.Drawing.Color.Empty
        Me.TxtPMP.DataBaseField = ""
        Me.TxtPMP.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 327680})
        Me.TxtPMP.Decimals = CType(5, Byte)
        Me.TxtPMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPMP.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPMP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPMP.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPMP.Location = New System.Drawing.Point(3, 23)
        Me.TxtPMP.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPMP.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPMP.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtPMP.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtPMP.Name = "TxtPMP"
        Me.TxtPMP.ReadOnly = True
        Me.TxtPMP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtPMP.Size = New System.Drawing.Size(124, 20)
        Me.TxtPMP.TabIndex = 1
        Me.TxtPMP.Text = "0,00000"
        Me.TxtPMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtPMP, resources.GetString("TxtPMP.ToolTip"))
        Me.TxtPMP.Value = New Decimal(New Integer() {0, 0, 0, 327680})
        '
        'LblPUE
        '
        Me.LblPUE.AutoSize = True
        Me.LblPUE.BackColor = System.Drawing.SystemColors.Control
        Me.LblPUE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPUE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPUE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPUE.Location = New System.Drawing.Point(133, 0)
        Me.LblPUE.Name = "LblPUE"
        Me.LblPUE.Size = New System.Drawing.Size(124, 20)
        Me.LblPUE.TabIndex = 3
        Me.LblPUE.Text = "Último precio de compra"
        Me.LblPUE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPUE.UseMnemonic = False
        '
        'TxtPUE
        '
        Me.TxtPUE.BackColor = System.Drawing.Color.Empty
        Me.TxtPUE.DataBaseField = ""
        Me.TxtPUE.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 327680})
        Me.TxtPUE.Decimals = CType(5, Byte)
        Me.TxtPUE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPUE.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtPUE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPUE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtPUE.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtPUE.Location = New System.Drawing.Point(133, 23)
        Me.TxtPUE.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtPUE.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
    End Sub

End Class
End Namespace
