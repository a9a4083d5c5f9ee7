Namespace Movimientos.Ventas
Partial Public Class FrmPresupuestos
    Inherits FENLEREN.Windows.Components.BaseWindow

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPresupuestos))
        Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation7 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation8 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation9 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation10 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation11 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation12 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation13 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation14 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation15 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation16 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation17 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation18 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation19 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation20 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation21 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation22 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation23 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation24 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation25 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation26 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation27 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation28 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation29 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation30 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        '
        'TxtRiesgoDisponible
        '
        Me.TxtRiesgoDisponible.DataBaseValue = Nothing
        Me.TxtRiesgoDisponible.Decimals = CType(2, Byte)
        Me.TxtRiesgoDisponible.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRiesgoDisponible.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRiesgoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRiesgoDisponible.ForeColorSpecial = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtRiesgoDisponible.Location = New System.Drawing.Point(197, 21)
        Me.TxtRiesgoDisponible.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoDisponible.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtRiesgoDisponible.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtRiesgoDisponible.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtRiesgoDisponible.Name = "TxtRiesgoDisponible"
        Me.TxtRiesgoDisponible.Nullable = True
        Me.TxtRiesgoDisponible.ReadOnly = True
        Me.TxtRiesgoDisponible.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRiesgoDisponible.Size = New System.Drawing.Size(91, 20)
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
        Me.TxtDomicilioEnvio.Size = New System.Drawing.Size(479, 20)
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
        Me.CmbPoblacionEnvio.ContentType = Pribeza.WinForms.DbContentType.Ninguno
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
        Me.CmbPoblacionEnvio.Size = New System.Drawing.Size(146, 21)
        Me.CmbPoblacionEnvio.TabIndex = 4
        '
        'CmbProvinciaEnvio
        '
        Me.CmbProvinciaEnvio.BackColor = System.Drawing.Color.Empty
        Me.CmbProvinciaEnvio.ContentType = Pribeza.WinForms.DbContentType.Ninguno
        Me.CmbProvinciaEnvio.DataBaseField = "ProvinciaEnvio"
        Me.CmbProvinciaEnvio.DataBaseValue = ""
        Me.CmbProvinciaEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbProvinciaEnvio.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbProvinciaEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbProvinciaEnvio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbProvinciaEnvio.Location = New System.Drawing.Point(259, 21)
        Me.CmbProvinciaEnvio.MaxLength = 100
        Me.CmbProvinciaEnvio.Name = "CmbProvinciaEnvio"
        Me.CmbProvinciaEnvio.RelatedForm = Nothing
        Me.CmbProvinciaEnvio.Size = New System.Drawing.Size(108, 21)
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
        Me.CmbPaisEnvio.Location = New System.Drawing.Point(373, 21)
        Me.CmbPaisEnvio.MaxLength = 2
        Me.CmbPaisEnvio.Name = "CmbPaisEnvio"
        Me.CmbPaisEnvio.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.CmbPaisEnvio.Size = New System.Drawing.Size(109, 21)
        Me.CmbPaisEnvio.Sorted = True
        Me.CmbPaisEnvio.TabIndex = 8
        '
        'CmbRegimenIva
        '
        Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
        Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.Items
        Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
        Me.CmbRegimenIva.DataBaseValue = -1
        Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
        Me.CmbRegimenIva.Location = New System.Drawing.Point(365, 19)
        Me.CmbRegimenIva.Name = "CmbRegimenIva"
        Me.CmbRegimenIva.RelatedForm = Nothing
        Me.CmbRegimenIva.Size = New System.Drawing.Size(117, 21)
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
        FieldRelation1.FieldName = "NIF"
        FieldRelation1.RelatedControl = Me.TxtNif
        FieldRelation2.FieldName = "TipoNIF"
        FieldRelation2.RelatedControl = Me.CmbTipoNif
        FieldRelation3.FieldName = "Nombre"
        FieldRelation3.RelatedControl = Me.TxtNombre
        FieldRelation4.FieldName = "Apellido1"
        FieldRelation4.RelatedControl = Me.TxtApellido1
        FieldRelation5.FieldName = "Apellido2"
        FieldRelation5.RelatedControl = Me.TxtApellido2
        FieldRelation6.FieldName = "NombreComercial"
        FieldRelation6.RelatedControl = Me.TxtNombreComercial
        FieldRelation7.FieldName = "Domicilio"
        FieldRelation7.RelatedControl = Me.TxtDomicilio
        FieldRelation8.FieldName = "CP"
        FieldRelation8.RelatedControl = Me.TxtCodPostal
        FieldRelation9.FieldName = "Poblacion"
        FieldRelation9.RelatedControl = Me.CmbPoblacion
        FieldRelation10.FieldName = "Provincia"
        FieldRelation10.RelatedControl = Me.CmbProvincia
        FieldRelation11.FieldName = "Pais"
        FieldRelation11.RelatedControl = Me.CmbPais
        FieldRelation12.FieldName = "Telfs"
        FieldRelation12.RelatedControl = Me.TxtTelefonos
        FieldRelation13.FieldName = "DtoGral"
        FieldRelation13.RelatedControl = Me.TxtDtoGral
        FieldRelation14.FieldName = "DtoPpag"
        FieldRelation14.RelatedControl = Me.TxtDtoPp
        FieldRelation15.FieldName = "RappelAlbaran"
        FieldRelation15.RelatedControl = Me.TxtRappel
        FieldRelation16.FieldName = "Periodo"
        FieldRelation16.RelatedControl = Me.CmbPeriodo
        FieldRelation17.FieldName = "RiesgoAutorizado"
        FieldRelation17.RelatedControl = Me.TxtRiesgoCliente
        FieldRelation18.FieldName = "RiesgoUtilizado"
        FieldRelation18.RelatedControl = Me.TxtRiesgoAcumulado
        FieldRelation19.FieldName = "RiesgoDisponible"
        FieldRelation19.RelatedControl = Me.TxtRiesgoDisponible
        FieldRelation20.FieldName = "Domicilio"
        FieldRelation20.RelatedControl = Me.TxtDomicilioEnvio
        FieldRelation21.FieldName = "CP"
        FieldRelation21.RelatedControl = Me.TxtCodPostalEnvio
        FieldRelation22.FieldName = "Poblacion"
        FieldRelation22.RelatedControl = Me.CmbPoblacionEnvio
        FieldRelation23.FieldName = "Provincia"
        FieldRelation23.RelatedControl = Me.CmbProvinciaEnvio
        FieldRelation24.FieldName = "Pais"
        FieldRelation24.RelatedControl = Me.CmbPaisEnvio
        FieldRelation25.FieldName = "RegimenIVA"
        FieldRelation25.RelatedControl = Me.CmbRegimenIva
        Me.TxtCliente.RelatedFields.Add(FieldRelation1)
        Me.TxtCliente.RelatedFields.Add(FieldRelation2)
        Me.TxtCliente.RelatedFields.Add(FieldRelation3)
        Me.TxtCliente.RelatedFields.Add(FieldRelation4)
        Me.TxtCliente.RelatedFields.Add(FieldRelation5)
        Me.TxtCliente.RelatedFields.Add(FieldRelation6)
        Me.TxtCliente.RelatedFields.Add(FieldRelation7)
        Me.TxtCliente.RelatedFields.Add(FieldRelation8)
        Me.TxtCliente.RelatedFields.Add(FieldRelation9)
        Me.TxtCliente.RelatedFields.Add(FieldRelation10)
        Me.TxtCliente.RelatedFields.Add(FieldRelation11)
        Me.TxtCliente.RelatedFields.Add(FieldRelation12)
        Me.TxtCliente.RelatedFields.Add(FieldRelation13)
        Me.TxtCliente.RelatedFields.Add(FieldRelation14)
        Me.TxtCliente.RelatedFields.Add(FieldRelation15)
        Me.TxtCliente.RelatedFields.Add(FieldRelation16)
        Me.TxtCliente.RelatedFields.Add(FieldRelation17)
        Me.TxtCliente.RelatedFields.Add(FieldRelation18)
        Me.TxtCliente.RelatedFields.Add(FieldRelation19)
        Me.TxtCliente.RelatedFields.Add(FieldRelation20)
        Me.TxtCliente.RelatedFields.Add(FieldRelation21)
        Me.TxtCliente.RelatedFields.Add(FieldRelation22)
        Me.TxtCliente.RelatedFields.Add(FieldRelation23)
        Me.TxtCliente.RelatedFields.Add(FieldRelation24)
        Me.TxtCliente.RelatedFields.Add(FieldRelation25)
        Me.TxtCliente.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente")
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
        FieldRelation26.FieldName = "Nombre"
        FieldRelation26.RelatedControl = Nothing
        Me.TxtNombreDelegacion.RelatedFields.Add(FieldRelation26)
        Me.TxtNombreDelegacion.RelatedForm = Nothing
        Me.TxtNombreDelegacion.RelatedTable = Nothing
        Me.TxtNombreDelegacion.Size = New System.Drawing.Size(295, 20)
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
        Me.TxtTelfDelegacion.Location = New System.Drawing.Point(408, 21)
        Me.TxtTelfDelegacion.Name = "TxtTelfDelegacion"
        Me.TxtTelfDelegacion.ReadOnly = True
        Me.TxtTelfDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation27.FieldName = "Nombre"
        FieldRelation27.RelatedControl = Nothing
        Me.TxtTelfDelegacion.RelatedFields.Add(FieldRelation27)
        Me.TxtTelfDelegacion.RelatedForm = Nothing
        Me.TxtTelfDelegacion.RelatedTable = Nothing
        Me.TxtTelfDelegacion.Size = New System.Drawing.Size(157, 20)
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
        FieldRelation28.FieldName = "Nombre"
        FieldRelation28.RelatedControl = Nothing
        Me.TxtNombreVendedor.RelatedFields.Add(FieldRelation28)
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(295, 20)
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
        FieldRelation29.FieldName = "Nombre"
        FieldRelation29.RelatedControl = Nothing
        Me.TxtNombreTarifa.RelatedFields.Add(FieldRelation29)
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(225, 20)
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
        Me.TxtNombreTransporte.Size = New System.Drawing.Size(253, 20)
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
        Me.TxtTelfTransporte.Location = New System.Drawing.Point(376, 21)
        Me.TxtTelfTransporte.Name = "TxtTelfTransporte"
        Me.TxtTelfTransporte.ReadOnly = True
        Me.TxtTelfTransporte.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtTelfTransporte.RelatedForm = Nothing
        Me.TxtTelfTransporte.RelatedTable = Nothing
        Me.TxtTelfTransporte.Size = New System.Drawing.Size(106, 20)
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
        DGVTextBoxCell2.DataTable = Nothing
        DGVTextBoxCell2.DataValue = ""
        DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell2.ShowButton = False
        Me.ClNombreVariante.SummaryCell = DGVTextBoxCell2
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
        DGVTextBoxCell3.DataTable = Nothing
        DGVTextBoxCell3.DataValue = ""
        DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        DGVTextBoxCell3.ShowButton = False
        Me.ClNombreAlmacen.SummaryCell = DGVTextBoxCell3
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
        Me.TxtVto1.Location = New System.Drawing.Point(323, 21)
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
        Me.TxtVto2.Location = New System.Drawing.Point(378, 21)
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
        Me.TxtVto3.Location = New System.Drawing.Point(433, 21)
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
        FieldRelation30.FieldName = "Nombre"
        FieldRelation30.RelatedControl = Me.TxtCliente
        Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation30)
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(295, 20)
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
        Me.MainLayout.Size = New System.Drawing.Size(1148, 533)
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
        Me.Row00.Size = New System.Drawing.Size(574, 182)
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
        Me.Row01.Size = New System.Drawing.Size(568, 44)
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
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Número del Presupuesto")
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
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de Emisión del Presupuesto")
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
        Me.LblFechaValidez.Text = "Valido hasta el"
        Me.LblFechaValidez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtFechaValidez
        '
        Me.TxtFechaValidez.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaValidez.DataBaseField = "Validez"
        Me.TxtFechaValidez.DateValue = Nothing
        Me.TxtFechaValidez.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFechaValidez.DropDownHeight = 1
        Me.TxtFechaValidez.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtFechaValidez.IntegralHeight = False
        Me.TxtFechaValidez.Location = New System.Drawing.Point(223, 21)
        Me.TxtFechaValidez.Name = "TxtFechaValidez"
        Me.TxtFechaValidez.Size = New System.Drawing.Size(104, 21)
        Me.TxtFechaValidez.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtFechaValidez, "Validez del Presupuesto")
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
        Me.LblRef.Size = New System.Drawing.Size(232, 15)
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
        Me.TxtRef.Size = New System.Drawing.Size(232, 20)
        Me.TxtRef.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.TxtRef, resources.GetString("TxtRef.ToolTip"))
        '
        'Row02
        '
        Me.Row02.ColumnCount = 4
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row02.Controls.Add(Me.LblCliente, 0, 0)
        Me.Row02.Controls.Add(Me.TxtCliente, 0, 1)
        Me.Row02.Controls.Add(Me.CmdBuscaCliente, 1, 1)
        Me.Row02.Controls.Add(Me.LblClienteNombre, 2, 0)
        Me.Row02.Controls.Add(Me.TxtNombreFiscal, 2, 1)
        Me.Row02.Controls.Add(Me.LblTelfCliente, 3, 0)
        Me.Row02.Controls.Add(Me.TxtTelfCliente, 3, 1)
        Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row02.Location = New System.Drawing.Point(3, 44)
        Me.Row02.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row02.Name = "Row02"
        Me.Row02.RowCount = 2
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row02.Size = New System.Drawing.Size(568, 44)
        Me.Row02.TabIndex = 1
        '
        'LblCliente
        '
        Me.LblCliente.AutoSize = True
        Me.LblCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCliente.Location = New System.Drawing.Point(3, 3)
        Me.LblCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblCliente.Name = "LblCliente"
        Me.LblCliente.Size = New System.Drawing.Size(74, 15)
        Me.LblCliente.TabIndex = 0
        Me.LblCliente.Text = "Cliente"
        Me.LblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdBuscaCliente
        '
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaCliente.TabIndex = 2
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código del Cliente")
    End Sub

End Class
End Namespace
