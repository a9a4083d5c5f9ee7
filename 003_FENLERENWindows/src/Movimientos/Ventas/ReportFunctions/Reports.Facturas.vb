' Builds and opens the sales-invoice reports: full listings, pending-collection listings,
' per-client listings, two Intrastat listings and an invoice-sequence check. Each report routine
' fills a ReportDefinition with a root table or custom query, left joins, filters, sort options
' and columns. It then gives that definition and a report file instance to a FrmReportWindow and
' shows it. Two private ResultPreview handlers rewrite the generated SQL before it runs.
' FacturasVentaDelegacion is shared by the three invoice listings; Post_SecuenciaDeFacturas
' replaces the SQL for the sequence check. The parameterless overloads pass Nothing as the MDI
' parent.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Movimientos.Ventas.ReportFiles
Imports Pribeza.Data
Imports Pribeza.WinForms

Namespace Movimientos.Ventas.ReportFunctions
    Partial Public Module Reports

        ''' <summary>
        ''' Full invoice listing over FacturasVenta, joined to clients, payment methods and
        ''' delegations, with range filters and a paid/unpaid selector.
        ''' </summary>
        <BlockableReport("Facturación", "Facturas de Venta")>
        Public Sub ListadoFacturasVenta(MdiParent As Form)
            ' The root table gets alias "F"; every filter and column below that refers to invoice
            ' fields must use this prefix.
            Dim rpt As New ReportDefinition(IConn.DefaultConnection, "FacturasVenta", Preferences.CurrentSchema, "F")
            rpt.DataSetName = "comando"
            rpt.Title = "Facturas de Venta"
            ' The same master-table instances back both ends of each Desde/Hasta pair, and Zona
            ' serves both the client-zone and the delegation-zone filters.
            Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim TClientes As New Data.Maestros.Clientes.Clientes
            Dim TSectores As New Data.Maestros.Clientes.Sectores
            Dim Zona As New Data.Maestros.Clientes.Zonas
            ' Aliases given here ("C" for clients, "V" for payment methods, "D" for delegations)
            ' are the prefixes the filters and columns depend on. Left joins keep invoices that
            ' have no match.
            rpt.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
            rpt.AddRelation(Preferences.CurrentSchema, "FPagos", "FPago", "ID", RelationType.LeftJoin, "V")
            ' The delegation join starts on Cliente = Cliente and then gets a second column pair,
            ' so a delegation row matches only when its ID also equals the invoice's Delegacion.
            With rpt.AddRelation(Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.LeftJoin, "D")
                .LeftFields.Add(New SearchRelationField("Delegacion"))
                .RightFields.Add(New SearchRelationField("ID"))
            End With

            ' Each range is a Desde filter with MayorIgual and a Hasta filter with Menor on the
            ' same expression. The upper bound is therefore exclusive: Hasta Fecha set to the 31st
            ' leaves out invoices dated the 31st.
            rpt.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorIgual, "F.Fecha")
            rpt.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "F.Fecha")
            rpt.AddTextFilter("Desde Nº Factura", SearchCondition.MayorIgual, True, 10, "F.ID")
            rpt.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, "F.ID")
            rpt.AddTextFilter("Desde Cliente", SearchCondition.MayorIgual, True, 6, "F.Cliente").RelatedTable = TClientes
            rpt.AddTextFilter("Hasta Cliente", SearchCondition.Menor, True, 6, "F.Cliente").RelatedTable = TClientes
            rpt.AddTextFilter("Delegación", SearchCondition.Like, "D.Nombre")
            rpt.AddTextFilter("Referencia", SearchCondition.Like, "F.Referencia")
            rpt.AddTextFilter("Desde Sector Act. Cliente", SearchCondition.MayorIgual, True, 6, "C.Sector").RelatedTable = TSectores
            rpt.AddTextFilter("Hasta Sector Act. Cliente", SearchCondition.Menor, True, 6, "C.Sector").RelatedTable = TSectores
            rpt.AddTextFilter("Desde Vendedor", SearchCondition.MayorIgual, True, 3, "F.Vendedor").RelatedTable = TVendedores
            rpt.AddTextFilter("Hasta Vendedor", SearchCondition.Menor, True, 3, "F.Vendedor").RelatedTable = TVendedores
            rpt.AddTextFilter("Desde Zona Cliente", SearchCondition.MayorIgual, True, 4, "C.ZONA").RelatedTable = Zona
            rpt.AddTextFilter("Hasta Zona Cliente", SearchCondition.Menor, True, 4, "C.ZONA").RelatedTable = Zona

            ' FacturasVentaDelegacion finds these two filters by their first field and by their
            ' condition (MayorIgual or Menor). Changing either of these breaks that lookup.
            rpt.AddTextFilter("Desde Zona Delg", SearchCondition.MayorIgual, True, 4, "D.ZONA").RelatedTable = Zona
            rpt.AddTextFilter("Hasta Zona Delg", SearchCondition.Menor, True, 4, "D.ZONA").RelatedTable = Zona
            ' The expression is 0 when the paid amount equals the net total and 1 otherwise. For
            ' example, liquido 100 with pagado 100 gives 0, and pagado 40 gives 1. The combo
            ' result is typed as an integer so it compares against that flag.
            Dim fPagado As SearchComboBoxField = rpt.AddComboBoxFilter("¿Pagado?", SearchCondition.Igual, New String() {"Si", "No"}, "iif(F.pagado=F.liquido,0,1)")
            fPagado.ResultType = DbContentType.dctInteger
            fPagado.CanDelete = True
            ' The handler receives the generated SQL in e.SQL and may rewrite it before the report
            ' is filled.
            AddHandler rpt.ResultPreview, AddressOf FacturasVentaDelegacion

            ' One user-selectable sort with three choices; DefaultIndex 0 makes invoice number the
            ' initial order.
            rpt.SortBy.Add(New SortField("Ordenar por....", True, 0))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Factura", "F.ID"))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "Clnombrefiscal"))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Fecha"))
            rpt.SortBy(0).DefaultIndex = 0
            ' The second AddColumn argument names the result column, here FPago for the
            ' payment-method name from the "V" join.
            rpt.AddColumn("F.ID")
            rpt.AddColumn("F.Fecha")
            rpt.AddColumn("F.cliente")
            rpt.AddColumn("F.clNombrefiscal")
            rpt.AddColumn("V.Nombre", "FPago")
            rpt.AddColumn("F.liquido")
            rpt.AddColumn("F.Neto")
            rpt.AddColumn("F.Impuestos")

            ' Both the definition and the report file are assigned before ShowReport, which
            ' receives the MDI parent (Nothing when called from a parameterless overload).
            Dim frm As New FrmReportWindow()
            frm.ReportDefinition = rpt
            Dim Informe As New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.FacturasVenta()
            frm.LocalReport = Informe
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Shared ResultPreview handler for the three invoice listings. If the lower
        ''' delegation-zone filter has a value, it appends "AND F.DELEGACION IS NULL" to the
        ''' client-zone lower-bound fragment of the SQL text. Otherwise, if the upper
        ''' delegation-zone filter has a value, it appends the same to the upper-bound fragment.
        ''' Only one branch applies, and Replace changes nothing when the exact fragment is absent.
        ''' </summary>
        Private Sub FacturasVentaDelegacion(ByVal sender As Object, ByVal e As ReportDefinition.ResultPreviewEventArgs)
            Dim DesdeZonaDelg As SearchTextField = Nothing
            Dim HastaZonaDelg As SearchTextField = Nothing
            ' sender is used late-bound; it is the ReportDefinition that raised the event, and its
            ' Fields are scanned in order. A later match overwrites an earlier one.
            For Each field As SearchField In sender.Fields
                If field.Fields(0) = "D.Zona" And field.Condition = SearchCondition.MayorIgual Then
                    DesdeZonaDelg = field
                End If
                If field.Fields(0) = "D.Zona" And field.Condition = SearchCondition.Menor Then
                    HastaZonaDelg = field
                End If
            Next
            ' If either delegation-zone filter is missing from the definition, the SQL is left
            ' untouched.
            If DesdeZonaDelg Is Nothing Or HastaZonaDelg Is Nothing Then Exit Sub
            ' An empty Result means the user left the filter blank, so the lower bound takes
            ' priority over the upper one.
            If DesdeZonaDelg.Result <> "" Then
                e.SQL = e.SQL.Replace("C.ZONA >= @Param000000", "C.ZONA >= @Param000000 AND F.DELEGACION IS NULL")
            ElseIf HastaZonaDelg.Result <> "" Then
                e.SQL = e.SQL.Replace("C.ZONA <= @Param000001", "C.ZONA <= @Param000001 AND F.DELEGACION IS NULL")
            End If

        End Sub

        ''' <summary>
        ''' Opens the pending-collection listing with no MDI parent.
        ''' </summary>
        Public Sub ListadoFacturasVentaPendienteCobro()
            Call ListadoFacturasVentaPendientesCobro(Nothing)
        End Sub

        <BlockableReport("Facturación", "Facturas de Venta pendientes de cobro")>
        Public Sub ListadoFacturasVentaPendientesCobro(ByVal MdiParent As Form)
            ' Same base as the full listing but without the payment-method join, so alias "V" is
            ' unused here.
            Dim rpt As New ReportDefinition(IConn.DefaultConnection, "FacturasVenta", Preferences.CurrentSchema, "F")
            rpt.DataSetName = "comando"
            rpt.Title = "Facturas de Venta pendientes de cobro"
            Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim TClientes As New Data.Maestros.Clientes.Clientes
            Dim TSectores As New Data.Maestros.Clientes.Sectores
            Dim Zona As New Data.Maestros.Clientes.Zonas
            rpt.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
            With rpt.AddRelation(Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.LeftJoin, "D")
                .LeftFields.Add(New SearchRelationField("Delegacion"))
                .RightFields.Add(New SearchRelationField("ID"))
            End With
            rpt.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorIgual, "F.Fecha")
            rpt.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "F.Fecha")
            rpt.AddTextFilter("Desde Nº Factura", SearchCondition.MayorIgual, True, 10, "F.ID")
            rpt.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, "F.ID")
            rpt.AddTextFilter("Desde Cliente", SearchCondition.MayorIgual, True, 6, "F.Cliente").RelatedTable = TClientes
            rpt.AddTextFilter("Hasta Cliente", SearchCondition.Menor, True, 6, "F.Cliente").RelatedTable = TClientes
            rpt.AddTextFilter("Delegación", SearchCondition.Like, "D.Nombre")
            rpt.AddTextFilter("Referencia", SearchCondition.Like, "F.Referencia")
            rpt.AddTextFilter("Desde Sector Act. Cliente", SearchCondition.MayorIgual, True, 6, "C.Sector").RelatedTable = TSectores
            rpt.AddTextFilter("Hasta Sector Act. Cliente", SearchCondition.Menor, True, 6, "C.Sector").RelatedTable = TSectores
            rpt.AddTextFilter("Desde Vendedor", SearchCondition.MayorIgual, True, 3, "F.Vendedor").RelatedTable = TVendedores
            rpt.AddTextFilter("Hasta Vendedor", SearchCondition.Menor, True, 3, "F.Vendedor").RelatedTable = TVendedores
            rpt.AddTextFilter("Desde Zona Cliente", SearchCondition.MayorIgual, True, 4, "C.ZONA").RelatedTable = Zona
            rpt.AddTextFilter("Hasta Zona Cliente", SearchCondition.Menor, True, 4, "C.ZONA").RelatedTable = Zona

            rpt.AddTextFilter("Desde Zona Delg", SearchCondition.MayorIgual, True, 4, "D.ZONA").RelatedTable = Zona
            rpt.AddTextFilter("Hasta Zona Delg", SearchCondition.Menor, True, 4, "D.ZONA").RelatedTable = Zona
            ' Keeps invoices whose outstanding amount (liquido minus pagado) is at least the
            ' entered value. For example, liquido 250 and pagado 100 give 150, which passes for
            ' any entry up to 150.
            rpt.AddNumericFilter("Pendiente", SearchCondition.MayorIgual, "(F.liquido-F.pagado)")
            AddHandler rpt.ResultPreview, AddressOf FacturasVentaDelegacion

            rpt.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.stUsuario))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Factura", "F.ID"))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "Clnombrefiscal"))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Fecha"))
            rpt.SortBy(0).DefaultIndex = 0
            rpt.AddColumn("F.ID")
            rpt.AddColumn("F.Fecha")
            rpt.AddColumn("F.cliente")
            rpt.AddColumn("F.clNombrefiscal")
            rpt.AddColumn("F.liquido")
            rpt.AddColumn("F.Pagado")
            ' The Pendiente column uses the same outstanding-amount expression as the filter
            ' above, so filter and column agree row by row.
            rpt.AddColumn("(F.Liquido-F.pagado)", "Pendiente")

            Dim frm As New FrmReportWindow()
            frm.ReportDefinition = rpt
            Dim Informe As New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.FacturasVentasPendientesCobro()
            frm.LocalReport = Informe
            frm.ShowReport(MdiParent)
        End Sub


        ''' <summary>
        ''' Opens the per-client listing with no MDI parent.
        ''' </summary>
        Public Sub ListadoFacturasVentaxCliente()
            Call ListadoFacturasVentaxCliente(Nothing)
        End Sub

        <BlockableReport("Facturación", "Facturas de Venta por Cliente")>
        Public Sub ListadoFacturasVentaxCliente(ByVal MdiParent As Form)
            Dim rpt As New ReportDefinition(IConn.DefaultConnection, "FacturasVenta", Preferences.CurrentSchema, "F")
            rpt.DataSetName = "comando"
            rpt.Title = "Facturas de Venta por Cliente"
            Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim TClientes As New Data.Maestros.Clientes.Clientes
            Dim TSectores As New Data.Maestros.Clientes.Sectores
            Dim Zona As New Data.Maestros.Clientes.Zonas
            rpt.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
            With rpt.AddRelation(Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.LeftJoin, "D")
                .LeftFields.Add(New SearchRelationField("Delegacion"))
                .RightFields.Add(New SearchRelationField("ID"))
            End With
            ' In this report alias "V" is the sellers table, joined on the invoice's vendedor, not
            ' the payment methods as in the full listing.
            rpt.AddRelation(Preferences.CurrentSchema, "Vendedores", "vendedor", "ID", RelationType.LeftJoin, "V")

            rpt.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorIgual, "F.Fecha")
            rpt.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "F.Fecha")
            rpt.AddTextFilter("Desde Nº Factura", SearchCondition.MayorIgual, True, 10, "F.ID")
            rpt.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, "F.ID")
            rpt.AddTextFilter("Desde Cliente", SearchCondition.MayorIgual, True, 6, "F.Cliente").RelatedTable = TClientes
            rpt.AddTextFilter("Hasta Cliente", SearchCondition.Menor, True, 6, "F.Cliente").RelatedTable = TClientes
            rpt.AddTextFilter("Delegación", SearchCondition.Like, "D.Nombre")
            rpt.AddTextFilter("Referencia", SearchCondition.Like, "F.Referencia")
            rpt.AddTextFilter("Desde Sector Act. Cliente", SearchCondition.MayorIgual, True, 6, "C.Sector").RelatedTable = TSectores
            rpt.AddTextFilter("Hasta Sector Act. Cliente", SearchCondition.Menor, True, 6, "C.Sector").RelatedTable = TSectores
            rpt.AddTextFilter("Desde Vendedor", SearchCondition.MayorIgual, True, 3, "F.Vendedor").RelatedTable = TVendedores
            rpt.AddTextFilter("Hasta Vendedor", SearchCondition.Menor, True, 3, "F.Vendedor").RelatedTable = TVendedores
            rpt.AddTextFilter("Desde Zona Cliente", SearchCondition.MayorIgual, True, 4, "C.ZONA").RelatedTable = Zona
            rpt.AddTextFilter("Hasta Zona Cliente", SearchCondition.Menor, True, 4, "C.ZONA").RelatedTable = Zona

            rpt.AddTextFilter("Desde Zona Delg", SearchCondition.MayorIgual, True, 4, "D.ZONA").RelatedTable = Zona
            rpt.AddTextFilter("Hasta Zona Delg", SearchCondition.Menor, True, 4, "D.ZONA").RelatedTable = Zona
            Dim fPagado As SearchComboBoxField = rpt.AddComboBoxFilter("¿Pagado?", SearchCondition.Igual, New String() {"Si", "No"}, "iif(F.pagado=F.liquido,0,1)")
            fPagado.ResultType = DbContentType.dctInteger
            fPagado.CanDelete = True
            AddHandler rpt.ResultPreview, AddressOf FacturasVentaDelegacion

            rpt.SortBy.Add(New SortField("Ordenar por....", True))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Factura", "F.ID"))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "Clnombrefiscal"))
            rpt.SortBy(0).Items.Add(New ExtendedComboItem("Fecha"))
            rpt.SortBy(0).DefaultIndex = 0
            rpt.AddColumn("F.ID")
            rpt.AddColumn("F.Fecha")
            rpt.AddColumn("F.cliente")
            rpt.AddColumn("F.clNombrefiscal")
            ' V.Nombre here is the seller's name, exposed as NombVendedor.
            rpt.AddColumn("V.Nombre", "NombVendedor")
            rpt.AddColumn("F.neto")
            rpt.AddColumn("F.liquido")
            rpt.AddColumn("F.Pagado")
            rpt.AddColumn("F.impuestos")

            Dim frm As New FrmReportWindow()
            frm.ReportDefinition = rpt
            Dim Informe As New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.FacturasVentaxCliente()
            frm.LocalReport = Informe
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Opens the detailed Intrastat listing with no MDI parent.
        ''' </summary>
        Public Sub ListadoFacturasVentaIntrastatDetallado()
            Call ListadoFacturasVentaIntrastatDetallado(Nothing)
        End Sub

        <BlockableReport("Facturación", "Facturas de venta Intrastat Detallado")>
        Public Sub ListadoFacturasVentaIntrastatDetallado(ByVal MdiParent As Form)

            ' The definition is built over a custom query aliased "VISTA" rather than a table, so
            ' filters and columns refer to VISTA.* fields that the query must produce.
            Dim rpt As New ReportDefinition(Preferences.CurrentConection, "VISTA")
            ' Every occurrence of the CODEMP token in the resource query is replaced with the
            ' current schema before it is used.
            rpt.CustomQuery = My.Resources.Informes.GetListadoIntrastatDetallado.Replace("CODEMP", Preferences.CurrentSchema)
            rpt.DataSetName = "comando"
            rpt.Title = "Facturas de venta Intrastat Detallado"

            ' All four filters are optional; leaving them blank lists every row the query returns.
            CType(rpt.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorIgual, "VISTA.FechaFRA"), SearchField).IsRequired = False
            CType(rpt.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "VISTA.FechaFRA"), SearchField).IsRequired = False

            CType(rpt.AddTextFilter("Nº Factura", SearchCondition.Igual, "VISTA.NFRA"), SearchField).IsRequired = False
            CType(rpt.AddTextFilter("Nombre Tercero", SearchCondition.Igual, "VISTA.Tercero"), SearchField).IsRequired = False
            ' Column names match the query's field names one to one. This detailed variant also
            ' includes CDARAN.
            rpt.AddColumn("VISTA.Tipo", "Tipo")
            rpt.AddColumn("VISTA.CDA", "CDA")
            rpt.AddColumn("VISTA.CDARAN", "CDARAN")
            rpt.AddColumn("VISTA.Descripcion", "Descripcion")
            rpt.AddColumn("VISTA.Pais", "Pais")
            rpt.AddColumn("VISTA.UDS", "UDS")
            rpt.AddColumn("VISTA.UnidadMedida", "UnidadMedida")
            rpt.AddColumn("VISTA.Peso", "Peso")
            rpt.AddColumn("VISTA.Importe", "Importe")
            rpt.AddColumn("VISTA.Tercero", "Tercero")
            rpt.AddColumn("VISTA.NFRA", "NFRA")
            rpt.AddColumn("VISTA.FechaFRA", "FechaFRA")

            Dim frm As New FrmReportWindow()
            frm.ReportDefinition = rpt
            Dim Informe As New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.FacturasVentaIntrastatDetallado()
            frm.LocalReport = Informe
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Opens the summarised Intrastat listing with no MDI parent.
        ''' </summary>
        Public Sub ListadoFacturasVentaIntrastatResumido()

            Call ListadoFacturasVentaIntrastatResumido(Nothing)
        End Sub

        <BlockableReport("Facturación", "Facturas Venta Intrastat Resumido")>
        Public Sub ListadoFacturasVentaIntrastatResumido(ByVal MdiParent As Form)

            ' Same structure as the detailed variant, using the summarised resource query. It sets
            ' no Title and has no CDARAN column.
            Dim rpt As New ReportDefinition(Preferences.CurrentConection, "VISTA")
            rpt.CustomQuery = My.Resources.Informes.GetListadoIntrastatResumido.Replace("CODEMP", Preferences.CurrentSchema)
            rpt.DataSetName = "comando"

            CType(rpt.AddDatePickerFilter("Desde Fecha", SearchCondition.MayorIgual, "VISTA.FechaFRA"), SearchField).IsRequired = False
            CType(rpt.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "VISTA.FechaFRA"), SearchField).IsRequired = False

            CType(rpt.AddTextFilter("Nº Factura", SearchCondition.Igual, "VISTA.NFRA"), SearchField).IsRequired = False
            CType(rpt.AddTextFilter("Nombre Tercero", SearchCondition.Igual, "VISTA.Tercero"), SearchField).IsRequired = False
            rpt.AddColumn("VISTA.Tipo", "Tipo")
            rpt.AddColumn("VISTA.CDA", "CDA")
            rpt.AddColumn("VISTA.Descripcion", "Descripcion")
            rpt.AddColumn("VISTA.Pais", "Pais")
            rpt.AddColumn("VISTA.UDS", "UDS")
            rpt.AddColumn("VISTA.UnidadMedida", "UnidadMedida")
            rpt.AddColumn("VISTA.Peso", "Peso")
            rpt.AddColumn("VISTA.Importe", "Importe")
            rpt.AddColumn("VISTA.Tercero", "Tercero")
            rpt.AddColumn("VISTA.NFRA", "NFRA")
            rpt.AddColumn("VISTA.FechaFRA", "FechaFRA")

            Dim frm As New FrmReportWindow()
            frm.ReportDefinition = rpt
            Dim Informe As New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.FacturasVentaIntrastatResumido()
            frm.LocalReport = Informe
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Opens the invoice-sequence check with no MDI parent.
        ''' </summary>
        Public Sub SecuenciaDeFacturas()
            Call SecuenciaDeFacturas(Nothing)
        End Sub

        <BlockableReport("Facturación", "Revisar secuencia de facturas")>
        Public Sub SecuenciaDeFacturas(ByVal MdiParent As Form)
            ' The whole query is written by Post_SecuenciaDeFacturas. The two numeric filters only
            ' collect parameters, and the handler reads them by position, so their order must stay
            ' as is.
            Dim rpt As New ReportDefinition(Preferences.CurrentConection, "Comando")
            rpt.DataSetName = "comando"
            rpt.Title = "Revisar secuencia de facturas"
            AddHandler rpt.ResultPreview, AddressOf Post_SecuenciaDeFacturas
            ' Number of leading characters that form the series prefix, from 0 to 8 and defaulting
            ' to 4. With 0, both prefixes compared in the SQL are empty, so no "Cambio de Serie"
            ' can be reported.
            Dim LongitudSerie As SearchNumericField = rpt.AddNumericFilter("Longitud de la serie", SearchCondition.Igual, "Serie")
            LongitudSerie.Skip = True
            LongitudSerie.MaxValue = 8
            LongitudSerie.MinValue = 0
            LongitudSerie.IsRequired = True
            LongitudSerie.Result = 4
            ' Optional year, defaulting to the current one. Left blank, invoices of all years are
            ' checked as one sequence.
            Dim Ejercicio As SearchNumericField = rpt.AddNumericFilter("Ejercicio", SearchCondition.Igual, "Ejercicio")
            Ejercicio.Skip = True
            Ejercicio.MaxValue = 9999
            Ejercicio.MinValue = 1900
            Ejercicio.IsRequired = False
            Ejercicio.Result = Preferences.CurrentEjercicio
            ' All columns of the handler's outer SELECT are passed to the report.
            rpt.AddColumn("*")
            Dim frm As New FrmReportWindow()
            frm.ReportDefinition = rpt
            Dim Informe As New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.SecuenciaFacturas()
            frm.LocalReport = Informe
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Replaces the generated SQL with a gap-and-break query over FacturasVenta in the current
        ''' schema, where {0} and {1} are the series length, {2} the schema and {3} an optional year
        ''' clause.
        ''' </summary>
        Private Sub Post_SecuenciaDeFacturas(sender As Object, e As ReportDefinition.ResultPreviewEventArgs)
            Dim rpt As ReportDefinition = CType(sender, ReportDefinition)
            ' Result is a nullable Decimal; the filter is required, so Value is read directly and
            ' turned into an integer string for the LEFT calls.
            Dim LongitudSerie As String = Convert.ToInt32(CType(rpt.Fields(0), SearchNumericField).Result.Value).ToString
            ' A missing year leaves {3} empty, so no WHERE clause is added and every invoice is
            ' ordered together.
            Dim Ejercicio As Decimal? = CType(rpt.Fields(1), SearchNumericField).Result
            ' Inner query A orders invoices by ID, pairing each with the previous ID, the value
            ' Main.BuscaProx gives for that previous ID (Expected), the next ID, and both dates.
            ' The year WHERE runs before the window functions, so a year's first invoice gets a
            ' NULL Expected. A keeps first and last rows, mismatches and backward dates. The outer
            ' query pairs each kept row with LEAD of the previous IDs, so Ultimo is the last ID of
            ' the run starting at Primero. The final kept row has no successor and is dropped by
            ' Z.Ultimo IS NOT NULL.
            e.SQL = String.Format("SELECT * FROM (" & vbCrLf &
                                  vbTab & vbTab & "                SELECT Primero, LEAD(Ultimo) OVER(ORDER BY Primero) AS Ultimo, CAST(A.FecActual AS date) AS primeraFecha, " & vbCrLf &
                                  vbTab & vbTab & vbTab & "                   CAST(LEAD(A.FecAnterior) OVER (ORDER BY Primero) AS date) AS UltimaFecha," & vbCrLf &
                                  vbTab & vbTab & vbTab & "                   CASE WHEN A.Expected IS NULL THEN 'Primera factura'" & vbCrLf &
                                  vbTab & vbTab & vbTab & vbTab & vbTab & "                WHEN LEFT(A.Primero, {0}) <> LEFT(A.Expected, {1}) THEN 'Cambio de Serie'" & vbCrLf &
                                  vbTab & vbTab & vbTab & vbTab & vbTab & "                WHEN A.Primero <> A.Expected THEN 'Error de numeración' " & vbCrLf &
                                  vbTab & vbTab & vbTab & vbTab & vbTab & "                WHEN A.FecActual < A.FecAnterior THEN 'Rotura de Fecha' END AS Motivo" & vbCrLf &
                                  vbTab & vbTab & vbTab & "                FROM (" & vbCrLf &
                                  vbTab & vbTab & vbTab & vbTab & "                SELECT ID AS Primero, Main.BuscaProx(LAG(ID) OVER(ORDER BY ID)) AS Expected, LAG(ID) OVER(ORDER BY ID) AS Ultimo," & vbCrLf &
                                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "                LEAD(ID) OVER (ORDER BY ID) AS Proximo, Fecha AS FecActual, LAG(Fecha) OVER(ORDER BY ID) AS FecAnterior" & vbCrLf &
                                  vbTab & vbTab & vbTab & vbTab & vbTab & "                FROM {2}.FacturasVenta" & vbCrLf &
                                  "                                    {3}" & vbCrLf &
                                  "                            ) A" & vbCrLf &
                                  vbTab & vbTab & vbTab & "                WHERE (A.Expected <> A.Primero OR A.Expected IS NULL OR A.Proximo IS NULL) OR A.FecActual < A.FecAnterior" & vbCrLf &
                                  vbTab & "                ) Z" & vbCrLf &
                                  vbTab & "                WHERE Z.Ultimo IS NOT NULL" & vbTab & vbCrLf &
                                  vbTab & "                ORDER BY Primero ASC", _
                                  LongitudSerie, LongitudSerie, Preferences.CurrentSchema, _
                                  If(Ejercicio.HasValue, "WHERE YEAR(Fecha) = " & Ejercicio.Value.ToString, String.Empty))
        End Sub

    End Module
End Namespace
