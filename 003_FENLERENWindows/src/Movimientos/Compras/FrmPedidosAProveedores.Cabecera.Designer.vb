Namespace Movimientos.Compras
Partial Public Class FrmPedidosAProveedores
    Inherits FENLEREN.Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidosAProveedores))
        Dim FieldRelation26 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation27 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation28 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation29 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation30 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation31 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation32 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation33 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation34 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation35 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation36 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation37 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation38 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation39 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation40 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation41 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation42 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation43 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation44 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation45 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation46 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation47 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation48 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation49 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell4 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell5 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldRelation50 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation51 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation52 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.TxtVto2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVto2.Size = New System.Drawing.Size(49, 20)
        Me.TxtVto2.TabIndex = 8
        Me.TxtVto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVto2, "Segundo día de vencimiento del pago")
        Me.TxtVto2.Value = CType(Nothing, Decimal?)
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
        Me.TxtVto3.Location = New System.Drawing.Point(465, 21)
        Me.TxtVto3.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVto3.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVto3.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVto3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVto3.Name = "TxtVto3"
        Me.TxtVto3.Nullable = True
        Me.TxtVto3.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVto3.Size = New System.Drawing.Size(49, 20)
        Me.TxtVto3.TabIndex = 10
        Me.TxtVto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVto3, "Tercer día de vencimiento del pago")
        Me.TxtVto3.Value = CType(Nothing, Decimal?)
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
        Me.TxtTarifa.Location = New System.Drawing.Point(3, 21)
        Me.TxtTarifa.MaxLength = 2
        Me.TxtTarifa.Name = "TxtTarifa"
        Me.TxtTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation26.FieldName = "Nombre"
        FieldRelation26.RelatedControl = Me.TxtNombreTarifa
        Me.TxtTarifa.RelatedFields.Add(FieldRelation26)
        Me.TxtTarifa.RelatedForm = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.TxtTarifa.RelatedTable = Me.TTarifas
        Me.TxtTarifa.Size = New System.Drawing.Size(64, 20)
        Me.TxtTarifa.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTarifa, resources.GetString("TxtTarifa.ToolTip"))
        Me.TTarifas.MaxIdLenght = CType(2, Byte)
        Me.TTarifas.QuickMaxRegisters = CType(30, Short)
        Me.TTarifas.TableName = "Tarifas"
        '
        'TxtTransportista
        '
        Me.TxtTransportista.AutoFill = True
        Me.TxtTransportista.BackColor = System.Drawing.Color.Empty
        Me.TxtTransportista.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        FieldRelation4.FieldName = "Nombre"
        FieldRelation4.RelatedControl = Me.TxtNombreTransporte
        FieldRelation5.FieldName = "Telfs"
        FieldRelation5.RelatedControl = Me.TxtTelfTransporte
        Me.TxtTransportista.RelatedFields.Add(FieldRelation4)
        Me.TxtTransportista.RelatedFields.Add(FieldRelation5)
        Me.TxtTransportista.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmTransportistas)
        Me.TxtTransportista.RelatedTable = Me.TTransportistas
        Me.TxtTransportista.Size = New System.Drawing.Size(84, 20)
        Me.TxtTransportista.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtTransportista, "Código del transportista que realiza el transporte")
        Me.TTransportistas.MaxIdLenght = CType(6, Byte)
        Me.TTransportistas.QuickMaxRegisters = CType(30, Short)
        Me.TTransportistas.TableName = "Transportistas"
        '
        'CmbTipoPortes
        '
        Me.CmbTipoPortes.BackColor = System.Drawing.Color.Empty
        Me.CmbTipoPortes.ContentType = Pribeza.WinForms.DbContentType.[Integer]
        Me.CmbTipoPortes.DataBaseField = "TipoPortes"
        Me.CmbTipoPortes.DataBaseValue = -1
        Me.CmbTipoPortes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbTipoPortes.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbTipoPortes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipoPortes.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbTipoPortes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbTipoPortes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbTipoPortes.FormattingEnabled = True
        Me.CmbTipoPortes.Items.AddRange(New Object() {"Debidos", "Debidos y Descontados", "Pagados y Cargados", "Pagados"})
        Me.CmbTipoPortes.Location = New System.Drawing.Point(161, 21)
        Me.CmbTipoPortes.Name = "CmbTipoPortes"
        Me.CmbTipoPortes.RelatedForm = Nothing
        Me.CmbTipoPortes.Size = New System.Drawing.Size(152, 21)
        Me.CmbTipoPortes.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.CmbTipoPortes, "Indica como se pagarán los Portes al Proveedor")
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.[Integer]
        Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(381, 19)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(133, 21)
        Me.CmbRegimenIva.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbRegimenIva, "Régimen de IVA aplicado")
        '
        'TxtProveedor
        '
        Me.TxtProveedor.AutoFill = True
        Me.TxtProveedor.BackColor = System.Drawing.Color.Empty
        Me.TxtProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        FieldRelation27.FieldName = "NIF"
        FieldRelation27.RelatedControl = Me.TxtNif
        FieldRelation28.FieldName = "TipoNIF"
        FieldRelation28.RelatedControl = Me.CmbTipoNif
        FieldRelation29.FieldName = "Nombre"
        FieldRelation29.RelatedControl = Me.TxtNombre
        FieldRelation30.FieldName = "Apellido1"
        FieldRelation30.RelatedControl = Me.TxtApellido1
        FieldRelation31.FieldName = "Apellido2"
        FieldRelation31.RelatedControl = Me.TxtApellido2
        FieldRelation32.FieldName = "NombreComercial"
        FieldRelation32.RelatedControl = Me.TxtNombreComercial
        FieldRelation33.FieldName = "Domicilio"
        FieldRelation33.RelatedControl = Me.TxtDomicilio
        FieldRelation34.FieldName = "CP"
        FieldRelation34.RelatedControl = Me.TxtCodPostal
        FieldRelation35.FieldName = "Poblacion"
        FieldRelation35.RelatedControl = Me.CmbPoblacion
        FieldRelation36.FieldName = "Provincia"
        FieldRelation36.RelatedControl = Me.CmbProvincia
        FieldRelation37.FieldName = "Pais"
        FieldRelation37.RelatedControl = Me.CmbPais
        FieldRelation38.FieldName = "Tlfs"
        FieldRelation38.RelatedControl = Me.TxtTelefonos
        FieldRelation39.FieldName = "DtoGral"
        FieldRelation39.RelatedControl = Me.TxtDtoGral
        FieldRelation40.FieldName = "DtoPPago"
        FieldRelation40.RelatedControl = Me.TxtDtoPp
        FieldRelation41.FieldName = "Rappel"
        FieldRelation41.RelatedControl = Me.TxtRappel
        FieldRelation42.FieldName = "DiaPago1"
        FieldRelation42.RelatedControl = Me.TxtVto1
        FieldRelation43.FieldName = "DiaPago2"
        FieldRelation43.RelatedControl = Me.TxtVto2
        FieldRelation44.FieldName = "DiaPago3"
        FieldRelation44.RelatedControl = Me.TxtVto3
        FieldRelation45.FieldName = "Tarifa"
        FieldRelation45.RelatedControl = Me.TxtTarifa
        FieldRelation46.FieldName = "Transporte"
        FieldRelation46.RelatedControl = Me.TxtTransportista
        FieldRelation47.FieldName = "TipoPortes"
        FieldRelation47.RelatedControl = Me.CmbTipoPortes
        FieldRelation48.FieldName = "RegimenIVA"
        FieldRelation48.RelatedControl = Me.CmbRegimenIva
        Me.TxtProveedor.RelatedFields.Add(FieldRelation27)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation28)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation29)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation30)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation31)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation32)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation33)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation34)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation35)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation36)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation37)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation38)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation39)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation40)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation41)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation42)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation43)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation44)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation45)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation46)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation47)
        Me.TxtProveedor.RelatedFields.Add(FieldRelation48)
        Me.TxtProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        Me.TxtProveedor.RelatedTable = Me.TProveedores
        Me.TxtProveedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtProveedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtProveedor, "Código de Proveedor")
        Me.TProveedores.MaxIdLenght = CType(6, Byte)
        Me.TProveedores.QuickMaxRegisters = CType(30, Short)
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
        FieldRelation49.FieldName = "Nombre"
        FieldRelation49.RelatedControl = Nothing
        Me.TxtNombreVendedor.RelatedFields.Add(FieldRelation49)
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(480, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Yes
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
        DGVTextBoxCell4.DataTable = Nothing
        DGVTextBoxCell4.DataValue = ""
        DGVTextBoxCell4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell4.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DGVTextBoxCell4
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 140
        '
        'ClNombreAlmacen
        '
        Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Yes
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
        DGVTextBoxCell5.DataTable = Nothing
        DGVTextBoxCell5.DataValue = ""
        DGVTextBoxCell5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell5.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell5
        Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.ToolTipText = "Descripción del almacén en el que entra el artículo"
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
        FieldRelation50.FieldName = "Nombre"
        FieldRelation50.RelatedControl = Me.TxtProveedor
        Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation50)
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(309, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Proveedor")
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
        Me.MainLayout.Size = New System.Drawing.Size(1192, 573)
        Me.MainLayout.TabIndex = 0
        '
        'Row00
        '
        Me.Row00.ColumnCount = 1
        Me.Row00.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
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
        Me.Row00.Size = New System.Drawing.Size(596, 182)
        Me.Row00.TabIndex = 0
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
        Me.Row01.Controls.Add(Me.TxtFechaValidez, 2, 1)
        Me.Row01.Controls.Add(Me.LblRef, 3, 0)
        Me.Row01.Controls.Add(Me.TxtRef, 3, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Size = New System.Drawing.Size(590, 44)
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
        Me.IdTxt.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Número del Pedido")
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
        Me.TxtFecha.DateValue = CType(Nothing, Date?)
        Me.TxtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFecha.DropDownHeight = 1
        Me.TxtFecha.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFecha.IntegralHeight = False
        Me.TxtFecha.IsRequired = True
        Me.TxtFecha.Location = New System.Drawing.Point(113, 21)
        Me.TxtFecha.Name = "TxtFecha"
        Me.TxtFecha.Size = New System.Drawing.Size(104, 21)
        Me.TxtFecha.TabIndex = 3
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de Emisión del Pedido")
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
        Me.LblFechaValidez.Text = "Fecha de entrega"
        Me.LblFechaValidez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaValidez
        '
        Me.TxtFechaValidez.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValidez.DataBaseField = "FechaEntrega"
        Me.TxtFechaValidez.DateValue = CType(Nothing, Date?)
        Me.TxtFechaValidez.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaValidez.DropDownHeight = 1
        Me.TxtFechaValidez.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValidez.IntegralHeight = False
        Me.TxtFechaValidez.Location = New System.Drawing.Point(223, 21)
        Me.TxtFechaValidez.Name = "TxtFechaValidez"
        Me.TxtFechaValidez.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaValidez.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaValidez, "Fecha en la que está previsto que el proveedor entregue el material ")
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
        Me.LblRef.Size = New System.Drawing.Size(254, 15)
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
        Me.TxtRef.MaxLength = 100
        Me.TxtRef.Name = "TxtRef"
        Me.TxtRef.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRef.RelatedForm = Nothing
        Me.TxtRef.RelatedTable = Nothing
        Me.TxtRef.Size = New System.Drawing.Size(254, 20)
        Me.TxtRef.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtRef, "Referencia del Pedido a proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puede usar este campo para anotar una referencia que" & _
                    " desee proporcionar a su proveedor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para reali" & _
                    "zar el futuro seguimiento del documento de pedido.")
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
        Me.Row02.Size = New System.Drawing.Size(590, 44)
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
        Me.CmdBuscaProveedor.Image = CType(resources.GetObject("CmdBuscaProveedor.Image"), System.Drawing.Image)
        Me.CmdBuscaProveedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaProveedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaProveedor.Name = "CmdBuscaProveedor"
        Me.CmdBuscaProveedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaProveedor.TabIndex = 2
        Me.CmdBuscaProveedor.TextBox = Me.TxtProveedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaProveedor, "Seleccione el Código del Proveedor")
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
        Me.LblProveedorNombre.Size = New System.Drawing.Size(309, 15)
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
        Me.LblTelfProveedor.Location = New System.Drawing.Point(422, 3)
        Me.LblTelfProveedor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfProveedor.Name = "LblTelfProveedor"
        Me.LblTelfProveedor.Size = New System.Drawing.Size(165, 15)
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
        Me.TxtTelfProveedor.Location = New System.Drawing.Point(422, 21)
        Me.TxtTelfProveedor.MaxLength = 25
        Me.TxtTelfProveedor.Name = "TxtTelfProveedor"
        Me.TxtTelfProveedor.ReadOnly = True
        Me.TxtTelfProveedor.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation51.FieldName = "Nombre"
        FieldRelation51.RelatedControl = Nothing
        Me.TxtTelfProveedor.RelatedFields.Add(FieldRelation51)
        Me.TxtTelfProveedor.RelatedForm = Nothing
        Me.TxtTelfProveedor.RelatedTable = Nothing
        Me.TxtTelfProveedor.Size = New System.Drawing.Size(165, 20)
        Me.TxtTelfProveedor.TabIndex = 6
        Me.TxtTelfProveedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelfProveedor, "Teléfono del proveedor")
        '
        'Row04
        '
        Me.Row04.ColumnCount = 3
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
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
        Me.Row04.Size = New System.Drawing.Size(590, 44)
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
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        FieldRelation52.FieldName = "Nombre"
        FieldRelation52.RelatedControl = Me.TxtNombreVendedor
        Me.TxtVendedor.RelatedFields.Add(FieldRelation52)
        Me.TxtVendedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Otros.FrmVendedores)
        Me.TxtVendedor.RelatedTable = Me.TVendedores
        Me.TxtVendedor.Size = New System.Drawing.Size(74, 20)
        Me.TxtVendedor.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtVendedor, "Código de Vendedor")
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'CmdBuscaVendedor
        '
        Me.CmdBuscaVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaVendedor.Image = CType(resources.GetObject("CmdBuscaVendedor.Image"), System.Drawing.Image)
        Me.CmdBuscaVendedor.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaVendedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaVendedor.MaximumSize = New System.Drawing.Size(0, 21)
        Me.CmdBuscaVendedor.Name = "CmdBuscaVendedor"
        Me.CmdBuscaVendedor.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaVendedor.TabIndex = 2
        Me.CmdBuscaVendedor.TextBox = Me.TxtVendedor
        Me.MainToolTip.SetToolTip(Me.CmdBuscaVendedor, "Seleccione el Código de Vendedor")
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
        Me.LblNombreVendedor.Size = New System.Drawing.Size(480, 15)
        Me.LblNombreVendedor.TabIndex = 3
        Me.LblNombreVendedor.Text = "Nombre"
        Me.LblNombreVendedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MoreDataTabControl
        '
        Me.MoreDataTabControl.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.MoreDataTabControl.Controls.Add(Me.TbpDatosGenerales)
        Me.MoreDataTabControl.Controls.Add(Me.TbpDatosProveedor)
        Me.MoreDataTabControl.Controls.Add(Me.TbpTransporte)
        Me.MoreDataTabControl.Controls.Add(Me.TbpObservaciones)
        Me.MoreDataTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MoreDataTabControl.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.MoreDataTabControl.ItemSize = New System.Drawing.Size(35, 65)
        Me.MoreDataTabControl.Location = New System.Drawing.Point(596, 0)
        Me.MoreDataTabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.MoreDataTabControl.Multiline = True
        Me.MoreDataTabControl.Name = "MoreDataTabControl"
        Me.MoreDataTabControl.Padding = New System.Drawing.Point(9, 2)
        Me.MoreDataTabControl.SelectedIndex = 0
        Me.MoreDataTabControl.ShowToolTips = True
        Me.MoreDataTabControl.Size = New System.Drawing.Size(596, 186)
        Me.MoreDataTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MoreDataTabControl.TabIndex = 2
        Me.MoreDataTabControl.TabStop = False
        '
        'TbpDatosGenerales
        '
        Me.TbpDatosGenerales.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDatosGenerales.Controls.Add(Me.Row10)
        Me.TbpDatosGenerales.Location = New System.Drawing.Point(4, 4)
        Me.TbpDatosGenerales.Margin = New System.Windows.Forms.Padding(0)
        Me.TbpDatosGenerales.Name = "TbpDatosGenerales"
        Me.TbpDatosGenerales.Size = New System.Drawing.Size(523, 178)
        Me.TbpDatosGenerales.TabIndex = 0
        Me.TbpDatosGenerales.Text = "General"
        '
        'Row10
        '
        Me.Row10.ColumnCount = 1
        Me.Row10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row10.Controls.Add(Me.Row11, 0, 0)
        Me.Row10.Controls.Add(Me.Row12, 0, 1)
        Me.Row10.Controls.Add(Me.Row13, 0, 2)
        Me.Row10.Controls.Add(Me.Row14, 0, 3)
        Me.Row10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row10.Location = New System.Drawing.Point(0, 0)
        Me.Row10.Margin = New System.Windows.Forms.Padding(0)
        Me.Row10.Name = "Row10"
        Me.Row10.RowCount = 4
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.Row10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row10.Size = New System.Drawing.Size(523, 178)
        Me.Row10.TabIndex = 0
    End Sub

End Class
End Namespace
