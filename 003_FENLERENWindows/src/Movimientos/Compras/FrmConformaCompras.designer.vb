Imports Pribeza.WinForms
Namespace Movimientos.Compras
Partial Class FrmConformaCompras
    Inherits FENLEREN.Windows.Components.BaseDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim FieldRelation1 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConformaCompras))
		Dim FieldRelation2 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
		Dim FieldRelation3 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
		Dim FieldRelation4 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
		Dim FieldRelation5 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
		Dim FieldRelation6 As Pribeza.WinForms.FieldRelation = New Pribeza.WinForms.FieldRelation()
		Dim DGVColumnFieldRelation1 As Pribeza.WinForms.DGVColumnFieldRelation = New Pribeza.WinForms.DGVColumnFieldRelation()
		Dim DGVTextBoxCell1 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DgvNumericCell1 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell2 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell3 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell4 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell5 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell6 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell7 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell8 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell9 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell10 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell11 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell12 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DGVTextBoxCell2 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DgvNumericCell13 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DGVDatePickerCell1 As Pribeza.WinForms.DGVDatePickerCell = New Pribeza.WinForms.DGVDatePickerCell()
		Dim DgvNumericCell14 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DGVTextBoxCell3 As Pribeza.WinForms.DGVTextBoxCell = New Pribeza.WinForms.DGVTextBoxCell()
		Dim DgvNumericCell15 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell16 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell17 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell18 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell19 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell20 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell21 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell22 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell23 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell24 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Dim DgvNumericCell25 As Pribeza.WinForms.DgvNumericCell = New Pribeza.WinForms.DgvNumericCell()
		Me.TxtNombreFPago = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TxtNombreFiscal = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TxtNombreComercial = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TxtTelefono = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TxtFormaPago = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
		Me.CmbRegimenIva = New FENLEREN.Windows.BaseControls.ComboBox()
		Me.ChkContabilizar = New Pribeza.WinForms.CheckBox()
		Me.TAsientos = New FENLEREN.Data.Movimientos.Contabilidad.Asientos()
		Me.TFacturasRecibidas = New FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas()
		Me.CmdSearchProveedor = New Pribeza.WinForms.SearchButton()
		Me.TxtProveedor = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TProveedores = New FENLEREN.Data.Maestros.Clientes.Proveedores()
		Me.CmdSearchFPago = New Pribeza.WinForms.SearchButton()
		Me.CmbTipoFactura = New FENLEREN.Windows.BaseControls.ComboBox()
		Me.ChkDatosProveedor = New Pribeza.WinForms.CheckBox()
		Me.GbDatosFacturacion = New System.Windows.Forms.GroupBox()
		Me.TlpDatosFacturacion = New System.Windows.Forms.TableLayoutPanel()
		Me.Row01 = New System.Windows.Forms.TableLayoutPanel()
		Me.LblProveedor = New FENLEREN.Windows.BaseControls.Label()
		Me.LblNombreComercial = New FENLEREN.Windows.BaseControls.Label()
		Me.LblNombreFiscal = New FENLEREN.Windows.BaseControls.Label()
		Me.LblTelefono = New FENLEREN.Windows.BaseControls.Label()
		Me.Row02 = New System.Windows.Forms.TableLayoutPanel()
		Me.LblFormaPago = New FENLEREN.Windows.BaseControls.Label()
		Me.LblNombreFPago = New FENLEREN.Windows.BaseControls.Label()
		Me.LblComentario = New FENLEREN.Windows.BaseControls.Label()
		Me.TxtComentario = New FENLEREN.Windows.BaseControls.TextBox()
		Me.TxtDocumento = New FENLEREN.Windows.BaseControls.TextBox()
		Me.LblDocumento = New FENLEREN.Windows.BaseControls.Label()
		Me.Row03 = New System.Windows.Forms.TableLayoutPanel()
		Me.LblTipoFactura = New FENLEREN.Windows.BaseControls.Label()
		Me.LblRegimenIva = New FENLEREN.Windows.BaseControls.Label()
		Me.TxtFactura = New FENLEREN.Windows.BaseControls.TextBox()
		Me.LblFactura = New FENLEREN.Windows.BaseControls.Label()
		Me.TxtFechaFra = New FENLEREN.Windows.BaseControls.DatePicker()
		Me.LblFechaFra = New FENLEREN.Windows.BaseControls.Label()
		Me.LblFechaOperacion = New FENLEREN.Windows.BaseControls.Label()
		Me.TxtFechaOperacion = New FENLEREN.Windows.BaseControls.DatePicker()
		Me.TxtFechaContable = New FENLEREN.Windows.BaseControls.DatePicker()
		Me.LblFechaContable = New FENLEREN.Windows.BaseControls.Label()
		Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
		Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
		Me.ChkDeducible = New Pribeza.WinForms.CheckBox()
		Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
		Me.DgvDetalle = New FENLEREN.Windows.BaseControls.DataGridView()
		Me.ClIDIVA = New Pribeza.WinForms.DGVTextBoxColumn()
		Me.ClPrcIVA = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClPrcReq = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClPrcIRPF = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClBase = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClImpIVA = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClImpReq = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClRetencion = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClImpIRPF = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClImpTotal = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClNoDeducible = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClPortes = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDtoPp = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClCCoste = New Pribeza.WinForms.DGVTextBoxColumn()
		Me.TCCoste = New FENLEREN.Data.Maestros.Contabilidad.CCoste()
		Me.LblAlbaranes = New FENLEREN.Windows.BaseControls.DgvTitle()
		Me.DgvVencimientos = New FENLEREN.Windows.BaseControls.DataGridView()
		Me.ClNumeroVto = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClFechaVto = New Pribeza.WinForms.DGVDatePickerColumn()
		Me.ClImporteVto = New Pribeza.WinForms.DGVNumericColumn()
		Me.LblVencimientos = New FENLEREN.Windows.BaseControls.DgvTitle()
		Me.LblDetalle = New FENLEREN.Windows.BaseControls.DgvTitle()
		Me.LstAlbaranes = New FENLEREN.Windows.BaseControls.ListView()
		Me.ClTipo = New System.Windows.Forms.ColumnHeader()
		Me.ClNumDocumento = New System.Windows.Forms.ColumnHeader()
		Me.ClSuAlbaran = New System.Windows.Forms.ColumnHeader()
		Me.ClFecha = New System.Windows.Forms.ColumnHeader()
		Me.ClBaseImponible = New System.Windows.Forms.ColumnHeader()
		Me.ClPendiente = New System.Windows.Forms.ColumnHeader()
		Me.ClConformar = New System.Windows.Forms.ColumnHeader()
		Me.ClReferencia = New System.Windows.Forms.ColumnHeader()
		Me.DgvParciales = New FENLEREN.Windows.BaseControls.DataGridView()
		Me.ClDocIDIVA = New Pribeza.WinForms.DGVTextBoxColumn()
		Me.ClDocIVA = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocReq = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocIRPF = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocNeto = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocPdte = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocConforma = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocImpIVA = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocImpReq = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocImpIRPF = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocPorte = New Pribeza.WinForms.DGVNumericColumn()
		Me.ClDocDto = New Pribeza.WinForms.DGVNumericColumn()
		Me.LblParciales = New FENLEREN.Windows.BaseControls.DgvTitle()
		Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
		Me.TsSearch = New System.Windows.Forms.ToolStripButton()
		Me.TsExecute = New System.Windows.Forms.ToolStripButton()
		Me.TsEdit = New System.Windows.Forms.ToolStripButton()
		Me.TsClear = New System.Windows.Forms.ToolStripButton()
		Me.TDetalleFactRecb = New FENLEREN.Data.Movimientos.Contabilidad.DetalleFactRecb()
		Me.TRecibosPago = New FENLEREN.Data.Movimientos.Tesoreria.RecibosPago()
		Me.TConformacion = New FENLEREN.Data.Movimientos.Contabilidad.Conformacion()
		Me.TGruposCompra = New FENLEREN.Data.Maestros.Clientes.GruposCompra()
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GbDatosFacturacion.SuspendLayout()
		Me.TlpDatosFacturacion.SuspendLayout()
		Me.Row01.SuspendLayout()
		Me.Row02.SuspendLayout()
		Me.Row03.SuspendLayout()
		Me.MainLayout.SuspendLayout()
		CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DgvVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DgvParciales, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainToolStrip.SuspendLayout()
		Me.SuspendLayout()
		'
		'TxtNombreFPago
		'
		Me.TxtNombreFPago.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreFPago.DataBaseField = Nothing
		Me.TxtNombreFPago.DataBaseValue = ""
		Me.TxtNombreFPago.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreFPago.FillCharacter = "0"c
		Me.TxtNombreFPago.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreFPago.Location = New System.Drawing.Point(128, 23)
		Me.TxtNombreFPago.Name = "TxtNombreFPago"
		Me.TxtNombreFPago.ReadOnly = True
		Me.TxtNombreFPago.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreFPago.RelatedForm = Nothing
		Me.TxtNombreFPago.RelatedTable = Nothing
		Me.TxtNombreFPago.Size = New System.Drawing.Size(422, 20)
		Me.TxtNombreFPago.TabIndex = 4
		Me.TxtNombreFPago.TabStop = False
		'
		'TxtNombreFiscal
		'
		Me.TxtNombreFiscal.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreFiscal.DataBaseField = Nothing
		Me.TxtNombreFiscal.DataBaseValue = ""
		Me.TxtNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreFiscal.FillCharacter = "0"c
		Me.TxtNombreFiscal.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreFiscal.Location = New System.Drawing.Point(128, 23)
		Me.TxtNombreFiscal.Name = "TxtNombreFiscal"
		Me.TxtNombreFiscal.ReadOnly = True
		Me.TxtNombreFiscal.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreFiscal.RelatedForm = Nothing
		Me.TxtNombreFiscal.RelatedTable = Nothing
		Me.TxtNombreFiscal.Size = New System.Drawing.Size(322, 20)
		Me.TxtNombreFiscal.TabIndex = 4
		Me.TxtNombreFiscal.TabStop = False
		'
		'TxtNombreComercial
		'
		Me.TxtNombreComercial.BackColor = System.Drawing.SystemColors.Control
		Me.TxtNombreComercial.DataBaseField = Nothing
		Me.TxtNombreComercial.DataBaseValue = ""
		Me.TxtNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtNombreComercial.FillCharacter = "0"c
		Me.TxtNombreComercial.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtNombreComercial.Location = New System.Drawing.Point(456, 23)
		Me.TxtNombreComercial.Name = "TxtNombreComercial"
		Me.TxtNombreComercial.ReadOnly = True
		Me.TxtNombreComercial.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtNombreComercial.RelatedForm = Nothing
		Me.TxtNombreComercial.RelatedTable = Nothing
		Me.TxtNombreComercial.Size = New System.Drawing.Size(322, 20)
		Me.TxtNombreComercial.TabIndex = 6
		Me.TxtNombreComercial.TabStop = False
		'
		'TxtTelefono
		'
		Me.TxtTelefono.BackColor = System.Drawing.SystemColors.Control
		Me.TxtTelefono.DataBaseField = Nothing
		Me.TxtTelefono.DataBaseValue = ""
		Me.TxtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtTelefono.FillCharacter = "0"c
		Me.TxtTelefono.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtTelefono.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtTelefono.Location = New System.Drawing.Point(784, 23)
		Me.TxtTelefono.Name = "TxtTelefono"
		Me.TxtTelefono.ReadOnly = True
		Me.TxtTelefono.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtTelefono.RelatedForm = Nothing
		Me.TxtTelefono.RelatedTable = Nothing
		Me.TxtTelefono.Size = New System.Drawing.Size(195, 20)
		Me.TxtTelefono.TabIndex = 8
		Me.TxtTelefono.TabStop = False
		'
		'TxtFormaPago
		'
		Me.TxtFormaPago.AutoFill = True
		Me.TxtFormaPago.BackColor = System.Drawing.SystemColors.Control
		Me.TxtFormaPago.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtFormaPago.DataBaseField = Nothing
		Me.TxtFormaPago.DataBaseValue = ""
		Me.TxtFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtFormaPago.FillCharacter = "0"c
		Me.TxtFormaPago.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtFormaPago.IsRequired = True
		Me.TxtFormaPago.Location = New System.Drawing.Point(3, 23)
		Me.TxtFormaPago.MaxLength = 3
		Me.TxtFormaPago.Name = "TxtFormaPago"
		Me.TxtFormaPago.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation1.FieldName = "Nombre"
		FieldRelation1.RelatedControl = Me.TxtNombreFPago
		Me.TxtFormaPago.RelatedFields.Add(FieldRelation1)
		Me.TxtFormaPago.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmPagos)
		Me.TxtFormaPago.RelatedTable = Me.TFPagos
		Me.TxtFormaPago.Size = New System.Drawing.Size(94, 20)
		Me.TxtFormaPago.TabIndex = 1
		'
		'TFPagos
		'
		Me.TFPagos.MaxIdLenght = CType(3, Byte)
		Me.TFPagos.QuickMaxRegisters = CType(30, Short)
		Me.TFPagos.TableName = "FPagos"
		'
		'CmbRegimenIva
		'
		Me.CmbRegimenIva.BackColor = System.Drawing.Color.Empty
		Me.CmbRegimenIva.ContentType = Pribeza.WinForms.DbContentType.EnteroSimple
		Me.CmbRegimenIva.DataBaseField = "RegimenIVA"
		Me.CmbRegimenIva.DataBaseValue = -1
		Me.CmbRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmbRegimenIva.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.CmbRegimenIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbRegimenIva.Enabled = False
		Me.CmbRegimenIva.FocusedBackColor = System.Drawing.Color.Azure
		Me.CmbRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmbRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmbRegimenIva.Items.AddRange(New Object() {"Régimen General", "Recargo de Equivalencia", "Exento: Canarias", "Intracomunitario", "Extranjero, Importación", "Exento: Otros motivos"})
		Me.CmbRegimenIva.Location = New System.Drawing.Point(633, 23)
		Me.CmbRegimenIva.Name = "CmbRegimenIva"
		Me.CmbRegimenIva.RelatedForm = Nothing
		Me.CmbRegimenIva.Size = New System.Drawing.Size(134, 21)
		Me.CmbRegimenIva.TabIndex = 11
		Me.MainToolTip.SetToolTip(Me.CmbRegimenIva, "Régimen de IVA aplicado")
		'
		'ChkContabilizar
		'
		Me.ChkContabilizar.AutoSize = True
		Me.ChkContabilizar.Checked = True
		Me.ChkContabilizar.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChkContabilizar.DataBaseField = Nothing
		Me.ChkContabilizar.DataBaseValue = True
		Me.ChkContabilizar.Dock = System.Windows.Forms.DockStyle.Top
		Me.ChkContabilizar.Location = New System.Drawing.Point(918, 23)
		Me.ChkContabilizar.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
		Me.ChkContabilizar.Name = "ChkContabilizar"
		Me.ChkContabilizar.Size = New System.Drawing.Size(87, 17)
		Me.ChkContabilizar.TabIndex = 14
		Me.ChkContabilizar.TabStop = False
		Me.ChkContabilizar.Text = "&Contabilizar Factura"
		Me.ChkContabilizar.UseVisualStyleBackColor = True
		'
		'TAsientos
		'
		Me.TAsientos.MaxIdLenght = CType(6, Byte)
		Me.TAsientos.QuickMaxRegisters = CType(30, Short)
		Me.TAsientos.TableName = "Asientos"
		'
		'TFacturasRecibidas
		'
		Me.TFacturasRecibidas.MaxIdLenght = CType(6, Byte)
		Me.TFacturasRecibidas.PrTelefonos = ""
		Me.TFacturasRecibidas.QuickMaxRegisters = CType(30, Short)
		Me.TFacturasRecibidas.TableName = "FacturasRecibidas"
		'
		'CmdSearchProveedor
		'
		Me.CmdSearchProveedor.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchProveedor.Image = CType(resources.GetObject("CmdSearchProveedor.Image"), System.Drawing.Image)
		Me.CmdSearchProveedor.Location = New System.Drawing.Point(101, 23)
		Me.CmdSearchProveedor.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
		Me.CmdSearchProveedor.Name = "CmdSearchProveedor"
		Me.CmdSearchProveedor.Size = New System.Drawing.Size(22, 22)
		Me.CmdSearchProveedor.TabIndex = 2
		Me.CmdSearchProveedor.TextBox = Me.TxtProveedor
		Me.MainToolTip.SetToolTip(Me.CmdSearchProveedor, "Seleccione el código del almacén")
		'
		'TxtProveedor
		'
		Me.TxtProveedor.AutoFill = True
		Me.TxtProveedor.BackColor = System.Drawing.SystemColors.Control
		Me.TxtProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.TxtProveedor.DataBaseField = Nothing
		Me.TxtProveedor.DataBaseValue = ""
		Me.TxtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtProveedor.FillCharacter = "0"c
		Me.TxtProveedor.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtProveedor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtProveedor.IsRequired = True
		Me.TxtProveedor.Location = New System.Drawing.Point(3, 23)
		Me.TxtProveedor.MaxLength = 6
		Me.TxtProveedor.Name = "TxtProveedor"
		Me.TxtProveedor.ReadOnlyBackColor = System.Drawing.Color.Khaki
		FieldRelation2.FieldName = "NombreFiscal"
		FieldRelation2.RelatedControl = Me.TxtNombreFiscal
		FieldRelation3.FieldName = "NombreComercial"
		FieldRelation3.RelatedControl = Me.TxtNombreComercial
		FieldRelation4.FieldName = "Tlfs"
		FieldRelation4.RelatedControl = Me.TxtTelefono
		FieldRelation5.FieldName = "FPago"
		FieldRelation5.RelatedControl = Me.TxtFormaPago
		FieldRelation6.FieldName = "RegimenIVA"
		FieldRelation6.RelatedControl = Me.CmbRegimenIva
		Me.TxtProveedor.RelatedFields.Add(FieldRelation2)
		Me.TxtProveedor.RelatedFields.Add(FieldRelation3)
		Me.TxtProveedor.RelatedFields.Add(FieldRelation4)
		Me.TxtProveedor.RelatedFields.Add(FieldRelation5)
		Me.TxtProveedor.RelatedFields.Add(FieldRelation6)
		Me.TxtProveedor.RelatedForm = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
		Me.TxtProveedor.RelatedTable = Me.TProveedores
		Me.TxtProveedor.Size = New System.Drawing.Size(94, 20)
		Me.TxtProveedor.TabIndex = 1
		'
		'TProveedores
		'
		Me.TProveedores.MaxIdLenght = CType(6, Byte)
		Me.TProveedores.QuickMaxRegisters = CType(30, Short)
		Me.TProveedores.TableName = "Proveedores"
		'
		'CmdSearchFPago
		'
		Me.CmdSearchFPago.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmdSearchFPago.Image = CType(resources.GetObject("CmdSearchFPago.Image"), System.Drawing.Image)
		Me.CmdSearchFPago.Location = New System.Drawing.Point(101, 23)
		Me.CmdSearchFPago.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
		Me.CmdSearchFPago.Name = "CmdSearchFPago"
		Me.CmdSearchFPago.Size = New System.Drawing.Size(22, 22)
		Me.CmdSearchFPago.TabIndex = 2
		Me.CmdSearchFPago.TextBox = Me.TxtFormaPago
		Me.MainToolTip.SetToolTip(Me.CmdSearchFPago, "Seleccione el código del almacén")
		'
		'CmbTipoFactura
		'
		Me.CmbTipoFactura.BackColor = System.Drawing.Color.Empty
		Me.CmbTipoFactura.ContentType = Pribeza.WinForms.DbContentType.EnteroSimple
		Me.CmbTipoFactura.DataBaseField = "TipoFactura"
		Me.CmbTipoFactura.DataBaseValue = -1
		Me.CmbTipoFactura.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CmbTipoFactura.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.CmbTipoFactura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmbTipoFactura.FocusedBackColor = System.Drawing.Color.Azure
		Me.CmbTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmbTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmbTipoFactura.Items.AddRange(New Object() {"Factura Recibida", "Bienes de Inversión", "Factura de Alquileres", "Inversión del sujeto pasivo", "Factura Recitificativa"})
		Me.CmbTipoFactura.Location = New System.Drawing.Point(773, 23)
		Me.CmbTipoFactura.Name = "CmbTipoFactura"
		Me.CmbTipoFactura.RelatedForm = Nothing
		Me.CmbTipoFactura.Size = New System.Drawing.Size(132, 21)
		Me.CmbTipoFactura.TabIndex = 13
		Me.MainToolTip.SetToolTip(Me.CmbTipoFactura, "Indica el tipo de factura")
		'
		'ChkDatosProveedor
		'
		Me.ChkDatosProveedor.AutoSize = True
		Me.ChkDatosProveedor.DataBaseField = Nothing
		Me.ChkDatosProveedor.DataBaseValue = False
		Me.ChkDatosProveedor.Dock = System.Windows.Forms.DockStyle.Top
		Me.ChkDatosProveedor.Location = New System.Drawing.Point(992, 23)
		Me.ChkDatosProveedor.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
		Me.ChkDatosProveedor.Name = "ChkDatosProveedor"
		Me.ChkDatosProveedor.Size = New System.Drawing.Size(117, 17)
		Me.ChkDatosProveedor.TabIndex = 15
		Me.ChkDatosProveedor.TabStop = False
		Me.ChkDatosProveedor.Text = "Datos Proveedor"
		Me.MainToolTip.SetToolTip(Me.ChkDatosProveedor, "Marcar está opción hace que los datos de la factura se obtengan directamente de l" &
        "a ficha del proveedor.  (Si no está marcada, se obtienen de los albaranes)")
		Me.ChkDatosProveedor.UseVisualStyleBackColor = True
		'
		'GbDatosFacturacion
		'
		Me.MainLayout.SetColumnSpan(Me.GbDatosFacturacion, 2)
		Me.GbDatosFacturacion.Controls.Add(Me.TlpDatosFacturacion)
		Me.GbDatosFacturacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GbDatosFacturacion.Location = New System.Drawing.Point(3, 3)
		Me.GbDatosFacturacion.Name = "GbDatosFacturacion"
		Me.GbDatosFacturacion.Size = New System.Drawing.Size(1124, 174)
		Me.GbDatosFacturacion.TabIndex = 0
		Me.GbDatosFacturacion.TabStop = False
		Me.GbDatosFacturacion.Text = "Datos de Facturación"
		'
		'TlpDatosFacturacion
		'
		Me.TlpDatosFacturacion.ColumnCount = 1
		Me.TlpDatosFacturacion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TlpDatosFacturacion.Controls.Add(Me.Row01, 0, 0)
		Me.TlpDatosFacturacion.Controls.Add(Me.Row02, 0, 1)
		Me.TlpDatosFacturacion.Controls.Add(Me.Row03, 0, 2)
		Me.TlpDatosFacturacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TlpDatosFacturacion.Location = New System.Drawing.Point(3, 16)
		Me.TlpDatosFacturacion.Name = "TlpDatosFacturacion"
		Me.TlpDatosFacturacion.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
		Me.TlpDatosFacturacion.RowCount = 3
		Me.TlpDatosFacturacion.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.TlpDatosFacturacion.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.TlpDatosFacturacion.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TlpDatosFacturacion.Size = New System.Drawing.Size(1118, 155)
		Me.TlpDatosFacturacion.TabIndex = 0
		'
		'Row01
		'
		Me.Row01.ColumnCount = 6
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 201.0!))
		Me.Row01.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
		Me.Row01.Controls.Add(Me.ChkDatosProveedor, 5, 1)
		Me.Row01.Controls.Add(Me.LblProveedor, 0, 0)
		Me.Row01.Controls.Add(Me.LblNombreComercial, 3, 0)
		Me.Row01.Controls.Add(Me.CmdSearchProveedor, 1, 1)
		Me.Row01.Controls.Add(Me.TxtNombreComercial, 3, 1)
		Me.Row01.Controls.Add(Me.LblNombreFiscal, 2, 0)
		Me.Row01.Controls.Add(Me.TxtProveedor, 0, 1)
		Me.Row01.Controls.Add(Me.TxtNombreFiscal, 2, 1)
		Me.Row01.Controls.Add(Me.LblTelefono, 4, 0)
		Me.Row01.Controls.Add(Me.TxtTelefono, 4, 1)
		Me.Row01.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row01.Location = New System.Drawing.Point(3, 3)
		Me.Row01.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
		Me.Row01.Name = "Row01"
		Me.Row01.RowCount = 2
		Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row01.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row01.Size = New System.Drawing.Size(1112, 48)
		Me.Row01.TabIndex = 0
		'
		'LblProveedor
		'
		Me.LblProveedor.AutoSize = True
		Me.LblProveedor.BackColor = System.Drawing.SystemColors.Control
		Me.LblProveedor.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblProveedor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblProveedor.Location = New System.Drawing.Point(3, 0)
		Me.LblProveedor.Name = "LblProveedor"
		Me.LblProveedor.Size = New System.Drawing.Size(94, 20)
		Me.LblProveedor.TabIndex = 0
		Me.LblProveedor.Text = "Código Proveedor"
		Me.LblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblNombreComercial
		'
		Me.LblNombreComercial.AutoSize = True
		Me.LblNombreComercial.BackColor = System.Drawing.SystemColors.Control
		Me.LblNombreComercial.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombreComercial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNombreComercial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNombreComercial.Location = New System.Drawing.Point(456, 0)
		Me.LblNombreComercial.Name = "LblNombreComercial"
		Me.LblNombreComercial.Size = New System.Drawing.Size(322, 20)
		Me.LblNombreComercial.TabIndex = 5
		Me.LblNombreComercial.Text = "Nombre Comercial"
		Me.LblNombreComercial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblNombreFiscal
		'
		Me.LblNombreFiscal.AutoSize = True
		Me.LblNombreFiscal.BackColor = System.Drawing.SystemColors.Control
		Me.LblNombreFiscal.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombreFiscal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNombreFiscal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNombreFiscal.Location = New System.Drawing.Point(128, 0)
		Me.LblNombreFiscal.Name = "LblNombreFiscal"
		Me.LblNombreFiscal.Size = New System.Drawing.Size(322, 20)
		Me.LblNombreFiscal.TabIndex = 3
		Me.LblNombreFiscal.Text = "Nombre Fiscal"
		Me.LblNombreFiscal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblTelefono
		'
		Me.LblTelefono.AutoSize = True
		Me.LblTelefono.BackColor = System.Drawing.SystemColors.Control
		Me.LblTelefono.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblTelefono.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTelefono.Location = New System.Drawing.Point(784, 0)
		Me.LblTelefono.Name = "LblTelefono"
		Me.LblTelefono.Size = New System.Drawing.Size(195, 20)
		Me.LblTelefono.TabIndex = 7
		Me.LblTelefono.Text = "Teléfonos"
		Me.LblTelefono.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Row02
		'
		Me.Row02.ColumnCount = 5
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.Row02.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
		Me.Row02.Controls.Add(Me.CmdSearchFPago, 1, 1)
		Me.Row02.Controls.Add(Me.LblFormaPago, 0, 0)
		Me.Row02.Controls.Add(Me.TxtFormaPago, 0, 1)
		Me.Row02.Controls.Add(Me.TxtNombreFPago, 2, 1)
		Me.Row02.Controls.Add(Me.LblNombreFPago, 2, 0)
		Me.Row02.Controls.Add(Me.LblComentario, 3, 0)
		Me.Row02.Controls.Add(Me.TxtComentario, 3, 1)
		Me.Row02.Controls.Add(Me.TxtDocumento, 4, 1)
		Me.Row02.Controls.Add(Me.LblDocumento, 4, 0)
		Me.Row02.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row02.Location = New System.Drawing.Point(3, 53)
		Me.Row02.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
		Me.Row02.Name = "Row02"
		Me.Row02.RowCount = 2
		Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row02.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row02.Size = New System.Drawing.Size(1112, 48)
		Me.Row02.TabIndex = 1
		'
		'LblFormaPago
		'
		Me.LblFormaPago.AutoSize = True
		Me.LblFormaPago.BackColor = System.Drawing.SystemColors.Control
		Me.LblFormaPago.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblFormaPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblFormaPago.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFormaPago.Location = New System.Drawing.Point(3, 0)
		Me.LblFormaPago.Name = "LblFormaPago"
		Me.LblFormaPago.Size = New System.Drawing.Size(94, 20)
		Me.LblFormaPago.TabIndex = 0
		Me.LblFormaPago.Text = "Forma de Pago"
		Me.LblFormaPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblNombreFPago
		'
		Me.LblNombreFPago.AutoSize = True
		Me.LblNombreFPago.BackColor = System.Drawing.SystemColors.Control
		Me.LblNombreFPago.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblNombreFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblNombreFPago.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblNombreFPago.Location = New System.Drawing.Point(128, 0)
		Me.LblNombreFPago.Name = "LblNombreFPago"
		Me.LblNombreFPago.Size = New System.Drawing.Size(422, 20)
		Me.LblNombreFPago.TabIndex = 3
		Me.LblNombreFPago.Text = "Descripción"
		Me.LblNombreFPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblComentario
		'
		Me.LblComentario.AutoSize = True
		Me.LblComentario.BackColor = System.Drawing.SystemColors.Control
		Me.LblComentario.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblComentario.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblComentario.Location = New System.Drawing.Point(556, 0)
		Me.LblComentario.Name = "LblComentario"
		Me.LblComentario.Size = New System.Drawing.Size(422, 20)
		Me.LblComentario.TabIndex = 5
		Me.LblComentario.Text = "Comentario"
		Me.LblComentario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtComentario
		'
		Me.TxtComentario.BackColor = System.Drawing.SystemColors.Control
		Me.TxtComentario.DataBaseField = Nothing
		Me.TxtComentario.DataBaseValue = ""
		Me.TxtComentario.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtComentario.FillCharacter = "0"c
		Me.TxtComentario.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtComentario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtComentario.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtComentario.Location = New System.Drawing.Point(556, 23)
		Me.TxtComentario.MaxLength = 200
		Me.TxtComentario.Name = "TxtComentario"
		Me.TxtComentario.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtComentario.RelatedForm = Nothing
		Me.TxtComentario.RelatedTable = Nothing
		Me.TxtComentario.Size = New System.Drawing.Size(422, 20)
		Me.TxtComentario.TabIndex = 6
		'
		'TxtDocumento
		'
		Me.TxtDocumento.BackColor = System.Drawing.SystemColors.Control
		Me.TxtDocumento.DataBaseField = Nothing
		Me.TxtDocumento.DataBaseValue = ""
		Me.TxtDocumento.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtDocumento.FillCharacter = "0"c
		Me.TxtDocumento.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtDocumento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtDocumento.Location = New System.Drawing.Point(984, 23)
		Me.TxtDocumento.MaxLength = 10
		Me.TxtDocumento.Name = "TxtDocumento"
		Me.TxtDocumento.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtDocumento.RelatedForm = Nothing
		Me.TxtDocumento.RelatedTable = Nothing
		Me.TxtDocumento.Size = New System.Drawing.Size(125, 20)
		Me.TxtDocumento.TabIndex = 8
		'
		'LblDocumento
		'
		Me.LblDocumento.AutoSize = True
		Me.LblDocumento.BackColor = System.Drawing.SystemColors.Control
		Me.LblDocumento.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblDocumento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblDocumento.Location = New System.Drawing.Point(984, 0)
		Me.LblDocumento.Name = "LblDocumento"
		Me.LblDocumento.Size = New System.Drawing.Size(125, 20)
		Me.LblDocumento.TabIndex = 7
		Me.LblDocumento.Text = "Número de Documento"
		Me.LblDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Row03
		'
		Me.Row03.ColumnCount = 9
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
		Me.Row03.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row03.Controls.Add(Me.LblTipoFactura, 6, 0)
		Me.Row03.Controls.Add(Me.CmbTipoFactura, 6, 1)
		Me.Row03.Controls.Add(Me.LblRegimenIva, 5, 0)
		Me.Row03.Controls.Add(Me.CmbRegimenIva, 5, 1)
		Me.Row03.Controls.Add(Me.TxtFactura, 0, 1)
		Me.Row03.Controls.Add(Me.LblFactura, 0, 0)
		Me.Row03.Controls.Add(Me.TxtFechaFra, 1, 1)
		Me.Row03.Controls.Add(Me.LblFechaFra, 1, 0)
		Me.Row03.Controls.Add(Me.ChkContabilizar, 7, 1)
		Me.Row03.Controls.Add(Me.LblFechaOperacion, 2, 0)
		Me.Row03.Controls.Add(Me.TxtFechaOperacion, 2, 1)
		Me.Row03.Controls.Add(Me.TxtFechaContable, 3, 1)
		Me.Row03.Controls.Add(Me.LblFechaContable, 3, 0)
		Me.Row03.Controls.Add(Me.TxtImporte, 4, 1)
		Me.Row03.Controls.Add(Me.LblImporte, 4, 0)
		Me.Row03.Controls.Add(Me.ChkDeducible, 8, 1)
		Me.Row03.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Row03.Location = New System.Drawing.Point(3, 102)
		Me.Row03.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Row03.Name = "Row03"
		Me.Row03.RowCount = 2
		Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.Row03.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.Row03.Size = New System.Drawing.Size(1112, 53)
		Me.Row03.TabIndex = 2
		'
		'LblTipoFactura
		'
		Me.LblTipoFactura.AutoSize = True
		Me.LblTipoFactura.BackColor = System.Drawing.SystemColors.Control
		Me.LblTipoFactura.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblTipoFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblTipoFactura.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblTipoFactura.Location = New System.Drawing.Point(773, 0)
		Me.LblTipoFactura.Name = "LblTipoFactura"
		Me.LblTipoFactura.Size = New System.Drawing.Size(132, 20)
		Me.LblTipoFactura.TabIndex = 12
		Me.LblTipoFactura.Text = "Tipo de Factura"
		Me.LblTipoFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblRegimenIva
		'
		Me.LblRegimenIva.AutoSize = True
		Me.LblRegimenIva.BackColor = System.Drawing.SystemColors.Control
		Me.LblRegimenIva.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblRegimenIva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblRegimenIva.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblRegimenIva.Location = New System.Drawing.Point(633, 0)
		Me.LblRegimenIva.Name = "LblRegimenIva"
		Me.LblRegimenIva.Size = New System.Drawing.Size(134, 20)
		Me.LblRegimenIva.TabIndex = 10
		Me.LblRegimenIva.Text = "Regimen IVA"
		Me.LblRegimenIva.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtFactura
		'
		Me.TxtFactura.BackColor = System.Drawing.SystemColors.Control
		Me.TxtFactura.DataBaseField = Nothing
		Me.TxtFactura.DataBaseValue = ""
		Me.TxtFactura.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtFactura.FillCharacter = "0"c
		Me.TxtFactura.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtFactura.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtFactura.IsRequired = True
		Me.TxtFactura.Location = New System.Drawing.Point(3, 23)
		Me.TxtFactura.MaxLength = 32
		Me.TxtFactura.Name = "TxtFactura"
		Me.TxtFactura.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtFactura.RelatedForm = Nothing
		Me.TxtFactura.RelatedTable = Nothing
		Me.TxtFactura.Size = New System.Drawing.Size(144, 20)
		Me.TxtFactura.TabIndex = 1
		'
		'LblFactura
		'
		Me.LblFactura.AutoSize = True
		Me.LblFactura.BackColor = System.Drawing.SystemColors.Control
		Me.LblFactura.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblFactura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblFactura.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFactura.Location = New System.Drawing.Point(3, 0)
		Me.LblFactura.Name = "LblFactura"
		Me.LblFactura.Size = New System.Drawing.Size(144, 20)
		Me.LblFactura.TabIndex = 0
		Me.LblFactura.Text = "Número de Factura"
		Me.LblFactura.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtFechaFra
		'
		Me.TxtFechaFra.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFechaFra.DataBaseField = Nothing
		Me.TxtFechaFra.DateValue = Nothing
		Me.TxtFechaFra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtFechaFra.DropDownHeight = 1
		Me.TxtFechaFra.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtFechaFra.IntegralHeight = False
		Me.TxtFechaFra.IsRequired = True
		Me.TxtFechaFra.Location = New System.Drawing.Point(153, 23)
		Me.TxtFechaFra.Name = "TxtFechaFra"
		Me.TxtFechaFra.Size = New System.Drawing.Size(114, 21)
		Me.TxtFechaFra.TabIndex = 3
		'
		'LblFechaFra
		'
		Me.LblFechaFra.AutoSize = True
		Me.LblFechaFra.BackColor = System.Drawing.SystemColors.Control
		Me.LblFechaFra.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblFechaFra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblFechaFra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFechaFra.Location = New System.Drawing.Point(153, 0)
		Me.LblFechaFra.Name = "LblFechaFra"
		Me.LblFechaFra.Size = New System.Drawing.Size(114, 20)
		Me.LblFechaFra.TabIndex = 2
		Me.LblFechaFra.Text = "Fecha de Factura"
		Me.LblFechaFra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LblFechaOperacion
		'
		Me.LblFechaOperacion.AutoSize = True
		Me.LblFechaOperacion.BackColor = System.Drawing.SystemColors.Control
		Me.LblFechaOperacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblFechaOperacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblFechaOperacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFechaOperacion.Location = New System.Drawing.Point(273, 0)
		Me.LblFechaOperacion.Name = "LblFechaOperacion"
		Me.LblFechaOperacion.Size = New System.Drawing.Size(114, 20)
		Me.LblFechaOperacion.TabIndex = 4
		Me.LblFechaOperacion.Text = "Fecha Operación"
		Me.LblFechaOperacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtFechaOperacion
		'
		Me.TxtFechaOperacion.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFechaOperacion.DataBaseField = Nothing
		Me.TxtFechaOperacion.DateValue = Nothing
		Me.TxtFechaOperacion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtFechaOperacion.DropDownHeight = 1
		Me.TxtFechaOperacion.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtFechaOperacion.IntegralHeight = False
		Me.TxtFechaOperacion.IsRequired = True
		Me.TxtFechaOperacion.Location = New System.Drawing.Point(273, 23)
		Me.TxtFechaOperacion.Name = "TxtFechaOperacion"
		Me.TxtFechaOperacion.Size = New System.Drawing.Size(114, 21)
		Me.TxtFechaOperacion.TabIndex = 5
		'
		'TxtFechaContable
		'
		Me.TxtFechaContable.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFechaContable.DataBaseField = Nothing
		Me.TxtFechaContable.DateValue = Nothing
		Me.TxtFechaContable.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtFechaContable.DropDownHeight = 1
		Me.TxtFechaContable.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtFechaContable.IntegralHeight = False
		Me.TxtFechaContable.IsRequired = True
		Me.TxtFechaContable.Location = New System.Drawing.Point(393, 23)
		Me.TxtFechaContable.Name = "TxtFechaContable"
		Me.TxtFechaContable.Size = New System.Drawing.Size(114, 21)
		Me.TxtFechaContable.TabIndex = 7
		'
		'LblFechaContable
		'
		Me.LblFechaContable.AutoSize = True
		Me.LblFechaContable.BackColor = System.Drawing.SystemColors.Control
		Me.LblFechaContable.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblFechaContable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblFechaContable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFechaContable.Location = New System.Drawing.Point(393, 0)
		Me.LblFechaContable.Name = "LblFechaContable"
		Me.LblFechaContable.Size = New System.Drawing.Size(114, 20)
		Me.LblFechaContable.TabIndex = 6
		Me.LblFechaContable.Text = "Fecha Contable"
		Me.LblFechaContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtImporte
		'
		Me.TxtImporte.BackColor = System.Drawing.SystemColors.Control
		Me.TxtImporte.DataBaseField = ""
		Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
		Me.TxtImporte.Decimals = CType(2, Byte)
		Me.TxtImporte.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Azure
		Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
		Me.TxtImporte.Location = New System.Drawing.Point(513, 23)
		Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.TxtImporte.Maxvalue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.TxtImporte.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.TxtImporte.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.TxtImporte.Name = "TxtImporte"
		Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
		Me.TxtImporte.Size = New System.Drawing.Size(114, 20)
		Me.TxtImporte.TabIndex = 9
		Me.TxtImporte.Text = "0,00"
		Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
		'
		'LblImporte
		'
		Me.LblImporte.AutoSize = True
		Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
		Me.LblImporte.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblImporte.Location = New System.Drawing.Point(513, 0)
		Me.LblImporte.Name = "LblImporte"
		Me.LblImporte.Size = New System.Drawing.Size(114, 20)
		Me.LblImporte.TabIndex = 8
		Me.LblImporte.Text = "Importe Factura"
		Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ChkDeducible
		'
		Me.ChkDeducible.AutoSize = True
		Me.ChkDeducible.Checked = True
		Me.ChkDeducible.CheckState = System.Windows.Forms.CheckState.Checked
		Me.ChkDeducible.DataBaseField = Nothing
		Me.ChkDeducible.DataBaseValue = True
		Me.ChkDeducible.Dock = System.Windows.Forms.DockStyle.Top
		Me.ChkDeducible.Location = New System.Drawing.Point(1011, 23)
		Me.ChkDeducible.Name = "ChkDeducible"
		Me.ChkDeducible.Size = New System.Drawing.Size(98, 17)
		Me.ChkDeducible.TabIndex = 15
		Me.ChkDeducible.TabStop = False
		Me.ChkDeducible.Text = "IVA &Deducible"
		Me.ChkDeducible.UseVisualStyleBackColor = True
		'
		'MainLayout
		'
		Me.MainLayout.ColumnCount = 2
		Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 360.0!))
		Me.MainLayout.Controls.Add(Me.GbDatosFacturacion, 0, 0)
		Me.MainLayout.Controls.Add(Me.DgvDetalle, 0, 4)
		Me.MainLayout.Controls.Add(Me.LblAlbaranes, 0, 1)
		Me.MainLayout.Controls.Add(Me.DgvVencimientos, 1, 4)
		Me.MainLayout.Controls.Add(Me.LblVencimientos, 1, 3)
		Me.MainLayout.Controls.Add(Me.LblDetalle, 0, 3)
		Me.MainLayout.Controls.Add(Me.LstAlbaranes, 0, 2)
		Me.MainLayout.Controls.Add(Me.DgvParciales, 1, 2)
		Me.MainLayout.Controls.Add(Me.LblParciales, 1, 1)
		Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
		Me.MainLayout.Location = New System.Drawing.Point(0, 31)
		Me.MainLayout.Name = "MainLayout"
		Me.MainLayout.RowCount = 5
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.MainLayout.Size = New System.Drawing.Size(1130, 589)
		Me.MainLayout.TabIndex = 1
		'
		'DgvDetalle
		'
		Me.DgvDetalle.AllowUserToAddRows = False
		Me.DgvDetalle.AllowUserToDeleteRows = False
		Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvDetalle.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
		Me.DgvDetalle.AlternatingRowsDefaultCellStyle.Font = Nothing
		Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvDetalle.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvDetalle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.DgvDetalle.Columns.Add(Me.ClIDIVA)
		Me.DgvDetalle.Columns.Add(Me.ClPrcIVA)
		Me.DgvDetalle.Columns.Add(Me.ClPrcReq)
		Me.DgvDetalle.Columns.Add(Me.ClPrcIRPF)
		Me.DgvDetalle.Columns.Add(Me.ClBase)
		Me.DgvDetalle.Columns.Add(Me.ClImpIVA)
		Me.DgvDetalle.Columns.Add(Me.ClImpReq)
		Me.DgvDetalle.Columns.Add(Me.ClRetencion)
		Me.DgvDetalle.Columns.Add(Me.ClImpIRPF)
		Me.DgvDetalle.Columns.Add(Me.ClImpTotal)
		Me.DgvDetalle.Columns.Add(Me.ClNoDeducible)
		Me.DgvDetalle.Columns.Add(Me.ClPortes)
		Me.DgvDetalle.Columns.Add(Me.ClDtoPp)
		Me.DgvDetalle.Columns.Add(Me.ClCCoste)
		Me.DgvDetalle.DataTable = Nothing
		Me.DgvDetalle.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvDetalle.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
		Me.DgvDetalle.DefaultCellStyle.Font = Nothing
		Me.DgvDetalle.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvDetalle.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvDetalle.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DgvDetalle.EditorValue = Nothing
		Me.DgvDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvDetalle.Location = New System.Drawing.Point(3, 442)
		Me.DgvDetalle.MarkFormAsModified = True
		Me.DgvDetalle.Name = "DgvDetalle"
		Me.DgvDetalle.ReadOnly = False
		Me.DgvDetalle.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.DgvDetalle.RowsDefaultCellStyle.Font = Nothing
		Me.DgvDetalle.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.DgvDetalle.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvDetalle.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvDetalle.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
		Me.DgvDetalle.RowsEditingCellStyle.Font = Nothing
		Me.DgvDetalle.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvDetalle.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvDetalle.Size = New System.Drawing.Size(764, 144)
		Me.DgvDetalle.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
		Me.DgvDetalle.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvDetalle.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
		Me.DgvDetalle.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvDetalle.TabIndex = 6
		'
		'ClIDIVA
		'
		Me.ClIDIVA.AutoFill = True
		Me.ClIDIVA.ButtonImage = My.Resources.Resources.Magnify
		Me.ClIDIVA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.ClIDIVA.ColumnTitle = "ID IVA"
		Me.ClIDIVA.DataBaseField = "IDIva"
		Me.ClIDIVA.DataTable = Nothing
		Me.ClIDIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClIDIVA.DefaultCellStyle.Font = Nothing
		Me.ClIDIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClIDIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClIDIVA.FillWeight = CType(100, Byte)
		Me.ClIDIVA.IsRequired = True
		Me.ClIDIVA.MaxLenght = 2
		Me.ClIDIVA.Name = "ClIDIVA"
		Me.ClIDIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.ClIDIVA.ReadOnly = True
		DGVColumnFieldRelation1.FieldName = "Nombre"
		DGVColumnFieldRelation1.RelatedColumn = Nothing
		Me.ClIDIVA.RelatedFields.Add(DGVColumnFieldRelation1)
		Me.ClIDIVA.RelatedForm = GetType(FENLEREN.Windows.Maestros.Tesoreria.FrmImpuestos)
		Me.ClIDIVA.ShowButton = True
		DGVTextBoxCell1.DataTable = Nothing
		DGVTextBoxCell1.DataValue = ""
		DGVTextBoxCell1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVTextBoxCell1.ShowButton = False
		Me.ClIDIVA.SummaryCell = DGVTextBoxCell1
		Me.ClIDIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClIDIVA.SummaryCellStyle.Font = Nothing
		Me.ClIDIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClIDIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClIDIVA.ToolTipText = "Código de IVA"
		Me.ClIDIVA.Visible = False
		Me.ClIDIVA.Width = 45
		'
		'ClPrcIVA
		'
		Me.ClPrcIVA.ButtonImage = Nothing
		Me.ClPrcIVA.ColumnTitle = "%IVA"
		Me.ClPrcIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClPrcIVA.DataBaseField = Nothing
		Me.ClPrcIVA.Decimals = CType(2, Byte)
		Me.ClPrcIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPrcIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPrcIVA.DefaultCellStyle.Font = Nothing
		Me.ClPrcIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPrcIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPrcIVA.FillWeight = CType(100, Byte)
		Me.ClPrcIVA.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClPrcIVA.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClPrcIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPrcIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPrcIVA.Name = "ClPrcIVA"
		Me.ClPrcIVA.OutOfRangeCOlor = System.Drawing.Color.SaddleBrown
		Me.ClPrcIVA.ReadOnly = True
		DgvNumericCell1.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell1.Decimals = CType(0, Byte)
		DgvNumericCell1.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell1.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell1.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell1.ShowButton = False
		Me.ClPrcIVA.SummaryCell = DgvNumericCell1
		Me.ClPrcIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPrcIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPrcIVA.SummaryCellStyle.Font = Nothing
		Me.ClPrcIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPrcIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPrcIVA.ToolTipText = "Porcentaje de IVA"
		Me.ClPrcIVA.Width = 45
		'
		'ClPrcReq
		'
		Me.ClPrcReq.ButtonImage = Nothing
		Me.ClPrcReq.ColumnTitle = "DgvNumericColumn1"
		Me.ClPrcReq.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClPrcReq.DataBaseField = Nothing
		Me.ClPrcReq.Decimals = CType(0, Byte)
		Me.ClPrcReq.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPrcReq.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPrcReq.DefaultCellStyle.Font = Nothing
		Me.ClPrcReq.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPrcReq.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPrcReq.FillWeight = CType(100, Byte)
		Me.ClPrcReq.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClPrcReq.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClPrcReq.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPrcReq.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPrcReq.Name = "ClPrcReq"
		DgvNumericCell2.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell2.Decimals = CType(0, Byte)
		DgvNumericCell2.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell2.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell2.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell2.ShowButton = False
		Me.ClPrcReq.SummaryCell = DgvNumericCell2
		Me.ClPrcReq.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPrcReq.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPrcReq.SummaryCellStyle.Font = Nothing
		Me.ClPrcReq.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPrcReq.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPrcReq.ToolTipText = Nothing
		Me.ClPrcReq.Visible = False
		'
		'ClPrcIRPF
		'
		Me.ClPrcIRPF.ButtonImage = Nothing
		Me.ClPrcIRPF.ColumnTitle = "DgvNumericColumn1"
		Me.ClPrcIRPF.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClPrcIRPF.DataBaseField = Nothing
		Me.ClPrcIRPF.Decimals = CType(2, Byte)
		Me.ClPrcIRPF.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPrcIRPF.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPrcIRPF.DefaultCellStyle.Font = Nothing
		Me.ClPrcIRPF.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPrcIRPF.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPrcIRPF.FillWeight = CType(100, Byte)
		Me.ClPrcIRPF.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClPrcIRPF.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClPrcIRPF.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPrcIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPrcIRPF.Name = "ClPrcIRPF"
		DgvNumericCell3.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell3.Decimals = CType(0, Byte)
		DgvNumericCell3.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell3.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell3.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell3.ShowButton = False
		Me.ClPrcIRPF.SummaryCell = DgvNumericCell3
		Me.ClPrcIRPF.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPrcIRPF.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPrcIRPF.SummaryCellStyle.Font = Nothing
		Me.ClPrcIRPF.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPrcIRPF.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPrcIRPF.ToolTipText = Nothing
		Me.ClPrcIRPF.Visible = False
		'
		'ClBase
		'
		Me.ClBase.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClBase.ButtonImage = Nothing
		Me.ClBase.ColumnTitle = "Base Imponible"
		Me.ClBase.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClBase.DataBaseField = "BaseImponible"
		Me.ClBase.Decimals = CType(2, Byte)
		Me.ClBase.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClBase.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClBase.DefaultCellStyle.Font = Nothing
		Me.ClBase.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClBase.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClBase.FillWeight = CType(160, Byte)
		Me.ClBase.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClBase.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClBase.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClBase.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClBase.Name = "ClBase"
		Me.ClBase.ShowSummaryCell = True
		DgvNumericCell4.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell4.Decimals = CType(2, Byte)
		DgvNumericCell4.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell4.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell4.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell4.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell4.ShowButton = False
		Me.ClBase.SummaryCell = DgvNumericCell4
		Me.ClBase.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClBase.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClBase.SummaryCellStyle.Font = Nothing
		Me.ClBase.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClBase.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClBase.ToolTipText = "Importe de la base imponible"
		Me.ClBase.Width = 103
		'
		'ClImpIVA
		'
		Me.ClImpIVA.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClImpIVA.ButtonImage = Nothing
		Me.ClImpIVA.ColumnTitle = "Importe IVA"
		Me.ClImpIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClImpIVA.DataBaseField = "ImpIVA"
		Me.ClImpIVA.Decimals = CType(2, Byte)
		Me.ClImpIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpIVA.DefaultCellStyle.Font = Nothing
		Me.ClImpIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpIVA.FillWeight = CType(100, Byte)
		Me.ClImpIVA.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpIVA.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClImpIVA.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClImpIVA.Name = "ClImpIVA"
		Me.ClImpIVA.ShowSummaryCell = True
		DgvNumericCell5.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell5.Decimals = CType(2, Byte)
		DgvNumericCell5.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell5.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell5.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell5.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell5.ShowButton = False
		Me.ClImpIVA.SummaryCell = DgvNumericCell5
		Me.ClImpIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpIVA.SummaryCellStyle.Font = Nothing
		Me.ClImpIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpIVA.ToolTipText = "Importe del IVA"
		Me.ClImpIVA.Width = 64
		'
		'ClImpReq
		'
		Me.ClImpReq.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClImpReq.ButtonImage = Nothing
		Me.ClImpReq.ColumnTitle = "Importe Req."
		Me.ClImpReq.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClImpReq.DataBaseField = "ImpReq"
		Me.ClImpReq.Decimals = CType(2, Byte)
		Me.ClImpReq.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpReq.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpReq.DefaultCellStyle.Font = Nothing
		Me.ClImpReq.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpReq.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpReq.FillWeight = CType(100, Byte)
		Me.ClImpReq.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpReq.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpReq.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClImpReq.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClImpReq.Name = "ClImpReq"
		Me.ClImpReq.ShowSummaryCell = True
		DgvNumericCell6.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell6.Decimals = CType(2, Byte)
		DgvNumericCell6.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell6.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell6.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell6.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell6.ShowButton = False
		Me.ClImpReq.SummaryCell = DgvNumericCell6
		Me.ClImpReq.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpReq.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpReq.SummaryCellStyle.Font = Nothing
		Me.ClImpReq.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpReq.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpReq.ToolTipText = "Importe del Recalgo de Equivalencia"
		Me.ClImpReq.Width = 64
		'
		'ClRetencion
		'
		Me.ClRetencion.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClRetencion.ButtonImage = Nothing
		Me.ClRetencion.ColumnTitle = "Retención"
		Me.ClRetencion.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClRetencion.DataBaseField = "Retencion"
		Me.ClRetencion.Decimals = CType(2, Byte)
		Me.ClRetencion.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClRetencion.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClRetencion.DefaultCellStyle.Font = Nothing
		Me.ClRetencion.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClRetencion.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClRetencion.FillWeight = CType(100, Byte)
		Me.ClRetencion.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClRetencion.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClRetencion.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClRetencion.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClRetencion.Name = "ClRetencion"
		Me.ClRetencion.ShowSummaryCell = True
		DgvNumericCell7.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell7.Decimals = CType(2, Byte)
		DgvNumericCell7.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell7.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell7.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell7.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell7.ShowButton = False
		Me.ClRetencion.SummaryCell = DgvNumericCell7
		Me.ClRetencion.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClRetencion.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClRetencion.SummaryCellStyle.Font = Nothing
		Me.ClRetencion.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClRetencion.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClRetencion.ToolTipText = "Importe de la Retención en factura," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "según Ley de Ordenación de la Edificació" &
    "n, artículo 17 1. b"
		Me.ClRetencion.Width = 65
		'
		'ClImpIRPF
		'
		Me.ClImpIRPF.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClImpIRPF.ButtonImage = Nothing
		Me.ClImpIRPF.ColumnTitle = "IRPF"
		Me.ClImpIRPF.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClImpIRPF.DataBaseField = "IRPF"
		Me.ClImpIRPF.Decimals = CType(2, Byte)
		Me.ClImpIRPF.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpIRPF.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpIRPF.DefaultCellStyle.Font = Nothing
		Me.ClImpIRPF.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpIRPF.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpIRPF.FillWeight = CType(100, Byte)
		Me.ClImpIRPF.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpIRPF.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpIRPF.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClImpIRPF.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClImpIRPF.Name = "ClImpIRPF"
		Me.ClImpIRPF.ShowSummaryCell = True
		DgvNumericCell8.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell8.Decimals = CType(2, Byte)
		DgvNumericCell8.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell8.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell8.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell8.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell8.ShowButton = False
		Me.ClImpIRPF.SummaryCell = DgvNumericCell8
		Me.ClImpIRPF.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpIRPF.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpIRPF.SummaryCellStyle.Font = Nothing
		Me.ClImpIRPF.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpIRPF.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpIRPF.ToolTipText = "Importe del IRPF (Impuesto de Retención sobre las Personas Físicas)"
		Me.ClImpIRPF.Width = 64
		'
		'ClImpTotal
		'
		Me.ClImpTotal.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClImpTotal.ButtonImage = Nothing
		Me.ClImpTotal.ColumnTitle = "Total Linea"
		Me.ClImpTotal.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClImpTotal.DataBaseField = "Total"
		Me.ClImpTotal.Decimals = CType(2, Byte)
		Me.ClImpTotal.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpTotal.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpTotal.DefaultCellStyle.Font = Nothing
		Me.ClImpTotal.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpTotal.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpTotal.FillWeight = CType(160, Byte)
		Me.ClImpTotal.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpTotal.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImpTotal.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClImpTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClImpTotal.Name = "ClImpTotal"
		Me.ClImpTotal.ReadOnly = True
		Me.ClImpTotal.ShowSummaryCell = True
		DgvNumericCell9.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell9.Decimals = CType(2, Byte)
		DgvNumericCell9.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell9.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell9.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell9.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell9.ShowButton = False
		Me.ClImpTotal.SummaryCell = DgvNumericCell9
		Me.ClImpTotal.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImpTotal.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImpTotal.SummaryCellStyle.Font = Nothing
		Me.ClImpTotal.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImpTotal.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImpTotal.ToolTipText = "Importe total de la linea:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Base + IVA + Recargo - Retenció" &
    "n - IRPF"
		Me.ClImpTotal.Width = 103
		'
		'ClNoDeducible
		'
		Me.ClNoDeducible.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClNoDeducible.ButtonImage = Nothing
		Me.ClNoDeducible.ColumnTitle = "No deducible"
		Me.ClNoDeducible.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClNoDeducible.DataBaseField = "NoDeducible"
		Me.ClNoDeducible.Decimals = CType(2, Byte)
		Me.ClNoDeducible.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClNoDeducible.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClNoDeducible.DefaultCellStyle.Font = Nothing
		Me.ClNoDeducible.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClNoDeducible.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClNoDeducible.FillWeight = CType(100, Byte)
		Me.ClNoDeducible.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClNoDeducible.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClNoDeducible.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClNoDeducible.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClNoDeducible.Name = "ClNoDeducible"
		Me.ClNoDeducible.ShowSummaryCell = True
		DgvNumericCell10.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell10.Decimals = CType(2, Byte)
		DgvNumericCell10.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell10.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell10.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell10.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell10.ShowButton = False
		Me.ClNoDeducible.SummaryCell = DgvNumericCell10
		Me.ClNoDeducible.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClNoDeducible.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClNoDeducible.SummaryCellStyle.Font = Nothing
		Me.ClNoDeducible.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClNoDeducible.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClNoDeducible.ToolTipText = "Importe del descuento por Rappel." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en esta co" &
    "lumna debe estar incluido en el importe del IVA."
		Me.ClNoDeducible.Width = 65
		'
		'ClPortes
		'
		Me.ClPortes.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClPortes.ButtonImage = Nothing
		Me.ClPortes.ColumnTitle = "Portes"
		Me.ClPortes.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClPortes.DataBaseField = "Portes"
		Me.ClPortes.Decimals = CType(2, Byte)
		Me.ClPortes.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPortes.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClPortes.DefaultCellStyle.Font = Nothing
		Me.ClPortes.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPortes.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPortes.FillWeight = CType(100, Byte)
		Me.ClPortes.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClPortes.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClPortes.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClPortes.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClPortes.Name = "ClPortes"
		Me.ClPortes.ShowSummaryCell = True
		DgvNumericCell11.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell11.Decimals = CType(2, Byte)
		DgvNumericCell11.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell11.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell11.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell11.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell11.ShowButton = False
		Me.ClPortes.SummaryCell = DgvNumericCell11
		Me.ClPortes.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClPortes.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClPortes.SummaryCellStyle.Font = Nothing
		Me.ClPortes.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClPortes.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClPortes.ToolTipText = "Importe de los portes (coste del transporte)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en es" &
    "ta columna debe estar incluido en la base imponible."
		Me.ClPortes.Width = 64
		'
		'ClDtoPp
		'
		Me.ClDtoPp.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClDtoPp.ButtonImage = Nothing
		Me.ClDtoPp.ColumnTitle = "Dto. P.p."
		Me.ClDtoPp.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDtoPp.DataBaseField = "DtoPp"
		Me.ClDtoPp.Decimals = CType(2, Byte)
		Me.ClDtoPp.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDtoPp.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClDtoPp.DefaultCellStyle.Font = Nothing
		Me.ClDtoPp.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDtoPp.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDtoPp.FillWeight = CType(100, Byte)
		Me.ClDtoPp.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDtoPp.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDtoPp.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDtoPp.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDtoPp.Name = "ClDtoPp"
		Me.ClDtoPp.ShowSummaryCell = True
		DgvNumericCell12.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell12.Decimals = CType(2, Byte)
		DgvNumericCell12.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell12.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell12.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell12.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell12.ShowButton = False
		Me.ClDtoPp.SummaryCell = DgvNumericCell12
		Me.ClDtoPp.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDtoPp.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDtoPp.SummaryCellStyle.Font = Nothing
		Me.ClDtoPp.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDtoPp.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDtoPp.ToolTipText = "Importe del descuento por pronto pago." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El importe indicado en esta c" &
    "olumna debe estar incluido en la base imponible."
		Me.ClDtoPp.Width = 65
		'
		'ClCCoste
		'
		Me.ClCCoste.AutoFill = True
		Me.ClCCoste.ButtonImage = My.Resources.Resources.Magnify
		Me.ClCCoste.ColumnTitle = "CCoste"
		Me.ClCCoste.DataBaseField = "CCoste"
		Me.ClCCoste.DataTable = Me.TCCoste
		Me.ClCCoste.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClCCoste.DefaultCellStyle.Font = Nothing
		Me.ClCCoste.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClCCoste.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClCCoste.FillWeight = CType(100, Byte)
		Me.ClCCoste.MaxLenght = 4
		Me.ClCCoste.Name = "ClCCoste"
		Me.ClCCoste.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.ClCCoste.RelatedForm = GetType(FENLEREN.Windows.Maestros.Contabilidad.FrmCCoste)
		Me.ClCCoste.ShowButton = True
		DGVTextBoxCell2.DataTable = Nothing
		DGVTextBoxCell2.DataValue = ""
		DGVTextBoxCell2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVTextBoxCell2.ShowButton = False
		Me.ClCCoste.SummaryCell = DGVTextBoxCell2
		Me.ClCCoste.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClCCoste.SummaryCellStyle.Font = Nothing
		Me.ClCCoste.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClCCoste.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClCCoste.ToolTipText = "Centro de coste que se aplicará en el asiento al contabilizar la factura."
		Me.ClCCoste.Width = 60
		'
		'TCCoste
		'
		Me.TCCoste.MaxIdLenght = CType(4, Byte)
		Me.TCCoste.QuickMaxRegisters = CType(30, Short)
		Me.TCCoste.TableName = "CCoste"
		'
		'LblAlbaranes
		'
		Me.LblAlbaranes.BackColor = System.Drawing.Color.LightGreen
		Me.LblAlbaranes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblAlbaranes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.LblAlbaranes.ForeColor = System.Drawing.Color.Navy
		Me.LblAlbaranes.Location = New System.Drawing.Point(3, 180)
		Me.LblAlbaranes.Name = "LblAlbaranes"
		Me.LblAlbaranes.Size = New System.Drawing.Size(764, 20)
		Me.LblAlbaranes.TabIndex = 1
		Me.LblAlbaranes.Text = "Lista de documentos a conformar"
		Me.LblAlbaranes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'DgvVencimientos
		'
		Me.DgvVencimientos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvVencimientos.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
		Me.DgvVencimientos.AlternatingRowsDefaultCellStyle.Font = Nothing
		Me.DgvVencimientos.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvVencimientos.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvVencimientos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.DgvVencimientos.Columns.Add(Me.ClNumeroVto)
		Me.DgvVencimientos.Columns.Add(Me.ClFechaVto)
		Me.DgvVencimientos.Columns.Add(Me.ClImporteVto)
		Me.DgvVencimientos.DataTable = Nothing
		Me.DgvVencimientos.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvVencimientos.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
		Me.DgvVencimientos.DefaultCellStyle.Font = Nothing
		Me.DgvVencimientos.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvVencimientos.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvVencimientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DgvVencimientos.EditorValue = Nothing
		Me.DgvVencimientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvVencimientos.Location = New System.Drawing.Point(773, 442)
		Me.DgvVencimientos.MarkFormAsModified = True
		Me.DgvVencimientos.Name = "DgvVencimientos"
		Me.DgvVencimientos.ReadOnly = False
		Me.DgvVencimientos.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.DgvVencimientos.RowsDefaultCellStyle.Font = Nothing
		Me.DgvVencimientos.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.DgvVencimientos.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvVencimientos.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvVencimientos.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
		Me.DgvVencimientos.RowsEditingCellStyle.Font = Nothing
		Me.DgvVencimientos.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvVencimientos.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvVencimientos.Size = New System.Drawing.Size(354, 144)
		Me.DgvVencimientos.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
		Me.DgvVencimientos.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvVencimientos.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
		Me.DgvVencimientos.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvVencimientos.TabIndex = 8
		'
		'ClNumeroVto
		'
		Me.ClNumeroVto.ButtonImage = Nothing
		Me.ClNumeroVto.ColumnTitle = "Nº Vto"
		Me.ClNumeroVto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClNumeroVto.DataBaseField = Nothing
		Me.ClNumeroVto.Decimals = CType(0, Byte)
		Me.ClNumeroVto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClNumeroVto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClNumeroVto.DefaultCellStyle.Font = Nothing
		Me.ClNumeroVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClNumeroVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClNumeroVto.FillWeight = CType(100, Byte)
		Me.ClNumeroVto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClNumeroVto.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
		Me.ClNumeroVto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClNumeroVto.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
		Me.ClNumeroVto.Name = "ClNumeroVto"
		DgvNumericCell13.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell13.Decimals = CType(0, Byte)
		DgvNumericCell13.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell13.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell13.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell13.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell13.ShowButton = False
		Me.ClNumeroVto.SummaryCell = DgvNumericCell13
		Me.ClNumeroVto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClNumeroVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClNumeroVto.SummaryCellStyle.Font = Nothing
		Me.ClNumeroVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClNumeroVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClNumeroVto.ToolTipText = Nothing
		Me.ClNumeroVto.Width = 50
		'
		'ClFechaVto
		'
		Me.ClFechaVto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClFechaVto.ButtonImage = Nothing
		Me.ClFechaVto.ColumnTitle = "Fecha Vencimiento"
		Me.ClFechaVto.DataBaseField = Nothing
		Me.ClFechaVto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClFechaVto.DefaultCellStyle.Font = Nothing
		Me.ClFechaVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClFechaVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClFechaVto.FillWeight = CType(100, Byte)
		Me.ClFechaVto.IsRequired = True
		Me.ClFechaVto.Name = "ClFechaVto"
		DGVDatePickerCell1.DataValue = Nothing
		DGVDatePickerCell1.ShowButton = False
		Me.ClFechaVto.SummaryCell = DGVDatePickerCell1
		Me.ClFechaVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClFechaVto.SummaryCellStyle.Font = Nothing
		Me.ClFechaVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClFechaVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClFechaVto.ToolTipText = Nothing
		Me.ClFechaVto.Width = 151
		'
		'ClImporteVto
		'
		Me.ClImporteVto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClImporteVto.ButtonImage = Nothing
		Me.ClImporteVto.ColumnTitle = "Importe Vencimiento"
		Me.ClImporteVto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClImporteVto.DataBaseField = Nothing
		Me.ClImporteVto.Decimals = CType(2, Byte)
		Me.ClImporteVto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImporteVto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImporteVto.DefaultCellStyle.Font = Nothing
		Me.ClImporteVto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImporteVto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImporteVto.FillWeight = CType(100, Byte)
		Me.ClImporteVto.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImporteVto.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClImporteVto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClImporteVto.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClImporteVto.Name = "ClImporteVto"
		Me.ClImporteVto.ShowSummaryCell = True
		DgvNumericCell14.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell14.Decimals = CType(2, Byte)
		DgvNumericCell14.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell14.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell14.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell14.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell14.ShowButton = False
		Me.ClImporteVto.SummaryCell = DgvNumericCell14
		Me.ClImporteVto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClImporteVto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClImporteVto.SummaryCellStyle.Font = Nothing
		Me.ClImporteVto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClImporteVto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClImporteVto.ToolTipText = Nothing
		Me.ClImporteVto.Width = 151
		'
		'LblVencimientos
		'
		Me.LblVencimientos.AutoSize = True
		Me.LblVencimientos.BackColor = System.Drawing.Color.LightGreen
		Me.LblVencimientos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblVencimientos.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblVencimientos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.LblVencimientos.ForeColor = System.Drawing.Color.Navy
		Me.LblVencimientos.Location = New System.Drawing.Point(773, 419)
		Me.LblVencimientos.Name = "LblVencimientos"
		Me.LblVencimientos.Size = New System.Drawing.Size(354, 20)
		Me.LblVencimientos.TabIndex = 7
		Me.LblVencimientos.Text = "Vencimientos a Generar"
		Me.LblVencimientos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LblDetalle
		'
		Me.LblDetalle.BackColor = System.Drawing.Color.LightGreen
		Me.LblDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDetalle.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.LblDetalle.ForeColor = System.Drawing.Color.Navy
		Me.LblDetalle.Location = New System.Drawing.Point(3, 419)
		Me.LblDetalle.Name = "LblDetalle"
		Me.LblDetalle.Size = New System.Drawing.Size(764, 20)
		Me.LblDetalle.TabIndex = 5
		Me.LblDetalle.Text = "Detalle de bases imponibles para la Factura Recibida"
		Me.LblDetalle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LstAlbaranes
		'
		Me.LstAlbaranes.AllowRemove = False
		Me.LstAlbaranes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClTipo, Me.ClNumDocumento, Me.ClSuAlbaran, Me.ClFecha, Me.ClBaseImponible, Me.ClPendiente, Me.ClConformar, Me.ClReferencia})
		Me.LstAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LstAlbaranes.FullRowSelect = True
		Me.LstAlbaranes.HideSelection = False
		Me.LstAlbaranes.Location = New System.Drawing.Point(3, 203)
		Me.LstAlbaranes.MultiSelect = False
		Me.LstAlbaranes.Name = "LstAlbaranes"
		Me.LstAlbaranes.Size = New System.Drawing.Size(764, 213)
		Me.LstAlbaranes.TabIndex = 2
		Me.LstAlbaranes.UseCompatibleStateImageBehavior = False
		Me.LstAlbaranes.View = System.Windows.Forms.View.Details
		Me.LstAlbaranes.VirtualCheckBoxes = True
		Me.LstAlbaranes.VirtualMode = True
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClTipo, "Tipo de documento (Albarán / Devolución)")
		Me.LstAlbaranes.SetSortDataType(Me.ClTipo, "String")
		Me.ClTipo.Text = "Tipo"
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClNumDocumento, "Número del documento")
		Me.LstAlbaranes.SetSortDataType(Me.ClNumDocumento, "String")
		Me.ClNumDocumento.Text = "Nº Documento"
		Me.ClNumDocumento.Width = 100
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClSuAlbaran, "Número de albarán o de devolución asignada por el proveedor")
		Me.LstAlbaranes.SetSortDataType(Me.ClSuAlbaran, "String")
		Me.ClSuAlbaran.Text = "Su Albarán"
		Me.ClSuAlbaran.Width = 150
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClFecha, "Fecha del documento")
		Me.LstAlbaranes.SetSortDataType(Me.ClFecha, "DateTime")
		Me.ClFecha.Text = "Fecha"
		Me.ClFecha.Width = 70
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClBaseImponible, "Importe total de la base imponible")
		Me.LstAlbaranes.SetSortDataType(Me.ClBaseImponible, "Decimal")
		Me.ClBaseImponible.Text = "Base Imponible"
		Me.ClBaseImponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ClBaseImponible.Width = 105
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClPendiente, "Importe pendiente de conformar")
		Me.LstAlbaranes.SetSortDataType(Me.ClPendiente, "Decimal")
		Me.ClPendiente.Text = "Pendiente"
		Me.ClPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ClPendiente.Width = 101
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClConformar, "Importe que ya ha sido conformado previamente")
		Me.LstAlbaranes.SetSortDataType(Me.ClConformar, "Decimal")
		Me.ClConformar.Text = "Ya conformado"
		Me.ClConformar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ClConformar.Width = 95
		Me.LstAlbaranes.SetHeaderToolTip(Me.ClReferencia, "Referencia indicada en la cabcera del documento")
		Me.LstAlbaranes.SetSortDataType(Me.ClReferencia, "String")
		Me.ClReferencia.Text = "Referencia"
		Me.ClReferencia.Width = 114
		'
		'DgvParciales
		'
		Me.DgvParciales.AllowUserToAddRows = False
		Me.DgvParciales.AllowUserToDeleteRows = False
		Me.DgvParciales.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvParciales.AlternatingRowsDefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
		Me.DgvParciales.AlternatingRowsDefaultCellStyle.Font = Nothing
		Me.DgvParciales.AlternatingRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvParciales.AlternatingRowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvParciales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.DgvParciales.Columns.Add(Me.ClDocIDIVA)
		Me.DgvParciales.Columns.Add(Me.ClDocIVA)
		Me.DgvParciales.Columns.Add(Me.ClDocReq)
		Me.DgvParciales.Columns.Add(Me.ClDocIRPF)
		Me.DgvParciales.Columns.Add(Me.ClDocNeto)
		Me.DgvParciales.Columns.Add(Me.ClDocPdte)
		Me.DgvParciales.Columns.Add(Me.ClDocConforma)
		Me.DgvParciales.Columns.Add(Me.ClDocImpIVA)
		Me.DgvParciales.Columns.Add(Me.ClDocImpReq)
		Me.DgvParciales.Columns.Add(Me.ClDocImpIRPF)
		Me.DgvParciales.Columns.Add(Me.ClDocPorte)
		Me.DgvParciales.Columns.Add(Me.ClDocDto)
		Me.DgvParciales.DataTable = Nothing
		Me.DgvParciales.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvParciales.DefaultCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Custom
		Me.DgvParciales.DefaultCellStyle.Font = Nothing
		Me.DgvParciales.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvParciales.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvParciales.Dock = System.Windows.Forms.DockStyle.Fill
		Me.DgvParciales.EditorValue = Nothing
		Me.DgvParciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvParciales.Location = New System.Drawing.Point(773, 203)
		Me.DgvParciales.MarkFormAsModified = True
		Me.DgvParciales.Name = "DgvParciales"
		Me.DgvParciales.ReadOnly = False
		Me.DgvParciales.RowsDefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.DgvParciales.RowsDefaultCellStyle.Font = Nothing
		Me.DgvParciales.RowsDefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.DgvParciales.RowsDefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvParciales.RowsEditingCellStyle.BackColor = System.Drawing.SystemColors.Window
		Me.DgvParciales.RowsEditingCellStyle.BorderStyle = Pribeza.WinForms.DGVCellStyle.BorderStyles.Solid
		Me.DgvParciales.RowsEditingCellStyle.Font = Nothing
		Me.DgvParciales.RowsEditingCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DgvParciales.RowsEditingCellStyle.ReadonlyBackColor = System.Drawing.Color.Khaki
		Me.DgvParciales.Size = New System.Drawing.Size(354, 213)
		Me.DgvParciales.SummaryCellStyle.BackColor = System.Drawing.SystemColors.Info
		Me.DgvParciales.SummaryCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DgvParciales.SummaryCellStyle.ForeColor = System.Drawing.SystemColors.InfoText
		Me.DgvParciales.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.DgvParciales.TabIndex = 4
		'
		'ClDocIDIVA
		'
		Me.ClDocIDIVA.AutoFill = True
		Me.ClDocIDIVA.ButtonImage = Nothing
		Me.ClDocIDIVA.ColumnTitle = "ID IVA"
		Me.ClDocIDIVA.DataBaseField = Nothing
		Me.ClDocIDIVA.DataTable = Nothing
		Me.ClDocIDIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocIDIVA.DefaultCellStyle.Font = Nothing
		Me.ClDocIDIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocIDIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocIDIVA.FillWeight = CType(100, Byte)
		Me.ClDocIDIVA.MaxLenght = 2
		Me.ClDocIDIVA.Name = "ClDocIDIVA"
		Me.ClDocIDIVA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.ClDocIDIVA.ReadOnly = True
		Me.ClDocIDIVA.RelatedForm = Nothing
		DGVTextBoxCell3.DataTable = Nothing
		DGVTextBoxCell3.DataValue = ""
		DGVTextBoxCell3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		DGVTextBoxCell3.ShowButton = False
		Me.ClDocIDIVA.SummaryCell = DGVTextBoxCell3
		Me.ClDocIDIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocIDIVA.SummaryCellStyle.Font = Nothing
		Me.ClDocIDIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocIDIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocIDIVA.ToolTipText = "Código del tipo de IVA que afecta a la linea de detalle"
		Me.ClDocIDIVA.Visible = False
		Me.ClDocIDIVA.Width = 50
		'
		'ClDocIVA
		'
		Me.ClDocIVA.ButtonImage = Nothing
		Me.ClDocIVA.ColumnTitle = "%IVA"
		Me.ClDocIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocIVA.DataBaseField = Nothing
		Me.ClDocIVA.Decimals = CType(2, Byte)
		Me.ClDocIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocIVA.DefaultCellStyle.Font = Nothing
		Me.ClDocIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocIVA.FillWeight = CType(100, Byte)
		Me.ClDocIVA.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocIVA.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocIVA.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocIVA.Name = "ClDocIVA"
		Me.ClDocIVA.ReadOnly = True
		DgvNumericCell15.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell15.Decimals = CType(0, Byte)
		DgvNumericCell15.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell15.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell15.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell15.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell15.ShowButton = False
		Me.ClDocIVA.SummaryCell = DgvNumericCell15
		Me.ClDocIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocIVA.SummaryCellStyle.Font = Nothing
		Me.ClDocIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocIVA.ToolTipText = "Porcentaje de IVA"
		Me.ClDocIVA.Width = 51
		'
		'ClDocReq
		'
		Me.ClDocReq.ButtonImage = Nothing
		Me.ClDocReq.ColumnTitle = "DgvNumericColumn1"
		Me.ClDocReq.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocReq.DataBaseField = Nothing
		Me.ClDocReq.Decimals = CType(2, Byte)
		Me.ClDocReq.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocReq.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocReq.DefaultCellStyle.Font = Nothing
		Me.ClDocReq.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocReq.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocReq.FillWeight = CType(100, Byte)
		Me.ClDocReq.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocReq.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocReq.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocReq.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocReq.Name = "ClDocReq"
		DgvNumericCell16.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell16.Decimals = CType(0, Byte)
		DgvNumericCell16.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell16.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell16.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell16.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell16.ShowButton = False
		Me.ClDocReq.SummaryCell = DgvNumericCell16
		Me.ClDocReq.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocReq.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocReq.SummaryCellStyle.Font = Nothing
		Me.ClDocReq.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocReq.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocReq.ToolTipText = Nothing
		Me.ClDocReq.Visible = False
		'
		'ClDocIRPF
		'
		Me.ClDocIRPF.ButtonImage = Nothing
		Me.ClDocIRPF.ColumnTitle = "DgvNumericColumn1"
		Me.ClDocIRPF.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocIRPF.DataBaseField = Nothing
		Me.ClDocIRPF.Decimals = CType(2, Byte)
		Me.ClDocIRPF.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocIRPF.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocIRPF.DefaultCellStyle.Font = Nothing
		Me.ClDocIRPF.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocIRPF.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocIRPF.FillWeight = CType(100, Byte)
		Me.ClDocIRPF.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocIRPF.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocIRPF.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocIRPF.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocIRPF.Name = "ClDocIRPF"
		DgvNumericCell17.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell17.Decimals = CType(0, Byte)
		DgvNumericCell17.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell17.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell17.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell17.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell17.ShowButton = False
		Me.ClDocIRPF.SummaryCell = DgvNumericCell17
		Me.ClDocIRPF.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocIRPF.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocIRPF.SummaryCellStyle.Font = Nothing
		Me.ClDocIRPF.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocIRPF.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocIRPF.ToolTipText = Nothing
		Me.ClDocIRPF.Visible = False
		'
		'ClDocNeto
		'
		Me.ClDocNeto.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClDocNeto.ButtonImage = Nothing
		Me.ClDocNeto.ColumnTitle = "Importe Neto"
		Me.ClDocNeto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocNeto.DataBaseField = Nothing
		Me.ClDocNeto.Decimals = CType(2, Byte)
		Me.ClDocNeto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocNeto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocNeto.DefaultCellStyle.Font = Nothing
		Me.ClDocNeto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocNeto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocNeto.FillWeight = CType(100, Byte)
		Me.ClDocNeto.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocNeto.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocNeto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocNeto.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocNeto.Name = "ClDocNeto"
		Me.ClDocNeto.ReadOnly = True
		Me.ClDocNeto.ShowSummaryCell = True
		DgvNumericCell18.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell18.Decimals = CType(2, Byte)
		DgvNumericCell18.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell18.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell18.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell18.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell18.ShowButton = False
		Me.ClDocNeto.SummaryCell = DgvNumericCell18
		Me.ClDocNeto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocNeto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocNeto.SummaryCellStyle.Font = Nothing
		Me.ClDocNeto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocNeto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocNeto.ToolTipText = Nothing
		'
		'ClDocPdte
		'
		Me.ClDocPdte.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClDocPdte.ButtonImage = Nothing
		Me.ClDocPdte.ColumnTitle = "Pdte. de Conformar"
		Me.ClDocPdte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocPdte.DataBaseField = Nothing
		Me.ClDocPdte.Decimals = CType(2, Byte)
		Me.ClDocPdte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocPdte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocPdte.DefaultCellStyle.Font = Nothing
		Me.ClDocPdte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocPdte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocPdte.FillWeight = CType(100, Byte)
		Me.ClDocPdte.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocPdte.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocPdte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocPdte.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocPdte.Name = "ClDocPdte"
		Me.ClDocPdte.ReadOnly = True
		Me.ClDocPdte.ShowSummaryCell = True
		DgvNumericCell19.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell19.Decimals = CType(2, Byte)
		DgvNumericCell19.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell19.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell19.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell19.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell19.ShowButton = False
		Me.ClDocPdte.SummaryCell = DgvNumericCell19
		Me.ClDocPdte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocPdte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocPdte.SummaryCellStyle.Font = Nothing
		Me.ClDocPdte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocPdte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocPdte.ToolTipText = Nothing
		'
		'ClDocConforma
		'
		Me.ClDocConforma.AutoSizeColumn = Pribeza.WinForms.DGVAutoSizeColumnTypes.ColumnHeader
		Me.ClDocConforma.ButtonImage = Nothing
		Me.ClDocConforma.ColumnTitle = "A Conformar"
		Me.ClDocConforma.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocConforma.DataBaseField = Nothing
		Me.ClDocConforma.Decimals = CType(2, Byte)
		Me.ClDocConforma.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocConforma.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocConforma.DefaultCellStyle.Font = Nothing
		Me.ClDocConforma.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocConforma.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocConforma.FillWeight = CType(100, Byte)
		Me.ClDocConforma.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocConforma.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocConforma.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocConforma.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocConforma.Name = "ClDocConforma"
		Me.ClDocConforma.ShowSummaryCell = True
		DgvNumericCell20.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell20.Decimals = CType(2, Byte)
		DgvNumericCell20.MaxRangeValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell20.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		DgvNumericCell20.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell20.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		DgvNumericCell20.ShowButton = False
		Me.ClDocConforma.SummaryCell = DgvNumericCell20
		Me.ClDocConforma.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocConforma.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocConforma.SummaryCellStyle.Font = Nothing
		Me.ClDocConforma.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocConforma.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocConforma.ToolTipText = Nothing
		Me.ClDocConforma.Width = 101
		'
		'ClDocImpIVA
		'
		Me.ClDocImpIVA.ButtonImage = Nothing
		Me.ClDocImpIVA.ColumnTitle = "DgvNumericColumn1"
		Me.ClDocImpIVA.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocImpIVA.DataBaseField = Nothing
		Me.ClDocImpIVA.Decimals = CType(0, Byte)
		Me.ClDocImpIVA.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocImpIVA.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocImpIVA.DefaultCellStyle.Font = Nothing
		Me.ClDocImpIVA.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocImpIVA.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocImpIVA.FillWeight = CType(100, Byte)
		Me.ClDocImpIVA.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocImpIVA.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocImpIVA.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocImpIVA.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocImpIVA.Name = "ClDocImpIVA"
		DgvNumericCell21.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell21.Decimals = CType(0, Byte)
		DgvNumericCell21.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell21.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell21.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell21.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell21.ShowButton = False
		Me.ClDocImpIVA.SummaryCell = DgvNumericCell21
		Me.ClDocImpIVA.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocImpIVA.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocImpIVA.SummaryCellStyle.Font = Nothing
		Me.ClDocImpIVA.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocImpIVA.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocImpIVA.ToolTipText = Nothing
		Me.ClDocImpIVA.Visible = False
		'
		'ClDocImpReq
		'
		Me.ClDocImpReq.ButtonImage = Nothing
		Me.ClDocImpReq.ColumnTitle = "DgvNumericColumn2"
		Me.ClDocImpReq.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocImpReq.DataBaseField = Nothing
		Me.ClDocImpReq.Decimals = CType(0, Byte)
		Me.ClDocImpReq.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocImpReq.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocImpReq.DefaultCellStyle.Font = Nothing
		Me.ClDocImpReq.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocImpReq.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocImpReq.FillWeight = CType(100, Byte)
		Me.ClDocImpReq.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocImpReq.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocImpReq.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocImpReq.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocImpReq.Name = "ClDocImpReq"
		DgvNumericCell22.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell22.Decimals = CType(0, Byte)
		DgvNumericCell22.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell22.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell22.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell22.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell22.ShowButton = False
		Me.ClDocImpReq.SummaryCell = DgvNumericCell22
		Me.ClDocImpReq.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocImpReq.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocImpReq.SummaryCellStyle.Font = Nothing
		Me.ClDocImpReq.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocImpReq.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocImpReq.ToolTipText = Nothing
		Me.ClDocImpReq.Visible = False
		'
		'ClDocImpIRPF
		'
		Me.ClDocImpIRPF.ButtonImage = Nothing
		Me.ClDocImpIRPF.ColumnTitle = "DgvNumericColumn4"
		Me.ClDocImpIRPF.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocImpIRPF.DataBaseField = Nothing
		Me.ClDocImpIRPF.Decimals = CType(0, Byte)
		Me.ClDocImpIRPF.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocImpIRPF.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocImpIRPF.DefaultCellStyle.Font = Nothing
		Me.ClDocImpIRPF.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocImpIRPF.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocImpIRPF.FillWeight = CType(100, Byte)
		Me.ClDocImpIRPF.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocImpIRPF.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocImpIRPF.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocImpIRPF.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocImpIRPF.Name = "ClDocImpIRPF"
		DgvNumericCell23.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell23.Decimals = CType(0, Byte)
		DgvNumericCell23.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell23.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell23.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell23.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell23.ShowButton = False
		Me.ClDocImpIRPF.SummaryCell = DgvNumericCell23
		Me.ClDocImpIRPF.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocImpIRPF.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocImpIRPF.SummaryCellStyle.Font = Nothing
		Me.ClDocImpIRPF.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocImpIRPF.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocImpIRPF.ToolTipText = Nothing
		Me.ClDocImpIRPF.Visible = False
		'
		'ClDocPorte
		'
		Me.ClDocPorte.ButtonImage = Nothing
		Me.ClDocPorte.ColumnTitle = "DgvNumericColumn5"
		Me.ClDocPorte.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocPorte.DataBaseField = Nothing
		Me.ClDocPorte.Decimals = CType(0, Byte)
		Me.ClDocPorte.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocPorte.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocPorte.DefaultCellStyle.Font = Nothing
		Me.ClDocPorte.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocPorte.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocPorte.FillWeight = CType(100, Byte)
		Me.ClDocPorte.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocPorte.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocPorte.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocPorte.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocPorte.Name = "ClDocPorte"
		DgvNumericCell24.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell24.Decimals = CType(0, Byte)
		DgvNumericCell24.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell24.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell24.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell24.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell24.ShowButton = False
		Me.ClDocPorte.SummaryCell = DgvNumericCell24
		Me.ClDocPorte.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocPorte.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocPorte.SummaryCellStyle.Font = Nothing
		Me.ClDocPorte.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocPorte.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocPorte.ToolTipText = Nothing
		Me.ClDocPorte.Visible = False
		'
		'ClDocDto
		'
		Me.ClDocDto.ButtonImage = Nothing
		Me.ClDocDto.ColumnTitle = "DgvNumericColumn6"
		Me.ClDocDto.ColumnTitleAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.ClDocDto.DataBaseField = Nothing
		Me.ClDocDto.Decimals = CType(0, Byte)
		Me.ClDocDto.DefaultCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocDto.DefaultCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocDto.DefaultCellStyle.Font = Nothing
		Me.ClDocDto.DefaultCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocDto.DefaultCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocDto.FillWeight = CType(100, Byte)
		Me.ClDocDto.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		Me.ClDocDto.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
		Me.ClDocDto.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		Me.ClDocDto.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
		Me.ClDocDto.Name = "ClDocDto"
		DgvNumericCell25.DataValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell25.Decimals = CType(0, Byte)
		DgvNumericCell25.MaxRangeValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell25.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
		DgvNumericCell25.MinRangeValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell25.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
		DgvNumericCell25.ShowButton = False
		Me.ClDocDto.SummaryCell = DgvNumericCell25
		Me.ClDocDto.SummaryCellStyle.Align = Pribeza.WinForms.DGVContentAlignment.MiddleRight
		Me.ClDocDto.SummaryCellStyle.BackColor = System.Drawing.Color.Empty
		Me.ClDocDto.SummaryCellStyle.Font = Nothing
		Me.ClDocDto.SummaryCellStyle.ForeColor = System.Drawing.Color.Empty
		Me.ClDocDto.SummaryCellStyle.ReadonlyBackColor = System.Drawing.Color.Empty
		Me.ClDocDto.ToolTipText = Nothing
		Me.ClDocDto.Visible = False
		'
		'LblParciales
		'
		Me.LblParciales.AutoSize = True
		Me.LblParciales.BackColor = System.Drawing.Color.LightGreen
		Me.LblParciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblParciales.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LblParciales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
		Me.LblParciales.ForeColor = System.Drawing.Color.Navy
		Me.LblParciales.Location = New System.Drawing.Point(773, 180)
		Me.LblParciales.Name = "LblParciales"
		Me.LblParciales.Size = New System.Drawing.Size(354, 20)
		Me.LblParciales.TabIndex = 3
		Me.LblParciales.Text = "Conformación parcial"
		Me.LblParciales.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'MainToolStrip
		'
		Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsSearch, Me.TsExecute, Me.TsEdit, Me.TsClear})
		Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
		Me.MainToolStrip.Name = "MainToolStrip"
		Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(12, 0, 12, 0)
		Me.MainToolStrip.Size = New System.Drawing.Size(1130, 31)
		Me.MainToolStrip.TabIndex = 0
		Me.MainToolStrip.Text = "ToolStrip1"
		'
		'TsSearch
		'
		Me.TsSearch.Image = My.Resources.Resources.Magnify
		Me.TsSearch.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TsSearch.Name = "TsSearch"
		Me.TsSearch.Size = New System.Drawing.Size(125, 28)
		Me.TsSearch.Text = "Buscar Albaranes"
		Me.TsSearch.ToolTipText = "Muestra un diálogo para seleccionar los filtros de búsqueda (SHIFT+F3)"
		'
		'TsExecute
		'
		Me.TsExecute.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.TsExecute.Image = My.Resources.Resources._Default
		Me.TsExecute.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TsExecute.Name = "TsExecute"
		Me.TsExecute.Size = New System.Drawing.Size(133, 28)
		Me.TsExecute.Text = "Conformar factura"
		Me.TsExecute.ToolTipText = "Realiza la factura recibida con los datos proporcionados (F5)"
		'
		'TsEdit
		'
		Me.TsEdit.Image = My.Resources.Resources.FullView
		Me.TsEdit.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TsEdit.Name = "TsEdit"
		Me.TsEdit.Size = New System.Drawing.Size(120, 28)
		Me.TsEdit.Text = "Mostrar Albarán"
		Me.TsEdit.ToolTipText = "Muestra el albarán (o devolución) seleccionada en la lista en una nueva ventana (" &
    "F2, sobre la lista de documentos a conformar)"
		'
		'TsClear
		'
		Me.TsClear.Image = My.Resources.Resources.NewDocument
		Me.TsClear.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TsClear.Name = "TsClear"
		Me.TsClear.Size = New System.Drawing.Size(120, 28)
		Me.TsClear.Text = "Limpiar campos"
		Me.TsClear.ToolTipText = "Limpiar el contenido de todos los campos para realizar una nueva factura (F4)"
		'
		'TDetalleFactRecb
		'
		Me.TDetalleFactRecb.MaxIdLenght = CType(10, Byte)
		Me.TDetalleFactRecb.QuickMaxRegisters = CType(30, Short)
		Me.TDetalleFactRecb.TableName = "DetalleFacturasRecibidas"
		'
		'TRecibosPago
		'
		Me.TRecibosPago.MaxIdLenght = CType(10, Byte)
		Me.TRecibosPago.QuickMaxRegisters = CType(30, Short)
		Me.TRecibosPago.TableName = "RecibosPago"
		'
		'TConformacion
		'
		Me.TConformacion.MaxIdLenght = CType(10, Byte)
		Me.TConformacion.QuickMaxRegisters = CType(30, Short)
		Me.TConformacion.TableName = "Conformacion"
		'
		'TGruposCompra
		'
		Me.TGruposCompra.MaxIdLenght = CType(3, Byte)
		Me.TGruposCompra.QuickMaxRegisters = CType(30, Short)
		Me.TGruposCompra.TableName = "GruposCompra"
		'
		'FrmConformaCompras
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoScroll = True
		Me.AutoScrollMinSize = New System.Drawing.Size(1100, 600)
		Me.ClientSize = New System.Drawing.Size(1130, 620)
		Me.Controls.Add(Me.MainLayout)
		Me.Controls.Add(Me.MainToolStrip)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "FrmConformaCompras"
		Me.Text = "Datos de Factura Recibida"
		CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GbDatosFacturacion.ResumeLayout(False)
		Me.TlpDatosFacturacion.ResumeLayout(False)
		Me.Row01.ResumeLayout(False)
		Me.Row01.PerformLayout()
		Me.Row02.ResumeLayout(False)
		Me.Row02.PerformLayout()
		Me.Row03.ResumeLayout(False)
		Me.Row03.PerformLayout()
		Me.MainLayout.ResumeLayout(False)
		Me.MainLayout.PerformLayout()
		CType(Me.DgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DgvVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DgvParciales, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainToolStrip.ResumeLayout(False)
		Me.MainToolStrip.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
End Namespace
