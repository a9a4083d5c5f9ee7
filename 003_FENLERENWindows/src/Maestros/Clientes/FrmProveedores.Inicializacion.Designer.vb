Namespace Maestros.Clientes
Partial Class FrmProveedores
    Inherits FrmAcreedores


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim RadioBoxGroupItem25 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem26 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem27 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem28 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem29 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim RadioBoxGroupItem30 As Pribeza.WinForms.RadioBoxGroupItem = New Pribeza.WinForms.RadioBoxGroupItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProveedores))
        Me.TbpPedDev = New System.Windows.Forms.TabPage()
        Me.PresuPedLayOut = New System.Windows.Forms.TableLayoutPanel()
        Me.LstDevoluciones = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClCpsIDDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsSuDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFechaDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsNetoDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsImpuDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsTotalDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFraDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFecFraDev = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsRefDev = New System.Windows.Forms.ColumnHeader()
        Me.LstDetallePD = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClPDArticulo = New System.Windows.Forms.ColumnHeader()
        Me.ClPdNombre = New System.Windows.Forms.ColumnHeader()
        Me.ClPdVariante = New System.Windows.Forms.ColumnHeader()
        Me.ClPdUdMedida = New System.Windows.Forms.ColumnHeader()
        Me.ClPdUnidades = New System.Windows.Forms.ColumnHeader()
        Me.ClPdPrecio = New System.Windows.Forms.ColumnHeader()
        Me.ClPdDto1 = New System.Windows.Forms.ColumnHeader()
        Me.ClPdDto2 = New System.Windows.Forms.ColumnHeader()
        Me.ClPdDto3 = New System.Windows.Forms.ColumnHeader()
        Me.ClPdImporte = New System.Windows.Forms.ColumnHeader()
        Me.LstPedidos = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClCpsIdPed = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFechaPed = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsNetoPed = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsImpuestosPed = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsTotalPed = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsEstadoPed = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsRefPed = New System.Windows.Forms.ColumnHeader()
        Me.LblListaDevoluciones = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblListaPedidos = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDetallePresPed = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TbpAlbFact = New System.Windows.Forms.TabPage()
        Me.AlbFactLayOut = New System.Windows.Forms.TableLayoutPanel()
        Me.LstAlbaranesCompra = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClCpsIDAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsSuAlbaran = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFechaAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsNetoAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsImpuAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsTotalAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFraAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFecFraAlb = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsRefAlb = New System.Windows.Forms.ColumnHeader()
        Me.LstFacturasCompra = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClCpsEjercicio = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsIDFra = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsNFra = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFechaFra = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsNetoFra = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsImpuestosFra = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsTotalFra = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsFraComentario = New System.Windows.Forms.ColumnHeader()
        Me.LstDetalleAlbFact = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClCpsIDArt = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsArt = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsVariante = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsUdMedida = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsUds = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsPrecio = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsDto1 = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsDto2 = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsDto3 = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsTotal = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsLote = New System.Windows.Forms.ColumnHeader()
        Me.ClCpsCaducidad = New System.Windows.Forms.ColumnHeader()
        Me.LblAlbaranesVenta = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblFacturasVenta = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LblDetalleAlbFact = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.TbpHistorico = New System.Windows.Forms.TabPage()
        Me.LoHistVentas = New System.Windows.Forms.TableLayoutPanel()
        Me.LblHistCompras = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstHistoricoCompras = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClHvArticulo = New System.Windows.Forms.ColumnHeader()
        Me.ClHvNombre = New System.Windows.Forms.ColumnHeader()
        Me.ClHvAlbaran = New System.Windows.Forms.ColumnHeader()
        Me.ClHvFecha = New System.Windows.Forms.ColumnHeader()
        Me.ClHvComercial = New System.Windows.Forms.ColumnHeader()
        Me.ClHvVariante = New System.Windows.Forms.ColumnHeader()
        Me.ClHvUdMedida = New System.Windows.Forms.ColumnHeader()
        Me.ClHvUnidades = New System.Windows.Forms.ColumnHeader()
        Me.ClHvPrecio = New System.Windows.Forms.ColumnHeader()
        Me.ClHvDto1 = New System.Windows.Forms.ColumnHeader()
        Me.ClHvDto2 = New System.Windows.Forms.ColumnHeader()
        Me.ClHvDto3 = New System.Windows.Forms.ColumnHeader()
        Me.ClHvImporte = New System.Windows.Forms.ColumnHeader()
        Me.ClHvPNeto = New System.Windows.Forms.ColumnHeader()
        Me.ClHvRef = New System.Windows.Forms.ColumnHeader()
        Me.LblDetalleCompras = New FENLEREN.Windows.BaseControls.DgvTitle()
        Me.LstDetalleCompras = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDvAlbaran = New System.Windows.Forms.ColumnHeader()
        Me.ClDvFecha = New System.Windows.Forms.ColumnHeader()
        Me.ClDvVendedor = New System.Windows.Forms.ColumnHeader()
        Me.ClDvNombreVendedor = New System.Windows.Forms.ColumnHeader()
        Me.ClDvVariante = New System.Windows.Forms.ColumnHeader()
        Me.ClDvUdMedida = New System.Windows.Forms.ColumnHeader()
        Me.ClDvLote = New System.Windows.Forms.ColumnHeader()
        Me.ClDvCaducidad = New System.Windows.Forms.ColumnHeader()
        Me.ClDvUnidades = New System.Windows.Forms.ColumnHeader()
        Me.ClDvPrecio = New System.Windows.Forms.ColumnHeader()
        Me.ClDvDto1 = New System.Windows.Forms.ColumnHeader()
        Me.ClDvDto2 = New System.Windows.Forms.ColumnHeader()
        Me.ClDvDto3 = New System.Windows.Forms.ColumnHeader()
        Me.ClDvImporte = New System.Windows.Forms.ColumnHeader()
        Me.ClDvPNeto = New System.Windows.Forms.ColumnHeader()
        Me.ClDvReferencia = New System.Windows.Forms.ColumnHeader()
        Me.TbpDiagrama = New System.Windows.Forms.TabPage()
        Me.LoDiagramaArticulos = New System.Windows.Forms.TableLayoutPanel()
        Me.MainChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblAgruparPor = New FENLEREN.Windows.BaseControls.Label()
        Me.CmbAgrupar = New Pribeza.WinForms.ComboBox()
        Me.RbgChartContent = New Pribeza.WinForms.RadioBoxGroup()
        Me.TxtEjerciciosAComparar = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjerciciosAComparar = New FENLEREN.Windows.BaseControls.Label()
        Me.TxtEjercicioInicial = New FENLEREN.Windows.BaseControls.NumericTextBox()
        Me.LblEjercicioInicial = New FENLEREN.Windows.BaseControls.Label()
        Me.ChkChart3D = New System.Windows.Forms.CheckBox()
        Me.RbgChartStyle = New Pribeza.WinForms.RadioBoxGroup()
        Me.LstDiagramaCompras = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDgvFiltro = New System.Windows.Forms.ColumnHeader()
        Me.ClDgvNombre = New System.Windows.Forms.ColumnHeader()
        Me.ClDgvCantidad = New System.Windows.Forms.ColumnHeader()
        Me.ClDgvPrcTotal = New System.Windows.Forms.ColumnHeader()
        Me.ClDgvTotal = New System.Windows.Forms.ColumnHeader()
        Me.LstComprasAnuales = New FENLEREN.Windows.BaseControls.ListView()
        Me.ClDvaMes = New System.Windows.Forms.ColumnHeader()
        Me.ClDvaUnidades = New System.Windows.Forms.ColumnHeader()
        Me.ClDvaImporte = New System.Windows.Forms.ColumnHeader()
        Me.ClDvaPMC = New System.Windows.Forms.ColumnHeader()
        Me.ClDvaDesviación = New System.Windows.Forms.ColumnHeader()
        Me.MainTab.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbpPedDev.SuspendLayout()
        Me.PresuPedLayOut.SuspendLayout()
        Me.TbpAlbFact.SuspendLayout()
        Me.AlbFactLayOut.SuspendLayout()
        Me.TbpHistorico.SuspendLayout()
        Me.LoHistVentas.SuspendLayout()
        Me.TbpDiagrama.SuspendLayout()
        Me.LoDiagramaArticulos.SuspendLayout()
        If ConGrafico Then CType(Me.MainChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.TbpPedDev)
        Me.MainTab.Controls.Add(Me.TbpAlbFact)
        Me.MainTab.Controls.Add(Me.TbpHistorico)
        Me.MainTab.Controls.Add(Me.TbpDiagrama)
        Me.MainTab.Location = New System.Drawing.Point(0, 56)
        Me.MainTab.Size = New System.Drawing.Size(884, 556)
        Me.MainToolTip.SetToolTip(Me.MainTab, "Ficha de Proveedores")
        Me.MainTab.Controls.SetChildIndex(Me.TbpDiagrama, 0)
        Me.MainTab.Controls.SetChildIndex(Me.TbpHistorico, 0)
        Me.MainTab.Controls.SetChildIndex(Me.TbpAlbFact, 0)
        Me.MainTab.Controls.SetChildIndex(Me.TbpPedDev, 0)
        '
        'TProveedores
        '
        Me.TProveedores.EsAcreedor = False
        '
        'TbpPedDev
        '
        Me.TbpPedDev.BackColor = System.Drawing.SystemColors.Control
        Me.TbpPedDev.Controls.Add(Me.PresuPedLayOut)
        Me.TbpPedDev.Location = New System.Drawing.Point(4, 22)
        Me.TbpPedDev.Name = "TbpPedDev"
        Me.TbpPedDev.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpPedDev.Size = New System.Drawing.Size(876, 530)
        Me.TbpPedDev.TabIndex = 4
        Me.TbpPedDev.Text = "Pedidos / Devoluciones"
        '
        'PresuPedLayOut
        '
        Me.PresuPedLayOut.ColumnCount = 2
        Me.PresuPedLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.PresuPedLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.PresuPedLayOut.Controls.Add(Me.LstDevoluciones, 1, 1)
        Me.PresuPedLayOut.Controls.Add(Me.LstDetallePD, 0, 3)
        Me.PresuPedLayOut.Controls.Add(Me.LstPedidos, 0, 1)
        Me.PresuPedLayOut.Controls.Add(Me.LblListaDevoluciones, 1, 0)
        Me.PresuPedLayOut.Controls.Add(Me.LblListaPedidos, 0, 0)
        Me.PresuPedLayOut.Controls.Add(Me.LblDetallePresPed, 0, 2)
        Me.PresuPedLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PresuPedLayOut.Location = New System.Drawing.Point(3, 3)
        Me.PresuPedLayOut.Name = "PresuPedLayOut"
        Me.PresuPedLayOut.RowCount = 4
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PresuPedLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.PresuPedLayOut.Size = New System.Drawing.Size(870, 524)
        Me.PresuPedLayOut.TabIndex = 1
        '
        'LstDevoluciones
        '
        Me.LstDevoluciones.AllowRemove = False
        Me.LstDevoluciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCpsIDDev, Me.ClCpsSuDev, Me.ClCpsFechaDev, Me.ClCpsNetoDev, Me.ClCpsImpuDev, Me.ClCpsTotalDev, Me.ClCpsFraDev, Me.ClCpsFecFraDev, Me.ClCpsRefDev})
        Me.LstDevoluciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDevoluciones.FullRowSelect = True
        Me.LstDevoluciones.HideSelection = False
        Me.LstDevoluciones.Location = New System.Drawing.Point(438, 23)
        Me.LstDevoluciones.MultiSelect = False
        Me.LstDevoluciones.Name = "LstDevoluciones"
        Me.LstDevoluciones.Size = New System.Drawing.Size(429, 236)
        Me.LstDevoluciones.TabIndex = 3
        Me.LstDevoluciones.UseCompatibleStateImageBehavior = False
        Me.LstDevoluciones.View = System.Windows.Forms.View.Details
        Me.LstDevoluciones.VirtualMode = True
        '
        'ClCpsIDDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsIDDev, "Número interno de la devolución")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsIDDev, "String")
        Me.ClCpsIDDev.Text = "Nº Devolución"
        '
        'ClCpsSuDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsSuDev, "Número del albarán de devolución del proveedor")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsSuDev, "String")
        Me.ClCpsSuDev.Text = "Su Albarán"
        '
        'ClCpsFechaDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsFechaDev, "Fecha de salida de la mercancía en su almacén")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsFechaDev, "DateTime")
        Me.ClCpsFechaDev.Text = "Fecha"
        '
        'ClCpsNetoDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsNetoDev, "Importe neto de la devolución (base imponible)")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsNetoDev, "Decimal")
        Me.ClCpsNetoDev.Text = "Importe Neto"
        Me.ClCpsNetoDev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsImpuDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsImpuDev, "Importe del IVA + Recargo de equivalencia")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsImpuDev, "Decimal")
        Me.ClCpsImpuDev.Text = "Importe IVA"
        Me.ClCpsImpuDev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsTotalDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsTotalDev, "Importe Total de la devolución")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsTotalDev, "Decimal")
        Me.ClCpsTotalDev.Text = "Importe Líquido"
        Me.ClCpsTotalDev.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsFraDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsFraDev, "Número de factura del proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si la devolu" &
        "ción estuviese incluida en varias facturas, aquí solo se mostrará la primera de e" &
        "llas.")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsFraDev, "String")
        Me.ClCpsFraDev.Text = "Número Factura"
        '
        'ClCpsFecFraDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsFecFraDev, "Fecha de factura del proveedor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si la devolución es" &
        "tuviese incluida en varias facturas, aquí solo se mostrará la primera de ellas.")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsFecFraDev, "DateTime")
        Me.ClCpsFecFraDev.Text = "Fecha Factura"
        '
        'ClCpsRefDev
        '
        Me.LstDevoluciones.SetHeaderToolTip(Me.ClCpsRefDev, "Referencia en la cabecera de la devolución")
        Me.LstDevoluciones.SetSortDataType(Me.ClCpsRefDev, "String")
        Me.ClCpsRefDev.Text = "Referencia"
        '
        'LstDetallePD
        '
        Me.LstDetallePD.AllowRemove = False
        Me.LstDetallePD.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClPDArticulo, Me.ClPdNombre, Me.ClPdVariante, Me.ClPdUdMedida, Me.ClPdUnidades, Me.ClPdPrecio, Me.ClPdDto1, Me.ClPdDto2, Me.ClPdDto3, Me.ClPdImporte})
        Me.PresuPedLayOut.SetColumnSpan(Me.LstDetallePD, 2)
        Me.LstDetallePD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetallePD.FullRowSelect = True
        Me.LstDetallePD.HideSelection = False
        Me.LstDetallePD.Location = New System.Drawing.Point(3, 285)
        Me.LstDetallePD.MultiSelect = False
        Me.LstDetallePD.Name = "LstDetallePD"
        Me.LstDetallePD.Size = New System.Drawing.Size(864, 236)
        Me.LstDetallePD.TabIndex = 2
        Me.LstDetallePD.UseCompatibleStateImageBehavior = False
        Me.LstDetallePD.View = System.Windows.Forms.View.Details
        Me.LstDetallePD.VirtualMode = True
        '
        'ClPDArticulo
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPDArticulo, "Identificador del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPDArticulo, "String")
        Me.ClPDArticulo.Text = "Artículo"
        '
        'ClPdNombre
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdNombre, "Nombre del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdNombre, "String")
        Me.ClPdNombre.Text = "Descripción"
        '
        'ClPdVariante
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdVariante, "Nombre de la variante del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdVariante, "String")
        Me.ClPdVariante.Text = "Variante"
        '
        'ClPdUdMedida
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdUdMedida, "Unidad de medida del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdUdMedida, "String")
        Me.ClPdUdMedida.Text = "Und. Medida"
        '
        'ClPdUnidades
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdUnidades, "Número de unidades del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdUnidades, "Decimal")
        Me.ClPdUnidades.Text = "Unidades"
        '
        'ClPdPrecio
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdPrecio, "Precio del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdPrecio, "Decimal")
        Me.ClPdPrecio.Text = "Precio"
        Me.ClPdPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClPdDto1
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdDto1, "Primer descuento aplicado el precio del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdDto1, "Decimal")
        Me.ClPdDto1.Text = "%Dto 1"
        '
        'ClPdDto2
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdDto2, "Segundo descuento aplicado al precio del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdDto2, "Decimal")
        Me.ClPdDto2.Text = "%Dto 2"
        '
        'ClPdDto3
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdDto3, "Tercer descuento aplicado al precio del artículo")
        Me.LstDetallePD.SetSortDataType(Me.ClPdDto3, "Decimal")
        Me.ClPdDto3.Text = "%Dto 3"
        '
        'ClPdImporte
        '
        Me.LstDetallePD.SetHeaderToolTip(Me.ClPdImporte, "Importe total de la línea")
        Me.LstDetallePD.SetSortDataType(Me.ClPdImporte, "Decimal")
        Me.ClPdImporte.Text = "Importe"
        '
        'LstPedidos
        '
        Me.LstPedidos.AllowRemove = False
        Me.LstPedidos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCpsIdPed, Me.ClCpsFechaPed, Me.ClCpsNetoPed, Me.ClCpsImpuestosPed, Me.ClCpsTotalPed, Me.ClCpsEstadoPed, Me.ClCpsRefPed})
        Me.LstPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstPedidos.FullRowSelect = True
        Me.LstPedidos.HideSelection = False
        Me.LstPedidos.Location = New System.Drawing.Point(3, 23)
        Me.LstPedidos.MultiSelect = False
        Me.LstPedidos.Name = "LstPedidos"
        Me.LstPedidos.Size = New System.Drawing.Size(429, 236)
        Me.LstPedidos.TabIndex = 0
        Me.LstPedidos.UseCompatibleStateImageBehavior = False
        Me.LstPedidos.View = System.Windows.Forms.View.Details
        Me.LstPedidos.VirtualMode = True
        '
        'ClCpsIdPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsIdPed, "Número interno del pedido a proveedor")
        Me.LstPedidos.SetSortDataType(Me.ClCpsIdPed, "String")
        Me.ClCpsIdPed.Text = "Número Pedido"
        '
        'ClCpsFechaPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsFechaPed, "Fecha de emisión del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClCpsFechaPed, "DateTime")
        Me.ClCpsFechaPed.Text = "Fecha"
        '
        'ClCpsNetoPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsNetoPed, "Importe neto del pedido (base imponible)")
        Me.LstPedidos.SetSortDataType(Me.ClCpsNetoPed, "Decimal")
        Me.ClCpsNetoPed.Text = "Importe Neto"
        Me.ClCpsNetoPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsImpuestosPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsImpuestosPed, "Importe del IVA + Recargo de equivalencia")
        Me.LstPedidos.SetSortDataType(Me.ClCpsImpuestosPed, "Decimal")
        Me.ClCpsImpuestosPed.Text = "Importe IVA"
        Me.ClCpsImpuestosPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsTotalPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsTotalPed, "Importe Total del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClCpsTotalPed, "Decimal")
        Me.ClCpsTotalPed.Text = "Importe Líquido"
        Me.ClCpsTotalPed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsEstadoPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsEstadoPed, "Estado de servicio del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClCpsEstadoPed, "String")
        Me.ClCpsEstadoPed.Text = "Estado"
        '
        'ClCpsRefPed
        '
        Me.LstPedidos.SetHeaderToolTip(Me.ClCpsRefPed, "Referencia en la cabecera del pedido")
        Me.LstPedidos.SetSortDataType(Me.ClCpsRefPed, "String")
        Me.ClCpsRefPed.Text = "Referencia"
        '
        'LblListaDevoluciones
        '
        Me.LblListaDevoluciones.AutoSize = True
        Me.LblListaDevoluciones.BackColor = System.Drawing.Color.LightGreen
        Me.LblListaDevoluciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListaDevoluciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblListaDevoluciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblListaDevoluciones.ForeColor = System.Drawing.Color.Navy
        Me.LblListaDevoluciones.Location = New System.Drawing.Point(438, 0)
        Me.LblListaDevoluciones.Name = "LblListaDevoluciones"
        Me.LblListaDevoluciones.Size = New System.Drawing.Size(429, 20)
        Me.LblListaDevoluciones.TabIndex = 1
        Me.LblListaDevoluciones.Text = "Devoluciones a proveedor"
        Me.LblListaDevoluciones.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblListaPedidos
        '
        Me.LblListaPedidos.AutoSize = True
        Me.LblListaPedidos.BackColor = System.Drawing.Color.LightGreen
        Me.LblListaPedidos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblListaPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblListaPedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblListaPedidos.ForeColor = System.Drawing.Color.Navy
        Me.LblListaPedidos.Location = New System.Drawing.Point(3, 0)
        Me.LblListaPedidos.Name = "LblListaPedidos"
        Me.LblListaPedidos.Size = New System.Drawing.Size(429, 20)
        Me.LblListaPedidos.TabIndex = 1
        Me.LblListaPedidos.Text = "Pedidos de compra"
        Me.LblListaPedidos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDetallePresPed
        '
        Me.LblDetallePresPed.AutoSize = True
        Me.LblDetallePresPed.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetallePresPed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PresuPedLayOut.SetColumnSpan(Me.LblDetallePresPed, 2)
        Me.LblDetallePresPed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetallePresPed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetallePresPed.ForeColor = System.Drawing.Color.Navy
        Me.LblDetallePresPed.Location = New System.Drawing.Point(3, 262)
        Me.LblDetallePresPed.Name = "LblDetallePresPed"
        Me.LblDetallePresPed.Size = New System.Drawing.Size(864, 20)
        Me.LblDetallePresPed.TabIndex = 1
        Me.LblDetallePresPed.Text = "Detalle de lineas"
        Me.LblDetallePresPed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbpAlbFact
        '
        Me.TbpAlbFact.BackColor = System.Drawing.SystemColors.Control
        Me.TbpAlbFact.Controls.Add(Me.AlbFactLayOut)
        Me.TbpAlbFact.Location = New System.Drawing.Point(4, 22)
        Me.TbpAlbFact.Name = "TbpAlbFact"
        Me.TbpAlbFact.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpAlbFact.Size = New System.Drawing.Size(876, 530)
        Me.TbpAlbFact.TabIndex = 5
        Me.TbpAlbFact.Text = "Albaranes / Facturas"
        '
        'AlbFactLayOut
        '
        Me.AlbFactLayOut.ColumnCount = 2
        Me.AlbFactLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.AlbFactLayOut.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.AlbFactLayOut.Controls.Add(Me.LstAlbaranesCompra, 0, 1)
        Me.AlbFactLayOut.Controls.Add(Me.LstFacturasCompra, 1, 1)
        Me.AlbFactLayOut.Controls.Add(Me.LstDetalleAlbFact, 0, 3)
        Me.AlbFactLayOut.Controls.Add(Me.LblAlbaranesVenta, 0, 0)
        Me.AlbFactLayOut.Controls.Add(Me.LblFacturasVenta, 1, 0)
        Me.AlbFactLayOut.Controls.Add(Me.LblDetalleAlbFact, 0, 2)
        Me.AlbFactLayOut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AlbFactLayOut.Location = New System.Drawing.Point(3, 3)
        Me.AlbFactLayOut.Name = "AlbFactLayOut"
        Me.AlbFactLayOut.RowCount = 4
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.AlbFactLayOut.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.AlbFactLayOut.Size = New System.Drawing.Size(870, 524)
        Me.AlbFactLayOut.TabIndex = 2
        '
        'LstAlbaranesCompra
        '
        Me.LstAlbaranesCompra.AllowRemove = False
        Me.LstAlbaranesCompra.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCpsIDAlb, Me.ClCpsSuAlbaran, Me.ClCpsFechaAlb, Me.ClCpsNetoAlb, Me.ClCpsImpuAlb, Me.ClCpsTotalAlb, Me.ClCpsFraAlb, Me.ClCpsFecFraAlb, Me.ClCpsRefAlb})
        Me.LstAlbaranesCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstAlbaranesCompra.FullRowSelect = True
        Me.LstAlbaranesCompra.HideSelection = False
        Me.LstAlbaranesCompra.Location = New System.Drawing.Point(3, 23)
        Me.LstAlbaranesCompra.MultiSelect = False
        Me.LstAlbaranesCompra.Name = "LstAlbaranesCompra"
        Me.LstAlbaranesCompra.Size = New System.Drawing.Size(429, 236)
        Me.LstAlbaranesCompra.TabIndex = 0
        Me.LstAlbaranesCompra.UseCompatibleStateImageBehavior = False
        Me.LstAlbaranesCompra.View = System.Windows.Forms.View.Details
        Me.LstAlbaranesCompra.VirtualMode = True
        '
        'ClCpsIDAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsIDAlb, "Número de albarán interno.")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsIDAlb, "String")
        Me.ClCpsIDAlb.Text = "Número"
        '
        'ClCpsSuAlbaran
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsSuAlbaran, "Número de albarán del proveedor")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsSuAlbaran, "String")
        Me.ClCpsSuAlbaran.Text = "Su Albarán"
        '
        'ClCpsFechaAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsFechaAlb, "Fecha de recepción del albarán")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsFechaAlb, "DateTime")
        Me.ClCpsFechaAlb.Text = "Fecha"
        '
        'ClCpsNetoAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsNetoAlb, "Importe Neto (Base imponible)")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsNetoAlb, "Decimal")
        Me.ClCpsNetoAlb.Text = "Importe Neto"
        Me.ClCpsNetoAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsImpuAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsImpuAlb, "Importe de IVA + Recargo de equivalencia")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsImpuAlb, "Decimal")
        Me.ClCpsImpuAlb.Text = "Importe IVA"
        Me.ClCpsImpuAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsTotalAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsTotalAlb, "Importe Total del albarán")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsTotalAlb, "Decimal")
        Me.ClCpsTotalAlb.Text = "Importe Líquido"
        Me.ClCpsTotalAlb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsFraAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsFraAlb, "Número de factura en la que se incluye el albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si el albarán" &
        " estuviese incluido en más de una factura, aquí se mostrará solo la primera.")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsFraAlb, "String")
        Me.ClCpsFraAlb.Text = "Número Factura"
        '
        'ClCpsFecFraAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsFecFraAlb, "Fecha de la factura en la que se incluye el albarán." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S" &
        "i el albarán estuviese incluido en más de una factura, aquí se mostrará solo la p" &
        "rimera.")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsFecFraAlb, "DateTime")
        Me.ClCpsFecFraAlb.Text = "Fecha Factura"
        '
        'ClCpsRefAlb
        '
        Me.LstAlbaranesCompra.SetHeaderToolTip(Me.ClCpsRefAlb, "Referencia en la cabecera del albarán")
        Me.LstAlbaranesCompra.SetSortDataType(Me.ClCpsRefAlb, "String")
        Me.ClCpsRefAlb.Text = "Referencia"
        '
        'LstFacturasCompra
        '
        Me.LstFacturasCompra.AllowRemove = False
        Me.LstFacturasCompra.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCpsEjercicio, Me.ClCpsIDFra, Me.ClCpsNFra, Me.ClCpsFechaFra, Me.ClCpsNetoFra, Me.ClCpsImpuestosFra, Me.ClCpsTotalFra, Me.ClCpsFraComentario})
        Me.LstFacturasCompra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFacturasCompra.FullRowSelect = True
        Me.LstFacturasCompra.HideSelection = False
        Me.LstFacturasCompra.Location = New System.Drawing.Point(438, 23)
        Me.LstFacturasCompra.MultiSelect = False
        Me.LstFacturasCompra.Name = "LstFacturasCompra"
        Me.LstFacturasCompra.Size = New System.Drawing.Size(429, 236)
        Me.LstFacturasCompra.TabIndex = 0
        Me.LstFacturasCompra.UseCompatibleStateImageBehavior = False
        Me.LstFacturasCompra.View = System.Windows.Forms.View.Details
        Me.LstFacturasCompra.VirtualMode = True
        '
        'ClCpsEjercicio
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsEjercicio, "Ejercicio al que pertenece la factura")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsEjercicio, "Int16")
        Me.ClCpsEjercicio.Text = "Ejercicio"
        '
        'ClCpsIDFra
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsIDFra, "Número interno de la factura")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsIDFra, "String")
        Me.ClCpsIDFra.Text = "Nº Recepción"
        '
        'ClCpsNFra
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsNFra, "Número de factura del proveedor")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsNFra, "String")
        Me.ClCpsNFra.Text = "Nº Factura"
        '
        'ClCpsFechaFra
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsFechaFra, "Fecha de emisión de la factura")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsFechaFra, "DateTime")
        Me.ClCpsFechaFra.Text = "Fecha Factura"
        '
        'ClCpsNetoFra
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsNetoFra, "Importe neto de la factura (base imponible)")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsNetoFra, "Decimal")
        Me.ClCpsNetoFra.Text = "Importe Neto"
        Me.ClCpsNetoFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsImpuestosFra
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsImpuestosFra, "Importe del IVA + Recargo de equivalencia")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsImpuestosFra, "Decimal")
        Me.ClCpsImpuestosFra.Text = "Importe IVA"
        Me.ClCpsImpuestosFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsTotalFra
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsTotalFra, "Importe Total de la factura")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsTotalFra, "Decimal")
        Me.ClCpsTotalFra.Text = "Importe Líquido"
        Me.ClCpsTotalFra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsFraComentario
        '
        Me.LstFacturasCompra.SetHeaderToolTip(Me.ClCpsFraComentario, "Comentario asociado a la factura")
        Me.LstFacturasCompra.SetSortDataType(Me.ClCpsFraComentario, "String")
        Me.ClCpsFraComentario.Text = "Comentario"
        '
        'LstDetalleAlbFact
        '
        Me.LstDetalleAlbFact.AllowRemove = False
        Me.LstDetalleAlbFact.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClCpsIDArt, Me.ClCpsArt, Me.ClCpsVariante, Me.ClCpsUdMedida, Me.ClCpsUds, Me.ClCpsPrecio, Me.ClCpsDto1, Me.ClCpsDto2, Me.ClCpsDto3, Me.ClCpsTotal, Me.ClCpsLote, Me.ClCpsCaducidad})
        Me.AlbFactLayOut.SetColumnSpan(Me.LstDetalleAlbFact, 2)
        Me.LstDetalleAlbFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalleAlbFact.FullRowSelect = True
        Me.LstDetalleAlbFact.HideSelection = False
        Me.LstDetalleAlbFact.Location = New System.Drawing.Point(3, 285)
        Me.LstDetalleAlbFact.MultiSelect = False
        Me.LstDetalleAlbFact.Name = "LstDetalleAlbFact"
        Me.LstDetalleAlbFact.Size = New System.Drawing.Size(864, 236)
        Me.LstDetalleAlbFact.TabIndex = 0
        Me.LstDetalleAlbFact.UseCompatibleStateImageBehavior = False
        Me.LstDetalleAlbFact.View = System.Windows.Forms.View.Details
        Me.LstDetalleAlbFact.VirtualMode = True
        '
        'ClCpsIDArt
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsIDArt, "Código del artículo de la línea de venta")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsIDArt, "String")
        Me.ClCpsIDArt.Text = "Artículo"
        '
        'ClCpsArt
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsArt, "Descripción de la línea de venta. No tiene porque coincidir con la descripción ac" &
        "tual del artículo ya que se puede personalizar el texto para cada línea.")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsArt, "String")
        Me.ClCpsArt.Text = "Descripción"
        '
        'ClCpsVariante
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsVariante, "Descripción de la variante de artículo")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsVariante, "String")
        Me.ClCpsVariante.Text = "Variante"
        '
        'ClCpsUdMedida
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsUdMedida, "Descripción de la Unidad de medida de artículo")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsUdMedida, "String")
        Me.ClCpsUdMedida.Text = "Und. Medida"
        '
        'ClCpsUds
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsUds, "Unidades compradas en la unidad de medida especificada ")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsUds, "Decimal")
        Me.ClCpsUds.Text = "Unidades"
        '
        'ClCpsPrecio
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsPrecio, "Precio de compra sin iva ")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsPrecio, "Decimal")
        Me.ClCpsPrecio.Text = "Precio"
        Me.ClCpsPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClCpsDto1
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsDto1, "Primer descuento de la línea de compra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsDto1, "Decimal")
        Me.ClCpsDto1.Text = "%Dto 1"
        '
        'ClCpsDto2
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsDto2, "Segundo descuento de la línea de compra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsDto2, "Decimal")
        Me.ClCpsDto2.Text = "%Dto 2"
        '
        'ClCpsDto3
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsDto3, "Tercer descuento de la línea de compra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsDto3, "Decimal")
        Me.ClCpsDto3.Text = "%Dto 3"
        '
        'ClCpsTotal
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsTotal, "Importe de la línea de compra")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsTotal, "Decimal")
        Me.ClCpsTotal.Text = "Importe"
        '
        'ClCpsLote
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsLote, "Número de lote que se ha comprado")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsLote, "String")
        Me.ClCpsLote.Text = "Lote"
        '
        'ClCpsCaducidad
        '
        Me.LstDetalleAlbFact.SetHeaderToolTip(Me.ClCpsCaducidad, "Fecha de caducidad del número de lote indicado")
        Me.LstDetalleAlbFact.SetSortDataType(Me.ClCpsCaducidad, "DateTime")
        Me.ClCpsCaducidad.Text = "Caducidad"
        '
        'LblAlbaranesVenta
        '
        Me.LblAlbaranesVenta.AutoSize = True
        Me.LblAlbaranesVenta.BackColor = System.Drawing.Color.LightGreen
        Me.LblAlbaranesVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblAlbaranesVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblAlbaranesVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblAlbaranesVenta.ForeColor = System.Drawing.Color.Navy
        Me.LblAlbaranesVenta.Location = New System.Drawing.Point(3, 0)
        Me.LblAlbaranesVenta.Name = "LblAlbaranesVenta"
        Me.LblAlbaranesVenta.Size = New System.Drawing.Size(429, 20)
        Me.LblAlbaranesVenta.TabIndex = 1
        Me.LblAlbaranesVenta.Text = "Albaranes de Compra"
        Me.LblAlbaranesVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblFacturasVenta
        '
        Me.LblFacturasVenta.AutoSize = True
        Me.LblFacturasVenta.BackColor = System.Drawing.Color.LightGreen
        Me.LblFacturasVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFacturasVenta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFacturasVenta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblFacturasVenta.ForeColor = System.Drawing.Color.Navy
        Me.LblFacturasVenta.Location = New System.Drawing.Point(438, 0)
        Me.LblFacturasVenta.Name = "LblFacturasVenta"
        Me.LblFacturasVenta.Size = New System.Drawing.Size(429, 20)
        Me.LblFacturasVenta.TabIndex = 1
        Me.LblFacturasVenta.Text = "Facturas de Compra"
        Me.LblFacturasVenta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblDetalleAlbFact
        '
        Me.LblDetalleAlbFact.AutoSize = True
        Me.LblDetalleAlbFact.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalleAlbFact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AlbFactLayOut.SetColumnSpan(Me.LblDetalleAlbFact, 2)
        Me.LblDetalleAlbFact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleAlbFact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalleAlbFact.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalleAlbFact.Location = New System.Drawing.Point(3, 262)
        Me.LblDetalleAlbFact.Name = "LblDetalleAlbFact"
        Me.LblDetalleAlbFact.Size = New System.Drawing.Size(864, 20)
        Me.LblDetalleAlbFact.TabIndex = 1
        Me.LblDetalleAlbFact.Text = "Detalle de lineas"
        Me.LblDetalleAlbFact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbpHistorico
        '
        Me.TbpHistorico.BackColor = System.Drawing.SystemColors.Control
        Me.TbpHistorico.Controls.Add(Me.LoHistVentas)
        Me.TbpHistorico.Location = New System.Drawing.Point(4, 22)
        Me.TbpHistorico.Name = "TbpHistorico"
        Me.TbpHistorico.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpHistorico.Size = New System.Drawing.Size(876, 530)
        Me.TbpHistorico.TabIndex = 6
        Me.TbpHistorico.Text = "Histórico de compras"
        '
        'LoHistVentas
        '
        Me.LoHistVentas.ColumnCount = 1
        Me.LoHistVentas.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LoHistVentas.Controls.Add(Me.LblHistCompras, 0, 0)
        Me.LoHistVentas.Controls.Add(Me.LstHistoricoCompras, 0, 1)
        Me.LoHistVentas.Controls.Add(Me.LblDetalleCompras, 0, 2)
        Me.LoHistVentas.Controls.Add(Me.LstDetalleCompras, 0, 3)
        Me.LoHistVentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoHistVentas.Location = New System.Drawing.Point(3, 3)
        Me.LoHistVentas.Name = "LoHistVentas"
        Me.LoHistVentas.RowCount = 4
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.LoHistVentas.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoHistVentas.Size = New System.Drawing.Size(870, 524)
        Me.LoHistVentas.TabIndex = 3
        '
        'LblHistCompras
        '
        Me.LblHistCompras.AutoSize = True
        Me.LblHistCompras.BackColor = System.Drawing.Color.LightGreen
        Me.LblHistCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHistCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblHistCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblHistCompras.ForeColor = System.Drawing.Color.Navy
        Me.LblHistCompras.Location = New System.Drawing.Point(3, 0)
        Me.LblHistCompras.Name = "LblHistCompras"
        Me.LblHistCompras.Size = New System.Drawing.Size(864, 20)
        Me.LblHistCompras.TabIndex = 0
        Me.LblHistCompras.Text = "Última compra por cada artículo"
        Me.LblHistCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstHistoricoCompras
        '
        Me.LstHistoricoCompras.AllowRemove = False
        Me.LstHistoricoCompras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClHvArticulo, Me.ClHvNombre, Me.ClHvAlbaran, Me.ClHvFecha, Me.ClHvComercial, Me.ClHvVariante, Me.ClHvUdMedida, Me.ClHvUnidades, Me.ClHvPrecio, Me.ClHvDto1, Me.ClHvDto2, Me.ClHvDto3, Me.ClHvImporte, Me.ClHvPNeto, Me.ClHvRef})
        Me.LstHistoricoCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstHistoricoCompras.FullRowSelect = True
        Me.LstHistoricoCompras.HideSelection = False
        Me.LstHistoricoCompras.Location = New System.Drawing.Point(3, 23)
        Me.LstHistoricoCompras.MultiSelect = False
        Me.LstHistoricoCompras.Name = "LstHistoricoCompras"
        Me.LstHistoricoCompras.Size = New System.Drawing.Size(864, 236)
        Me.LstHistoricoCompras.TabIndex = 1
        Me.LstHistoricoCompras.UseCompatibleStateImageBehavior = False
        Me.LstHistoricoCompras.View = System.Windows.Forms.View.Details
        Me.LstHistoricoCompras.VirtualMode = True
        '
        'ClHvArticulo
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvArticulo, "Código del artículo comprado")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvArticulo, "String")
        Me.ClHvArticulo.Text = "Artículo"
        Me.ClHvArticulo.Width = 70
        '
        'ClHvNombre
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvNombre, "Nombre del proveedor al que se le ha comprado el artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvNombre, "String")
        Me.ClHvNombre.Text = "Nombre Fiscal"
        Me.ClHvNombre.Width = 211
        '
        'ClHvAlbaran
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvAlbaran, "Albarán de compra en el que está incluido el artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvAlbaran, "String")
        Me.ClHvAlbaran.Text = "Albarán"
        '
        'ClHvFecha
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvFecha, "Fecha del albarán de compra del artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvFecha, "DateTime")
        Me.ClHvFecha.Text = "Fecha"
        Me.ClHvFecha.Width = 80
        '
        'ClHvComercial
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvComercial, "Nombre del vendedor  que tiene asignado el albarán")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvComercial, "String")
        Me.ClHvComercial.Text = "Vendedor"
        '
        'ClHvVariante
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvVariante, "Nombre de la variante del artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvVariante, "String")
        Me.ClHvVariante.Text = "Variante"
        '
        'ClHvUdMedida
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvUdMedida, "Unidad de medida del artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvUdMedida, "String")
        Me.ClHvUdMedida.Text = "Ud. Medida"
        '
        'ClHvUnidades
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvUnidades, "Unidades compradas del artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvUnidades, "Decimal")
        Me.ClHvUnidades.Text = "Unidades"
        Me.ClHvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvPrecio
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvPrecio, "Precio de compra del artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvPrecio, "Decimal")
        Me.ClHvPrecio.Text = "Precio"
        Me.ClHvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClHvPrecio.Width = 80
        '
        'ClHvDto1
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvDto1, "Primer descuento que se aplica a la línea" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvDto1, "Decimal")
        Me.ClHvDto1.Text = "Dto1"
        Me.ClHvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvDto2
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvDto2, "Segundo descuento que se aplica a la línea" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvDto2, "Decimal")
        Me.ClHvDto2.Text = "Dto2"
        Me.ClHvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvDto3
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvDto3, "Tercer descuento que se aplica a la línea" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvDto3, "Decimal")
        Me.ClHvDto3.Text = "Dto3"
        Me.ClHvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvImporte
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvImporte, "Importe correspondiente a la línea ")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvImporte, "Decimal")
        Me.ClHvImporte.Text = "Importe"
        Me.ClHvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClHvImporte.Width = 100
        '
        'ClHvPNeto
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvPNeto, "Base imponible de la línea")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvPNeto, "Decimal")
        Me.ClHvPNeto.Text = "Precio Neto"
        Me.ClHvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClHvRef
        '
        Me.LstHistoricoCompras.SetHeaderToolTip(Me.ClHvRef, "Referencia del artículo")
        Me.LstHistoricoCompras.SetSortDataType(Me.ClHvRef, "String")
        Me.ClHvRef.Text = "Referencia"
        '
        'LblDetalleCompras
        '
        Me.LblDetalleCompras.AutoSize = True
        Me.LblDetalleCompras.BackColor = System.Drawing.Color.LightGreen
        Me.LblDetalleCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDetalleCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDetalleCompras.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblDetalleCompras.ForeColor = System.Drawing.Color.Navy
        Me.LblDetalleCompras.Location = New System.Drawing.Point(3, 262)
        Me.LblDetalleCompras.Name = "LblDetalleCompras"
        Me.LblDetalleCompras.Size = New System.Drawing.Size(864, 20)
        Me.LblDetalleCompras.TabIndex = 2
        Me.LblDetalleCompras.Text = "Detalle de compra del artículo seleccionado"
        Me.LblDetalleCompras.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstDetalleCompras
        '
        Me.LstDetalleCompras.AllowRemove = False
        Me.LstDetalleCompras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvAlbaran, Me.ClDvFecha, Me.ClDvVendedor, Me.ClDvNombreVendedor, Me.ClDvVariante, Me.ClDvUdMedida, Me.ClDvLote, Me.ClDvCaducidad, Me.ClDvUnidades, Me.ClDvPrecio, Me.ClDvDto1, Me.ClDvDto2, Me.ClDvDto3, Me.ClDvImporte, Me.ClDvPNeto, Me.ClDvReferencia})
        Me.LstDetalleCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDetalleCompras.FullRowSelect = True
        Me.LstDetalleCompras.HideSelection = False
        Me.LstDetalleCompras.Location = New System.Drawing.Point(3, 285)
        Me.LstDetalleCompras.MultiSelect = False
        Me.LstDetalleCompras.Name = "LstDetalleCompras"
        Me.LstDetalleCompras.Size = New System.Drawing.Size(864, 236)
        Me.LstDetalleCompras.TabIndex = 3
        Me.LstDetalleCompras.UseCompatibleStateImageBehavior = False
        Me.LstDetalleCompras.View = System.Windows.Forms.View.Details
        Me.LstDetalleCompras.VirtualMode = True
        '
        'ClDvAlbaran
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvAlbaran, "Albarán de compra que incluye el artículo")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvAlbaran, "String")
        Me.ClDvAlbaran.Text = "Albarán"
        '
        'ClDvFecha
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvFecha, "Fecha de emisión del albarán de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvFecha, "DateTime")
        Me.ClDvFecha.Text = "Fecha"
        Me.ClDvFecha.Width = 80
        '
        'ClDvVendedor
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvVendedor, "Vendedor del albarán de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvVendedor, "String")
        Me.ClDvVendedor.Text = "Vendedor"
        '
        'ClDvNombreVendedor
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvNombreVendedor, "Nombre del vendedor del albarán de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvNombreVendedor, "String")
        Me.ClDvNombreVendedor.Text = "Nombre"
        '
        'ClDvVariante
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvVariante, "Descripción de la variante de artículo")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvVariante, "String")
        Me.ClDvVariante.Text = "Variante"
        '
        'ClDvUdMedida
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvUdMedida, "Descripción de la Unidad de medida de artículo")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvUdMedida, "String")
        Me.ClDvUdMedida.Text = "Ud. Medida"
        '
        'ClDvLote
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvLote, "Número de lote del artículo comprado")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvLote, "String")
        Me.ClDvLote.Text = "Nº Lote / Serie"
        '
        'ClDvCaducidad
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvCaducidad, "Fecha de caducidad del número de lote indicado")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvCaducidad, "DateTime")
        Me.ClDvCaducidad.Text = "Caducidad"
        '
        'ClDvUnidades
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvUnidades, "Unidades compradas en la unidad de medida especificada")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvUnidades, "Decimal")
        Me.ClDvUnidades.Text = "Unidades"
        Me.ClDvUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvPrecio
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvPrecio, "Precio de compra sin iva")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvPrecio, "Decimal")
        Me.ClDvPrecio.Text = "Precio"
        Me.ClDvPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPrecio.Width = 80
        '
        'ClDvDto1
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvDto1, "Primer descuento de la línea de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvDto1, "Decimal")
        Me.ClDvDto1.Text = "Dto1"
        Me.ClDvDto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvDto2
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvDto2, "Segundo descuento de la línea de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvDto2, "Decimal")
        Me.ClDvDto2.Text = "Dto2"
        Me.ClDvDto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvDto3
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvDto3, "Tercer descuento de la línea de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvDto3, "Decimal")
        Me.ClDvDto3.Text = "Dto3"
        Me.ClDvDto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvImporte
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvImporte, "Importe de la línea de compra")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvImporte, "Decimal")
        Me.ClDvImporte.Text = "Importe"
        Me.ClDvImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvImporte.Width = 100
        '
        'ClDvPNeto
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvPNeto, "Base imponible de la línea")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvPNeto, "Decimal")
        Me.ClDvPNeto.Text = "Precio Neto"
        Me.ClDvPNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvPNeto.Width = 100
        '
        'ClDvReferencia
        '
        Me.LstDetalleCompras.SetHeaderToolTip(Me.ClDvReferencia, "Referencia del artículo")
        Me.LstDetalleCompras.SetSortDataType(Me.ClDvReferencia, "String")
        Me.ClDvReferencia.Text = "Referencia"
        '
        'TbpDiagrama
        '
        Me.TbpDiagrama.BackColor = System.Drawing.SystemColors.Control
        Me.TbpDiagrama.Controls.Add(Me.LoDiagramaArticulos)
        Me.TbpDiagrama.Location = New System.Drawing.Point(4, 22)
        Me.TbpDiagrama.Name = "TbpDiagrama"
        Me.TbpDiagrama.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpDiagrama.Size = New System.Drawing.Size(876, 530)
        Me.TbpDiagrama.TabIndex = 7
        Me.TbpDiagrama.Text = "Diagrama de artículos"
        '
        'LoDiagramaArticulos
        '
        Me.LoDiagramaArticulos.ColumnCount = 3
        Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.LoDiagramaArticulos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LoDiagramaArticulos.Controls.Add(Me.MainChart, 0, 0)
        Me.LoDiagramaArticulos.Controls.Add(Me.Panel1, 1, 0)
        Me.LoDiagramaArticulos.Controls.Add(Me.LstDiagramaCompras, 0, 1)
        Me.LoDiagramaArticulos.Controls.Add(Me.LstComprasAnuales, 2, 0)
        Me.LoDiagramaArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LoDiagramaArticulos.Location = New System.Drawing.Point(3, 3)
        Me.LoDiagramaArticulos.Name = "LoDiagramaArticulos"
        Me.LoDiagramaArticulos.RowCount = 2
        Me.LoDiagramaArticulos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 340.0!))
        Me.LoDiagramaArticulos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LoDiagramaArticulos.Size = New System.Drawing.Size(870, 524)
        Me.LoDiagramaArticulos.TabIndex = 3
        '
        'MainChart
        '
        Me.MainChart.BackColor = System.Drawing.Color.GhostWhite
        ChartArea3.Name = "ChartArea1"
        If ConGrafico Then Me.MainChart.ChartAreas.Add(ChartArea3)
        Me.MainChart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.BorderColor = System.Drawing.Color.DarkOliveGreen
        Legend3.Name = "Legend1"
        If ConGrafico Then Me.MainChart.Legends.Add(Legend3)
        Me.MainChart.Location = New System.Drawing.Point(3, 3)
        Me.MainChart.Name = "MainChart"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        If ConGrafico Then Me.MainChart.Series.Add(Series3)
        Me.MainChart.Size = New System.Drawing.Size(374, 334)
        Me.MainChart.TabIndex = 2
        Me.MainChart.Text = "Chart1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblAgruparPor)
        Me.Panel1.Controls.Add(Me.CmbAgrupar)
        Me.Panel1.Controls.Add(Me.RbgChartContent)
        Me.Panel1.Controls.Add(Me.TxtEjerciciosAComparar)
        Me.Panel1.Controls.Add(Me.LblEjerciciosAComparar)
        Me.Panel1.Controls.Add(Me.TxtEjercicioInicial)
        Me.Panel1.Controls.Add(Me.LblEjercicioInicial)
        Me.Panel1.Controls.Add(Me.ChkChart3D)
        Me.Panel1.Controls.Add(Me.RbgChartStyle)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(380, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(110, 340)
        Me.Panel1.TabIndex = 3
        '
        'LblAgruparPor
        '
        Me.LblAgruparPor.AutoSize = True
        Me.LblAgruparPor.BackColor = System.Drawing.SystemColors.Control
        Me.LblAgruparPor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAgruparPor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblAgruparPor.Location = New System.Drawing.Point(4, 81)
        Me.LblAgruparPor.Name = "LblAgruparPor"
        Me.LblAgruparPor.Size = New System.Drawing.Size(65, 13)
        Me.LblAgruparPor.TabIndex = 8
        Me.LblAgruparPor.Text = "Agrupar por:"
        Me.LblAgruparPor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbAgrupar
        '
        Me.CmbAgrupar.BackColor = System.Drawing.SystemColors.Window
        Me.CmbAgrupar.ContentType = Pribeza.WinForms.DbContentType.Text
        Me.CmbAgrupar.DataBaseField = Nothing
        Me.CmbAgrupar.DataBaseValue = -1
        Me.CmbAgrupar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAgrupar.FocusedBackColor = System.Drawing.Color.Azure
        Me.CmbAgrupar.Items.AddRange(New Object() {"Artículo", "Familia", "SubFamilia", "Tipo", "Modelo", "Marca", "Proveedor"})
        Me.CmbAgrupar.Location = New System.Drawing.Point(7, 97)
        Me.CmbAgrupar.Name = "CmbAgrupar"
        Me.CmbAgrupar.RelatedForm = Nothing
        Me.CmbAgrupar.Size = New System.Drawing.Size(90, 21)
        Me.CmbAgrupar.TabIndex = 7
        Me.MainToolTip.SetToolTip(Me.CmbAgrupar, "Indica como se desean agrupar los datos de la lista anterior")
        '
        'RbgChartContent
        '
        Me.RbgChartContent.DataBaseField = ""
        RadioBoxGroupItem25.Enabled = True
        RadioBoxGroupItem25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem25.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem25.Text = "Unidades"
        RadioBoxGroupItem26.Enabled = True
        RadioBoxGroupItem26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem26.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem26.Text = "Importe"
        RadioBoxGroupItem27.Enabled = True
        RadioBoxGroupItem27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem27.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem27.Text = "P.M.C."
        Me.RbgChartContent.Items.Add(RadioBoxGroupItem25)
        Me.RbgChartContent.Items.Add(RadioBoxGroupItem26)
        Me.RbgChartContent.Items.Add(RadioBoxGroupItem27)
        Me.RbgChartContent.Location = New System.Drawing.Point(5, 124)
        Me.RbgChartContent.Name = "RbgChartContent"
        Me.RbgChartContent.SelectedIndex = 0
        Me.RbgChartContent.Size = New System.Drawing.Size(95, 91)
        Me.RbgChartContent.TabIndex = 6
        Me.RbgChartContent.TabStop = False
        Me.RbgChartContent.Text = "Contenido"
        Me.MainToolTip.SetToolTip(Me.RbgChartContent, "Indica el dato de la tabla de la derecha que se representrará en la gráfica.")
        '
        'TxtEjerciciosAComparar
        '
        Me.TxtEjerciciosAComparar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEjerciciosAComparar.BackColor = System.Drawing.Color.Empty
        Me.TxtEjerciciosAComparar.DataBaseField = ""
        Me.TxtEjerciciosAComparar.DataBaseValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.TxtEjerciciosAComparar.Decimals = CType(0, Byte)
        Me.TxtEjerciciosAComparar.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEjerciciosAComparar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjerciciosAComparar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjerciciosAComparar.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjerciciosAComparar.Location = New System.Drawing.Point(7, 58)
        Me.TxtEjerciciosAComparar.MaxLength = 4
        Me.TxtEjerciciosAComparar.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjerciciosAComparar.Maxvalue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.TxtEjerciciosAComparar.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjerciciosAComparar.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TxtEjerciciosAComparar.Name = "TxtEjerciciosAComparar"
        Me.TxtEjerciciosAComparar.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEjerciciosAComparar.Size = New System.Drawing.Size(93, 20)
        Me.TxtEjerciciosAComparar.TabIndex = 2
        Me.TxtEjerciciosAComparar.Text = "2"
        Me.TxtEjerciciosAComparar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjerciciosAComparar, "Indica el número de años que se compararán en la lista de la derecha, así como en" &
        " la gráfica. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A más años, más tardará en realizarse el" &
        " cálculo y en dibujarse la gráfica")
        Me.TxtEjerciciosAComparar.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'LblEjerciciosAComparar
        '
        Me.LblEjerciciosAComparar.AutoSize = True
        Me.LblEjerciciosAComparar.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjerciciosAComparar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjerciciosAComparar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjerciciosAComparar.Location = New System.Drawing.Point(10, 42)
        Me.LblEjerciciosAComparar.Name = "LblEjerciciosAComparar"
        Me.LblEjerciciosAComparar.Size = New System.Drawing.Size(87, 13)
        Me.LblEjerciciosAComparar.TabIndex = 1
        Me.LblEjerciciosAComparar.Text = "Años a comparar"
        Me.LblEjerciciosAComparar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEjercicioInicial
        '
        Me.TxtEjercicioInicial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEjercicioInicial.BackColor = System.Drawing.Color.Empty
        Me.TxtEjercicioInicial.DataBaseField = ""
        Me.TxtEjercicioInicial.DataBaseValue = New Decimal(New Integer() {2019, 0, 0, 0})
        Me.TxtEjercicioInicial.Decimals = CType(0, Byte)
        Me.TxtEjercicioInicial.FocusedBackColor = System.Drawing.Color.Empty
        Me.TxtEjercicioInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEjercicioInicial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicioInicial.ForeColorSpecial = System.Drawing.SystemColors.ControlText
        Me.TxtEjercicioInicial.Location = New System.Drawing.Point(7, 19)
        Me.TxtEjercicioInicial.MaxLength = 4
        Me.TxtEjercicioInicial.MaxRecommendedValue = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.TxtEjercicioInicial.Maxvalue = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.TxtEjercicioInicial.MinRecommendedValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtEjercicioInicial.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.TxtEjercicioInicial.Name = "TxtEjercicioInicial"
        Me.TxtEjercicioInicial.ReadOnlyBackColor = System.Drawing.Color.Empty
        Me.TxtEjercicioInicial.Size = New System.Drawing.Size(90, 20)
        Me.TxtEjercicioInicial.TabIndex = 2
        Me.TxtEjercicioInicial.Text = "2.019"
        Me.TxtEjercicioInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.MainToolTip.SetToolTip(Me.TxtEjercicioInicial, "Indica el ejercicio en el que comienza a relizarse la comparación." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La comparaci" &
        "ón es hacia atrás en el tiempo, por lo que este año representa el último año a co" &
        "mparar")
        Me.TxtEjercicioInicial.Value = New Decimal(New Integer() {2019, 0, 0, 0})
        '
        'LblEjercicioInicial
        '
        Me.LblEjercicioInicial.AutoSize = True
        Me.LblEjercicioInicial.BackColor = System.Drawing.SystemColors.Control
        Me.LblEjercicioInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEjercicioInicial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblEjercicioInicial.Location = New System.Drawing.Point(20, 3)
        Me.LblEjercicioInicial.Name = "LblEjercicioInicial"
        Me.LblEjercicioInicial.Size = New System.Drawing.Size(77, 13)
        Me.LblEjercicioInicial.TabIndex = 1
        Me.LblEjercicioInicial.Text = "Ejercicio Inicial"
        Me.LblEjercicioInicial.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkChart3D
        '
        Me.ChkChart3D.AutoSize = True
        Me.ChkChart3D.Location = New System.Drawing.Point(18, 310)
        Me.ChkChart3D.Name = "ChkChart3D"
        Me.ChkChart3D.Size = New System.Drawing.Size(40, 17)
        Me.ChkChart3D.TabIndex = 0
        Me.ChkChart3D.Text = "3D"
        Me.MainToolTip.SetToolTip(Me.ChkChart3D, "Indica si la gráfica se mostrará en 3 Dimensiones (3D)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "En modo " &
        "3D puede hacer click en el control y arrastrar para mover el punto de vista del ár" &
        "ea de gráficos.")
        Me.ChkChart3D.UseVisualStyleBackColor = True
        '
        'RbgChartStyle
        '
        Me.RbgChartStyle.DataBaseField = ""
        RadioBoxGroupItem28.Enabled = True
        RadioBoxGroupItem28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem28.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem28.Text = "Barras"
        RadioBoxGroupItem29.Enabled = True
        RadioBoxGroupItem29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem29.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem29.Text = "Lineas"
        RadioBoxGroupItem30.Enabled = True
        RadioBoxGroupItem30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioBoxGroupItem30.ForeColor = System.Drawing.SystemColors.ControlText
        RadioBoxGroupItem30.Text = "Areas"
        Me.RbgChartStyle.Items.Add(RadioBoxGroupItem28)
        Me.RbgChartStyle.Items.Add(RadioBoxGroupItem29)
        Me.RbgChartStyle.Items.Add(RadioBoxGroupItem30)
        Me.RbgChartStyle.Location = New System.Drawing.Point(5, 217)
        Me.RbgChartStyle.Name = "RbgChartStyle"
        Me.RbgChartStyle.SelectedIndex = 0
        Me.RbgChartStyle.Size = New System.Drawing.Size(95, 117)
        Me.RbgChartStyle.TabIndex = 5
        Me.RbgChartStyle.TabStop = False
        Me.RbgChartStyle.Text = "Estilo"
        Me.MainToolTip.SetToolTip(Me.RbgChartStyle, "Indica el estilo de gráfica que se usará para representar los datos seleccionados" &
        ".")
        '
        'LstDiagramaCompras
        '
        Me.LstDiagramaCompras.AllowRemove = False
        Me.LstDiagramaCompras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDgvFiltro, Me.ClDgvNombre, Me.ClDgvCantidad, Me.ClDgvPrcTotal, Me.ClDgvTotal})
        Me.LoDiagramaArticulos.SetColumnSpan(Me.LstDiagramaCompras, 2)
        Me.LstDiagramaCompras.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstDiagramaCompras.FullRowSelect = True
        Me.LstDiagramaCompras.HideSelection = False
        Me.LstDiagramaCompras.Location = New System.Drawing.Point(3, 343)
        Me.LstDiagramaCompras.MultiSelect = False
        Me.LstDiagramaCompras.Name = "LstDiagramaCompras"
        Me.LstDiagramaCompras.Size = New System.Drawing.Size(484, 178)
        Me.LstDiagramaCompras.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstDiagramaCompras.TabIndex = 1
        Me.LstDiagramaCompras.UseCompatibleStateImageBehavior = False
        Me.LstDiagramaCompras.View = System.Windows.Forms.View.Details
        Me.LstDiagramaCompras.VirtualMode = True
        '
        'ClDgvFiltro
        '
        Me.LstDiagramaCompras.SetHeaderToolTip(Me.ClDgvFiltro, resources.GetString("ClDgvFiltro.HeaderToolTip"))
        Me.LstDiagramaCompras.SetSortDataType(Me.ClDgvFiltro, "String")
        Me.ClDgvFiltro.Text = "Filtro"
        '
        'ClDgvNombre
        '
        Me.LstDiagramaCompras.SetHeaderToolTip(Me.ClDgvNombre, resources.GetString("ClDgvNombre.HeaderToolTip"))
        Me.LstDiagramaCompras.SetSortDataType(Me.ClDgvNombre, "String")
        Me.ClDgvNombre.Text = "Descripción"
        Me.ClDgvNombre.Width = 210
        '
        'ClDgvCantidad
        '
        Me.LstDiagramaCompras.SetHeaderToolTip(Me.ClDgvCantidad, resources.GetString("ClDgvCantidad.HeaderToolTip"))
        Me.LstDiagramaCompras.SetSortDataType(Me.ClDgvCantidad, "Decimal")
        Me.ClDgvCantidad.Text = "Cantidad"
        Me.ClDgvCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDgvCantidad.Width = 75
        '
        'ClDgvPrcTotal
        '
        Me.LstDiagramaCompras.SetHeaderToolTip(Me.ClDgvPrcTotal, resources.GetString("ClDgvPrcTotal.HeaderToolTip"))
        Me.LstDiagramaCompras.SetSortDataType(Me.ClDgvPrcTotal, "Decimal")
        Me.ClDgvPrcTotal.Text = "%Total"
        Me.ClDgvPrcTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDgvTotal
        '
        Me.LstDiagramaCompras.SetHeaderToolTip(Me.ClDgvTotal, resources.GetString("ClDgvTotal.HeaderToolTip"))
        Me.LstDiagramaCompras.SetSortDataType(Me.ClDgvTotal, "Decimal")
        Me.ClDgvTotal.Text = "Total Venta"
        Me.ClDgvTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDgvTotal.Width = 86
        '
        'LstComprasAnuales
        '
        Me.LstComprasAnuales.AllowRemove = False
        Me.LstComprasAnuales.AllowSort = False
        Me.LstComprasAnuales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ClDvaMes, Me.ClDvaUnidades, Me.ClDvaImporte, Me.ClDvaPMC, Me.ClDvaDesviación})
        Me.LstComprasAnuales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstComprasAnuales.FullRowSelect = True
        Me.LstComprasAnuales.HideSelection = False
        Me.LstComprasAnuales.Location = New System.Drawing.Point(493, 3)
        Me.LstComprasAnuales.MultiSelect = False
        Me.LstComprasAnuales.Name = "LstComprasAnuales"
        Me.LoDiagramaArticulos.SetRowSpan(Me.LstComprasAnuales, 2)
        Me.LstComprasAnuales.Size = New System.Drawing.Size(374, 518)
        Me.LstComprasAnuales.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstComprasAnuales.TabIndex = 4
        Me.LstComprasAnuales.UseCompatibleStateImageBehavior = False
        Me.LstComprasAnuales.View = System.Windows.Forms.View.Details
        '
        'ClDvaMes
        '
        Me.LstComprasAnuales.SetHeaderToolTip(Me.ClDvaMes, "Detalle de compras al proveedor seleccionado en la lista de la izquierda." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los datos se a" &
        "gegan por año y mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La gráfica de la izuierda se alimenta con" &
        " el contenido de esta lista.")
        Me.LstComprasAnuales.SetSortDataType(Me.ClDvaMes, "String")
        Me.ClDvaMes.Text = "Mes"
        '
        'ClDvaUnidades
        '
        Me.LstComprasAnuales.SetHeaderToolTip(Me.ClDvaUnidades, "Unidades vendidas para cada mes y ejercicio")
        Me.LstComprasAnuales.SetSortDataType(Me.ClDvaUnidades, "String")
        Me.ClDvaUnidades.Text = "Unidades"
        Me.ClDvaUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ClDvaImporte
        '
        Me.LstComprasAnuales.SetHeaderToolTip(Me.ClDvaImporte, "Detalle de compras al proveedor seleccionado en la lista de la izquierda." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los datos se a" &
        "gegan por año y mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La gráfica de la izuierda se alimenta con" &
        " el contenido de esta lista.")
        Me.LstComprasAnuales.SetSortDataType(Me.ClDvaImporte, "String")
        Me.ClDvaImporte.Text = "Importe"
        Me.ClDvaImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvaImporte.Width = 147
        '
        'ClDvaPMC
        '
        Me.LstComprasAnuales.SetHeaderToolTip(Me.ClDvaPMC, "Detalle de compras al proveedor seleccionado en la lista de la izquierda." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los datos se a" &
        "gegan por año y mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La gráfica de la izuierda se alimenta con" &
        " el contenido de esta lista.")
        Me.LstComprasAnuales.SetSortDataType(Me.ClDvaPMC, "String")
        Me.ClDvaPMC.Text = "Precio Medio Compra"
        Me.ClDvaPMC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ClDvaPMC.Width = 75
        '
        'ClDvaDesviación
        '
        Me.LstComprasAnuales.SetHeaderToolTip(Me.ClDvaDesviación, "Detalle de compras al proveedor seleccionado en la lista de la izquierda." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los datos se a" &
        "gegan por año y mes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La gráfica de la izuierda se alimenta con" &
        " el contenido de esta lista.")
        Me.LstComprasAnuales.SetSortDataType(Me.ClDvaDesviación, "String")
        Me.ClDvaDesviación.Text = "%Desviación"
        '
        'FrmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(884, 612)
        Me.Name = "FrmProveedores"
        Me.Text = "Proveedores"
        Me.MainTab.ResumeLayout(False)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbpPedDev.ResumeLayout(False)
        Me.PresuPedLayOut.ResumeLayout(False)
        Me.PresuPedLayOut.PerformLayout()
        Me.TbpAlbFact.ResumeLayout(False)
        Me.AlbFactLayOut.ResumeLayout(False)
        Me.AlbFactLayOut.PerformLayout()
        Me.TbpHistorico.ResumeLayout(False)
        Me.LoHistVentas.ResumeLayout(False)
        Me.LoHistVentas.PerformLayout()
        Me.TbpDiagrama.ResumeLayout(False)
        Me.LoDiagramaArticulos.ResumeLayout(False)
        If ConGrafico Then CType(Me.MainChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
