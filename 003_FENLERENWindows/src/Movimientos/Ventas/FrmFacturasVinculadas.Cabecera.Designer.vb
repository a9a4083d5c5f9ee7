Namespace Movimientos.Ventas
Partial Public Class FrmFacturasVinculadas
    Inherits [FENLEREN].Windows.Components.BaseWindow

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFacturasVinculadas))
        Dim FieldRelation96 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation97 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation98 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation99 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation100 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation101 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation102 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation103 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation104 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation105 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation106 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation107 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation108 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation109 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation110 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation111 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation112 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation113 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation114 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation115 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation116 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation117 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation118 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation119 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation120 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation121 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
        Dim FieldRelation122 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation123 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation124 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
        Dim FieldRelation125 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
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
        FieldRelation96.FieldName = "NIF"
        FieldRelation96.RelatedControl = Me.TxtNif
        FieldRelation97.FieldName = "TipoNIF"
        FieldRelation97.RelatedControl = Me.CmbTipoNif
        FieldRelation98.FieldName = "Nombre"
        FieldRelation98.RelatedControl = Me.TxtNombre
        FieldRelation99.FieldName = "Apellido1"
        FieldRelation99.RelatedControl = Me.TxtApellido1
        FieldRelation100.FieldName = "Apellido2"
        FieldRelation100.RelatedControl = Me.TxtApellido2
        FieldRelation101.FieldName = "NombreComercial"
        FieldRelation101.RelatedControl = Me.TxtNombreComercial
        FieldRelation102.FieldName = "Domicilio"
        FieldRelation102.RelatedControl = Me.TxtDomicilio
        FieldRelation103.FieldName = "CP"
        FieldRelation103.RelatedControl = Me.TxtCodPostal
        FieldRelation104.FieldName = "Poblacion"
        FieldRelation104.RelatedControl = Me.CmbPoblacion
        FieldRelation105.FieldName = "Provincia"
        FieldRelation105.RelatedControl = Me.CmbProvincia
        FieldRelation106.FieldName = "Pais"
        FieldRelation106.RelatedControl = Me.CmbPais
        FieldRelation107.FieldName = "Telfs"
        FieldRelation107.RelatedControl = Me.TxtTelefonos
        FieldRelation108.FieldName = "DtoGral"
        FieldRelation108.RelatedControl = Me.TxtDtoGral
        FieldRelation109.FieldName = "DtoPpag"
        FieldRelation109.RelatedControl = Me.TxtDtoPp
        FieldRelation110.FieldName = "RappelAlbaran"
        FieldRelation110.RelatedControl = Me.TxtRappel
        FieldRelation111.FieldName = "Periodo"
        FieldRelation111.RelatedControl = Nothing
        FieldRelation112.FieldName = "RiesgoAutorizado"
        FieldRelation112.RelatedControl = Me.TxtRiesgoCliente
        FieldRelation113.FieldName = "Domicilio"
        FieldRelation113.RelatedControl = Me.TxtDomicilioEnvio
        FieldRelation114.FieldName = "CP"
        FieldRelation114.RelatedControl = Me.TxtCodPostalEnvio
        FieldRelation115.FieldName = "Poblacion"
        FieldRelation115.RelatedControl = Me.CmbPoblacionEnvio
        FieldRelation116.FieldName = "Provincia"
        FieldRelation116.RelatedControl = Me.CmbProvinciaEnvio
        FieldRelation117.FieldName = "Pais"
        FieldRelation117.RelatedControl = Me.CmbPaisEnvio
        Me.TxtCliente.RelatedFields.Add(FieldRelation96)
        Me.TxtCliente.RelatedFields.Add(FieldRelation97)
        Me.TxtCliente.RelatedFields.Add(FieldRelation98)
        Me.TxtCliente.RelatedFields.Add(FieldRelation99)
        Me.TxtCliente.RelatedFields.Add(FieldRelation100)
        Me.TxtCliente.RelatedFields.Add(FieldRelation101)
        Me.TxtCliente.RelatedFields.Add(FieldRelation102)
        Me.TxtCliente.RelatedFields.Add(FieldRelation103)
        Me.TxtCliente.RelatedFields.Add(FieldRelation104)
        Me.TxtCliente.RelatedFields.Add(FieldRelation105)
        Me.TxtCliente.RelatedFields.Add(FieldRelation106)
        Me.TxtCliente.RelatedFields.Add(FieldRelation107)
        Me.TxtCliente.RelatedFields.Add(FieldRelation108)
        Me.TxtCliente.RelatedFields.Add(FieldRelation109)
        Me.TxtCliente.RelatedFields.Add(FieldRelation110)
        Me.TxtCliente.RelatedFields.Add(FieldRelation111)
        Me.TxtCliente.RelatedFields.Add(FieldRelation112)
        Me.TxtCliente.RelatedFields.Add(FieldRelation113)
        Me.TxtCliente.RelatedFields.Add(FieldRelation114)
        Me.TxtCliente.RelatedFields.Add(FieldRelation115)
        Me.TxtCliente.RelatedFields.Add(FieldRelation116)
        Me.TxtCliente.RelatedFields.Add(FieldRelation117)
        Me.TxtCliente.RelatedForm = GetType(Maestros.Clientes.FrmClientes)
        Me.TxtCliente.RelatedTable = Me.TClientes
        Me.TxtCliente.Size = New System.Drawing.Size(74, 20)
        Me.TxtCliente.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtCliente, "Código de Cliente")
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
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
        FieldRelation118.FieldName = "Nombre"
        FieldRelation118.RelatedControl = Nothing
        Me.TxtNombreDelegacion.RelatedFields.Add(FieldRelation118)
        Me.TxtNombreDelegacion.RelatedForm = Nothing
        Me.TxtNombreDelegacion.RelatedTable = Nothing
        Me.TxtNombreDelegacion.Size = New System.Drawing.Size(304, 20)
        Me.TxtNombreDelegacion.TabIndex = 4
        Me.TxtNombreDelegacion.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreDelegacion, "Descripción de la Delegación")
        Me.TxtTelfDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfDelegacion.DataBaseField = Nothing
        Me.TxtTelfDelegacion.DataBaseValue = ""
        Me.TxtTelfDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfDelegacion.Location = New System.Drawing.Point(417, 21)
        Me.TxtTelfDelegacion.Name = "TxtTelfDelegacion"
        Me.TxtTelfDelegacion.ReadOnly = True
        Me.TxtTelfDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation119.FieldName = "Nombre"
        FieldRelation119.RelatedControl = Nothing
        Me.TxtTelfDelegacion.RelatedFields.Add(FieldRelation119)
        Me.TxtTelfDelegacion.RelatedForm = Nothing
        Me.TxtTelfDelegacion.RelatedTable = Nothing
        Me.TxtTelfDelegacion.Size = New System.Drawing.Size(162, 20)
        Me.TxtTelfDelegacion.TabIndex = 6
        Me.TxtTelfDelegacion.TabStop = False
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
        FieldRelation120.FieldName = "Nombre"
        FieldRelation120.RelatedControl = Nothing
        Me.TxtNombreVendedor.RelatedFields.Add(FieldRelation120)
        Me.TxtNombreVendedor.RelatedForm = Nothing
        Me.TxtNombreVendedor.RelatedTable = Nothing
        Me.TxtNombreVendedor.Size = New System.Drawing.Size(304, 20)
        Me.TxtNombreVendedor.TabIndex = 4
        Me.TxtNombreVendedor.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreVendedor, "Nombre del Vendedor")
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
        FieldRelation121.FieldName = "Nombre"
        FieldRelation121.RelatedControl = Nothing
        Me.TxtNombreTarifa.RelatedFields.Add(FieldRelation121)
        Me.TxtNombreTarifa.RelatedForm = Nothing
        Me.TxtNombreTarifa.RelatedTable = Nothing
        Me.TxtNombreTarifa.Size = New System.Drawing.Size(238, 20)
        Me.TxtNombreTarifa.TabIndex = 4
        Me.TxtNombreTarifa.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreTarifa, "Descripción de la Tarifa que se aplica")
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
        Me.ClNombreVariante.MinimumWidth = 120
        Me.ClNombreVariante.Name = "ClNombreVariante"
        Me.ClNombreVariante.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ClNombreVariante.ReadOnly = True
        Me.ClNombreVariante.RelatedForm = Nothing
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
        Me.ClNombreVariante.Width = 126
        Me.TxtVto1.BackColor = System.Drawing.Color.Empty
        Me.TxtVto1.DataBaseField = "DiaVcto1"
        Me.TxtVto1.DataBaseValue = Nothing
        Me.TxtVto1.Decimals = CType(0, Byte)
        Me.TxtVto1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto1.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVto1.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVto1.Location = New System.Drawing.Point(336, 21)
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
        Me.TxtVto2.BackColor = System.Drawing.Color.Empty
        Me.TxtVto2.DataBaseField = "DiaVcto2"
        Me.TxtVto2.DataBaseValue = Nothing
        Me.TxtVto2.Decimals = CType(0, Byte)
        Me.TxtVto2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto2.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVto2.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVto2.Location = New System.Drawing.Point(391, 21)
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
        Me.TxtVto3.BackColor = System.Drawing.Color.Empty
        Me.TxtVto3.DataBaseField = "DiaVcto3"
        Me.TxtVto3.DataBaseValue = Nothing
        Me.TxtVto3.Decimals = CType(0, Byte)
        Me.TxtVto3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVto3.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtVto3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVto3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtVto3.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtVto3.Location = New System.Drawing.Point(446, 21)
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
        FieldRelation122.FieldName = "Nombre"
        FieldRelation122.RelatedControl = Me.TxtCliente
        Me.TxtNombreFiscal.RelatedFields.Add(FieldRelation122)
        Me.TxtNombreFiscal.RelatedForm = Nothing
        Me.TxtNombreFiscal.RelatedTable = Nothing
        Me.TxtNombreFiscal.Size = New System.Drawing.Size(304, 20)
        Me.TxtNombreFiscal.TabIndex = 4
        Me.TxtNombreFiscal.TabStop = False
        Me.MainToolTip.SetToolTip(Me.TxtNombreFiscal, "Nombre Fiscal del Cliente")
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
        Me.MainLayout.Size = New System.Drawing.Size(1176, 542)
        Me.MainLayout.TabIndex = 0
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
        Me.Row00.Size = New System.Drawing.Size(588, 182)
        Me.Row00.TabIndex = 0
        Me.Row01.ColumnCount = 3
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row01.Controls.Add(Me.LblCodigo, 0, 0)
        Me.Row01.Controls.Add(Me.IdTxt, 0, 1)
        Me.Row01.Controls.Add(Me.LblFecha, 1, 0)
        Me.Row01.Controls.Add(Me.TxtFecha, 1, 1)
        Me.Row01.Controls.Add(Me.LblRef, 2, 0)
        Me.Row01.Controls.Add(Me.TxtRef, 2, 1)
        Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row01.Location = New System.Drawing.Point(3, 0)
        Me.Row01.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row01.Name = "Row01"
        Me.Row01.RowCount = 2
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row01.Size = New System.Drawing.Size(582, 44)
        Me.Row01.TabIndex = 0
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
        Me.MainToolTip.SetToolTip(Me.IdTxt, "Número del Albarán")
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
        Me.MainToolTip.SetToolTip(Me.TxtFecha, "Fecha de Emisión del Albarán")
        Me.LblRef.AutoSize = True
        Me.LblRef.BackColor = System.Drawing.SystemColors.Control
        Me.LblRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblRef.Location = New System.Drawing.Point(223, 3)
        Me.LblRef.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblRef.Name = "LblRef"
        Me.LblRef.Size = New System.Drawing.Size(356, 15)
        Me.LblRef.TabIndex = 4
        Me.LblRef.Text = "Referencia"
        Me.LblRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtRef.BackColor = System.Drawing.Color.Empty
        Me.TxtRef.DataBaseField = "Referencia"
        Me.TxtRef.DataBaseValue = ""
        Me.TxtRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRef.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtRef.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtRef.Location = New System.Drawing.Point(223, 21)
        Me.TxtRef.MaxLength = 100
        Me.TxtRef.Name = "TxtRef"
        Me.TxtRef.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtRef.RelatedForm = Nothing
        Me.TxtRef.RelatedTable = Nothing
        Me.TxtRef.Size = New System.Drawing.Size(356, 20)
        Me.TxtRef.TabIndex = 5
        Me.MainToolTip.SetToolTip(Me.TxtRef, resources.GetString("TxtRef.ToolTip"))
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
        Me.Row02.Size = New System.Drawing.Size(582, 44)
        Me.Row02.TabIndex = 1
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
        Me.CmdBuscaCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaCliente.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaCliente.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaCliente.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaCliente.Name = "CmdBuscaCliente"
        Me.CmdBuscaCliente.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaCliente.TabIndex = 2
        Me.CmdBuscaCliente.TextBox = Me.TxtCliente
        Me.MainToolTip.SetToolTip(Me.CmdBuscaCliente, "Seleccione el Código del Cliente")
        Me.LblClienteNombre.AutoSize = True
        Me.LblClienteNombre.BackColor = System.Drawing.SystemColors.Control
        Me.LblClienteNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblClienteNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClienteNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblClienteNombre.Location = New System.Drawing.Point(107, 3)
        Me.LblClienteNombre.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblClienteNombre.Name = "LblClienteNombre"
        Me.LblClienteNombre.Size = New System.Drawing.Size(304, 15)
        Me.LblClienteNombre.TabIndex = 3
        Me.LblClienteNombre.Text = "Nombre Fiscal"
        Me.LblClienteNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTelfCliente.AutoSize = True
        Me.LblTelfCliente.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfCliente.Location = New System.Drawing.Point(417, 3)
        Me.LblTelfCliente.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfCliente.Name = "LblTelfCliente"
        Me.LblTelfCliente.Size = New System.Drawing.Size(162, 15)
        Me.LblTelfCliente.TabIndex = 5
        Me.LblTelfCliente.Text = "Teléfono"
        Me.LblTelfCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtTelfCliente.BackColor = System.Drawing.Color.Empty
        Me.TxtTelfCliente.DataBaseField = "ClTelfs"
        Me.TxtTelfCliente.DataBaseValue = ""
        Me.TxtTelfCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTelfCliente.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtTelfCliente.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtTelfCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTelfCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtTelfCliente.Location = New System.Drawing.Point(417, 21)
        Me.TxtTelfCliente.MaxLength = 25
        Me.TxtTelfCliente.Name = "TxtTelfCliente"
        Me.TxtTelfCliente.ReadOnly = True
        Me.TxtTelfCliente.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation123.FieldName = "Nombre"
        FieldRelation123.RelatedControl = Nothing
        Me.TxtTelfCliente.RelatedFields.Add(FieldRelation123)
        Me.TxtTelfCliente.RelatedForm = Nothing
        Me.TxtTelfCliente.RelatedTable = Nothing
        Me.TxtTelfCliente.Size = New System.Drawing.Size(162, 20)
        Me.TxtTelfCliente.TabIndex = 6
        Me.TxtTelfCliente.TabStop = False
        Me.Row03.ColumnCount = 4
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row03.Controls.Add(Me.LblDelegacion, 0, 0)
        Me.Row03.Controls.Add(Me.TxtDelegacion, 0, 1)
        Me.Row03.Controls.Add(Me.CmdBuscaDelegacion, 1, 1)
        Me.Row03.Controls.Add(Me.LblNombreDelegacion, 2, 0)
        Me.Row03.Controls.Add(Me.TxtNombreDelegacion, 2, 1)
        Me.Row03.Controls.Add(Me.LblTelfDelegacion, 3, 0)
        Me.Row03.Controls.Add(Me.TxtTelfDelegacion, 3, 1)
        Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row03.Location = New System.Drawing.Point(3, 88)
        Me.Row03.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row03.Name = "Row03"
        Me.Row03.RowCount = 2
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Row03.Size = New System.Drawing.Size(582, 44)
        Me.Row03.TabIndex = 2
        Me.LblDelegacion.AutoSize = True
        Me.LblDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelegacion.Location = New System.Drawing.Point(3, 3)
        Me.LblDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblDelegacion.Name = "LblDelegacion"
        Me.LblDelegacion.Size = New System.Drawing.Size(74, 15)
        Me.LblDelegacion.TabIndex = 0
        Me.LblDelegacion.Text = "Delegación"
        Me.LblDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TxtDelegacion.AutoFill = True
        Me.TxtDelegacion.BackColor = System.Drawing.Color.Empty
        Me.TxtDelegacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDelegacion.DataBaseField = "Delegacion"
        Me.TxtDelegacion.DataBaseValue = ""
        Me.TxtDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDelegacion.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
        Me.TxtDelegacion.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtDelegacion.Location = New System.Drawing.Point(3, 21)
        Me.TxtDelegacion.MaxLength = 4
        Me.TxtDelegacion.Name = "TxtDelegacion"
        Me.TxtDelegacion.ReadOnlyBackColor = System.Drawing.Color.Empty
        FieldRelation124.FieldName = "Nombre"
        FieldRelation124.RelatedControl = Me.TxtNombreDelegacion
        FieldRelation125.FieldName = "Tlf"
        FieldRelation125.RelatedControl = Me.TxtTelfDelegacion
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation124)
        Me.TxtDelegacion.RelatedFields.Add(FieldRelation125)
        Me.TxtDelegacion.RelatedForm = Nothing
        Me.TxtDelegacion.RelatedTable = Me.TDelegaciones
        Me.TxtDelegacion.Size = New System.Drawing.Size(74, 20)
        Me.TxtDelegacion.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.TxtDelegacion, "Código de la Delegación")
        Me.TDelegaciones.MaxIdLenght = CType(4, Byte)
        Me.TDelegaciones.QuickMaxRegisters = CType(30, Short)
        Me.TDelegaciones.TableName = "Delegaciones"
        Me.CmdBuscaDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CmdBuscaDelegacion.Image = My.Resources.Resources.Magnify
        Me.CmdBuscaDelegacion.Location = New System.Drawing.Point(81, 21)
        Me.CmdBuscaDelegacion.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.CmdBuscaDelegacion.Name = "CmdBuscaDelegacion"
        Me.CmdBuscaDelegacion.Size = New System.Drawing.Size(21, 20)
        Me.CmdBuscaDelegacion.TabIndex = 2
        Me.CmdBuscaDelegacion.TextBox = Me.TxtDelegacion
        Me.MainToolTip.SetToolTip(Me.CmdBuscaDelegacion, "Seleccione el Código de Delegación")
        Me.LblNombreDelegacion.AutoSize = True
        Me.LblNombreDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblNombreDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombreDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombreDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNombreDelegacion.Location = New System.Drawing.Point(107, 3)
        Me.LblNombreDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblNombreDelegacion.Name = "LblNombreDelegacion"
        Me.LblNombreDelegacion.Size = New System.Drawing.Size(304, 15)
        Me.LblNombreDelegacion.TabIndex = 3
        Me.LblNombreDelegacion.Text = "Descripción"
        Me.LblNombreDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblTelfDelegacion.AutoSize = True
        Me.LblTelfDelegacion.BackColor = System.Drawing.SystemColors.Control
        Me.LblTelfDelegacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTelfDelegacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTelfDelegacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTelfDelegacion.Location = New System.Drawing.Point(417, 3)
        Me.LblTelfDelegacion.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.LblTelfDelegacion.Name = "LblTelfDelegacion"
        Me.LblTelfDelegacion.Size = New System.Drawing.Size(162, 15)
        Me.LblTelfDelegacion.TabIndex = 5
        Me.LblTelfDelegacion.Text = "Teléfono"
        Me.LblTelfDelegacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Row04.ColumnCount = 4
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.Row04.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.Row04.Controls.Add(Me.LblVendedor, 0, 0)
        Me.Row04.Controls.Add(Me.TxtVendedor, 0, 1)
        Me.Row04.Controls.Add(Me.CmdBuscaVendedor, 1, 1)
        Me.Row04.Controls.Add(Me.LblNombreVendedor, 2, 0)
        Me.Row04.Controls.Add(Me.TxtNombreVendedor, 2, 1)
        Me.Row04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Row04.Location = New System.Drawing.Point(3, 132)
        Me.Row04.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Row04.Name = "Row04"
        Me.Row04.RowCount = 2
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.Row04.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Row04.Size = New System.Drawing.Size(582, 50)
        Me.Row04.TabIndex = 3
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
        Me.TxtVendedor.AutoFill = True
        Me.TxtVendedor.BackColor = System.Drawing.Color.Empty
        Me.TxtVendedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtVendedor.DataBaseField = "Vendedor"
        Me.TxtVendedor.DataBaseValue = ""
        Me.TxtVendedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVendedor.FillCharacter = Global.Microsoft.VisualBasic.ChrW(48)
    End Sub

End Class
End Namespace
