Namespace Movimientos.Ventas
Partial Public Class FrmPedidosClientes
    Inherits Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPedidosClientes))
        Dim FieldRelation35 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation36 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation37 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation133 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation134 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation157 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation158 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation159 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation160 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation161 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation162 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation163 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation164 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation165 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation166 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation167 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation168 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation169 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation170 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation171 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation172 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation173 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation174 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation175 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation176 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation177 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation178 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation179 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim FieldRelation180 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell
        Dim FieldRelation181 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation
        Me.TxtRiesgoCliente.Nullable = True
        Me.TxtRiesgoCliente.ReadOnly = True
        Me.TxtRiesgoCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoCliente.Size = New System.Drawing.Size(93, 20)
        Me.TxtRiesgoCliente.TabIndex = 1
        Me.TxtRiesgoCliente.TabStop = False
        Me.TxtRiesgoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRiesgoCliente.Value = Nothing
        '
        'TxtRiesgoAcumulado
        '
        Me.TxtRiesgoAcumulado.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoAcumulado.DataBaseField = ""
        Me.TxtRiesgoAcumulado.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtRiesgoAcumulado.Decimals = CType(2, Byte)
        Me.TxtRiesgoAcumulado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoAcumulado.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoAcumulado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoAcumulado.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtRiesgoAcumulado.Location = New System.Drawing.Point(102, 21)
        Me.TxtRiesgoAcumulado.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoAcumulado.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoAcumulado.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoAcumulado.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtRiesgoAcumulado.Name = "TxtRiesgoAcumulado"
        Me.TxtRiesgoAcumulado.ReadOnly = True
        Me.TxtRiesgoAcumulado.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoAcumulado.Size = New System.Drawing.Size(93, 20)
        Me.TxtRiesgoAcumulado.TabIndex = 3
        Me.TxtRiesgoAcumulado.TabStop = False
        Me.TxtRiesgoAcumulado.Text = "0,00"
        Me.TxtRiesgoAcumulado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRiesgoAcumulado.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'TxtRiesgoDisponible
        '
        Me.TxtRiesgoDisponible.BackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.DataBaseField = ""
        Me.TxtRiesgoDisponible.DataBaseValue = Nothing
        Me.TxtRiesgoDisponible.Decimals = CType(2, Byte)
        Me.TxtRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoDisponible.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoDisponible.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtRiesgoDisponible.Location = New System.Drawing.Point(201, 21)
        Me.TxtRiesgoDisponible.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoDisponible.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoDisponible.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoDisponible.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtRiesgoDisponible.Name = "TxtRiesgoDisponible"
        Me.TxtRiesgoDisponible.Nullable = True
        Me.TxtRiesgoDisponible.ReadOnly = True
        Me.TxtRiesgoDisponible.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.Size = New System.Drawing.Size(93, 20)
        Me.TxtRiesgoDisponible.TabIndex = 5
        Me.TxtRiesgoDisponible.TabStop = False
        Me.TxtRiesgoDisponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRiesgoDisponible.Value = Nothing
        '
        'TxtDomicilioEnvio
        '
        Me.TxtDomicilioEnvio.BackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.DataBaseField = "DomicilioEnvio"
        Me.TxtDomicilioEnvio.DataBaseValue = ""
        Me.TxtDomicilioEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDomicilioEnvio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDomicilioEnvio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDomicilioEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDomicilioEnvio.Location = New System.Drawing.Point(3, 21)
        Me.TxtDomicilioEnvio.MaxLength = 200
        Me.TxtDomicilioEnvio.Name = "TxtDomicilioEnvio"
        Me.TxtDomicilioEnvio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtDomicilioEnvio.RelatedForm = Nothing
        Me.TxtDomicilioEnvio.RelatedTable = Nothing
        Me.TxtDomicilioEnvio.Size = New System.Drawing.Size(489, 20)
        Me.TxtDomicilioEnvio.TabIndex = 1
        '
        'TxtCodPostalEnvio
        '
        Me.TxtCodPostalEnvio.BackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.DataBaseField = "CPEnvio"
        Me.TxtCodPostalEnvio.DataBaseValue = ""
        Me.TxtCodPostalEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCodPostalEnvio.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCodPostalEnvio.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodPostalEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCodPostalEnvio.Location = New System.Drawing.Point(3, 21)
        Me.TxtCodPostalEnvio.MaxLength = 10
        Me.TxtCodPostalEnvio.Name = "TxtCodPostalEnvio"
        Me.TxtCodPostalEnvio.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtCodPostalEnvio.RelatedForm = Nothing
        Me.TxtCodPostalEnvio.RelatedTable = Nothing
        Me.TxtCodPostalEnvio.Size = New System.Drawing.Size(74, 20)
        Me.TxtCodPostalEnvio.TabIndex = 1
        '
        'CmbPoblacionEnvio
        '
        Me.CmbPoblacionEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbPoblacionEnvio.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbPoblacionEnvio.DataBaseField = "PoblacionEnvio"
        Me.CmbPoblacionEnvio.DataBaseValue = ""
        Me.CmbPoblacionEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPoblacionEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPoblacionEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPoblacionEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPoblacionEnvio.Location = New System.Drawing.Point(107, 21)
        Me.CmbPoblacionEnvio.MaxLength = 100
        Me.CmbPoblacionEnvio.Name = "CmbPoblacionEnvio"
        Me.CmbPoblacionEnvio.RelatedForm = Nothing
        Me.CmbPoblacionEnvio.Size = New System.Drawing.Size(150, 21)
        Me.CmbPoblacionEnvio.TabIndex = 4
        '
        'CmbProvinciaEnvio
        '
        Me.CmbProvinciaEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbProvinciaEnvio.ContentType = Pribeza.WinForms.DbContentType.String
        Me.CmbProvinciaEnvio.DataBaseField = "ProvinciaEnvio"
        Me.CmbProvinciaEnvio.DataBaseValue = ""
        Me.CmbProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvinciaEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvinciaEnvio.Location = New System.Drawing.Point(263, 21)
        Me.CmbProvinciaEnvio.MaxLength = 100
        Me.CmbProvinciaEnvio.Name = "CmbProvinciaEnvio"
        Me.CmbProvinciaEnvio.RelatedForm = Nothing
        Me.CmbProvinciaEnvio.Size = New System.Drawing.Size(111, 21)
        Me.CmbProvinciaEnvio.TabIndex = 6
        '
        'CmbPaisEnvio
        '
        Me.CmbPaisEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbPaisEnvio.ContentType = Pribeza.WinForms.DbContentType.ForeignKey
        Me.CmbPaisEnvio.DataBaseField = "PaisEnvio"
        Me.CmbPaisEnvio.DataBaseValue = Nothing
        Me.CmbPaisEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbPaisEnvio.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbPaisEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPaisEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbPaisEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbPaisEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbPaisEnvio.Location = New System.Drawing.Point(380, 21)
        Me.CmbPaisEnvio.MaxLength = 2
        Me.CmbPaisEnvio.Name = "CmbPaisEnvio"
        Me.CmbPaisEnvio.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPaisEnvio.Size = New System.Drawing.Size(112, 21)
        Me.CmbPaisEnvio.Sorted = True
        Me.CmbPaisEnvio.TabIndex = 8
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.Numeric
        Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(370, 19)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(122, 21)
        Me.CmbRegimenIva.TabIndex = 7
        '
        'TxtCliente
        '
        Me.TxtCliente.AutoFill = True
        Me.TxtCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCliente.DataBaseField = "Cliente"
        Me.TxtCliente.DataBaseValue = ""
        Me.TxtCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtCliente.IsRequired = True
        Me.TxtCliente.Location = New System.Drawing.Point(3, 21)
        Me.TxtCliente.MaxLength = 6
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation35.FieldName = "NIF"
        FieldRelation35.RelatedControl = Me.TxtNif
        FieldRelation36.FieldName = "TipoNIF"
        FieldRelation36.RelatedControl = Me.CmbTipoNif
        FieldRelation37.FieldName = "Nombre"
        FieldRelation37.RelatedControl = Me.TxtNombre
        FieldRelation133.FieldName = "Apellido1"
        FieldRelation133.RelatedControl = Me.TxtApellido1
        FieldRelation134.FieldName = "Apellido2"
        FieldRelation134.RelatedControl = Me.TxtApellido2
        FieldRelation157.FieldName = "NombreComercial"
        FieldRelation157.RelatedControl = Me.TxtNombreComercial
        FieldRelation158.FieldName = "Domicilio"
        FieldRelation158.RelatedControl = Me.TxtDomicilio
        FieldRelation159.FieldName = "CP"
        FieldRelation159.RelatedControl = Me.TxtCodPostal
        FieldRelation160.FieldName = "Poblacion"
        FieldRelation160.RelatedControl = Me.CmbPoblacion
        FieldRelation161.FieldName = "Provincia"
        FieldRelation161.RelatedControl = Me.CmbProvincia
        FieldRelation162.FieldName = "Pais"
        FieldRelation162.RelatedControl = Me.CmbPais
        FieldRelation163.FieldName = "Telfs"
        FieldRelation163.RelatedControl = Me.TxtTelefonos
        FieldRelation164.FieldName = "DtoGral"
        FieldRelation164.RelatedControl = Me.TxtDtoGral
        FieldRelation165.FieldName = "DtoPpag"
        FieldRelation165.RelatedControl = Me.TxtDtoPp
        FieldRelation166.FieldName = "RappelAlbaran"
        FieldRelation166.RelatedControl = Me.TxtRappel
        FieldRelation167.FieldName = "Periodo"
        FieldRelation167.RelatedControl = Me.CmbPeriodo
        FieldRelation168.FieldName = "RiesgoAutorizado"
        FieldRelation168.RelatedControl = Me.TxtRiesgoCliente
        FieldRelation169.FieldName = "RiesgoUtilizado"
        FieldRelation169.RelatedControl = Me.TxtRiesgoAcumulado
        FieldRelation170.FieldName = "RiesgoDisponible"
        FieldRelation170.RelatedControl = Me.TxtRiesgoDisponible
        FieldRelation171.FieldName = "Domicilio"
        FieldRelation171.RelatedControl = Me.TxtDomicilioEnvio
        FieldRelation172.FieldName = "CP"
        FieldRelation172.RelatedControl = Me.TxtCodPostalEnvio
        FieldRelation173.FieldName = "Poblacion"
        FieldRelation173.RelatedControl = Me.CmbPoblacionEnvio
        FieldRelation174.FieldName = "Provincia"
        FieldRelation174.RelatedControl = Me.CmbProvinciaEnvio
        FieldRelation175.FieldName = "Pais"
        FieldRelation175.RelatedControl = Me.CmbPaisEnvio
        FieldRelation176.FieldName = "RegimenIVA"
        FieldRelation176.RelatedControl = Me.CmbRegimenIva
        Me.TxtCliente.RelatedFields.Add(FieldRelation35)
        Me.TxtCliente.RelatedFields.Add(FieldRelation36)
        Me.TxtCliente.RelatedFields.Add(FieldRelation37)
        Me.TxtCliente.RelatedFields.Add(FieldRelation133)
        Me.TxtCliente.RelatedFields.Add(FieldRelation134)
        Me.TxtCliente.RelatedFields.Add(FieldRelation157)
        Me.TxtCliente.RelatedFields.Add(FieldRelation158)
        Me.TxtCliente.RelatedFields.Add(FieldRelation159)
        Me.TxtCliente.RelatedFields.Add(FieldRelation160)
        Me.TxtCliente.RelatedFields.Add(FieldRelation161)
        Me.TxtCliente.RelatedFields.Add(FieldRelation162)
        Me.TxtCliente.RelatedFields.Add(FieldRelation163)
        Me.TxtCliente.RelatedFields.Add(FieldRelation164)
        Me.TxtCliente.RelatedFields.Add(FieldRelation165)
        Me.TxtCliente.RelatedFields.Add(FieldRelation166)
        Me.TxtCliente.RelatedFields.Add(FieldRelation167)
        Me.TxtCliente.RelatedFields.Add(FieldRelation168)
        Me.TxtCliente.RelatedFields.Add(FieldRelation169)
        Me.TxtCliente.RelatedFields.Add(FieldRelation170)
        Me.TxtCliente.RelatedFields.Add(FieldRelation171)
        Me.TxtCliente.RelatedFields.Add(FieldRelation172)
        Me.TxtCliente.RelatedFields.Add(FieldRelation173)
        Me.TxtCliente.RelatedFields.Add(FieldRelation174)
        Me.TxtCliente.RelatedFields.Add(FieldRelation175)
        Me.TxtCliente.RelatedFields.Add(FieldRelation176)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente")
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'TxtNombreDelegacion
        '
        Me.TxtNombreDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreDelegacion.DataBaseField = Nothing
        Me.TxtNombreDelegacion.DataBaseValue = ""
        Me.TxtNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreDelegacion.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreDelegacion.Name = "TxtNombreDelegacion"
        Me.TxtNombreDelegacion.ReadOnly = True
        Me.TxtNombreDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation177.FieldName = "Nombre"
        FieldRelation177.RelatedControl = Nothing
        Me.TxtNombreDelegacion.RelatedFields.Add(FieldRelation177)
        Me.TxtNombreDelegacion.RelatedForm = Nothing
        Me.TxtNombreDelegacion.RelatedTable = Nothing
        Me.TxtNombreDelegacion.Size = New System.Drawing.Size(302, 20)
        Me.TxtNombreDelegacion.TabIndex = 4
        Me.TxtNombreDelegacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreDelegacion, "Descripción de la Delegación")
        '
        'TxtTelfDelegacion
        '
        Me.TxtTelfDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfDelegacion.DataBaseField = Nothing
        Me.TxtTelfDelegacion.DataBaseValue = ""
        Me.TxtTelfDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfDelegacion.Location = New System.Drawing.Point(415, 21)
        Me.TxtTelfDelegacion.Name = "TxtTelfDelegacion"
        Me.TxtTelfDelegacion.ReadOnly = True
        Me.TxtTelfDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation178.FieldName = "Nombre"
        FieldRelation178.RelatedControl = Nothing
        Me.TxtTelfDelegacion.RelatedFields.Add(FieldRelation178)
        Me.TxtTelfDelegacion.RelatedForm = Nothing
        Me.TxtTelfDelegacion.RelatedTable = Nothing
        Me.TxtTelfDelegacion.Size = New System.Drawing.Size(161, 20)
        Me.TxtTelfDelegacion.TabIndex = 6
        Me.TxtTelfDelegacion.TabStop = False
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
        FieldRelation179.FieldName = "Nombre"
        FieldRelation179.RelatedControl = Nothing
        Me.TxtNombreVendedor.RelatedFields.Add(FieldRelation179)
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(229, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
        '
        'TxtNombreTarifa
        '
        Me.TxtNombreTarifa.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.DataBaseField = Nothing
        Me.TxtNombreTarifa.DataBaseValue = ""
        Me.TxtNombreTarifa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTarifa.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTarifa.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTarifa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTarifa.Location = New System.Drawing.Point(97, 21)
        Me.TxtNombreTarifa.Name = "TxtNombreTarifa"
        Me.TxtNombreTarifa.ReadOnly = True
        Me.TxtNombreTarifa.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation180.FieldName = "Nombre"
        FieldRelation180.RelatedControl = Nothing
        Me.TxtNombreTarifa.RelatedFields.Add(FieldRelation180)
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(235, 20)
        Me.TxtNombreTarifa.TabIndex = 4
        Me.TxtNombreTarifa.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTarifa, "Descripción de la Tarifa que se aplica")
        '
        'TxtNombreTransporte
        '
        Me.TxtNombreTransporte.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.DataBaseField = Nothing
        Me.TxtNombreTransporte.DataBaseValue = ""
        Me.TxtNombreTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreTransporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreTransporte.Location = New System.Drawing.Point(117, 21)
        Me.TxtNombreTransporte.Name = "TxtNombreTransporte"
        Me.TxtNombreTransporte.ReadOnly = True
        Me.TxtNombreTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtNombreTransporte.RelatedForm = Nothing
        Me.TxtNombreTransporte.RelatedTable = Nothing
        Me.TxtNombreTransporte.Size = New System.Drawing.Size(260, 20)
        Me.TxtNombreTransporte.TabIndex = 4
        Me.TxtNombreTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTransporte, "Nombre del transportista que realiza el transporte")
        '
        'TxtTelfTransporte
        '
        Me.TxtTelfTransporte.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.DataBaseField = Nothing
        Me.TxtTelfTransporte.DataBaseValue = ""
        Me.TxtTelfTransporte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfTransporte.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfTransporte.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfTransporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfTransporte.Location = New System.Drawing.Point(383, 21)
        Me.TxtTelfTransporte.Name = "TxtTelfTransporte"
        Me.TxtTelfTransporte.ReadOnly = True
        Me.TxtTelfTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.RelatedForm = Nothing
        Me.TxtTelfTransporte.RelatedTable = Nothing
        Me.TxtTelfTransporte.Size = New System.Drawing.Size(109, 20)
        Me.TxtTelfTransporte.TabIndex = 6
        Me.TxtTelfTransporte.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtTelfTransporte, "Teléfono de contacto del transportista")
        '
        'ClNombreVariante
        '
        Me.ClNombreVariante.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
        DGVTextBoxCell1.DataTable = Nothing
        DGVTextBoxCell1.DataValue = ""
        DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell1.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DGVTextBoxCell1
        Me.ClNombreVariante.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.Font = Nothing
        Me.ClNombreVariante.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreVariante.ToolTipText = "Descripción de la variante de artículo"
        Me.ClNombreVariante.Width = 140
        '
        'ClNombreAlmacen
        '
        Me.ClNombreAlmacen.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.Fill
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
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell2
        Me.ClNombreAlmacen.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.Font = Nothing
        Me.ClNombreAlmacen.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
        Me.ClNombreAlmacen.ToolTipText = Nothing
        Me.ClNombreAlmacen.Width = 140
        '
        'TxtVto1
        '
        Me.TxtVto1.BackColor = System.Drawing.Color.Empty
        Me.TxtVto1.DataBaseField = "DiaVcto1"
        Me.TxtVto1.DataBaseValue = Nothing
        Me.TxtVto1.Decimals = CType(0, Byte)
        Me.TxtVto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVto1.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVto1.Location = New System.Drawing.Point(333, 21)
        Me.TxtVto1.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVto1.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVto1.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVto1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVto1.Name = "TxtVto1"
        Me.TxtVto1.Nullable = True
        Me.TxtVto1.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVto1.Size = New System.Drawing.Size(49, 20)
        Me.TxtVto1.TabIndex = 6
        Me.TxtVto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVto1, resources.GetString("TxtVto1.ToolTip"))
        Me.TxtVto1.Value = Nothing
        '
        'TxtVto2
        '
        Me.TxtVto2.BackColor = System.Drawing.Color.Empty
        Me.TxtVto2.DataBaseField = "DiaVcto2"
        Me.TxtVto2.DataBaseValue = Nothing
        Me.TxtVto2.Decimals = CType(0, Byte)
        Me.TxtVto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVto2.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVto2.Location = New System.Drawing.Point(388, 21)
        Me.TxtVto2.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtVto2.Maxvalue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.TxtVto2.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtVto2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtVto2.Name = "TxtVto2"
        Me.TxtVto2.Nullable = True
        Me.TxtVto2.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtVto2.Size = New System.Drawing.Size(49, 20)
        Me.TxtVto2.TabIndex = 8
        Me.TxtVto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtVto2, resources.GetString("TxtVto2.ToolTip"))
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
        Me.TxtVto3.Location = New System.Drawing.Point(443, 21)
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
        Me.MainToolTip.SetToolTip(Me.TxtVto3, resources.GetString("TxtVto3.ToolTip"))
        Me.TxtVto3.Value = Nothing
        '
        'TxtNombreFiscal
        '
        Me.TxtNombreFiscal.BackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.DataBaseField = "ClNombreFiscal"
        Me.TxtNombreFiscal.DataBaseValue = ""
        Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNombreFiscal.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtNombreFiscal.Location = New System.Drawing.Point(107, 21)
        Me.TxtNombreFiscal.MaxLength = 200
        Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
        Me.TxtNombreFiscal.ReadOnly = True
        Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation181.FieldName = "Nombre"
        FieldRelation181.RelatedControl = Me.TxtCliente
        Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation181)
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(302, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Cliente")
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
        Me.Row00.Controls.Add(Me.Row01, 0, 0)
        Me.Row00.Controls.Add(Me.Row02, 0, 1)
        Me.Row00.Controls.Add(Me.Row03, 0, 2)
        Me.Row00.Controls.Add(Me.Row04, 0, 3)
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
        'Row01
        '
        Me.Row01.ColumnCount = 5
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblFechaValidez, 2, 0)
        Me.Row01.Controls.Add(Me.TxtFechaEntrega, 2, 1)
        Me.Row01.Controls.Add(Me.LblRef, 3, 0)
        Me.Row01.Controls.Add(Me.TxtRef, 3, 1)
        Me.Row01.Controls.Add(Me.LblPresupuesto, 4, 0)
        Me.Row01.Controls.Add(Me.TxtPresupuesto, 4, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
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
        'TxtFechaEntrega
        '
        Me.TxtFechaEntrega.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaEntrega.DataBaseField = "FechaEntrega"
        Me.TxtFechaEntrega.DateValue = Nothing
        Me.TxtFechaEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaEntrega.DropDownHeight = 1
        Me.TxtFechaEntrega.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaEntrega.IntegralHeight = False
        Me.TxtFechaEntrega.Location = New System.Drawing.Point(223, 21)
        Me.TxtFechaEntrega.Name = "TxtFechaEntrega"
        Me.TxtFechaEntrega.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaEntrega.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaEntrega, "Fecha en la que está previsto entregar el material al cliente")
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
        Me.LblRef.Size = New System.Drawing.Size(133, 15)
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
        Me.TxtRef.Size = New System.Drawing.Size(133, 20)
        Me.TxtRef.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtRef, resources.GetString("TxtRef.ToolTip"))
        '
        'LblPresupuesto
        '
        Me.LblPresupuesto.AutoSize = True
        Me.LblPresupuesto.BackColor = System.Drawing.SystemColors.Control
        Me.LblPresupuesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPresupuesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPresupuesto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPresupuesto.Location = New System.Drawing.Point(472, 0)
        Me.LblPresupuesto.Name = "LblPresupuesto"
        Me.LblPresupuesto.Size = New System.Drawing.Size(104, 18)
        Me.LblPresupuesto.TabIndex = 8
        Me.LblPresupuesto.Text = "Presupuesto"

    End Sub

End Class
End Namespace
