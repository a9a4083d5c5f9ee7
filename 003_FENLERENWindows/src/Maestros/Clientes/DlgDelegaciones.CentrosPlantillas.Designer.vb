Namespace Maestros.Clientes
Partial Public Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgDelegaciones))
        Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell
        Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.CLDtosDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLDtosDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLDtosDto.FillWeight = CType(100, Byte)
        Me.CLDtosDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CLDtosDto.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CLDtosDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CLDtosDto.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CLDtosDto.Name = "CLDtosDto"
        Me.CLDtosDto.OutOfRangeCOlor = System.Drawing.SystemColors.ControlText
        DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.Decimals = CType(0, Byte)
        DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        DgvNumericCell5.ShowButton = False
        Me.CLDtosDto.SummaryCell = DgvNumericCell5
        Me.CLDtosDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.CLDtosDto.SummaryCellStyle.Font = Nothing
        Me.CLDtosDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.CLDtosDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.CLDtosDto.ToolTipText = "Porcentaje de descuento que se aplica si coinciden las columnas con las del artíc" & _
    "ulo"
        Me.CLDtosDto.Width = 50
        Me.ClDtosCaduca.ButtonImage = Nothing
        Me.ClDtosCaduca.ColumnTitle = "Caducidad"
        Me.ClDtosCaduca.DataBaseField = "Caduca"
        Me.ClDtosCaduca.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.DefaultCellStyle.Font = Nothing
        Me.ClDtosCaduca.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.FillWeight = CType(100, Byte)
        Me.ClDtosCaduca.Name = "ClDtosCaduca"
        DGVDatePickerCell1.DataValue = Nothing
        DGVDatePickerCell1.ShowButton = False
        Me.ClDtosCaduca.SummaryCell = DGVDatePickerCell1
        Me.ClDtosCaduca.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.SummaryCellStyle.Font = Nothing
        Me.ClDtosCaduca.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClDtosCaduca.ToolTipText = "Fecha en la que caduca la oferta de precio." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no se indica una fecha se entiende que l" & _
    "a oferta no caduca nunca."
        Me.TDtosCliente.MaxIdLenght = CType(10, Byte)
        Me.TDtosCliente.QuickMaxRegisters = CType(30, Short)
        Me.TDtosCliente.TableName = "DtosCliente"
        Me.TDelegaciones.EnsureUpdate = True
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.QuickMaxRegisters = CType(30, Short)
        Me.TDelegaciones.TableName = "Delegaciones"
        Me.TPoblaciones.MaxIdLenght = CType(6, Byte)
        Me.TPoblaciones.QuickMaxRegisters = CType(30, Short)
        Me.TPoblaciones.TableName = "Poblaciones"
        Me.TPoblacionesFact.MaxIdLenght = CType(6, Byte)
        Me.TPoblacionesFact.QuickMaxRegisters = CType(30, Short)
        Me.TPoblacionesFact.TableName = "Poblaciones"
        Me.MainTabControl.Controls.Add(Me.TbpGeneral)
        Me.MainTabControl.Controls.Add(Me.TbpCondiciones)
        Me.MainTabControl.Controls.Add(Me.TbgMasDatos)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 31)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(1167, 703)
        Me.MainTabControl.TabIndex = 1
        '
        'TbpGeneral
        '
        Me.TbpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.TbpGeneral.Controls.Add(Me.MainLayout)
        Me.TbpGeneral.Location = New System.Drawing.Point(4, 25)
        Me.TbpGeneral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpGeneral.Name = "TbpGeneral"
        Me.TbpGeneral.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpGeneral.Size = New System.Drawing.Size(1159, 674)
        Me.TbpGeneral.TabIndex = 0
        Me.TbpGeneral.Text = "Domicilio y Condiciones"
        '
        'TbpCondiciones
        '
        Me.TbpCondiciones.BackColor = System.Drawing.SystemColors.Control
        Me.TbpCondiciones.Controls.Add(Me.LayoutCondiciones)
        Me.TbpCondiciones.Location = New System.Drawing.Point(4, 25)
        Me.TbpCondiciones.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbpCondiciones.Name = "TbpCondiciones"
        Me.TbpCondiciones.Size = New System.Drawing.Size(1159, 674)
        Me.TbpCondiciones.TabIndex = 2
        Me.TbpCondiciones.Text = "Condiciones"
        '
        'LayoutCondiciones
        '
        Me.LayoutCondiciones.ColumnCount = 1
        Me.LayoutCondiciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutCondiciones.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.LayoutCondiciones.Controls.Add(Me.Row05, 0, 0)
        Me.LayoutCondiciones.Controls.Add(Me.DgvPreciosCliente, 0, 5)
        Me.LayoutCondiciones.Controls.Add(Me.LblPreciosCliente, 0, 4)
        Me.LayoutCondiciones.Controls.Add(Me.Row06, 0, 1)
        Me.LayoutCondiciones.Controls.Add(Me.LblDtosCliente, 0, 2)
        Me.LayoutCondiciones.Controls.Add(Me.DgvDtosCliente, 0, 3)
        Me.LayoutCondiciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutCondiciones.Location = New System.Drawing.Point(0, 0)
        Me.LayoutCondiciones.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LayoutCondiciones.Name = "LayoutCondiciones"
        Me.LayoutCondiciones.RowCount = 6
        Me.LayoutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.LayoutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.LayoutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.LayoutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.LayoutCondiciones.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutCondiciones.Size = New System.Drawing.Size(1159, 674)
        Me.LayoutCondiciones.TabIndex = 0
        '
        'TbgMasDatos
        '
        Me.TbgMasDatos.BackColor = System.Drawing.SystemColors.Control
        Me.TbgMasDatos.Controls.Add(Me.OtrosDatosLayout)
        Me.TbgMasDatos.Location = New System.Drawing.Point(4, 25)
        Me.TbgMasDatos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbgMasDatos.Name = "TbgMasDatos"
        Me.TbgMasDatos.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TbgMasDatos.Size = New System.Drawing.Size(1159, 666)
        Me.TbgMasDatos.TabIndex = 1
        Me.TbgMasDatos.Text = "Otros Datos"
        '
        'OtrosDatosLayout
        '
        Me.OtrosDatosLayout.ColumnCount = 1
        Me.OtrosDatosLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OtrosDatosLayout.Controls.Add(Me.Row12, 0, 5)
        Me.OtrosDatosLayout.Controls.Add(Me.LblCentrosAdministrativos, 0, 4)
        Me.OtrosDatosLayout.Controls.Add(Me.LblPlantillas, 0, 6)
        Me.OtrosDatosLayout.Controls.Add(Me.TableLayoutPanel4, 0, 7)
        Me.OtrosDatosLayout.Controls.Add(Me.LblCuentasContables, 0, 8)
        Me.OtrosDatosLayout.Controls.Add(Me.Row13, 0, 9)
        Me.OtrosDatosLayout.Controls.Add(Me.Row14, 0, 10)
        Me.OtrosDatosLayout.Controls.Add(Me.Row11, 0, 3)
        Me.OtrosDatosLayout.Controls.Add(Me.LblEnvioFras, 0, 2)
        Me.OtrosDatosLayout.Controls.Add(Me.LblDatosTransporte, 0, 0)
        Me.OtrosDatosLayout.Controls.Add(Me.TableLayoutPanel1, 0, 1)
        Me.OtrosDatosLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OtrosDatosLayout.Location = New System.Drawing.Point(4, 4)
        Me.OtrosDatosLayout.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OtrosDatosLayout.Name = "OtrosDatosLayout"
        Me.OtrosDatosLayout.RowCount = 12
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 172.0!))
        Me.OtrosDatosLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.OtrosDatosLayout.Size = New System.Drawing.Size(1151, 658)
        Me.OtrosDatosLayout.TabIndex = 1
        '
        'Row12
        '
        Me.Row12.ColumnCount = 6
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Row12.Controls.Add(Me.TxtOficinaContable, 0, 1)
        Me.Row12.Controls.Add(Me.TxtUnidadTramitadora, 0, 3)
        Me.Row12.Controls.Add(Me.TxtNombreOficinaContable, 2, 1)
        Me.Row12.Controls.Add(Me.CmdSearchOficinaContable, 1, 1)
        Me.Row12.Controls.Add(Me.TxtNombreUnidadTramitadora, 2, 3)
        Me.Row12.Controls.Add(Me.TxtOrganoGestor, 3, 1)
        Me.Row12.Controls.Add(Me.TxtOrganoProponente, 3, 3)
        Me.Row12.Controls.Add(Me.TxtNombreOrganoGestor, 5, 1)
        Me.Row12.Controls.Add(Me.TxtNombreOrganoProponente, 5, 3)
        Me.Row12.Controls.Add(Me.CmdSearchUnidadTramitadora, 1, 3)
        Me.Row12.Controls.Add(Me.CmdSearchOrganoGestor, 4, 1)
        Me.Row12.Controls.Add(Me.CmdSearchOrganoProponente, 4, 3)
        Me.Row12.Controls.Add(Me.LblOficinaContable, 0, 0)
        Me.Row12.Controls.Add(Me.LblUnidadTramitadora, 0, 2)
        Me.Row12.Controls.Add(Me.LblNombreOficinaContable, 2, 0)
        Me.Row12.Controls.Add(Me.LblNombreUnidadTramitadora, 2, 2)
        Me.Row12.Controls.Add(Me.LblOrganoGestor, 3, 0)
        Me.Row12.Controls.Add(Me.LblOrganoProponente, 3, 2)
        Me.Row12.Controls.Add(Me.LblNombreOrganoGestor, 5, 0)
        Me.Row12.Controls.Add(Me.LblNombreOrganoProponente, 5, 2)
        Me.Row12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row12.Location = New System.Drawing.Point(0, 185)
        Me.Row12.Margin = New System.Windows.Forms.Padding(0)
        Me.Row12.Name = "Row12"
        Me.Row12.RowCount = 4
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row12.Size = New System.Drawing.Size(1151, 111)
        Me.Row12.TabIndex = 5
        '
        'TxtOficinaContable
        '
        Me.TxtOficinaContable.BackColor = System.Drawing.Color.Empty
        Me.TxtOficinaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOficinaContable.DataBaseField = "CA_OficinaContable"
        Me.TxtOficinaContable.DataBaseValue = ""
        Me.TxtOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOficinaContable.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtOficinaContable.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtOficinaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOficinaContable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOficinaContable.Location = New System.Drawing.Point(4, 26)
        Me.TxtOficinaContable.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtOficinaContable.MaxLength = 9
        Me.TxtOficinaContable.Name = "TxtOficinaContable"
        Me.TxtOficinaContable.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreOficinaContable
        Me.TxtOficinaContable.RelatedFields.Add(FieldRelation1)
        Me.TxtOficinaContable.RelatedForm = GetType(FrmCentrosAdministrativos)
        Me.TxtOficinaContable.RelatedTable = Me.TCentrosAdmin
        Me.TxtOficinaContable.Size = New System.Drawing.Size(179, 22)
        Me.TxtOficinaContable.TabIndex = 1
        '
        'TCentrosAdmin
        '
        Me.TCentrosAdmin.FixedLenght = False
        Me.TCentrosAdmin.MaxIdLenght = CType(9, Byte)
        Me.TCentrosAdmin.QuickMaxRegisters = CType(30, Short)
        Me.TCentrosAdmin.TableName = "CentrosAdmin"
        '
        'TxtUnidadTramitadora
        '
        Me.TxtUnidadTramitadora.BackColor = System.Drawing.Color.Empty
        Me.TxtUnidadTramitadora.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUnidadTramitadora.DataBaseField = "CA_UndTramitadora"
        Me.TxtUnidadTramitadora.DataBaseValue = ""
        Me.TxtUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtUnidadTramitadora.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtUnidadTramitadora.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtUnidadTramitadora.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUnidadTramitadora.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtUnidadTramitadora.Location = New System.Drawing.Point(4, 81)
        Me.TxtUnidadTramitadora.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtUnidadTramitadora.MaxLength = 9
        Me.TxtUnidadTramitadora.Name = "TxtUnidadTramitadora"
        Me.TxtUnidadTramitadora.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreUnidadTramitadora
        Me.TxtUnidadTramitadora.RelatedFields.Add(FieldRelation2)
        Me.TxtUnidadTramitadora.RelatedForm = GetType(FrmCentrosAdministrativos)
        Me.TxtUnidadTramitadora.RelatedTable = Me.TCentrosAdmin
        Me.TxtUnidadTramitadora.Size = New System.Drawing.Size(179, 22)
        Me.TxtUnidadTramitadora.TabIndex = 11
        '
        'CmdSearchOficinaContable
        '
        Me.CmdSearchOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchOficinaContable.Image = CType(resources.GetObject("CmdSearchOficinaContable.Image"), System.Drawing.Image)
        Me.CmdSearchOficinaContable.Location = New System.Drawing.Point(188, 26)
        Me.CmdSearchOficinaContable.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchOficinaContable.Name = "CmdSearchOficinaContable"
        Me.CmdSearchOficinaContable.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchOficinaContable.TabIndex = 2
        Me.CmdSearchOficinaContable.TextBox = Me.TxtOficinaContable
        Me.MainToolTip.SetToolTip(Me.CmdSearchOficinaContable, "Seleccione Código Postal")
        '
        'TxtOrganoGestor
        '
        Me.TxtOrganoGestor.BackColor = System.Drawing.Color.Empty
        Me.TxtOrganoGestor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOrganoGestor.DataBaseField = "CA_OrganoGestor"
        Me.TxtOrganoGestor.DataBaseValue = ""
        Me.TxtOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrganoGestor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtOrganoGestor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtOrganoGestor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrganoGestor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOrganoGestor.Location = New System.Drawing.Point(579, 26)
        Me.TxtOrganoGestor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtOrganoGestor.MaxLength = 9
        Me.TxtOrganoGestor.Name = "TxtOrganoGestor"
        Me.TxtOrganoGestor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation7.FieldName = "Nombre"
        FieldRelation7.RelatedControl = Me.TxtNombreOrganoGestor
        Me.TxtOrganoGestor.RelatedFields.Add(FieldRelation7)
        Me.TxtOrganoGestor.RelatedForm = GetType(FrmCentrosAdministrativos)
        Me.TxtOrganoGestor.RelatedTable = Me.TCentrosAdmin
        Me.TxtOrganoGestor.Size = New System.Drawing.Size(179, 22)
        Me.TxtOrganoGestor.TabIndex = 6
        '
        'TxtOrganoProponente
        '
        Me.TxtOrganoProponente.BackColor = System.Drawing.Color.Empty
        Me.TxtOrganoProponente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtOrganoProponente.DataBaseField = "CA_OrganoProponente"
        Me.TxtOrganoProponente.DataBaseValue = ""
        Me.TxtOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOrganoProponente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtOrganoProponente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtOrganoProponente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrganoProponente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtOrganoProponente.Location = New System.Drawing.Point(579, 81)
        Me.TxtOrganoProponente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtOrganoProponente.MaxLength = 9
        Me.TxtOrganoProponente.Name = "TxtOrganoProponente"
        Me.TxtOrganoProponente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation8.FieldName = "Nombre"
        FieldRelation8.RelatedControl = Me.TxtNombreOrganoProponente
        Me.TxtOrganoProponente.RelatedFields.Add(FieldRelation8)
        Me.TxtOrganoProponente.RelatedForm = GetType(FrmCentrosAdministrativos)
        Me.TxtOrganoProponente.RelatedTable = Me.TCentrosAdmin
        Me.TxtOrganoProponente.Size = New System.Drawing.Size(179, 22)
        Me.TxtOrganoProponente.TabIndex = 16
        '
        'CmdSearchUnidadTramitadora
        '
        Me.CmdSearchUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchUnidadTramitadora.Image = CType(resources.GetObject("CmdSearchUnidadTramitadora.Image"), System.Drawing.Image)
        Me.CmdSearchUnidadTramitadora.Location = New System.Drawing.Point(188, 81)
        Me.CmdSearchUnidadTramitadora.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchUnidadTramitadora.Name = "CmdSearchUnidadTramitadora"
        Me.CmdSearchUnidadTramitadora.Size = New System.Drawing.Size(28, 26)
        Me.CmdSearchUnidadTramitadora.TabIndex = 12
        Me.CmdSearchUnidadTramitadora.TextBox = Me.TxtUnidadTramitadora
        '
        'CmdSearchOrganoGestor
        '
        Me.CmdSearchOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchOrganoGestor.Image = CType(resources.GetObject("CmdSearchOrganoGestor.Image"), System.Drawing.Image)
        Me.CmdSearchOrganoGestor.Location = New System.Drawing.Point(763, 26)
        Me.CmdSearchOrganoGestor.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchOrganoGestor.Name = "CmdSearchOrganoGestor"
        Me.CmdSearchOrganoGestor.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchOrganoGestor.TabIndex = 7
        Me.CmdSearchOrganoGestor.TextBox = Me.TxtOrganoGestor
        '
        'CmdSearchOrganoProponente
        '
        Me.CmdSearchOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchOrganoProponente.Image = CType(resources.GetObject("CmdSearchOrganoProponente.Image"), System.Drawing.Image)
        Me.CmdSearchOrganoProponente.Location = New System.Drawing.Point(763, 81)
        Me.CmdSearchOrganoProponente.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchOrganoProponente.Name = "CmdSearchOrganoProponente"
        Me.CmdSearchOrganoProponente.Size = New System.Drawing.Size(28, 26)
        Me.CmdSearchOrganoProponente.TabIndex = 17
        Me.CmdSearchOrganoProponente.TextBox = Me.TxtOrganoProponente
        '
        'LblOficinaContable
        '
        Me.LblOficinaContable.AutoSize = True
        Me.LblOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOficinaContable.Location = New System.Drawing.Point(4, 0)
        Me.LblOficinaContable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOficinaContable.Name = "LblOficinaContable"
        Me.LblOficinaContable.Size = New System.Drawing.Size(179, 22)
        Me.LblOficinaContable.TabIndex = 0
        Me.LblOficinaContable.Text = "Oficina Contable"
        Me.LblOficinaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUnidadTramitadora
        '
        Me.LblUnidadTramitadora.AutoSize = True
        Me.LblUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblUnidadTramitadora.Location = New System.Drawing.Point(4, 55)
        Me.LblUnidadTramitadora.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUnidadTramitadora.Name = "LblUnidadTramitadora"
        Me.LblUnidadTramitadora.Size = New System.Drawing.Size(179, 22)
        Me.LblUnidadTramitadora.TabIndex = 10
        Me.LblUnidadTramitadora.Text = "Unidad Tramitadora"
        Me.LblUnidadTramitadora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreOficinaContable
        '
        Me.LblNombreOficinaContable.AutoSize = True
        Me.LblNombreOficinaContable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreOficinaContable.Location = New System.Drawing.Point(223, 0)
        Me.LblNombreOficinaContable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreOficinaContable.Name = "LblNombreOficinaContable"
        Me.LblNombreOficinaContable.Size = New System.Drawing.Size(348, 22)
        Me.LblNombreOficinaContable.TabIndex = 3
        Me.LblNombreOficinaContable.Text = "Descripción"
        Me.LblNombreOficinaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreUnidadTramitadora
        '
        Me.LblNombreUnidadTramitadora.AutoSize = True
        Me.LblNombreUnidadTramitadora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreUnidadTramitadora.Location = New System.Drawing.Point(223, 55)
        Me.LblNombreUnidadTramitadora.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreUnidadTramitadora.Name = "LblNombreUnidadTramitadora"
        Me.LblNombreUnidadTramitadora.Size = New System.Drawing.Size(348, 22)
        Me.LblNombreUnidadTramitadora.TabIndex = 13
        Me.LblNombreUnidadTramitadora.Text = "Descripción"
        Me.LblNombreUnidadTramitadora.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOrganoGestor
        '
        Me.LblOrganoGestor.AutoSize = True
        Me.LblOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOrganoGestor.Location = New System.Drawing.Point(579, 0)
        Me.LblOrganoGestor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOrganoGestor.Name = "LblOrganoGestor"
        Me.LblOrganoGestor.Size = New System.Drawing.Size(179, 22)
        Me.LblOrganoGestor.TabIndex = 5
        Me.LblOrganoGestor.Text = "Órgano Gestor"
        Me.LblOrganoGestor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOrganoProponente
        '
        Me.LblOrganoProponente.AutoSize = True
        Me.LblOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOrganoProponente.Location = New System.Drawing.Point(579, 55)
        Me.LblOrganoProponente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOrganoProponente.Name = "LblOrganoProponente"
        Me.LblOrganoProponente.Size = New System.Drawing.Size(179, 22)
        Me.LblOrganoProponente.TabIndex = 15
        Me.LblOrganoProponente.Text = "Órgano Proponente"
        Me.LblOrganoProponente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreOrganoGestor
        '
        Me.LblNombreOrganoGestor.AutoSize = True
        Me.LblNombreOrganoGestor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreOrganoGestor.Location = New System.Drawing.Point(798, 0)
        Me.LblNombreOrganoGestor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreOrganoGestor.Name = "LblNombreOrganoGestor"
        Me.LblNombreOrganoGestor.Size = New System.Drawing.Size(349, 22)
        Me.LblNombreOrganoGestor.TabIndex = 8
        Me.LblNombreOrganoGestor.Text = "Descripción"
        Me.LblNombreOrganoGestor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreOrganoProponente
        '
        Me.LblNombreOrganoProponente.AutoSize = True
        Me.LblNombreOrganoProponente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreOrganoProponente.Location = New System.Drawing.Point(798, 55)
        Me.LblNombreOrganoProponente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreOrganoProponente.Name = "LblNombreOrganoProponente"
        Me.LblNombreOrganoProponente.Size = New System.Drawing.Size(349, 22)
        Me.LblNombreOrganoProponente.TabIndex = 18
        Me.LblNombreOrganoProponente.Text = "Descripción"
        Me.LblNombreOrganoProponente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCentrosAdministrativos
        '
        Me.LblCentrosAdministrativos.AutoSize = True
        Me.LblCentrosAdministrativos.BackColor = System.Drawing.Color.LightGreen
        Me.LblCentrosAdministrativos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCentrosAdministrativos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCentrosAdministrativos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LblCentrosAdministrativos.ForeColor = System.Drawing.Color.Navy
        Me.LblCentrosAdministrativos.Location = New System.Drawing.Point(4, 160)
        Me.LblCentrosAdministrativos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCentrosAdministrativos.Name = "LblCentrosAdministrativos"
        Me.LblCentrosAdministrativos.Size = New System.Drawing.Size(1143, 25)
        Me.LblCentrosAdministrativos.TabIndex = 4
        Me.LblCentrosAdministrativos.Text = "Centros Administrativos para factura electrónica"
        Me.LblCentrosAdministrativos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblPlantillas
        '
        Me.LblPlantillas.AutoSize = True
        Me.LblPlantillas.BackColor = System.Drawing.Color.LightGreen
        Me.LblPlantillas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPlantillas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlantillas.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LblPlantillas.ForeColor = System.Drawing.Color.Navy
        Me.LblPlantillas.Location = New System.Drawing.Point(4, 296)
        Me.LblPlantillas.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlantillas.Name = "LblPlantillas"
        Me.LblPlantillas.Size = New System.Drawing.Size(1143, 25)
        Me.LblPlantillas.TabIndex = 6
        Me.LblPlantillas.Text = "Plantillas de impresión personalizadas"
        Me.LblPlantillas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaPresupuesto, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaPedido, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaAlbaran, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblPlantillaFactura, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaPresupuesto, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaPedido, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaAlbaran, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.CmbPlantillaFactura, 3, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 321)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1151, 55)
        Me.TableLayoutPanel4.TabIndex = 7
        '
        'LblPlantillaPresupuesto
        '
        Me.LblPlantillaPresupuesto.AutoSize = True
        Me.LblPlantillaPresupuesto.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantillaPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlantillaPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantillaPresupuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantillaPresupuesto.Location = New System.Drawing.Point(4, 0)
        Me.LblPlantillaPresupuesto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlantillaPresupuesto.Name = "LblPlantillaPresupuesto"
        Me.LblPlantillaPresupuesto.Size = New System.Drawing.Size(279, 22)
        Me.LblPlantillaPresupuesto.TabIndex = 0
        Me.LblPlantillaPresupuesto.Text = "Presupuesto"
        Me.LblPlantillaPresupuesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlantillaPedido
        '
        Me.LblPlantillaPedido.AutoSize = True
        Me.LblPlantillaPedido.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantillaPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlantillaPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantillaPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantillaPedido.Location = New System.Drawing.Point(291, 0)
        Me.LblPlantillaPedido.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlantillaPedido.Name = "LblPlantillaPedido"
        Me.LblPlantillaPedido.Size = New System.Drawing.Size(279, 22)
        Me.LblPlantillaPedido.TabIndex = 2
        Me.LblPlantillaPedido.Text = "Pedido de Venta"
        Me.LblPlantillaPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlantillaAlbaran
        '
        Me.LblPlantillaAlbaran.AutoSize = True
        Me.LblPlantillaAlbaran.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantillaAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlantillaAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantillaAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantillaAlbaran.Location = New System.Drawing.Point(578, 0)
        Me.LblPlantillaAlbaran.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlantillaAlbaran.Name = "LblPlantillaAlbaran"
        Me.LblPlantillaAlbaran.Size = New System.Drawing.Size(279, 22)
        Me.LblPlantillaAlbaran.TabIndex = 4
        Me.LblPlantillaAlbaran.Text = "Albarán de venta"
        Me.LblPlantillaAlbaran.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPlantillaFactura
        '
        Me.LblPlantillaFactura.AutoSize = True
        Me.LblPlantillaFactura.BackColor = System.Drawing.SystemColors.Control
        Me.LblPlantillaFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlantillaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlantillaFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPlantillaFactura.Location = New System.Drawing.Point(865, 0)
        Me.LblPlantillaFactura.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlantillaFactura.Name = "LblPlantillaFactura"
        Me.LblPlantillaFactura.Size = New System.Drawing.Size(282, 22)
        Me.LblPlantillaFactura.TabIndex = 6
        Me.LblPlantillaFactura.Text = "Factura Emitida"
        Me.LblPlantillaFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbPlantillaPresupuesto
        '
        Me.CmbPlantillaPresupuesto.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantillaPresupuesto.ContentType = Pribeza.WinForms.DbContentType.NullForeignKey
        Me.CmbPlantillaPresupuesto.DataBaseField = "PlantillaPresupuesto"
        Me.CmbPlantillaPresupuesto.DataBaseValue = Nothing
        Me.CmbPlantillaPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPlantillaPresupuesto.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPlantillaPresupuesto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantillaPresupuesto.EnableClear = True
        Me.CmbPlantillaPresupuesto.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantillaPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantillaPresupuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantillaPresupuesto.Location = New System.Drawing.Point(4, 26)
        Me.CmbPlantillaPresupuesto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbPlantillaPresupuesto.MaxLength = 3
        Me.CmbPlantillaPresupuesto.Name = "CmbPlantillaPresupuesto"
        Me.CmbPlantillaPresupuesto.RelatedForm = Nothing
        Me.CmbPlantillaPresupuesto.Size = New System.Drawing.Size(279, 23)
        Me.CmbPlantillaPresupuesto.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.CmbPlantillaPresupuesto, "Plantilla por defecto para la impresión de presupuestos")
        '
        'CmbPlantillaPedido
        '
        Me.CmbPlantillaPedido.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantillaPedido.ContentType = Pribeza.WinForms.DbContentType.NullForeignKey
        Me.CmbPlantillaPedido.DataBaseField = "PlantillaPedido"
        Me.CmbPlantillaPedido.DataBaseValue = Nothing
        Me.CmbPlantillaPedido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPlantillaPedido.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPlantillaPedido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantillaPedido.EnableClear = True
        Me.CmbPlantillaPedido.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantillaPedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantillaPedido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantillaPedido.Location = New System.Drawing.Point(291, 26)
        Me.CmbPlantillaPedido.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbPlantillaPedido.MaxLength = 3
        Me.CmbPlantillaPedido.Name = "CmbPlantillaPedido"
        Me.CmbPlantillaPedido.RelatedForm = Nothing
        Me.CmbPlantillaPedido.Size = New System.Drawing.Size(279, 23)
        Me.CmbPlantillaPedido.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbPlantillaPedido, "Plantilla por defecto para la impresión de pedidos de venta")
        '
        'CmbPlantillaAlbaran
        '
        Me.CmbPlantillaAlbaran.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantillaAlbaran.ContentType = Pribeza.WinForms.DbContentType.NullForeignKey
        Me.CmbPlantillaAlbaran.DataBaseField = "PlantillaAlbaran"
        Me.CmbPlantillaAlbaran.DataBaseValue = Nothing
        Me.CmbPlantillaAlbaran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPlantillaAlbaran.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPlantillaAlbaran.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantillaAlbaran.EnableClear = True
        Me.CmbPlantillaAlbaran.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantillaAlbaran.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantillaAlbaran.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantillaAlbaran.Location = New System.Drawing.Point(578, 26)
        Me.CmbPlantillaAlbaran.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbPlantillaAlbaran.MaxLength = 3
        Me.CmbPlantillaAlbaran.Name = "CmbPlantillaAlbaran"
        Me.CmbPlantillaAlbaran.RelatedForm = Nothing
        Me.CmbPlantillaAlbaran.Size = New System.Drawing.Size(279, 23)
        Me.CmbPlantillaAlbaran.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.CmbPlantillaAlbaran, "Plantilla por defecto para la impresión de Albaranes de venta")
        '
        'CmbPlantillaFactura
        '
        Me.CmbPlantillaFactura.BackColor = System.Drawing.Color.Empty
        Me.CmbPlantillaFactura.ContentType = Pribeza.WinForms.DbContentType.NullForeignKey
        Me.CmbPlantillaFactura.DataBaseField = "PlantillaFactura"
        Me.CmbPlantillaFactura.DataBaseValue = Nothing
        Me.CmbPlantillaFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPlantillaFactura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPlantillaFactura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlantillaFactura.EnableClear = True
        Me.CmbPlantillaFactura.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPlantillaFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPlantillaFactura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPlantillaFactura.Location = New System.Drawing.Point(865, 26)
        Me.CmbPlantillaFactura.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbPlantillaFactura.MaxLength = 3
        Me.CmbPlantillaFactura.Name = "CmbPlantillaFactura"
        Me.CmbPlantillaFactura.RelatedForm = Nothing
        Me.CmbPlantillaFactura.Size = New System.Drawing.Size(282, 23)
        Me.CmbPlantillaFactura.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbPlantillaFactura, "Plantilla por defecto para la impresión de Facturas de Venta")
        '
        'LblCuentasContables
        '
        Me.LblCuentasContables.AutoSize = True
        Me.LblCuentasContables.BackColor = System.Drawing.Color.LightGreen
        Me.LblCuentasContables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCuentasContables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentasContables.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LblCuentasContables.ForeColor = System.Drawing.Color.Navy
        Me.LblCuentasContables.Location = New System.Drawing.Point(4, 376)
        Me.LblCuentasContables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCuentasContables.Name = "LblCuentasContables"
        Me.LblCuentasContables.Size = New System.Drawing.Size(1143, 25)
        Me.LblCuentasContables.TabIndex = 8
        Me.LblCuentasContables.Text = "Cuentas contables para contabilización automática"
        Me.LblCuentasContables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row13
        '
        Me.Row13.ColumnCount = 8
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Row13.Controls.Add(Me.LblCuentaCliente, 0, 0)
        Me.Row13.Controls.Add(Me.LblNombreCuentaCliente, 2, 0)
        Me.Row13.Controls.Add(Me.LblContrapartida, 4, 0)
        Me.Row13.Controls.Add(Me.LblNombreContrapartida, 6, 0)
        Me.Row13.Controls.Add(Me.LblCuentaEfectos, 0, 2)
        Me.Row13.Controls.Add(Me.LblNombreCuentaEfectos, 2, 2)
        Me.Row13.Controls.Add(Me.LblCuentaIRPF, 4, 2)
        Me.Row13.Controls.Add(Me.LblNombreCuentaIRPF, 6, 2)
        Me.Row13.Controls.Add(Me.TxtCuentaCliente, 0, 1)
        Me.Row13.Controls.Add(Me.CmdSearchCuentaCliente, 1, 1)
        Me.Row13.Controls.Add(Me.TxtNombreCuentaCliente, 2, 1)
        Me.Row13.Controls.Add(Me.TxtContrapartida, 4, 1)
        Me.Row13.Controls.Add(Me.TxtNombreContrapartida, 6, 1)
        Me.Row13.Controls.Add(Me.TxtCuentaEfectos, 0, 3)
        Me.Row13.Controls.Add(Me.TxtNombreCuentaEfectos, 2, 3)
        Me.Row13.Controls.Add(Me.TxtCuentaIRPF, 4, 3)
        Me.Row13.Controls.Add(Me.TxtNombreCuentaIRPF, 6, 3)
        Me.Row13.Controls.Add(Me.TxtComentarioCliente, 3, 1)
        Me.Row13.Controls.Add(Me.TxtComentarioEfectos, 3, 3)
        Me.Row13.Controls.Add(Me.txtComentarioContrapartida, 7, 1)
        Me.Row13.Controls.Add(Me.TxtComentarioIRPF, 7, 3)
        Me.Row13.Controls.Add(Me.LblComentarioCliente, 3, 0)
        Me.Row13.Controls.Add(Me.LblComentarioEfectos, 3, 2)
        Me.Row13.Controls.Add(Me.LblComentarioContrapartida, 7, 0)
        Me.Row13.Controls.Add(Me.LblComentarioIRPF, 7, 2)
        Me.Row13.Controls.Add(Me.CmdSearchCuentaEfectos, 1, 3)
        Me.Row13.Controls.Add(Me.CmdSearchCuentaIRPF, 5, 3)
        Me.Row13.Controls.Add(Me.CmdSearchContrapartida, 5, 1)
        Me.Row13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row13.Location = New System.Drawing.Point(0, 401)
        Me.Row13.Margin = New System.Windows.Forms.Padding(0)
        Me.Row13.Name = "Row13"
        Me.Row13.RowCount = 4
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Row13.Size = New System.Drawing.Size(1151, 111)
        Me.Row13.TabIndex = 9
        '
        'LblCuentaCliente
        '
        Me.LblCuentaCliente.AutoSize = True
        Me.LblCuentaCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCuentaCliente.Location = New System.Drawing.Point(4, 0)
        Me.LblCuentaCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCuentaCliente.Name = "LblCuentaCliente"
        Me.LblCuentaCliente.Size = New System.Drawing.Size(112, 22)
        Me.LblCuentaCliente.TabIndex = 0
        Me.LblCuentaCliente.Text = "Cuenta Cliente"
        Me.LblCuentaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombreCuentaCliente
        '
        Me.LblNombreCuentaCliente.AutoSize = True
        Me.LblNombreCuentaCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreCuentaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreCuentaCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreCuentaCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreCuentaCliente.Location = New System.Drawing.Point(156, 0)
        Me.LblNombreCuentaCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombreCuentaCliente.Name = "LblNombreCuentaCliente"
        Me.LblNombreCuentaCliente.Size = New System.Drawing.Size(340, 22)
        Me.LblNombreCuentaCliente.TabIndex = 2
        Me.LblNombreCuentaCliente.Text = "(Se utiliza el de la ficha del cliente)"
        Me.LblNombreCuentaCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
End Namespace
