' Builds and opens sales reports for point-of-sale tickets and sales invoices. Each report routine
' that takes a form creates a ReportDefinition over a base table in the current schema. It then
' adds joins, paired range filters, sort choices, output columns and, for the aggregated reports,
' GROUP BY expressions. Finally it hands the definition and a layout object to a new
' FrmReportWindow and calls ShowReport. Every parameterless public Sub here forwards Nothing as
' the MDI parent to its form overload, and each call builds a fresh definition, lookup tables and
' window, reading only the global Preferences for schema, connection and company settings.
Imports FENLEREN.Windows.Maestros
Imports FENLEREN.Data.Movimientos.Ventas
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Windows.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Tesoreria
Imports FENLEREN.Windows.Movimientos.Ventas.ReportFunctions
Imports Pribeza.Data
Imports Pribeza.Forms
Imports Pribeza.WinForms
Imports Pribeza.WinForms.ListViews
Imports FENLEREN.Data
Imports FENLEREN.Windows.Components
Imports System.Data.Common
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Data.Maestros.Otros


Namespace Movimientos.Ventas.ReportFunctions
    Partial Public Module Reports

        ''' <summary>
        ''' Ficha de IVA RESUMEN DE IVA DIARIO
        ''' </summary>
        ''' <param name="MdiParent"></param>
        ''' <remarks></remarks>
        Public Sub IVATicketsDiario()

            ' Forwards Nothing as the parent, so ShowReport receives Nothing as its MdiParent
            ' argument.
            IVATicketsDiario(Nothing)

        End Sub

        Private Event ConfigureListadoAlbaranesVentaGeneral As ConfigureListadoAlbaranesVentaGeneralEventHandler

        ''' <summary>
        ''' Ficha de IVA RESUMEN DE IVA DIARIO DE TICKETS
        ''' </summary>
        ''' <param name="MdiParent"></param>
        ''' <remarks></remarks>
        <BlockableReport("TPV", "Resumen de IVA Diario")> _
        Public Sub IVATicketsDiario(ByVal MdiParent As Form)

            ' Tickets is the base table, unaliased, so unqualified names such as Fecha refer to
            ' the ticket date.
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "Tickets", Preferences.CurrentSchema)

            '************************************************************
            '****Ojo el Dataset de tickets debe de llamarse Comando******
            '************************************************************

            rd.DataSetName = "comando"

            ' Joins each ticket (ID) to its tax-base rows in BasesTickets (Albaran), aliased B.
            ' Because it is a left join, tickets with no base rows still come back, but with null
            ' B columns.
            rd.AddRelation(Preferences.CurrentSchema, "BasesTickets", "ID", "Albaran", RelationType.LeftJoin, "B")
            ' The two date filters bound the same column from both sides; leaving one empty gives
            ' an open-ended range on that side only.
            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerOrEqualThan, "Fecha")

            ' Two sort fields are added, each with a single item and Show set to False. This fixes
            ' the ordering to IVA and then Fecha, and the user cannot pick another.
            rd.SortBy.Add(New SortField("Ordenar por....", True))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("IVA"))
            rd.SortBy(0).Show = False

            rd.SortBy.Add(New SortField("Ordenar por....", True))
            rd.SortBy(1).Items.Add(New ExtendedComboItem("Fecha"))
            rd.SortBy(1).Show = False

            ' Converting Fecha to Date drops the time of day, so tickets from the same day fall
            ' into one group. For example, tickets at 10:00 and 18:00 on the same day at rate 21
            ' with B.Neto 10 and 5 give one row with Neto 15.
            rd.AddColumn("CONVERT(Date, Fecha)", "Fecha")
            rd.AddColumn("SUM(B.Neto)", "Neto")
            rd.AddColumn("SUM(B.ImpIva)", "ImpIva")
            rd.AddColumn("SUM(B.Total)", "Total")
            rd.AddColumn("B.Iva", "Iva")

            ' The GROUP BY repeats the exact CONVERT expression used in the Fecha column, so the
            ' grouping and the selected value stay aligned; changing one without the other would
            ' make the query group on a different value than it shows.
            rd.GroupBy.Add("CONVERT(Date, Fecha)")
            rd.GroupBy.Add("Iva")

            ' The definition and the layout object are both assigned to the window before
            ' ShowReport is called.
            Dim frw As New FrmReportWindow()
            frw.ReportDefinition = rd
            frw.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.IvaTicketsDiario()
            frw.ShowReport(MdiParent)

        End Sub

        Public Sub IVATicketsMensual()

            ' Forwards Nothing as the parent to the form overload.
            IVATicketsMensual(Nothing)

        End Sub

        <BlockableReport("TPV", "Resumen de IVA Mensual")> _
    Public Sub IVATicketsMensual(ByVal MdiParent As Form)

            ' Unlike the daily report, this one starts from BasesTickets (alias B) and takes its
            ' connection from GlobalCompoments.Preferences.CurrentConection.
            Dim rd As New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, _
                                               "BasesTickets", Preferences.CurrentSchema, "B")

            rd.Title = "Resumen de IVA Mensual"

            '************************************************************
            '****Ojo el Dataset de tickets debe de llamarse Comando******
            '************************************************************

            rd.DataSetName = "Comando"

            ' Links each base row (Albaran) back to its ticket (ID), aliased T. The date filters
            ' therefore use T.Fecha, because the date lives on the ticket.
            rd.AddRelation(Preferences.CurrentSchema, "Tickets", "Albaran", "ID", RelationType.LeftJoin, "T")
            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "T.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerOrEqualThan, "T.Fecha")

            ' Both sort fields are built with a single fixed item, so the order is always B.IVA
            ' and then T.Fecha.
            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.None, New ExtendedComboItem("B.IVA")))
            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.None, New ExtendedComboItem("T.Fecha")))

            ' No GroupBy is set, so the query returns one row per tax-base line with its ticket
            ' date. It does no monthly aggregation itself, and unlike the daily report it also
            ' returns B.ImpReq.
            rd.AddColumn("B.Neto")
            rd.AddColumn("B.IVA")
            rd.AddColumn("B.ImpIVA")
            rd.AddColumn("B.ImpReq")
            rd.AddColumn("B.Total")
            rd.AddColumn("T.Fecha")

            Dim frw As New FrmReportWindow()
            frw.ReportDefinition = rd
            frw.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.IvaTicketsMensual()
            frw.ShowReport(MdiParent)


        End Sub

        Public Sub TicketsDetallado()

            ' Forwards Nothing as the parent to the form overload.
            TicketsDetallado(Nothing)

        End Sub

        ''' <summary>
        ''' Ficha de Listado de Tickets detallado 
        ''' </summary>
        ''' <param name="MdiParent"></param>
        ''' <remarks></remarks>
        <BlockableReport("TPV", "Listado de Tickets Detallado")> _
    Public Sub TicketsDetallado(ByVal MdiParent As Form)

            ' Reads the Tickets table unaliased and returns one row per ticket, with no grouping.
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "Tickets", Preferences.CurrentSchema)

            ' These data-table instances are attached as RelatedTable to the matching filters
            ' below. Each pair of Desde/Hasta filters shares one instance.
            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores()
            Dim cajas As New FENLEREN.Data.Maestros.Tesoreria.Cajas()
            Dim almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes()
            Dim tickets As New FENLEREN.Data.Movimientos.Almacen.Tickets()

            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerOrEqualThan, "Fecha")

            ' Each Desde/Hasta pair uses the same column, the same width and the same related
            ' table, so both ends of a range are entered the same way. Change both ends together.
            rd.AddTextFilter("Desde Nº Ticket", SearchCondition.GreaterOrEqualThan, True, 8, "ID").RelatedTable = tickets
            rd.AddTextFilter("Hasta Nº Ticket", SearchCondition.LowerOrEqualThan, True, 8, "ID").RelatedTable = tickets

            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterOrEqualThan, True, 3, "Vendedor").RelatedTable = vendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LowerOrEqualThan, True, 3, "Vendedor").RelatedTable = vendedores

            rd.AddTextFilter("Desde Caja", SearchCondition.GreaterOrEqualThan, True, 2, "Caja").RelatedTable = cajas
            rd.AddTextFilter("Hasta Caja", SearchCondition.LowerOrEqualThan, True, 2, "Caja").RelatedTable = cajas

            rd.AddTextFilter("Desde Almacen", SearchCondition.GreaterOrEqualThan, True, 2, "Almacen").RelatedTable = almacenes
            rd.AddTextFilter("Hasta Almacen", SearchCondition.LowerOrEqualThan, True, 2, "Almacen").RelatedTable = almacenes

            ' The payment-method columns (Efectivo, Tarjeta, Talon, Otros, Credito, Vales) are
            ' selected alongside Total and Pendiente.
            rd.AddColumn("ID")
            rd.AddColumn("Fecha")
            rd.AddColumn("Efectivo")
            rd.AddColumn("Tarjeta")
            rd.AddColumn("Talon")
            rd.AddColumn("Otros")
            rd.AddColumn("Credito")
            rd.AddColumn("Total")
            rd.AddColumn("Pendiente")
            rd.AddColumn("Vales")


            Dim frw As New FrmReportWindow()
            frw.ReportDefinition = rd
            frw.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.TicketsDetallado()
            frw.ShowReport(MdiParent)


        End Sub
        Public Sub TicketsResumenPorArticulo()

            ' Forwards Nothing as the parent to the form overload.
            TicketsResumenPorArticulo(Nothing)

        End Sub

        ''' <summary>
        ''' Ficha de Listado de Tickets detallado de ventas agregadas por artículo
        ''' </summary>
        ''' <param name="MdiParent"></param>
        ''' <remarks></remarks>
        <BlockableReport("TPV", "Resumen de ventas por Artículo y Familia")> _
    Public Sub TicketsResumenPorArticulo(ByVal MdiParent As Form)

            ' The base is the ticket lines table, aliased L, so every row starts as one sold line
            ' before grouping.
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "LineasTickets", Preferences.CurrentSchema, "L")

            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores()
            Dim cajas As New FENLEREN.Data.Maestros.Tesoreria.Cajas()
            Dim almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes()
            Dim tickets As New FENLEREN.Data.Movimientos.Almacen.Tickets()
            Dim articulos As New FENLEREN.Data.Maestros.Articulos.Articulos()
            Dim familias As New FENLEREN.Data.Maestros.Articulos.Familias()

            ' Date and ticket-number filters are qualified with T because they refer to the joined
            ' Tickets table. The other filter columns are left unqualified.
            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "T.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerOrEqualThan, "T.Fecha")

            rd.AddTextFilter("Desde Nº Ticket", SearchCondition.GreaterOrEqualThan, True, 8, "T.ID").RelatedTable = tickets
            rd.AddTextFilter("Hasta Nº Ticket", SearchCondition.LowerOrEqualThan, True, 8, "T.ID").RelatedTable = tickets

            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterOrEqualThan, True, 3, "Vendedor").RelatedTable = vendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LowerOrEqualThan, True, 3, "Vendedor").RelatedTable = vendedores

            rd.AddTextFilter("Desde Caja", SearchCondition.GreaterOrEqualThan, True, 2, "Caja").RelatedTable = cajas
            rd.AddTextFilter("Hasta Caja", SearchCondition.LowerOrEqualThan, True, 2, "Caja").RelatedTable = cajas

            rd.AddTextFilter("Desde Almacen", SearchCondition.GreaterOrEqualThan, True, 2, "Almacen").RelatedTable = almacenes
            rd.AddTextFilter("Hasta Almacen", SearchCondition.LowerOrEqualThan, True, 2, "Almacen").RelatedTable = almacenes

            ' The article filter width and its fixed flag come from the current company's
            ' CdArChars and CdArFixed. This keeps the filter in step with the company's article
            ' code settings instead of a hard-coded width.
            rd.AddTextFilter("Desde Articulo", SearchCondition.GreaterOrEqualThan, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = articulos
            rd.AddTextFilter("Hasta Articulo", SearchCondition.LowerOrEqualThan, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = articulos

            rd.AddTextFilter("Desde Familia", SearchCondition.GreaterOrEqualThan, True, 6, "Familia").RelatedTable = familias
            rd.AddTextFilter("Hasta Familia", SearchCondition.LowerOrEqualThan, True, 6, "Familia").RelatedTable = familias

            ' Adds Articulos (A) on Articulo = ID and Tickets (T) on Ticket = ID. Both are left
            ' joins, so lines whose article or ticket is missing are kept, with null columns from
            ' that side.
            rd.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A")
            rd.AddRelation(Preferences.CurrentSchema, "Tickets", "Ticket", "ID", RelationType.LeftJoin, "T")

            ' Sort items with a second argument sort by that expression instead of the label.
            ' Aggregate expressions such as SUM(Unidades) are valid here because the query is
            ' grouped. DefaultIndex 0 selects Nombre.
            rd.SortBy.Add(New SortField("Ordenar por....", True))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Codigo", "Articulo"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Cantidad", "SUM(Unidades)"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Descuento", "SUM(Unidades * Precio) - SUM(Importe)"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Importe", "SUM(Importe)"))
            rd.SortBy(0).DefaultIndex = 0

            rd.AddColumn("Articulo")
            rd.AddColumn("Familia")
            rd.AddColumn("Nombre", "Descripcion")
            rd.AddColumn("SUM(Unidades)", "Cantidad")
            rd.AddColumn("SUM(Importe)", "Importe")
            ' Dto is the list value minus the amount charged. For example, 3 units at Precio 10
            ' with Importe 27 give 30 - 27 = 3.
            rd.AddColumn("SUM(unidades * Precio) - SUM(Importe)", "Dto")
            ' Gives a unit-weighted average price. Lines of 2 at 10 and 3 at 12 give (20 + 36) / 5
            ' = 11.2. If the units sum to zero, NULLIF turns the divisor into NULL, which avoids a
            ' division-by-zero error, and ISNULL then returns 0.
            rd.AddColumn("ISNULL(SUM(Precio*Unidades) / NULLIF(SUM(Unidades), 0), 0)", "Precio")

            ' Every non-aggregated column (Articulo, Familia, Nombre) must appear in the GROUP BY
            ' for the aggregated query to be valid. The result is one row per article.
            rd.GroupBy.Add("Articulo")
            rd.GroupBy.Add("Familia")
            rd.GroupBy.Add("Nombre")

            ' A second dataset named Familias, holding every family row of the current schema, is
            ' added to the report beside the main dataset. The schema name is inserted directly
            ' into the SQL text.
            Dim select1 As String = String.Format("SELECT * FROM {0}.Familias", GlobalCompoments.Preferences.CurrentSchema)
            Dim ds1 As New ReportDataSource(select1, "Familias")
            rd.ReportTables.Add(ds1)

            Dim frw As New FrmReportWindow()
            frw.ReportDefinition = rd
            frw.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.TicketsResumenPorArticulo()

            ' Quantity text boxes and both quantity totals use the company's configured unit
            ' decimals. This is set after the layout is assigned and before the report is shown.
            frw.Item("TxtCantidad").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            frw.Item("TotalCantidad1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            frw.Item("TotalCantidad2").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades

            frw.ShowReport(MdiParent)

        End Sub
        Public Sub TicketsBeneficioPorArticulo()

            ' Forwards Nothing as the parent to the form overload.
            TicketsBeneficioPorArticulo(Nothing)

        End Sub

        ''' <summary>
        ''' Ficha de Listado de Tickets detallado de ventas agregadas por artículo
        ''' </summary>
        ''' <param name="MdiParent"></param>
        ''' <remarks></remarks>
        <BlockableReport("TPV", "Beneficio de venta por Artículo y Familia")> _
    Public Sub TicketsBeneficioPorArticulo(ByVal MdiParent As Form)

            ' Uses the same base table, joins and filters as the sales summary by article, but
            ' returns cost instead of discount and average price.
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "LineasTickets", Preferences.CurrentSchema, "L")

            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores()
            Dim cajas As New FENLEREN.Data.Maestros.Tesoreria.Cajas()
            Dim almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes()
            Dim tickets As New FENLEREN.Data.Movimientos.Almacen.Tickets()
            Dim articulos As New FENLEREN.Data.Maestros.Articulos.Articulos()
            Dim familias As New FENLEREN.Data.Maestros.Articulos.Familias()

            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "T.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerOrEqualThan, "T.Fecha")

            rd.AddTextFilter("Desde Nº Ticket", SearchCondition.GreaterOrEqualThan, True, 8, "T.ID").RelatedTable = tickets
            rd.AddTextFilter("Hasta Nº Ticket", SearchCondition.LowerOrEqualThan, True, 8, "T.ID").RelatedTable = tickets

            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterOrEqualThan, True, 3, "Vendedor").RelatedTable = vendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LowerOrEqualThan, True, 3, "Vendedor").RelatedTable = vendedores

            rd.AddTextFilter("Desde Caja", SearchCondition.GreaterOrEqualThan, True, 2, "Caja").RelatedTable = cajas
            rd.AddTextFilter("Hasta Caja", SearchCondition.LowerOrEqualThan, True, 2, "Caja").RelatedTable = cajas

            rd.AddTextFilter("Desde Almacen", SearchCondition.GreaterOrEqualThan, True, 2, "Almacen").RelatedTable = almacenes
            rd.AddTextFilter("Hasta Almacen", SearchCondition.LowerOrEqualThan, True, 2, "Almacen").RelatedTable = almacenes

            rd.AddTextFilter("Desde Articulo", SearchCondition.GreaterOrEqualThan, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = articulos
            rd.AddTextFilter("Hasta Articulo", SearchCondition.LowerOrEqualThan, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = articulos

            rd.AddTextFilter("Desde Familia", SearchCondition.GreaterOrEqualThan, True, 6, "Familia").RelatedTable = familias
            rd.AddTextFilter("Hasta Familia", SearchCondition.LowerOrEqualThan, True, 6, "Familia").RelatedTable = familias

            rd.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A")
            rd.AddRelation(Preferences.CurrentSchema, "Tickets", "Ticket", "ID", RelationType.LeftJoin, "T")

            ' Only name and code are offered as sort options, with name as the default.
            rd.SortBy.Add(New SortField("Ordenar por....", True))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Articulo", "Nombre"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Codigo Articulo", "Articulo"))
            rd.SortBy(0).DefaultIndex = 0

            rd.AddColumn("Articulo")
            rd.AddColumn("Familia")
            rd.AddColumn("Nombre", "Descripcion")
            rd.AddColumn("SUM(unidades)", "Cantidad")
            rd.AddColumn("SUM(Importe)", "Importe")
            ' Cost is the line's unit cost times its units, summed per article. Lines of 2 units
            ' at cost 4 and 3 units at cost 5 give 8 + 15 = 23. The query returns Importe and
            ' Coste but computes no margin itself.
            rd.AddColumn("SUM(l.Coste * unidades)", "Coste")

            ' As in the summary report, all three non-aggregated columns are grouped, giving one
            ' row per article.
            rd.GroupBy.Add("Articulo")
            rd.GroupBy.Add("Familia")
            rd.GroupBy.Add("Nombre")

            Dim select1 As String = String.Format("SELECT * FROM {0}.Familias", GlobalCompoments.Preferences.CurrentSchema)
            Dim ds1 As New ReportDataSource(select1, "Familias")
            rd.ReportTables.Add(ds1)

            Dim frw As New FrmReportWindow()
            frw.ReportDefinition = rd
            frw.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.TicketsBeneficioPorArticulo()
            frw.ShowReport(MdiParent)


        End Sub
        Public Sub ListadoFacturasVentaValoradas()

            ' Forwards Nothing as the parent to the form overload.
            ListadoFacturasVentaValoradas(Nothing)

        End Sub

        ''' <summary>
        ''' Ficha de Facturacion de Venta valoradas
        ''' </summary>
        ''' <param name="MdiParent"></param>
        ''' <remarks></remarks>
        <BlockableReport("Facturación", "Facturas de Venta valoradas")> _
        Public Sub ListadoFacturasVentaValoradas(ByVal MdiParent As Form)

            ' Invoices are the base table with alias F, so every filter and column that could be
            ' ambiguous after the joins is qualified.
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "FacturasVenta", Preferences.CurrentSchema, "F")

            rd.DataSetName = "comando"
            rd.Title = "Facturas de Venta valoradas"

            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores()
            Dim clientes As New FENLEREN.Data.Maestros.Clientes.Clientes()
            Dim sectores As New FENLEREN.Data.Maestros.Clientes.Sectores()
            Dim zonas As New FENLEREN.Data.Maestros.Clientes.Zonas()

            ' Adds the customer (C) and seller (V) for each invoice. Left joins keep invoices
            ' whose customer or seller is not found.
            rd.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
            rd.AddRelation(Preferences.CurrentSchema, "Vendedores", "vendedor", "ID", RelationType.LeftJoin, "V")

            ' The returned relation is kept so a second field pair can be added below. This makes
            ' the join to Delegaciones require both Cliente = Cliente and Delegacion = ID.
            Dim dele As SearchRelation = rd.AddRelation(Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.LeftJoin, "D")

            ' Without this extra pair, an invoice would match every delegation of its customer and
            ' be repeated once per delegation.
            dele.LeftFields.Add(New SearchRelationField("Delegacion"))
            dele.RightFields.Add(New SearchRelationField("ID"))

            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterOrEqualThan, "F.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LowerOrEqualThan, "F.Fecha")
            ' The invoice-number range has no RelatedTable, unlike the customer, sector, seller
            ' and zone ranges.
            rd.AddTextFilter("Desde Nº Factura", SearchCondition.GreaterOrEqualThan, True, 10, "F.ID")
            rd.AddTextFilter("Hasta Nº Factura", SearchCondition.LowerOrEqualThan, True, 10, "F.ID")
            rd.AddTextFilter("Desde Cliente", SearchCondition.GreaterOrEqualThan, True, 6, "F.Cliente").RelatedTable = clientes
            rd.AddTextFilter("Hasta Cliente", SearchCondition.LowerOrEqualThan, True, 6, "F.Cliente").RelatedTable = clientes
            ' These two filters are built with SearchCondition.NoCondition instead of a range
            ' condition.
            rd.AddTextFilter("Delegación", SearchCondition.NoCondition, "D.Nombre")
            rd.AddTextFilter("Referencia", SearchCondition.NoCondition, "F.Referencia")
            rd.AddTextFilter("Desde Sector Act. Cliente", SearchCondition.GreaterOrEqualThan, True, 6, "C.Sector").RelatedTable = sectores
            rd.AddTextFilter("Hasta Sector Act. Cliente", SearchCondition.LowerOrEqualThan, True, 6, "C.Sector").RelatedTable = sectores

            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterOrEqualThan, True, 3, "F.Vendedor").RelatedTable = vendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LowerOrEqualThan, True, 3, "F.Vendedor").RelatedTable = vendedores

            ' Zone is filtered twice, once on the customer's zone (C.ZONA) and once on the
            ' delegation's zone (D.ZONA). Both pairs share the same zonas lookup instance.
            rd.AddTextFilter("Desde Zona Cliente", SearchCondition.GreaterOrEqualThan, True, 4, "C.ZONA").RelatedTable = zonas
            rd.AddTextFilter("Hasta Zona Cliente", SearchCondition.LowerOrEqualThan, True, 4, "C.ZONA").RelatedTable = zonas

            rd.AddTextFilter("Desde Zona Delg", SearchCondition.GreaterOrEqualThan, True, 4, "D.ZONA").RelatedTable = zonas
            rd.AddTextFilter("Hasta Zona Delg", SearchCondition.LowerOrEqualThan, True, 4, "D.ZONA").RelatedTable = zonas


            ' The filter expression is 0 when the paid amount equals the net amount and 1
            ' otherwise. For example, liquido 100 with pagado 100 gives 0, and with pagado 60
            ' gives 1.
            Dim combo As SearchComboBoxField = rd.AddComboBoxFilter("¿Pagado?", SearchCondition.Equal, _
                New String() {"Si", "No"}, _
                New String() {"iif(F.pagado=F.liquido,0,1)"})

            ' The result is typed as Int so the selected value is compared as an integer against
            ' the 0/1 expression.
            combo.ResultType = DbContentType.Int
            combo.CanDelete = True
            ' The handler is attached to the definition's ResultPreview event before the
            ' definition is passed to the window.
            AddHandler rd.ResultPreview, AddressOf FacturasVentaDelegacion

            ' Sorting offers invoice number (F.ID), fiscal name and date, with the invoice number
            ' as the default.
            rd.SortBy.Add(New SortField("Ordenar por....", True))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Factura", "F.ID"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "Clnombrefiscal"))
            rd.SortBy(0).Items.Add(New ExtendedComboItem("Fecha"))

            rd.SortBy(0).DefaultIndex = 0

            rd.AddColumn("F.ID")
            rd.AddColumn("F.Fecha")
            rd.AddColumn("F.cliente")
            rd.AddColumn("F.clNombrefiscal")
            ' The seller name is aliased NombVendedor so it does not come out as a bare Nombre, a
            ' name also used by the joined delegation table.
            rd.AddColumn("V.Nombre", "NombVendedor")
            rd.AddColumn("F.liquido")
            rd.AddColumn("F.Pagado")

            Dim frw As New FrmReportWindow()
            frw.ReportDefinition = rd
            frw.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.FacturasVentaValorado
            frw.ShowReport(MdiParent)


        End Sub

        Public Sub ListadoFacturasVenta()

            ' Forwards Nothing as the parent to the form overload.
            ListadoFacturasVenta(Nothing)


        End Sub


    End Module
End Namespace
