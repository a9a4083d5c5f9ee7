Namespace Maestros.Clientes
Partial Public Class DlgDelegaciones
    Inherits FENLEREN.Windows.Components.BaseWindow

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'TxtNombreCuentaEfectos
        '
        Me.TxtNombreCuentaEfectos.ReadOnly = True
        Me.TxtNombreCuentaEfectos.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaEfectos.RelatedForm = Nothing
        Me.TxtNombreCuentaEfectos.RelatedTable = Nothing
        Me.TxtNombreCuentaEfectos.Size = New System.Drawing.Size(203, 22)
        Me.TxtNombreCuentaEfectos.TabIndex = 18
        Me.TxtNombreCuentaEfectos.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaEfectos, "Descripción de la cuenta")
        '
        'TxtNombreCuentaIRPF
        '
        Me.TxtNombreCuentaIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaIRPF.DataBaseField = Nothing
        Me.TxtNombreCuentaIRPF.DataBaseValue = ""
        Me.TxtNombreCuentaIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreCuentaIRPF.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreCuentaIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreCuentaIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreCuentaIRPF.Location = New System.Drawing.Point(730, 81)
        Me.TxtNombreCuentaIRPF.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNombreCuentaIRPF.Name = "TxtNombreCuentaIRPF"
        Me.TxtNombreCuentaIRPF.ReadOnly = True
        Me.TxtNombreCuentaIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreCuentaIRPF.RelatedForm = Nothing
        Me.TxtNombreCuentaIRPF.RelatedTable = Nothing
        Me.TxtNombreCuentaIRPF.Size = New System.Drawing.Size(203, 22)
        Me.TxtNombreCuentaIRPF.TabIndex = 25
        Me.TxtNombreCuentaIRPF.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreCuentaIRPF, "Descripción de la cuenta")
        '
        'TxtNombreTransporte
        '
        Me.TxtNombreTransporte.BackColor = System.Drawing.SystemColors.Control
        Me.TxtNombreTransporte.DataBaseField = Nothing
        Me.TxtNombreTransporte.DataBaseValue = ""
        Me.TxtNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTransporte.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTransporte.Location = New System.Drawing.Point(143, 26)
        Me.TxtNombreTransporte.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNombreTransporte.Name = "TxtNombreTransporte"
        Me.TxtNombreTransporte.ReadOnly = True
        Me.TxtNombreTransporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtNombreTransporte.RelatedForm = Nothing
        Me.TxtNombreTransporte.RelatedTable = Nothing
        Me.TxtNombreTransporte.Size = New System.Drawing.Size(398, 22)
        Me.TxtNombreTransporte.TabIndex = 4
        Me.TxtNombreTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTransporte, "Nombre del transportista seleccionado")
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = "Vendedor"
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.Location = New System.Drawing.Point(335, 26)
        Me.TxtVendedor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation1)
        Me.TxtVendedor.RelatedForm = GetType(Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(99, 22)
        Me.TxtVendedor.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor o agente comercial que atiende a la delegación")
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(4, 26)
        Me.TxtTarifa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation2)
        Me.TxtTarifa.RelatedForm = GetType(Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(85, 22)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de Tarifa")
        '
        'TTarifas
        '
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.DGVContactos, 0, 5)
        Me.MainLayout.Controls.Add(Me.LblContactos, 0, 4)
        Me.MainLayout.Controls.Add(Me.Row01, 0, 0)
        Me.MainLayout.Controls.Add(Me.Row02, 0, 1)
        Me.MainLayout.Controls.Add(Me.Row04, 0, 3)
        Me.MainLayout.Controls.Add(Me.Row03, 0, 2)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(4, 4)
        Me.MainLayout.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 6
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1151, 666)
        Me.MainLayout.TabIndex = 0
        '
        'DGVContactos
        '
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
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
        Me.DGVContactos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Single
        Me.DGVContactos.DefaultCellStyle.Font = Nothing
        Me.DGVContactos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVContactos.EditorValue = Nothing
        Me.DGVContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.HeaderHeight = 27
        Me.DGVContactos.Location = New System.Drawing.Point(4, 265)
        Me.DGVContactos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DGVContactos.MarkFormAsModified = True
        Me.DGVContactos.Name = "DGVContactos"
        Me.DGVContactos.ReadOnly = False
        Me.DGVContactos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.Font = Nothing
        Me.DGVContactos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DGVContactos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.[Double]
        Me.DGVContactos.RowsEditingCellStyle.Font = Nothing
        Me.DGVContactos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DGVContactos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
        Me.DGVContactos.Size = New System.Drawing.Size(1143, 397)
        Me.DGVContactos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
        Me.DGVContactos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVContactos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGVContactos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.DGVContactos.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.DGVContactos, "Contactos de Cliente")
        '
        'CLContactosNombre
        '
        Me.CLContactosNombre.AutoSizeColumn = CType((Pribeza.WinForms.DGVAutoSizeColumnTypes.Free Or Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill), Pribeza.WinForms.DGVAutoSizeColumnTypes)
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
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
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
        Me.CLContactosNombre.Width = 274
        '
        'CLContactoCargo
        '
        Me.CLContactoCargo.AutoSizeColumn = CType((Pribeza.WinForms.DGVAutoSizeColumnTypes.Free Or Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill), Pribeza.WinForms.DGVAutoSizeColumnTypes)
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
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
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
        Me.CLContactoCargo.Width = 137
        '
        'ClContactoTelefono
        '
        Me.ClContactoTelefono.AutoSizeColumn = CType((Pribeza.WinForms.DGVAutoSizeColumnTypes.Free Or Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill), Pribeza.WinForms.DGVAutoSizeColumnTypes)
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
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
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
        Me.ClContactoTelefono.Width = 137
        '
        'ClContactoMovil
        '
        Me.ClContactoMovil.AutoSizeColumn = CType((Pribeza.WinForms.DGVAutoSizeColumnTypes.Free Or Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill), Pribeza.WinForms.DGVAutoSizeColumnTypes)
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
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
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
        Me.ClContactoMovil.Width = 137
        '
        'ClContactoMail
        '
        Me.ClContactoMail.AutoSizeColumn = CType((Pribeza.WinForms.DGVAutoSizeColumnTypes.Free Or Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill), Pribeza.WinForms.DGVAutoSizeColumnTypes)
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
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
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
        Me.ClContactoMail.Width = 228
        '
        'ClContactosNotas
        '
        Me.ClContactosNotas.AutoSizeColumn = CType((Pribeza.WinForms.DGVAutoSizeColumnTypes.Free Or Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill), Pribeza.WinForms.DGVAutoSizeColumnTypes)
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
        Dim DGVTextBoxCell6 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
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
        Me.ClContactosNotas.Width = 228
        '
        'TContactos
        '
        Me.TContactos.MaxIdLenght = CType(6, Byte)
        Me.TContactos.QuickMaxRegisters = CType(30, Short)
        Me.TContactos.TableName = "Contactos"
        '
        'LblContactos
        '
        Me.LblContactos.AutoSize = True
        Me.LblContactos.BackColor = System.Drawing.Color.LightGreen
        Me.LblContactos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblContactos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblContactos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LblContactos.ForeColor = System.Drawing.Color.Navy
        Me.LblContactos.Location = New System.Drawing.Point(4, 236)
        Me.LblContactos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblContactos.Name = "LblContactos"
        Me.LblContactos.Size = New System.Drawing.Size(1143, 25)
        Me.LblContactos.TabIndex = 4
        Me.LblContactos.Text = "Contactos en la delegación"
        Me.LblContactos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.84211!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.84211!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.31579!))
        Me.Row01.Controls.Add(Me.LblCodigo, 2, 0)
        Me.Row01.Controls.Add(Me.LblNombre, 3, 0)
        Me.Row01.Controls.Add(Me.TxtCodigo, 2, 1)
        Me.Row01.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row01.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row01.Controls.Add(Me.LblEncargado, 4, 0)
        Me.Row01.Controls.Add(Me.TxtEncargado, 4, 1)
        Me.Row01.Controls.Add(Me.TxtNombre, 3, 1)
        Me.Row01.Controls.Add(Me.TxtNombreFiscal, 1, 1)
        Me.Row01.Controls.Add(Me.LblNombreFiscal, 1, 0)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(4, 4)
        Me.Row01.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(1143, 55)
        Me.Row01.TabIndex = 0
        '
        'LblCodigo
        '
        Me.LblCodigo.AutoSize = True
        Me.LblCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.LblCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodigo.Location = New System.Drawing.Point(466, 4)
        Me.LblCodigo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblCodigo.Name = "LblCodigo"
        Me.LblCodigo.Size = New System.Drawing.Size(85, 18)
        Me.LblCodigo.TabIndex = 4
        Me.LblCodigo.Text = "Código"
        Me.LblCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombre.Location = New System.Drawing.Point(559, 4)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(334, 18)
        Me.LblNombre.TabIndex = 6
        Me.LblNombre.Text = "Descripción"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodigo
        '
        Me.TxtCodigo.AcceptsReturn = False
        Me.TxtCodigo.AcceptsTab = False
        Me.TxtCodigo.AutoCompleteCustomSource = False
        Me.TxtCodigo.AutoCompleteMode = False
        Me.TxtCodigo.AutoCompleteSource = False
        Me.TxtCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodigo.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodigo.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtCodigo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodigo.Lines = False
        Me.TxtCodigo.Location = New System.Drawing.Point(466, 26)
        Me.TxtCodigo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtCodigo.MaxLength = 4
        Me.TxtCodigo.Name = "TxtCodigo"
        Me.TxtCodigo.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtCodigo.ScrollBars = False
        Me.TxtCodigo.Size = New System.Drawing.Size(85, 22)
        Me.TxtCodigo.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtCodigo, "Código de la Delegación")
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(4, 4)
        Me.LblCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(112, 18)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEncargado
        '
        Me.LblEncargado.AutoSize = True
        Me.LblEncargado.BackColor = System.Drawing.SystemColors.Control
        Me.LblEncargado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEncargado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEncargado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEncargado.Location = New System.Drawing.Point(901, 4)
        Me.LblEncargado.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblEncargado.Name = "LblEncargado"
        Me.LblEncargado.Size = New System.Drawing.Size(238, 18)
        Me.LblEncargado.TabIndex = 8
        Me.LblEncargado.Text = "Encargado"
        Me.LblEncargado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEncargado
        '
        Me.TxtEncargado.BackColor = System.Drawing.Color.Empty
        Me.TxtEncargado.DataBaseField = "Encargado"
        Me.TxtEncargado.DataBaseValue = ""
        Me.TxtEncargado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtEncargado.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtEncargado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEncargado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEncargado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEncargado.Location = New System.Drawing.Point(901, 26)
        Me.TxtEncargado.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtEncargado.MaxLength = 40
        Me.TxtEncargado.Name = "TxtEncargado"
        Me.TxtEncargado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEncargado.RelatedForm = Nothing
        Me.TxtEncargado.RelatedTable = Nothing
        Me.TxtEncargado.Size = New System.Drawing.Size(238, 22)
        Me.TxtEncargado.TabIndex = 9
        Me.MainToolTip.SetToolTip(Me.TxtEncargado, "Encargado de la Delegación")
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
        Me.TxtNombre.Location = New System.Drawing.Point(559, 26)
        Me.TxtNombre.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNombre.MaxLength = 200
        Me.TxtNombre.Name = "TxtNombre"
        Me.TxtNombre.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombre.RelatedForm = Nothing
        Me.TxtNombre.RelatedTable = Nothing
        Me.TxtNombre.Size = New System.Drawing.Size(334, 22)
        Me.TxtNombre.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtNombre, "Descripción de la Delegación")
        '
        'LblNombreFiscal
        '
        Me.LblNombreFiscal.AutoSize = True
        Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreFiscal.Location = New System.Drawing.Point(124, 4)
        Me.LblNombreFiscal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblNombreFiscal.Name = "LblNombreFiscal"
        Me.LblNombreFiscal.Size = New System.Drawing.Size(334, 18)
        Me.LblNombreFiscal.TabIndex = 2
        Me.LblNombreFiscal.Text = "Nombre Fiscal"
        Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Row02
        '
        Me.Row02.ColumnCount = 6
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.70108!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.34127!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.47883!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.47882!))
        Me.Row02.Controls.Add(Me.TxtCP, 1, 1)
        Me.Row02.Controls.Add(Me.LblProvincia, 4, 0)
        Me.Row02.Controls.Add(Me.LblPoblacion, 3, 0)
        Me.Row02.Controls.Add(Me.LblPais, 5, 0)
        Me.Row02.Controls.Add(Me.LblCP, 1, 0)
        Me.Row02.Controls.Add(Me.CmdSearchPobla, 2, 1)
        Me.Row02.Controls.Add(Me.CmbPoblacion, 3, 1)
        Me.Row02.Controls.Add(Me.CmbProvincia, 4, 1)
        Me.Row02.Controls.Add(Me.CmbPais, 5, 1)
        Me.Row02.Controls.Add(Me.TxtDomicilio, 0, 1)
        Me.Row02.Controls.Add(Me.LblDomicilio, 0, 0)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(4, 63)
        Me.Row02.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(1143, 55)
        Me.Row02.TabIndex = 1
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
        Me.TxtCP.Location = New System.Drawing.Point(367, 26)
        Me.TxtCP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtCP.MaxLength = 10
        Me.TxtCP.Name = "TxtCP"
        Me.TxtCP.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCP.RelatedForm = Nothing
        Me.TxtCP.RelatedTable = Nothing
        Me.TxtCP.Size = New System.Drawing.Size(85, 22)
        Me.TxtCP.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtCP, "Código Postal de envío a la Delegación")
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.LblProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProvincia.Location = New System.Drawing.Point(770, 4)
        Me.LblProvincia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(180, 18)
        Me.LblProvincia.TabIndex = 7
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPoblacion
        '
        Me.LblPoblacion.AutoSize = True
        Me.LblPoblacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPoblacion.Location = New System.Drawing.Point(492, 4)
        Me.LblPoblacion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblPoblacion.Name = "LblPoblacion"
        Me.LblPoblacion.Size = New System.Drawing.Size(270, 18)
        Me.LblPoblacion.TabIndex = 5
        Me.LblPoblacion.Text = "Población"
        Me.LblPoblacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPais
        '
        Me.LblPais.AutoSize = True
        Me.LblPais.BackColor = System.Drawing.SystemColors.Control
        Me.LblPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPais.Location = New System.Drawing.Point(958, 4)
        Me.LblPais.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblPais.Name = "LblPais"
        Me.LblPais.Size = New System.Drawing.Size(181, 18)
        Me.LblPais.TabIndex = 9
        Me.LblPais.Text = "País"
        Me.LblPais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCP
        '
        Me.LblCP.AutoSize = True
        Me.LblCP.BackColor = System.Drawing.SystemColors.Control
        Me.LblCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCP.Location = New System.Drawing.Point(367, 4)
        Me.LblCP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.LblCP.Name = "LblCP"
        Me.LblCP.Size = New System.Drawing.Size(85, 18)
        Me.LblCP.TabIndex = 2
        Me.LblCP.Text = "CP"
        Me.LblCP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSearchPobla
        '
        Me.CmdSearchPobla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdSearchPobla.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdSearchPobla.Location = New System.Drawing.Point(457, 26)
        Me.CmdSearchPobla.Margin = New System.Windows.Forms.Padding(1, 4, 3, 4)
        Me.CmdSearchPobla.Name = "CmdSearchPobla"
        Me.CmdSearchPobla.Size = New System.Drawing.Size(28, 25)
        Me.CmdSearchPobla.TabIndex = 4
        Me.CmdSearchPobla.TextBox = Me.TxtCP
        Me.MainToolTip.SetToolTip(Me.CmdSearchPobla, "Seleccione Código Postal")
        '
        'CmbPoblacion
        '
        Me.CmbPoblacion.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacion.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbPoblacion.DataBaseField = "Poblacion"
        Me.CmbPoblacion.DataBaseValue = ""
        Me.CmbPoblacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacion.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacion.FormattingEnabled = True
        Me.CmbPoblacion.Location = New System.Drawing.Point(492, 26)
        Me.CmbPoblacion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbPoblacion.MaxLength = 100
        Me.CmbPoblacion.Name = "CmbPoblacion"
        Me.CmbPoblacion.RelatedForm = Nothing
        Me.CmbPoblacion.Size = New System.Drawing.Size(270, 24)
        Me.CmbPoblacion.TabIndex = 6
        Me.MainToolTip.SetToolTip(Me.CmbPoblacion, "Población de envío a la Delegación")
        '
        'CmbProvincia
        '
        Me.CmbProvincia.BackColor = System.Drawing.Color.Empty
        Me.CmbProvincia.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbProvincia.DataBaseField = "Provincia"
        Me.CmbProvincia.DataBaseValue = ""
        Me.CmbProvincia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvincia.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvincia.FormattingEnabled = True
        Me.CmbProvincia.Items.AddRange(New Object() {"Alava", "Albacete", "Alicante", "Almería", "Asturias", "Avila", "Badajoz", "Barcelona", "Burgos", "Cáceres", "Cádiz", "Cantabria", "Castellón", "Ceuta", "Córdoba", "Girona", "Granada", "Guadalajara", "Guipúzcoa", "Huelva", "Huesca", "Islas Baleares", "Jaén", "La Coruña", "La Rioja", "Las Palmas", "León", "Lérida", "Lugo", "Madrid", "Málaga", "Melilla", "Murcia", "Navarra", "Orense", "Palencia", "Pontevedra", "Salamanca", "Santa Cruz de Tenerife", "Segovia", "Sevilla", "Soria", "Tarragona", "Teruel", "Toledo", "Valencia", "Valladolid", "Vizcaya", "Zamora", "Zaragoza"})
        Me.CmbProvincia.Location = New System.Drawing.Point(770, 26)
        Me.CmbProvincia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbProvincia.MaxLength = 100
        Me.CmbProvincia.Name = "CmbProvincia"
        Me.CmbProvincia.RelatedForm = Nothing
        Me.CmbProvincia.Size = New System.Drawing.Size(180, 24)
        Me.CmbProvincia.TabIndex = 8
        Me.MainToolTip.SetToolTip(Me.CmbProvincia, "Provincia de envío a la Delegación")
        '
        'CmbPais
        '
        Me.CmbPais.BackColor = System.Drawing.Color.Empty
        Me.CmbPais.ContentType = Pribeza.WinForms.DbContentType.[JOIN]
        Me.CmbPais.DataBaseField = "Pais"
        Me.CmbPais.DataBaseValue = Nothing
        Me.CmbPais.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPais.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPais.FormattingEnabled = True
        Me.CmbPais.Location = New System.Drawing.Point(958, 26)
        Me.CmbPais.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbPais.Name = "CmbPais"
        Me.CmbPais.RelatedForm = GetType(FrmPaises)
        Me.CmbPais.Size = New System.Drawing.Size(181, 23)
        Me.CmbPais.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.CmbPais, "País de envío a la Delegación")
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
        Me.TxtDomicilio.Location = New System.Drawing.Point(4, 26)
        Me.TxtDomicilio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtDomicilio.MaxLength = 200
        Me.TxtDomicilio.Name = "TxtDomicilio"
        Me.TxtDomicilio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilio.RelatedForm = Nothing
        Me.TxtDomicilio.RelatedTable = Nothing
    End Sub

End Class
End Namespace
