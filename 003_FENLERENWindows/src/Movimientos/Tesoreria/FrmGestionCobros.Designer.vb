Namespace Movimientos.Tesoreria
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGestionCobros
    Inherits Pribeza.Language.LanguageForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGestionCobros))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TsBuscar = New System.Windows.Forms.ToolStripButton()
        Me.TsMarcar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsEditar = New System.Windows.Forms.ToolStripButton()
        Me.TsBorrar = New System.Windows.Forms.ToolStripButton()
        Me.TsDividir = New System.Windows.Forms.ToolStripButton()
        Me.TsAgrupar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TsAgruparClienteVcto = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsAgruparFechaLarga = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsAgruparFechaCorta = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDesagrupar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsRemesar = New System.Windows.Forms.ToolStripButton()
        Me.TsContabilizar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsVistaPrevia = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsImprimir = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsPDF = New System.Windows.Forms.ToolStripSplitButton()
        Me.TsEmail = New System.Windows.Forms.ToolStripSplitButton()
        Me.TClientes = New FENLEREN.Data.Maestros.Clientes.Clientes()
        Me.TFacturas = New FENLEREN.Data.Movimientos.Almacen.FacturasVenta()
        Me.TFPagos = New FENLEREN.Data.Maestros.Tesoreria.FPagos()
        Me.LblSeleccionados = New FENLEREN.Windows.BaseControls.Label()
        Me.LblImporte = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtSeleccionados = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.TxtImporte = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LstRecibos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaEmision = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFechaVcto = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCliente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClNombreFiscal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClB2B = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClCuentaIBAN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImporteTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClImportePdte = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClFPago = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClTipoRecibo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ClObservaciones = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TVendedores = New FENLEREN.Data.Maestros.Otros.Vendedores()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsBuscar, Me.TsMarcar, Me.ToolStripSeparator1, Me.TsEditar, Me.TsBorrar, Me.TsDividir, Me.TsAgrupar, Me.ToolStripSeparator2, Me.TsRemesar, Me.TsContabilizar, Me.ToolStripSeparator3, Me.TsVistaPrevia, Me.TsImprimir, Me.TsPDF, Me.TsEmail})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(4, 0, 1, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1383, 31)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TsBuscar
        '
        Me.TsBuscar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Magnify
        Me.TsBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBuscar.Name = "TsBuscar"
        Me.TsBuscar.Size = New System.Drawing.Size(70, 28)
        Me.TsBuscar.Text = "Buscar"
        Me.TsBuscar.ToolTipText = "Descarta la búsqueda actual y realiza una nueva (F3)"
        '
        'TsMarcar
        '
        Me.TsMarcar.Image = Global.FENLEREN.Windows.My.Resources.Resources.CheckBoxes
        Me.TsMarcar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsMarcar.Name = "TsMarcar"
        Me.TsMarcar.Size = New System.Drawing.Size(124, 28)
        Me.TsMarcar.Text = "Seleccionar Todo"
        Me.TsMarcar.ToolTipText = "Marca (o desmarca) todos los recibos incluidos en el listado"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'TsEditar
        '
        Me.TsEditar.Enabled = False
        Me.TsEditar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Edit
        Me.TsEditar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEditar.Name = "TsEditar"
        Me.TsEditar.Size = New System.Drawing.Size(65, 28)
        Me.TsEditar.Text = "Editar"
        Me.TsEditar.ToolTipText = "Muestra la ventana de edición de recibos para el recibo seleccionado (F2)"
        '
        'TsBorrar
        '
        Me.TsBorrar.Enabled = False
        Me.TsBorrar.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.TsBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsBorrar.Name = "TsBorrar"
        Me.TsBorrar.Size = New System.Drawing.Size(67, 28)
        Me.TsBorrar.Text = "Borrar"
        Me.TsBorrar.ToolTipText = "Borra los recibos de cobro seleccionados de forma permanente (F12)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ojo, los recibos vinculados a u" & _
    "na factura de venta no pueden ser borrados."
        '
        'TsDividir
        '
        Me.TsDividir.Enabled = False
        Me.TsDividir.Image = Global.FENLEREN.Windows.My.Resources.Resources.Dividir
        Me.TsDividir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsDividir.Name = "TsDividir"
        Me.TsDividir.Size = New System.Drawing.Size(69, 28)
        Me.TsDividir.Text = "Dividir"
        Me.TsDividir.ToolTipText = "Divide los recibos de la remesa "
        '
        'TsAgrupar
        '
        Me.TsAgrupar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsAgruparClienteVcto, Me.TsAgruparFechaLarga, Me.TsAgruparFechaCorta, Me.TsSeparator1, Me.MnuDesagrupar})
        Me.TsAgrupar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Combinar
        Me.TsAgrupar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsAgrupar.Name = "TsAgrupar"
        Me.TsAgrupar.Size = New System.Drawing.Size(87, 28)
        Me.TsAgrupar.Text = "Agrupar"
        Me.TsAgrupar.ToolTipText = "Agrupar los recibos de la remesa según la opción seleccionada en el desplegable."
        '
        'TsAgruparClienteVcto
        '
        Me.TsAgruparClienteVcto.Name = "TsAgruparClienteVcto"
        Me.TsAgruparClienteVcto.Size = New System.Drawing.Size(215, 22)
        Me.TsAgruparClienteVcto.Text = "Por cliente y vencimiento"
        Me.TsAgruparClienteVcto.ToolTipText = "Agrupa aquellos recibos donde coinciden el cliente y la fecha de vencimiento."
        '
        'TsAgruparFechaLarga
        '
        Me.TsAgruparFechaLarga.Name = "TsAgruparFechaLarga"
        Me.TsAgruparFechaLarga.Size = New System.Drawing.Size(215, 22)
        Me.TsAgruparFechaLarga.Text = "Por cliente, vcto más largo"
        Me.TsAgruparFechaLarga.ToolTipText = "Agrupa los recibos donde coincide el cliente, usando como fecha de vencimiento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la fecha más alejada en el tiempo de en" & _
    "tre todos los recibos del mismo cliente"
        '
        'TsAgruparFechaCorta
        '
        Me.TsAgruparFechaCorta.Name = "TsAgruparFechaCorta"
        Me.TsAgruparFechaCorta.Size = New System.Drawing.Size(215, 22)
        Me.TsAgruparFechaCorta.Text = "Por cliente, vcto más corto"
        Me.TsAgruparFechaCorta.ToolTipText = "Agrupa los recibos donde coincide el cliente, usando como fecha de vencimiento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la fecha más cercana en el tiempo de e" & _
    "ntre todos los recibos del mismo cliente"
        '
        'TsSeparator1
        '
        Me.TsSeparator1.Name = "TsSeparator1"
        Me.TsSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'MnuDesagrupar
        '
        Me.MnuDesagrupar.Name = "MnuDesagrupar"
        Me.MnuDesagrupar.Size = New System.Drawing.Size(215, 22)
        Me.MnuDesagrupar.Text = "Deshacer las agrupaciones"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 31)
        '
        'TsRemesar
        '
        Me.TsRemesar.Enabled = False
        Me.TsRemesar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Bancos
        Me.TsRemesar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsRemesar.Name = "TsRemesar"
        Me.TsRemesar.Size = New System.Drawing.Size(120, 28)
        Me.TsRemesar.Text = "Generar Remesa"
        Me.TsRemesar.ToolTipText = "Genera una nueva remesa de cobros a partir de los recibos seleccionados en el lis" & _
    "tado (F5)"
        '
        'TsContabilizar
        '
        Me.TsContabilizar.Enabled = False
        Me.TsContabilizar.Image = Global.FENLEREN.Windows.My.Resources.Resources.Contabilizar
        Me.TsContabilizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsContabilizar.Name = "TsContabilizar"
        Me.TsContabilizar.Size = New System.Drawing.Size(98, 28)
        Me.TsContabilizar.Text = "Contabilizar"
        Me.TsContabilizar.ToolTipText = "Contabiliza los recibos seleccionados en el listado (SHIFT + F5)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'TsVistaPrevia
        '
        Me.TsVistaPrevia.Enabled = False
        Me.TsVistaPrevia.Image = Global.FENLEREN.Windows.My.Resources.Resources.PrintPreview
        Me.TsVistaPrevia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsVistaPrevia.Name = "TsVistaPrevia"
        Me.TsVistaPrevia.Size = New System.Drawing.Size(107, 28)
        Me.TsVistaPrevia.Text = "Vista Previa"
        Me.TsVistaPrevia.ToolTipText = "Vista Previa (F7)"
        '
        'TsImprimir
        '
        Me.TsImprimir.Enabled = False
        Me.TsImprimir.Image = Global.FENLEREN.Windows.My.Resources.Resources.Printer
        Me.TsImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsImprimir.Name = "TsImprimir"
        Me.TsImprimir.Size = New System.Drawing.Size(93, 28)
        Me.TsImprimir.Text = "Imprimir"
        Me.TsImprimir.ToolTipText = "Imprimir (F8)"
        '
        'TsPDF
        '
        Me.TsPDF.Enabled = False
        Me.TsPDF.Image = Global.FENLEREN.Windows.My.Resources.Resources.pdf
        Me.TsPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsPDF.Name = "TsPDF"
        Me.TsPDF.Size = New System.Drawing.Size(91, 28)
        Me.TsPDF.Text = "Exportar"
        Me.TsPDF.ToolTipText = "Exportar a PDF (F9)"
        '
        'TsEmail
        '
        Me.TsEmail.Enabled = False
        Me.TsEmail.Image = Global.FENLEREN.Windows.My.Resources.Resources.mail_send
        Me.TsEmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TsEmail.Name = "TsEmail"
        Me.TsEmail.Size = New System.Drawing.Size(79, 28)
        Me.TsEmail.Text = "Enviar"
        Me.TsEmail.ToolTipText = "Enviar por correo (Control + F9)"
        '
        'TClientes
        '
        Me.TClientes.MaxIdLenght = CType(6, Byte)
        Me.TClientes.QuickMaxRegisters = CType(30, Short)
        Me.TClientes.TableName = "Clientes"
        '
        'TFacturas
        '
        Me.TFacturas.ClTelefonos = ""
        Me.TFacturas.MaxIdLenght = CType(10, Byte)
        Me.TFacturas.QuickMaxRegisters = CType(30, Short)
        Me.TFacturas.TableName = "FacturasVenta"
        '
        'TFPagos
        '
        Me.TFPagos.MaxIdLenght = CType(3, Byte)
        Me.TFPagos.QuickMaxRegisters = CType(30, Short)
        Me.TFPagos.TableName = "FPagos"
        '
        'LblSeleccionados
        '
        Me.LblSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSeleccionados.BackColor = System.Drawing.SystemColors.Control
        Me.LblSeleccionados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeleccionados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeleccionados.Location = New System.Drawing.Point(872, 464)
        Me.LblSeleccionados.Name = "LblSeleccionados"
        Me.LblSeleccionados.Size = New System.Drawing.Size(146, 20)
        Me.LblSeleccionados.TabIndex = 2
        Me.LblSeleccionados.Text = "Recibos seleccionados"
        Me.LblSeleccionados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblSeleccionados.ThemeEnabled = False
        '
        'LblImporte
        '
        Me.LblImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblImporte.BackColor = System.Drawing.SystemColors.Control
        Me.LblImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblImporte.Location = New System.Drawing.Point(1097, 464)
        Me.LblImporte.Name = "LblImporte"
        Me.LblImporte.Size = New System.Drawing.Size(146, 20)
        Me.LblImporte.TabIndex = 4
        Me.LblImporte.Text = "Importe seleccionado"
        Me.LblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblImporte.ThemeEnabled = False
        '
        'TxtSeleccionados
        '
        Me.TxtSeleccionados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSeleccionados.BackColor = System.Drawing.SystemColors.Control
        Me.TxtSeleccionados.DataBaseField = ""
        Me.TxtSeleccionados.DataBaseValue = CType(0, Decimal)
        Me.TxtSeleccionados.Decimals = CType(0, Byte)
        Me.TxtSeleccionados.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtSeleccionados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSeleccionados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtSeleccionados.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtSeleccionados.Location = New System.Drawing.Point(1024, 464)
        Me.TxtSeleccionados.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtSeleccionados.Maxvalue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtSeleccionados.MinRecommendedValue = CType(0, Decimal)
        Me.TxtSeleccionados.MinValue = CType(0, Decimal)
        Me.TxtSeleccionados.Name = "TxtSeleccionados"
        Me.TxtSeleccionados.ReadOnly = True
        Me.TxtSeleccionados.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtSeleccionados.Size = New System.Drawing.Size(67, 20)
        Me.TxtSeleccionados.TabIndex = 3
        Me.TxtSeleccionados.TabStop = False
        Me.TxtSeleccionados.Text = "0"
        Me.TxtSeleccionados.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSeleccionados.Value = CType(0, Decimal)
        '
        'TxtImporte
        '
        Me.TxtImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtImporte.BackColor = System.Drawing.SystemColors.Control
        Me.TxtImporte.DataBaseField = ""
        Me.TxtImporte.DataBaseValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TxtImporte.Decimals = CType(2, Byte)
        Me.TxtImporte.FocusedBackColor = System.Drawing.Color.Azure
        Me.TxtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImporte.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtImporte.Location = New System.Drawing.Point(1249, 464)
        Me.TxtImporte.MaxRecommendedValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtImporte.Maxvalue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.TxtImporte.MinRecommendedValue = CType(0, Decimal)
        Me.TxtImporte.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.TxtImporte.Name = "TxtImporte"
        Me.TxtImporte.ReadOnly = True
        Me.TxtImporte.ReadOnlyBackColor = System.Drawing.Color.Khaki
        Me.TxtImporte.Size = New System.Drawing.Size(122, 20)
        Me.TxtImporte.TabIndex = 5
        Me.TxtImporte.TabStop = False
        Me.TxtImporte.Text = "0,00"
        Me.TxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtImporte.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'LstRecibos
        '
        Me.LstRecibos.AllowRemove = False
        Me.LstRecibos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstRecibos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClFactura, Me.ClFechaEmision, Me.ClFechaVcto, Me.ClCliente, Me.ClNombreFiscal, Me.ClB2B, Me.ClCuentaIBAN, Me.ClImporteTotal, Me.ClImportePdte, Me.ClFPago, Me.ClTipoRecibo, Me.ClObservaciones})
        Me.LstRecibos.FullRowSelect = True
        Me.LstRecibos.HideSelection = False
        Me.LstRecibos.Location = New System.Drawing.Point(12, 34)
        Me.LstRecibos.Name = "LstRecibos"
        Me.LstRecibos.Size = New System.Drawing.Size(1359, 424)
        Me.LstRecibos.TabIndex = 1
        Me.LstRecibos.UseCompatibleStateImageBehavior = False
        Me.LstRecibos.View = System.Windows.Forms.View.Details
        Me.LstRecibos.VirtualCheckBoxes = True
        Me.LstRecibos.VirtualMode = True
        '
        'ClFactura
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClFactura, "")
        Me.LstRecibos.SetSortDataType(Me.ClFactura, "String")
        Me.ClFactura.Text = "Nº Factura"
        Me.ClFactura.Width = 72
        '
        'ClFechaEmision
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClFechaEmision, "")
        Me.LstRecibos.SetSortDataType(Me.ClFechaEmision, "DateTime")
        Me.ClFechaEmision.Text = "Fecha Emisión"
        Me.ClFechaEmision.Width = 84
        '
        'ClFechaVcto
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClFechaVcto, "")
        Me.LstRecibos.SetSortDataType(Me.ClFechaVcto, "DateTime")
        Me.ClFechaVcto.Text = "Fecha Vcto."
        Me.ClFechaVcto.Width = 73
        '
        'ClCliente
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClCliente, "")
        Me.LstRecibos.SetSortDataType(Me.ClCliente, "String")
        Me.ClCliente.Text = "Cliente"
        '
        'ClNombreFiscal
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClNombreFiscal, "")
        Me.LstRecibos.SetSortDataType(Me.ClNombreFiscal, "String")
        Me.ClNombreFiscal.Text = "Nombre Fiscal"
        Me.ClNombreFiscal.Width = 92
        '
        'ClB2B
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClB2B, "")
        Me.LstRecibos.SetSortDataType(Me.ClB2B, "String")
        Me.ClB2B.Text = "B2B"
        '
        'ClCuentaIBAN
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClCuentaIBAN, "")
        Me.LstRecibos.SetSortDataType(Me.ClCuentaIBAN, "String")
        Me.ClCuentaIBAN.Text = "Cuenta IBAN"
        Me.ClCuentaIBAN.Width = 82
        '
        'ClImporteTotal
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClImporteTotal, "")
        Me.LstRecibos.SetSortDataType(Me.ClImporteTotal, "Decimal")
        Me.ClImporteTotal.Text = "Importe Total"
        Me.ClImporteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClImporteTotal.Width = 76
        '
        'ClImportePdte
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClImportePdte, "")
        Me.LstRecibos.SetSortDataType(Me.ClImportePdte, "Decimal")
        Me.ClImportePdte.Text = "Importe Pdte."
        Me.ClImportePdte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClImportePdte.Width = 79
        '
        'ClFPago
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClFPago, "")
        Me.LstRecibos.SetSortDataType(Me.ClFPago, "String")
        Me.ClFPago.Text = "Forma Pago"
        '
        'ClTipoRecibo
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClTipoRecibo, "")
        Me.LstRecibos.SetSortDataType(Me.ClTipoRecibo, "String")
        Me.ClTipoRecibo.Text = "Tipo Recibo"
        Me.ClTipoRecibo.Width = 79
        '
        'ClObservaciones
        '
        Me.LstRecibos.SetHeaderToolTip(Me.ClObservaciones, "")
        Me.LstRecibos.SetSortDataType(Me.ClObservaciones, "String")
        Me.ClObservaciones.Text = "Observaciones"
        Me.ClObservaciones.Width = 104
        '
        'TVendedores
        '
        Me.TVendedores.MaxIdLenght = CType(3, Byte)
        Me.TVendedores.QuickMaxRegisters = CType(30, Short)
        Me.TVendedores.TableName = "Vendedores"
        '
        'FrmGestionCobros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(700, 300)
        Me.ClientSize = New System.Drawing.Size(1383, 496)
        Me.Controls.Add(Me.LblSeleccionados)
        Me.Controls.Add(Me.LblImporte)
        Me.Controls.Add(Me.TxtSeleccionados)
        Me.Controls.Add(Me.TxtImporte)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.LstRecibos)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmGestionCobros"
        Me.Text = "Gestión de cobros"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LstRecibos As BaseControls.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TsBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsEditar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsBorrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsMarcar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsRemesar As System.Windows.Forms.ToolStripButton
    Friend WithEvents TsContabilizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtImporte As BaseControls.NumericTextBox
    Friend WithEvents LblImporte As BaseControls.Label
    Friend WithEvents TxtSeleccionados As BaseControls.NumericTextBox
    Friend WithEvents LblSeleccionados As BaseControls.Label
    Friend WithEvents ClFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFechaEmision As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFechaVcto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClNombreFiscal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClCuentaIBAN As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClTipoRecibo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImporteTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClImportePdte As System.Windows.Forms.ColumnHeader
    Friend WithEvents ClFPago As System.Windows.Forms.ColumnHeader
    Friend WithEvents TClientes As FENLEREN.Data.Maestros.Clientes.Clientes
    Friend WithEvents TFacturas As FENLEREN.Data.Movimientos.Almacen.FacturasVenta
    Friend WithEvents TFPagos As FENLEREN.Data.Maestros.Tesoreria.FPagos
    Friend WithEvents ClB2B As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TsVistaPrevia As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TsImprimir As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TsPDF As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TsEmail As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TsAgrupar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TsAgruparClienteVcto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsAgruparFechaLarga As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsAgruparFechaCorta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuDesagrupar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TsDividir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClObservaciones As System.Windows.Forms.ColumnHeader
    Friend WithEvents TVendedores As FENLEREN.Data.Maestros.Otros.Vendedores
End Class
End Namespace
