Namespace Movimientos.Compras
Partial Class FrmDevolucionesCompra
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation26 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation23 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation25 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation24 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation27 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim ClNombreVariante_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim ClNombreAlmacen_SummaryCell As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation28 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation29 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation30 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Me.TxtVto2.Size = New System.Drawing.Size(49, 20)
        Me.TxtVto2.TabIndex = 8
        Me.TxtVto2.TextAlign = HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVto2, "Segundo día de vencimiento del pago")
        Me.TxtVto2.Value = Nothing
        '
        'TxtVto3
        '
        Me.TxtVto3.BackColor = System.Drawing.Color.Empty
        Me.TxtVto3.DataBaseField = "DiaVcto3"
        Me.TxtVto3.DataBaseValue = Nothing
        Me.TxtVto3.Decimals = CType(0, Byte)
        Me.TxtVto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto3.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVto3.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVto3.Location = New System.Drawing.Point(454, 21)
        Me.TxtVto3.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVto3.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVto3.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVto3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVto3.Name = "TxtVto3"
        Me.TxtVto3.Nullable = True
        Me.TxtVto3.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVto3.Size = New System.Drawing.Size(49, 20)
        Me.TxtVto3.TabIndex = 10
        Me.TxtVto3.TextAlign = HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVto3, "Tercer día de vencimiento del pago")
        Me.TxtVto3.Value = Nothing
        '
        'TxtTarifa
        '
        Me.TxtTarifa.AutoFill = True
        Me.TxtTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.CharacterCasing = CharacterCasing.Upper
        Me.TxtTarifa.DataBaseField = "Tarifa"
        Me.TxtTarifa.DataBaseValue = ""
        Me.TxtTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation2.FieldName = "Nombre"
        FieldRelation2.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation2)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, "Código de la tarifa que se aplica")
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        CType(Me.TTarifas, FENLEREN.Data.Common.DataTable).QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'TxtIRPF
        '
        Me.TxtIRPF.BackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.DataBaseField = "IRPF"
        Me.TxtIRPF.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtIRPF.Decimals = CType(2, Byte)
        Me.TxtIRPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtIRPF.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIRPF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtIRPF.Location = New System.Drawing.Point(163, 21)
        Me.TxtIRPF.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtIRPF.Maxvalue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.TxtIRPF.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtIRPF.Name = "TxtIRPF"
        Me.TxtIRPF.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtIRPF.Size = New System.Drawing.Size(74, 20)
        Me.TxtIRPF.TabIndex = 5
        Me.TxtIRPF.Text = "0,00"
        Me.TxtIRPF.TextAlign = HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtIRPF, "Porcentaje del IRPF correspondiente")
        Me.TxtIRPF.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtTransportista
        '
        Me.TxtTransportista.AutoFill = True
        Me.TxtTransportista.BackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.CharacterCasing = CharacterCasing.Upper
        Me.TxtTransportista.DataBaseField = "Transporte"
        Me.TxtTransportista.DataBaseValue = ""
        Me.TxtTransportista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTransportista.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTransportista.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTransportista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTransportista.Location = New System.Drawing.Point(3, 21)
        Me.TxtTransportista.MaxLength = 6
        Me.TxtTransportista.Name = "TxtTransportista"
        Me.TxtTransportista.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation1.FieldName = "Nombre"
        FieldRelation1.RelatedControl = Me.TxtNombreTransporte
        FieldRelation5.FieldName = "Telfs"
        FieldRelation5.RelatedControl = Me.TxtTelfTransporte
        Me.TxtTransportista.RelatedFields.Add(FieldRelation1)
        Me.TxtTransportista.RelatedFields.Add(FieldRelation5)
        Me.TxtTransportista.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
        Me.TxtTransportista.RelatedTable = Me.TTransportistas
        Me.TxtTransportista.Size = New System.Drawing.Size(84, 20)
        Me.TxtTransportista.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTransportista, "Código del transportista que realiza el transporte")
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.[Integer]
        Me.CmbTipoPortes.DataBaseField = "TipoPortes"
        Me.CmbTipoPortes.DataBaseValue = -1
        Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPortes.DrawMode = DrawMode.OwnerDrawFixed
        Me.CmbTipoPortes.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPortes.FormattingEnabled = True
        Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
        Me.CmbTipoPortes.Location = New System.Drawing.Point(140, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(131, 21)
        Me.CmbTipoPortes.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Indica como se pagarán los portes al proveedor")
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.[Integer]
        Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(376, 19)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(127, 21)
        Me.CmbRegimenIva.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIva, "Régimen de IVA aplicado")
        '
        'TxtProveedor
        '
        Me.TxtProveedor.AutoFill = True
        Me.TxtProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.CharacterCasing = CharacterCasing.Upper
        Me.TxtProveedor.DataBaseField = "Proveedor"
        Me.TxtProveedor.DataBaseValue = ""
        Me.TxtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtProveedor.IsRequired = True
        Me.TxtProveedor.Location = New System.Drawing.Point(3, 21)
        Me.TxtProveedor.MaxLength = 6
        Me.TxtProveedor.Name = "TxtProveedor"
        Me.TxtProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation3.FieldName = "NIF"
        FieldRelation3.RelatedControl = Me.TxtNif
        FieldRelation14.FieldName = "TipoNIF"
        FieldRelation14.RelatedControl = Me.CmbTipoNif
        FieldRelation7.FieldName = "Nombre"
        FieldRelation7.RelatedControl = Me.TxtNombre
        FieldRelation10.FieldName = "Apellido1"
        FieldRelation10.RelatedControl = Me.TxtApellido1
        FieldRelation11.FieldName = "Apellido2"
        FieldRelation11.RelatedControl = Me.TxtApellido2
        FieldRelation12.FieldName = "NombreComercial"
        FieldRelation12.RelatedControl = Me.TxtNombreComercial
        FieldRelation13.FieldName = "Domicilio"
        FieldRelation13.RelatedControl = Me.TxtDomicilio
        FieldRelation20.FieldName = "CP"
        FieldRelation20.RelatedControl = Me.TxtCodPostal
        FieldRelation19.FieldName = "Poblacion"
        FieldRelation19.RelatedControl = Me.CmbPoblacion
        FieldRelation18.FieldName = "Provincia"
        FieldRelation18.RelatedControl = Me.CmbProvincia
        FieldRelation17.FieldName = "Pais"
        FieldRelation17.RelatedControl = Me.CmbPais
        FieldRelation16.FieldName = "Tlfs"
        FieldRelation16.RelatedControl = Me.TxtTelefonos
        FieldRelation15.FieldName = "DtoGral"
        FieldRelation15.RelatedControl = Me.TxtDtoGral
        FieldRelation22.FieldName = "DtoPPago"
        FieldRelation22.RelatedControl = Me.TxtDtoPp
        FieldRelation21.FieldName = "Rappel"
        FieldRelation21.RelatedControl = Me.TxtRappel
        FieldRelation26.FieldName = "DiaPago1"
        FieldRelation26.RelatedControl = Me.TxtVto1
        FieldRelation23.FieldName = "DiaPago2"
        FieldRelation23.RelatedControl = Me.TxtVto2
        FieldRelation25.FieldName = "DiaPago3"
        FieldRelation25.RelatedControl = Me.TxtVto3
        FieldRelation24.FieldName = "Tarifa"
        FieldRelation24.RelatedControl = Me.TxtTarifa
        FieldRelation8.FieldName = "IRPF"
        FieldRelation8.RelatedControl = Me.TxtIRPF
        FieldRelation9.FieldName = "Transporte"
        FieldRelation9.RelatedControl = Me.TxtTransportista
        FieldRelation27.FieldName = "TipoPortes"
        FieldRelation27.RelatedControl = Me.CmbTipoPortes
        FieldRelation6.FieldName = "RegimenIVA"
        FieldRelation6.RelatedControl = Me.CmbRegimenIva
        Me.TxtProveedor.RelatedFields.Add(FieldRelation3)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation14)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation7)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation10)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation11)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation12)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation13)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation20)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation19)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation18)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation17)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation16)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation15)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation22)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation21)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation26)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation23)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation25)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation24)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation8)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation9)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation27)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation6)
        Me.TxtProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        Me.TxtProveedor.RelatedTable = Me.TProveedores
        Me.TxtProveedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtProveedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtProveedor, "Código de proveedor")
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        CType(Me.TProveedores, FENLEREN.Data.Common.DataTable).QuickMaxRegisters = CType(30, Short)
        Me.TProveedores.TableName = "Proveedores"
        '
        'TxtNombreVendedor
        '
        Me.TxtNombreVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.DataBaseField = Nothing
        Me.TxtNombreVendedor.DataBaseValue = ""
        Me.TxtNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreVendedor.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreVendedor.Name = "TxtNombreVendedor"
        Me.TxtNombreVendedor.ReadOnly = True
        Me.TxtNombreVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Nothing
        Me.TxtNombreVendedor.RelatedFields.Add(FieldRelation4)
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(469, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del vendedor")
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClNombreVariante.ButtonImage = Nothing
        Me.ClNombreVariante.ColumnTitle = "Descripción"
        Me.ClNombreVariante.DataBaseField = Nothing
        Me.ClNombreVariante.DataTable = Nothing
        Me.ClNombreVariante.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.Font = Nothing
        Me.ClNombreVariante.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.FillWeight = CType(25, Byte)
        Me.ClNombreVariante.MinimumWidth = 140
        Me.ClNombreVariante.Name = "ClNombreVariante"
        Me.ClNombreVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreVariante.ReadOnly = True
        Me.ClNombreVariante.RelatedForm = Nothing
        Me.ClNombreVariante.ShowSummaryCell = True
        ClNombreVariante_SummaryCell.DataTable = Nothing
        ClNombreVariante_SummaryCell.DataValue = ""
        ClNombreVariante_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombreVariante_SummaryCell.ShowButton = False
        Me.ClNombreVariante.SummaryCell = ClNombreVariante_SummaryCell
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 140
        '
        'ClNombreAlmacen
        '
        Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.None
        Me.ClNombreAlmacen.ButtonImage = Nothing
        Me.ClNombreAlmacen.ColumnTitle = "Descripción"
        Me.ClNombreAlmacen.DataBaseField = Nothing
        Me.ClNombreAlmacen.DataTable = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.Font = Nothing
        Me.ClNombreAlmacen.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.FillWeight = CType(25, Byte)
        Me.ClNombreAlmacen.MinimumWidth = 140
        Me.ClNombreAlmacen.Name = "ClNombreAlmacen"
        Me.ClNombreAlmacen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreAlmacen.ReadOnly = True
        Me.ClNombreAlmacen.RelatedForm = Nothing
        ClNombreAlmacen_SummaryCell.DataTable = Nothing
        ClNombreAlmacen_SummaryCell.DataValue = ""
        ClNombreAlmacen_SummaryCell.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ClNombreAlmacen_SummaryCell.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = ClNombreAlmacen_SummaryCell
        Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.ToolTipText = Nothing
        Me.ClNombreAlmacen.Width = 140
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = "PrNombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreFiscal.MaxLength = 100
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation28.FieldName = "Nombre"
        FieldRelation28.RelatedControl = Me.TxtProveedor
        Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation28)
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(302, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre fiscal del proveedor")
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 2
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.MainLayout.Controls.Add(Me.Row00, 0, 0)
        Me.MainLayout.Controls.Add(Me.MoreDataTabControl, 1, 0)
        Me.MainLayout.Controls.Add(Me.DgvArticulos, 0, 1)
        Me.MainLayout.Controls.Add(Me.LayoutTotales, 0, 2)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(3, 3)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 186.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.MainLayout.Size = New System.Drawing.Size(1170, 500)
        Me.MainLayout.TabIndex = 0
        '
        'Row00
        '
        Me.Row00.ColumnCount = 1
        Me.Row00.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row00.Controls.Add(Me.ChkNoConformar, 0, 3)
        Me.Row00.Controls.Add(Me.Row01, 0, 0)
        Me.Row00.Controls.Add(Me.Row02, 0, 1)
        Me.Row00.Controls.Add(Me.Row04, 0, 2)
        Me.Row00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row00.Location = New System.Drawing.Point(0, 4)
        Me.Row00.Margin = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Row00.Name = "Row00"
        Me.Row00.RowCount = 4
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row00.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row00.Size = New System.Drawing.Size(585, 182)
        Me.Row00.TabIndex = 0
        '
        'ChkNoConformar
        '
        Me.ChkNoConformar.AutoSize = True
        Me.ChkNoConformar.DataBaseField = "NoConformar"
        Me.ChkNoConformar.DataBaseValue = False
        Me.ChkNoConformar.Location = New System.Drawing.Point(6, 138)
        Me.ChkNoConformar.Margin = New System.Windows.Forms.Padding(6, 6, 3, 3)
        Me.ChkNoConformar.Name = "ChkNoConformar"
        Me.ChkNoConformar.Size = New System.Drawing.Size(157, 17)
        Me.ChkNoConformar.TabIndex = 5
        Me.ChkNoConformar.TabStop = False
        Me.ChkNoConformar.Text = "Devolución no Conformable"
        Me.MainToolTip.SetToolTip(Me.ChkNoConformar, "Si marca esta casilla estará indicando que la devolución de compra no puede ser p" & _
                "rocesado para su conformación contable.")
        Me.ChkNoConformar.UseVisualStyleBackColor = True
        '
        'Row01
        '
        Me.Row01.ColumnCount = 4
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblFechaValidez, 2, 0)
        Me.Row01.Controls.Add(Me.LblRef, 3, 0)
        Me.Row01.Controls.Add(Me.TxtRef, 3, 1)
        Me.Row01.Controls.Add(Me.TxtSuDevolucion, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Size = New System.Drawing.Size(579, 44)
        Me.Row01.TabIndex = 0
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
        Me.LblCodigo.Size = New System.Drawing.Size(104, 15)
        Me.LblCodigo.TabIndex = 0
        Me.LblCodigo.Text = "Codigo"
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
        Me.IdTxt.CharacterCasing = CharacterCasing.Upper
        Me.IdTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdTxt.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.IdTxt.FocusedBackColor = System.Drawing.Color.Azure
        Me.IdTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdTxt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IdTxt.Lines = False
        Me.IdTxt.Location = New System.Drawing.Point(3, 21)
        Me.IdTxt.MaxLength = 10
        Me.IdTxt.Name = "IdTxt"
        Me.IdTxt.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.IdTxt.ScrollBars = False
        Me.IdTxt.Size = New System.Drawing.Size(104, 20)
        Me.IdTxt.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Número de devolución")
        '
        'LblFecha
        '
        Me.LblFecha.AutoSize = True
        Me.LblFecha.BackColor = System.Drawing.SystemColors.Control
        Me.LblFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFecha.Location = New System.Drawing.Point(113, 3)
        Me.LblFecha.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(104, 15)
        Me.LblFecha.TabIndex = 2
        Me.LblFecha.Text = "Fecha"
        Me.LblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFecha
        '
        Me.TxtFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFecha.DataBaseField = "Fecha"
        Me.TxtFecha.DateValue = Nothing
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(113, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(104, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de emisión de la devolución")
        '
        'LblFechaValidez
        '
        Me.LblFechaValidez.AutoSize = True
        Me.LblFechaValidez.BackColor = System.Drawing.SystemColors.Control
        Me.LblFechaValidez.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFechaValidez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFechaValidez.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFechaValidez.Location = New System.Drawing.Point(223, 3)
        Me.LblFechaValidez.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblFechaValidez.Name = "LblFechaValidez"
        Me.LblFechaValidez.Size = New System.Drawing.Size(104, 15)
        Me.LblFechaValidez.TabIndex = 4
        Me.LblFechaValidez.Text = "Su devolución"
        Me.LblFechaValidez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblRef
        '
        Me.LblRef.AutoSize = True
        Me.LblRef.BackColor = System.Drawing.SystemColors.Control
        Me.LblRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRef.Location = New System.Drawing.Point(333, 3)
        Me.LblRef.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(243, 15)
        Me.LblRef.TabIndex = 6
        Me.LblRef.Text = "Referencia"
        Me.LblRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtRef
        '
        Me.TxtRef.BackColor = System.Drawing.Color.Empty
        Me.TxtRef.DataBaseField = "Referencia"
        Me.TxtRef.DataBaseValue = ""
        Me.TxtRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRef.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRef.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRef.Location = New System.Drawing.Point(333, 21)
        Me.TxtRef.MaxLength = 40
        Me.TxtRef.Name = "TxtRef"
        Me.TxtRef.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRef.RelatedForm = Nothing
        Me.TxtRef.RelatedTable = Nothing
        Me.TxtRef.Size = New System.Drawing.Size(243, 20)
        Me.TxtRef.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtRef, "Referencia de la devolución" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar este campo para anot" & _
                "ar una referencia proporcionada por su proveedor," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para el " & _
                "documento generado por él")
        '
        'TxtSuDevolucion
        '
        Me.TxtSuDevolucion.BackColor = System.Drawing.Color.Empty
        Me.TxtSuDevolucion.DataBaseField = "SuDevolucion"
        Me.TxtSuDevolucion.DataBaseValue = ""
        Me.TxtSuDevolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSuDevolucion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtSuDevolucion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtSuDevolucion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSuDevolucion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSuDevolucion.Location = New System.Drawing.Point(223, 21)
        Me.TxtSuDevolucion.MaxLength = 16
        Me.TxtSuDevolucion.Name = "TxtSuDevolucion"
        Me.TxtSuDevolucion.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtSuDevolucion.RelatedForm = Nothing
        Me.TxtSuDevolucion.RelatedTable = Nothing
        Me.TxtSuDevolucion.Size = New System.Drawing.Size(104, 20)
        Me.TxtSuDevolucion.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtSuDevolucion, "El número de la devolución del proveedor")
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row02.Controls.Add(Me.LblProveedor, 0, 0)
        Me.Row02.Controls.Add(Me.TxtProveedor, 0, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaProveedor, 1, 1)
        Me.Row02.Controls.Add(Me.LblProveedorNombre, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Controls.Add(Me.LblTelfProveedor, 3, 0)
        Me.Row02.Controls.Add(Me.TxtTelfProveedor, 3, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 44)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(579, 44)
        Me.Row02.TabIndex = 1
        '
        'LblProveedor
        '
        Me.LblProveedor.AutoSize = True
        Me.LblProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProveedor.Location = New System.Drawing.Point(3, 3)
        Me.LblProveedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProveedor.Name = "LblProveedor"
        Me.LblProveedor.Size = New System.Drawing.Size(74, 15)
        Me.LblProveedor.TabIndex = 0
        Me.LblProveedor.Text = "Proveedor"
        Me.LblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaProveedor
        '
        Me.CmdBuscaProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaProveedor.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaProveedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaProveedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaProveedor.Name = "CmdBuscaProveedor"
        Me.CmdBuscaProveedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaProveedor.TabIndex = 2
        Me.CmdBuscaProveedor.TextBox = Me.TxtProveedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaProveedor, "Seleccione el código del proveedor")
        '
        'LblProveedorNombre
        '
        Me.LblProveedorNombre.AutoSize = True
        Me.LblProveedorNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblProveedorNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProveedorNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProveedorNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProveedorNombre.Location = New System.Drawing.Point(107, 3)
        Me.LblProveedorNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblProveedorNombre.Name = "LblProveedorNombre"
        Me.LblProveedorNombre.Size = New System.Drawing.Size(302, 15)
        Me.LblProveedorNombre.TabIndex = 3
        Me.LblProveedorNombre.Text = "Nombre Fiscal"
        Me.LblProveedorNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTelfProveedor
        '
        Me.LblTelfProveedor.AutoSize = True
        Me.LblTelfProveedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfProveedor.Location = New System.Drawing.Point(415, 3)
        Me.LblTelfProveedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfProveedor.Name = "LblTelfProveedor"
        Me.LblTelfProveedor.Size = New System.Drawing.Size(161, 15)
        Me.LblTelfProveedor.TabIndex = 5
        Me.LblTelfProveedor.Text = "Teléfono"
        Me.LblTelfProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTelfProveedor
        '
        Me.TxtTelfProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfProveedor.DataBaseField = "PrTelfs"
        Me.TxtTelfProveedor.DataBaseValue = ""
        Me.TxtTelfProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfProveedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfProveedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfProveedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfProveedor.Location = New System.Drawing.Point(415, 21)
        Me.TxtTelfProveedor.MaxLength = 25
        Me.TxtTelfProveedor.Name = "TxtTelfProveedor"
        Me.TxtTelfProveedor.ReadOnly = True
        Me.TxtTelfProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation29.FieldName = "Nombre"
        FieldRelation29.RelatedControl = Nothing
        Me.TxtTelfProveedor.RelatedFields.Add(FieldRelation29)
        Me.TxtTelfProveedor.RelatedForm = Nothing
        Me.TxtTelfProveedor.RelatedTable = Nothing
        Me.TxtTelfProveedor.Size = New System.Drawing.Size(161, 20)
        Me.TxtTelfProveedor.TabIndex = 6
        Me.TxtTelfProveedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelfProveedor, "Teléfono del proveedor")
        '
        'Row04
        '
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row04.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row04.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row04.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
        Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
        Me.Row04.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 88)
        Me.Row04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row04.Size = New System.Drawing.Size(579, 44)
        Me.Row04.TabIndex = 3
        '
        'LblVendedor
        '
        Me.LblVendedor.AutoSize = True
        Me.LblVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVendedor.Location = New System.Drawing.Point(3, 3)
        Me.LblVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblVendedor.Name = "LblVendedor"
        Me.LblVendedor.Size = New System.Drawing.Size(74, 15)
        Me.LblVendedor.TabIndex = 0
        Me.LblVendedor.Text = "Vendedor"
        Me.LblVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtVendedor
        '
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = "Vendedor"
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtVendedor.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVendedor.IsRequired = True
        Me.TxtVendedor.Location = New System.Drawing.Point(3, 21)
        Me.TxtVendedor.MaxLength = 3
        Me.TxtVendedor.Name = "TxtVendedor"
        Me.TxtVendedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation30.FieldName = "Nombre"
        FieldRelation30.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation30)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de vendedor")
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        CType(Me.TVendedores, FENLEREN.Data.Common.DataTable).QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaVendedor.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaVendedor.TabIndex = 2
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el código de vendedor")
        '
        'LblNombreVendedor
        '
        Me.LblNombreVendedor.AutoSize = True
        Me.LblNombreVendedor.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreVendedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreVendedor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreVendedor.Location = New System.Drawing.Point(107, 3)
        Me.LblNombreVendedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreVendedor.Name = "LblNombreVendedor"
        Me.LblNombreVendedor.Size = New System.Drawing.Size(469, 15)
    End Sub

End Class
End Namespace
