Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports DA = FENLEREN.Data.Maestros.Articulos
Imports DC = FENLEREN.Data.Maestros.Clientes
Imports DM = FENLEREN.Data.Movimientos.Almacen

Namespace Movimientos.Compras.ReportFunctions
    ''' <summary>
    ''' Report launchers of the Informes / Compras menu: purchase delivery notes and orders, purchase
    ''' summaries, purchase needs and the customer orders that the stock can serve. Each report has a
    ''' parameterless overload that passes Nothing as the parent form, plus the overload the menu
    ''' calls with the form.
    ''' </summary>
    Public Module Reports

        ''' <summary>
        ''' The purchase-need rules the order form's wizard fills an order from: the stock minimum,
        ''' the stock maximum or the sales estimate (as the Necesidad de compra listings).
        ''' </summary>
        Public Enum WizardKind
            Minimo
            Maximo
            Estimacion
        End Enum

#Region "Helpers"

        ''' <summary>
        ''' Adds a join. A left field written with its alias ("A.Familia") is taken as it stands, so
        ''' the join can hang from a joined table; an empty schema means Table is a sub-query.
        ''' </summary>
        Private Function Relacion(ByVal R As ReportDefinition, ByVal Schema As String, ByVal Table As String, ByVal LeftFields As String(), ByVal RightFields As String(), ByVal Type As RelationType, ByVal [Alias] As String) As SearchRelation
            ' The join is first registered with the field names as given. Then each left field
            ' containing a dot is replaced in place, matched by index, with a SearchRelationField
            ' flagged True. That lets "A.Familia" or "A.Proveedor" hang the join from the article
            ' row instead of from the main table.
            Dim Rel As SearchRelation = R.AddRelation(Schema, Table, LeftFields, RightFields, Type, [Alias])
            For i As Integer = 0 To LeftFields.Length - 1
                If LeftFields(i).Contains(".") Then Rel.LeftFields(i) = New SearchRelationField(LeftFields(i), True)
            Next
            ' Existencias passes String.Empty as the schema and a bracketed SELECT as Table, so
            ' the flag marks exactly those joins as sub-queries. Every call that passes a real
            ' schema gets a plain table join.
            Rel.IsSubQuery = String.IsNullOrEmpty(Schema)
            Return Rel
        End Function

        ''' <summary>
        ''' Opens the report window with the definition and report class; the report takes the
        ''' definition's title, so one report class can serve several listings.
        ''' </summary>
        Private Sub Mostrar(ByVal R As ReportDefinition, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal MdiParent As Form)
            Dim frm As New FrmReportWindow
            frm.ReportDefinition = R
            frm.LocalReport = Report
            ' This is set after LocalReport is assigned, so it replaces the title each report
            ' class's constructor put in SummaryInfo. For example, NecesidadCompra is shown under
            ' six different titles by the six purchase-need launchers.
            frm.LocalReport.SummaryInfo.ReportTitle = R.Title
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>A hidden, fixed condition: the expression must not be NULL.</summary>
        Private Sub FiltroFijo(ByVal R As ReportDefinition, ByVal Text As String, ByVal Expression As String)
            ' Callers write Expression as a CASE with no ELSE, giving 1 when the condition holds
            ' and NULL otherwise, so IsNotNull keeps just the matching rows. For example, an
            ' article with NoControlStock = 1 yields NULL and drops out.
            Dim F As SearchTextField = R.AddTextFilter(Text, SearchCondition.IsNotNull, Expression)
            F.Result = "NOT NULL"
            F.Hidden = True
        End Sub

        Private Sub FiltrosFecha(ByVal R As ReportDefinition, ByVal Field As String)
            R.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, Field)
            R.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, Field)
        End Sub

        Private Sub FiltrosProveedor(ByVal R As ReportDefinition, ByVal Field As String)
            Dim TProveedores As New DC.Proveedores
            ' One Proveedores instance is the related table for both ends of the range, and the
            ' range is inclusive at both ends, as is the warehouse range below.
            R.AddTextFilter("Desde Proveedor", SearchCondition.GreatherEqual, True, 6, Field).RelatedTable = TProveedores
            R.AddTextFilter("Hasta Proveedor", SearchCondition.LessEqual, True, 6, Field).RelatedTable = TProveedores
        End Sub

        Private Sub FiltrosAlmacen(ByVal R As ReportDefinition, ByVal Field As String)
            Dim TAlmacenes As New DA.Almacenes
            R.AddTextFilter("Desde Almacén", SearchCondition.GreatherEqual, True, 2, Field).RelatedTable = TAlmacenes
            R.AddTextFilter("Hasta Almacén", SearchCondition.LessEqual, True, 2, Field).RelatedTable = TAlmacenes
        End Sub

        Private Sub FiltrosArticulo(ByVal R As ReportDefinition, ByVal A As String)
            ' A is an alias, not a field. The article range reads A.ID and the family range reads
            ' A.Familia, so the caller must have joined Articulos under that alias.
            Dim TArticulos As New DA.Articulos
            R.AddTextFilter("Desde Artículo", SearchCondition.GreatherEqual, A & ".ID").RelatedTable = TArticulos
            R.AddTextFilter("Hasta Artículo", SearchCondition.LessEqual, A & ".ID").RelatedTable = TArticulos
            Dim TFamilias As New DA.Familias
            ' The family bounds compare the article's own Familia column, so they need no join on
            ' Familias; the Familias instance only serves as the related table.
            R.AddTextFilter("Desde Familia", SearchCondition.GreatherEqual, True, 6, A & ".Familia").RelatedTable = TFamilias
            R.AddTextFilter("Hasta Familia", SearchCondition.LessEqual, True, 6, A & ".Familia").RelatedTable = TFamilias
        End Sub

        ''' <summary>A first sort level the user cannot change (the listing's grouping).</summary>
        Private Sub OrdenFijo(ByVal R As ReportDefinition, ByVal Text As String, ByVal Field As String)
            ' The SortField is built with False, where the user-selectable levels pass True. Each
            ' call appends a level, so call order is grouping order: Familia then Artículo in the
            ' category summary.
            Dim S As New SortField("Ordenar por....", False)
            S.Items.Add(New ExtendedComboItem(Text, Field))
            R.SortBy.Add(S)
        End Sub

        ''' <summary>Purchase delivery notes (AlbaranesCompra AC), valued or not.</summary>
        Private Function DefinicionAlbaranes(ByVal Title As String, ByVal Valorado As Boolean) As ReportDefinition
            ' AlbaranesCompra is the main table under alias AC, and every filter, sort option and
            ' column below is written against that alias.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "AlbaranesCompra", Preferences.CurrentSchema, "AC")
            R.Title = Title
            FiltrosFecha(R, "AC.Fecha")
            Dim TAlbaranesCompra As New DM.AlbaranesCompra
            R.AddTextFilter("Desde Nº Albarán", SearchCondition.GreatherEqual, True, 10, "AC.ID").RelatedTable = TAlbaranesCompra
            R.AddTextFilter("Hasta Nº Albarán", SearchCondition.LessEqual, True, 10, "AC.ID").RelatedTable = TAlbaranesCompra
            R.AddTextFilter("Su albarán", SearchCondition.Likely, "AC.SuAlbaran")
            FiltrosProveedor(R, "AC.Proveedor")
            FiltrosAlmacen(R, "AC.Almacen")
            ' This is the only sort level, user-selectable and at index 0, because no fixed level
            ' is added before it.
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Albarán", "AC.ID"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Fecha Albarán", "AC.Fecha"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Proveedor", "AC.Proveedor"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Proveedor", "AC.PrNombreFiscal"))
            R.AddColumn("AC.ID", "ID")
            R.AddColumn("AC.Fecha", "Fecha")
            R.AddColumn("AC.SuAlbaran", "SuAlbaran")
            R.AddColumn("AC.Proveedor", "Proveedor")
            R.AddColumn("AC.PrNombreFiscal", "PrNombreFiscal")
            R.AddColumn("AC.Almacen", "Almacen")
            ' Only the valued listing adds the money columns; the unvalued one ends at the
            ' warehouse column.
            If Valorado Then
                R.AddColumn("AC.Neto", "Neto")
                R.AddColumn("AC.Impuestos", "Impuestos")
                R.AddColumn("AC.Liquido", "Liquido")
            End If
            Return R
        End Function

        ''' <summary>Purchase orders (PedidosAProveedor P).</summary>
        Private Function DefinicionPedidos(ByVal Title As String) As ReportDefinition
            ' No sort level is added here. ListadoPedidosCompra adds its own selectable level at
            ' index 0, while ListadoPedidosCompraxProveedor puts a fixed supplier level first and
            ' its own at index 1.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "PedidosAProveedor", Preferences.CurrentSchema, "P")
            R.Title = Title
            FiltrosFecha(R, "P.Fecha")
            ' The delivery-date range is independent of the order-date range, and both can be
            ' given together.
            R.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.GreatherEqual, "P.FechaEntrega")
            R.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.LessEqual, "P.FechaEntrega")
            Dim TPedidosAProveedor As New DM.PedidosAProveedor
            R.AddTextFilter("Desde Nº Pedido", SearchCondition.GreatherEqual, True, 10, "P.ID").RelatedTable = TPedidosAProveedor
            R.AddTextFilter("Hasta Nº Pedido", SearchCondition.LessEqual, True, 10, "P.ID").RelatedTable = TPedidosAProveedor
            FiltrosProveedor(R, "P.Proveedor")
            FiltrosAlmacen(R, "P.Almacen")
            R.AddColumn("P.ID", "ID")
            R.AddColumn("P.Fecha", "Fecha")
            R.AddColumn("P.FechaEntrega", "FechaEntrega")
            R.AddColumn("P.Proveedor", "Proveedor")
            R.AddColumn("P.PrNombreFiscal", "PrNombreFiscal")
            R.AddColumn("P.Almacen", "Almacen")
            R.AddColumn("P.Neto", "Neto")
            R.AddColumn("P.Impuestos", "Impuestos")
            R.AddColumn("P.Liquido", "Liquido")
            Return R
        End Function

        ''' <summary>Purchase lines (LineasAlbaranesCompra L) with their note (AC) and article (A).</summary>
        Private Function DefinicionLineas(ByVal Title As String) As ReportDefinition
            ' No columns or sort levels are added here; each launcher adds its own, so one base
            ' serves the detail, per-article and per-category listings.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasAlbaranesCompra", Preferences.CurrentSchema, "L")
            R.Title = Title
            ' Inner join: a line whose Albaran has no AlbaranesCompra row is left out, which the
            ' date and supplier filters on AC depend on.
            Relacion(R, Preferences.CurrentSchema, "AlbaranesCompra", {"Albaran"}, {"ID"}, RelationType.InnerJoin, "AC")
            ' Left join: a line keeps its row even without a matching article, with the A columns
            ' NULL.
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.LeftJoin, "A")
            FiltrosFecha(R, "AC.Fecha")
            FiltrosProveedor(R, "AC.Proveedor")
            ' The warehouse filter reads the line's own warehouse, while date and supplier come
            ' from the note header.
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            Return R
        End Function

        ''' <summary>
        ''' Stock of each article in each warehouse (E): units in stock, reserved and pending to
        ''' receive, and what is available (stock - reserved + pending).
        ''' </summary>
        Private Function Existencias(ByVal PorVariante As Boolean) As String
            ' With variants the sub-query also groups by Variante, giving one row per article,
            ' variant and warehouse; without them, all variants of an article in a warehouse are
            ' added together.
            If PorVariante Then
                ' For example, two Existencias rows for one article and warehouse, Stock 5 /
                ' Reservado 2 / Pendiente 3 and Stock 1 / 0 / 0, give Stock 6, Reservado 2,
                ' Pendiente 3 and Disponible 7.
                Return String.Format("(SELECT Articulo, Variante, Almacen, SUM(Stock) AS Stock, SUM(Reservado) AS Reservado, SUM(Pendiente) AS Pendiente, SUM(Stock - Reservado + Pendiente) AS Disponible FROM {0}.Existencias GROUP BY Articulo, Variante, Almacen)", Preferences.CurrentSchema)
            End If
            ' The GROUP BY makes (Articulo, Almacen) unique in E, so joining on those two fields
            ' adds at most one E row per row of the main table. DefinicionEstimacion relies on
            ' this when it takes MAX of E's values.
            Return String.Format("(SELECT Articulo, Almacen, SUM(Stock) AS Stock, SUM(Reservado) AS Reservado, SUM(Pendiente) AS Pendiente, SUM(Stock - Reservado + Pendiente) AS Disponible FROM {0}.Existencias GROUP BY Articulo, Almacen)", Preferences.CurrentSchema)
        End Function

        ''' <summary>
        ''' Purchase needs by stock level: each article's warehouse settings (ArticulosAlmacen AA)
        ''' against its stock (E). The need is Nivel (the minimum or maximum) less what is available,
        ''' listed only where what is available is below the minimum (Minimos) or the maximum
        ''' (Maximos). PorProveedor groups the articles by their usual supplier.
        ''' </summary>
        Private Function DefinicionNecesidad(ByVal Title As String, ByVal Nivel As String, ByVal PorProveedor As Boolean) As ReportDefinition
            ' Rows come from ArticulosAlmacen, so an article is only considered in the warehouses
            ' where it has a row there.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "ArticulosAlmacen", Preferences.CurrentSchema, "AA")
            R.Title = Title
            ' The inner join guarantees an article row for the NoControlStock filter and the
            ' Nombre column.
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.InnerJoin, "A")
            ' Left join: an article with no stock rows still appears, with E NULL and read as 0
            ' through ISNULL in the filter and columns.
            Relacion(R, String.Empty, Existencias(False), {"Articulo", "Almacen"}, {"Articulo", "Almacen"}, RelationType.LeftJoin, "E")
            ' Nivel is pasted in as a column name, so it must be a real ArticulosAlmacen column;
            ' the launchers pass "Minimo" or "Maximo". With Minimo 10, Disponible 4 is listed,
            ' while Disponible 10 gives NULL and is dropped, because the test is strictly less
            ' than.
            FiltroFijo(R, "Bajo el nivel de stock", String.Format("CASE WHEN ISNULL(E.Disponible, 0) < AA.{0} THEN 1 END", Nivel))
            ' Articles whose NoControlStock is anything other than 0 yield NULL and are left out.
            FiltroFijo(R, "Controla stock", "CASE WHEN A.NoControlStock = 0 THEN 1 END")
            FiltrosAlmacen(R, "AA.Almacen")
            FiltrosArticulo(R, "A")
            ' Supplier mode joins Proveedores from A.Proveedor, the article's own supplier field.
            ' Its fixed sort level comes before the warehouse level added below, so the listing
            ' groups by supplier first.
            If PorProveedor Then
                Relacion(R, Preferences.CurrentSchema, "Proveedores", {"A.Proveedor"}, {"ID"}, RelationType.LeftJoin, "PR")
                FiltrosProveedor(R, "A.Proveedor")
                OrdenFijo(R, "Proveedor", "A.Proveedor")
                R.AddColumn("A.Proveedor", "Proveedor")
                R.AddColumn("PR.NombreFiscal", "NombreProveedor")
            End If
            OrdenFijo(R, "Almacén", "AA.Almacen")
            ' The selectable level lands at index 1 or 2 depending on PorProveedor, which is why
            ' the next lines use Count - 1 instead of a fixed index.
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Artículo", "AA.Articulo"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Descripción", "A.Nombre"))
            R.AddColumn("AA.Almacen", "Almacen")
            R.AddColumn("AA.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("AA.Minimo", "Minimo")
            R.AddColumn("AA.Maximo", "Maximo")
            R.AddColumn("ISNULL(E.Stock, 0)", "Stock")
            R.AddColumn("ISNULL(E.Reservado, 0)", "Reservado")
            R.AddColumn("ISNULL(E.Pendiente, 0)", "Pendiente")
            R.AddColumn("ISNULL(E.Disponible, 0)", "Disponible")
            ' AComprar is Nivel minus Disponible. With Minimo 10 and Disponible 4 it is 6; with no
            ' stock rows it is the whole level, 10. The fixed filter above only lets rows through
            ' where this is positive.
            R.AddColumn(String.Format("AA.{0} - ISNULL(E.Disponible, 0)", Nivel), "AComprar")
            Return R
        End Function

        ''' <summary>
        ''' Purchase needs by sales estimate: the units sold in the period asked (delivery note
        ''' lines L of AV) per article and warehouse, against what is available (E); what the
        ''' period sold beyond what is available is what to buy.
        ''' </summary>
        Private Function DefinicionEstimacion(ByVal Title As String, ByVal PorProveedor As Boolean) As ReportDefinition
            ' Rows start as sales delivery-note lines; the GROUP BY below folds them into one row
            ' per warehouse and article.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
            R.Title = Title
            ' The inner join to AlbaranesVenta supplies AV.Fecha, so the date filters choose the
            ' sales period the estimate is taken from.
            Relacion(R, Preferences.CurrentSchema, "AlbaranesVenta", {"Albaran"}, {"ID"}, RelationType.InnerJoin, "AV")
            ' Unlike DefinicionLineas, this is an inner join, so sale lines without an article row
            ' are left out.
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.InnerJoin, "A")
            ' Left join on the same stock sub-query, so an article sold with no stock rows in that
            ' warehouse still appears, with stock read as 0.
            Relacion(R, String.Empty, Existencias(False), {"Articulo", "Almacen"}, {"Articulo", "Almacen"}, RelationType.LeftJoin, "E")
            FiltrosFecha(R, "AV.Fecha")
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            If PorProveedor Then
                Relacion(R, Preferences.CurrentSchema, "Proveedores", {"A.Proveedor"}, {"ID"}, RelationType.LeftJoin, "PR")
                FiltrosProveedor(R, "A.Proveedor")
                OrdenFijo(R, "Proveedor", "A.Proveedor")
                R.AddColumn("A.Proveedor", "Proveedor")
                R.AddColumn("PR.NombreFiscal", "NombreProveedor")
                ' The supplier columns are selected without an aggregate, so they must be grouped
                ' too. Each article row carries a single A.Proveedor, so adding them does not
                ' split an article's group.
                R.GroupBy.Add("A.Proveedor")
                R.GroupBy.Add("PR.NombreFiscal")
            End If
            OrdenFijo(R, "Almacén", "L.Almacen")
            OrdenFijo(R, "Artículo", "L.Articulo")
            R.AddColumn("L.Almacen", "Almacen")
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("SUM(L.Unidades)", "Vendido")
            ' E has one row per article and warehouse, so every line in a group carries the same E
            ' values. MAX just returns that value in a form GROUP BY accepts, and ISNULL turns a
            ' missing stock row into 0.
            R.AddColumn("ISNULL(MAX(E.Stock), 0)", "Stock")
            R.AddColumn("ISNULL(MAX(E.Disponible), 0)", "Disponible")
            ' What to buy is sold beyond available, never negative. Sold 12 with 5 available gives
            ' 7; sold 3 with 5 available gives 0; sold 4 with no stock row gives 4.
            R.AddColumn("CASE WHEN SUM(L.Unidades) > ISNULL(MAX(E.Disponible), 0) THEN SUM(L.Unidades) - ISNULL(MAX(E.Disponible), 0) ELSE 0 END", "AComprar")
            ' Every column selected without an aggregate is grouped. Nombre follows from Articulo,
            ' so it adds no extra groups.
            R.GroupBy.Add("L.Almacen")
            R.GroupBy.Add("L.Articulo")
            R.GroupBy.Add("A.Nombre")
            Return R
        End Function

        ''' <summary>
        ''' Customer orders the stock can serve: the pending lines (LineasPedCli L, not cancelled) of
        ''' the customer orders (P) with the stock available of the article in the line's warehouse
        ''' (E; per variant when PorVariante), listed where some is available.
        ''' </summary>
        Private Function DefinicionServicio(ByVal Title As String, ByVal PorVariante As Boolean) As ReportDefinition
            ' The stock join below is an inner join, so a customer order line whose article (or
            ' variant) has no stock row in the line's warehouse never appears.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasPedCli", Preferences.CurrentSchema, "L")
            R.Title = Title
            Relacion(R, Preferences.CurrentSchema, "PedidosCliente", {"Pedido"}, {"ID"}, RelationType.InnerJoin, "P")
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.LeftJoin, "A")
            If PorVariante Then
                ' In variant mode stock is matched on Variante too, so stock held under other
                ' variants of the same article does not count for a line.
                Relacion(R, String.Empty, Existencias(True), {"Articulo", "Variante", "Almacen"}, {"Articulo", "Variante", "Almacen"}, RelationType.InnerJoin, "E")
            Else
                Relacion(R, String.Empty, Existencias(False), {"Articulo", "Almacen"}, {"Articulo", "Almacen"}, RelationType.InnerJoin, "E")
            End If
            ' Lines still owed to the customer are those with Pendientes above 0 and Cancelado 0.
            ' A line with 5 pending but cancelled gives NULL and is dropped.
            FiltroFijo(R, "Pendiente de servir", "CASE WHEN L.Pendientes > 0 AND L.Cancelado = 0 THEN 1 END")
            ' The test is Stock - Reservado, without the Pendiente that Existencias adds into
            ' Disponible. Stock 8, Reservado 5, Pendiente 10 passes and shows 3; Stock 5,
            ' Reservado 5 is dropped whatever is pending.
            FiltroFijo(R, "Con stock disponible", "CASE WHEN E.Stock - E.Reservado > 0 THEN 1 END")
            FiltrosFecha(R, "P.Fecha")
            Dim TClientes As New DC.Clientes
            R.AddTextFilter("Desde Cliente", SearchCondition.GreatherEqual, True, 6, "P.Cliente").RelatedTable = TClientes
            R.AddTextFilter("Hasta Cliente", SearchCondition.LessEqual, True, 6, "P.Cliente").RelatedTable = TClientes
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            OrdenFijo(R, "Artículo", "L.Articulo")
            ' The article is the fixed first level, so the user's choice of order date, delivery
            ' date or customer sorts within each article at index 1.
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha de pedido", "P.Fecha"))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha de entrega", "P.FechaEntrega"))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Cliente", "P.Cliente"))
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("L.Descripcion", "Descripcion")
            ' The Variante column is only added when stock is matched per variant, the same case
            ' in which ServicioPedidos shows ServirPedidosVariante.
            If PorVariante Then R.AddColumn("L.Variante", "Variante")
            R.AddColumn("L.Almacen", "Almacen")
            R.AddColumn("L.Pedido", "Pedido")
            R.AddColumn("P.Fecha", "Fecha")
            R.AddColumn("P.FechaEntrega", "FechaEntrega")
            R.AddColumn("P.Cliente", "Cliente")
            R.AddColumn("P.ClNombreFiscal", "ClNombreFiscal")
            R.AddColumn("L.Pendientes", "Pendientes")
            ' This is the same expression as the stock filter above, so every listed row shows a
            ' positive Disponible.
            R.AddColumn("E.Stock - E.Reservado", "Disponible")
            Return R
        End Function

#End Region

#Region "Albaranes"

        Public Sub ListadoAlbaranesCompraGeneral()
            ListadoAlbaranesCompraGeneral(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Listado General sin valorar")>
        Public Sub ListadoAlbaranesCompraGeneral(ByVal MdiParent As Form)
            ' Both general note listings share DefinicionAlbaranes and differ only in the Valorado
            ' flag, the title and the report class.
            Mostrar(DefinicionAlbaranes("Listado general de albaranes de compra", False), New ReportFiles.AlbaranesCompraGeneral, MdiParent)
        End Sub

        Public Sub ListadoAlbaranesCompraGeneralValorado()
            ListadoAlbaranesCompraGeneralValorado(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Listado General Valorado")>
        Public Sub ListadoAlbaranesCompraGeneralValorado(ByVal MdiParent As Form)
            Mostrar(DefinicionAlbaranes("Listado general de albaranes de compra valorado", True), New ReportFiles.AlbaranesCompraGeneralValorado, MdiParent)
        End Sub

        Public Sub ListadoDetalleCompraxArticulo()
            ListadoDetalleCompraxArticulo(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Detalle de compras por artículos")>
        Public Sub ListadoDetalleCompraxArticulo(ByVal MdiParent As Form)
            ' DefinicionLineas adds no sort, so the fixed article level lands at index 0 and the
            ' user's choice of date or supplier at index 1. With no GROUP BY, the listing has one
            ' row per purchase line.
            Dim R As ReportDefinition = DefinicionLineas("Detalle de compras por artículos")
            OrdenFijo(R, "Artículo", "L.Articulo")
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha", "AC.Fecha"))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Proveedor", "AC.Proveedor"))
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("L.Descripcion", "Descripcion")
            R.AddColumn("AC.Fecha", "Fecha")
            R.AddColumn("L.Albaran", "Albaran")
            R.AddColumn("AC.Proveedor", "Proveedor")
            R.AddColumn("AC.PrNombreFiscal", "PrNombreFiscal")
            R.AddColumn("L.Almacen", "Almacen")
            R.AddColumn("L.Unidades", "Unidades")
            R.AddColumn("L.Precio", "Precio")
            R.AddColumn("L.Dto1", "Dto1")
            R.AddColumn("L.Neto", "Neto")
            Mostrar(R, New ReportFiles.DetalleCompraxArticulo, MdiParent)
        End Sub

        Public Sub ListadoResumenCompraxArticulo()
            ListadoResumenCompraxArticulo(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Resumen de compras agrupado por artículos")>
        Public Sub ListadoResumenCompraxArticulo(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionLineas("Resumen de compras agrupado por artículos")
            OrdenFijo(R, "Artículo", "L.Articulo")
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("SUM(L.Unidades)", "Unidades")
            R.AddColumn("SUM(L.Neto)", "Neto")
            ' The average price is total net over total units. 10 units for 50 plus 5 units for 40
            ' gives 90 / 15 = 6; if the units add up to 0, for instance +3 and -3, it is 0 instead
            ' of a division by zero.
            R.AddColumn("CASE WHEN SUM(L.Unidades) <> 0 THEN SUM(L.Neto) / SUM(L.Unidades) ELSE 0 END", "PrecioMedio")
            ' The only non-aggregated columns, Articulo and Nombre, are the grouping keys, so each
            ' article gets one row totalled over the lines the filters keep.
            R.GroupBy.Add("L.Articulo")
            R.GroupBy.Add("A.Nombre")
            Mostrar(R, New ReportFiles.ResumenCompraxArticulo, MdiParent)
        End Sub

        Public Sub ListadoResumenCompraArticulosRotura()
            ListadoResumenCompraArticulosRotura(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Resumen de compras agrupado por categoría")>
        Public Sub ListadoResumenCompraArticulosRotura(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionLineas("Resumen de compras agrupado por categoría")
            ' Because "A.Familia" carries its alias, the join to Familias hangs from the article
            ' row. As a left join, it keeps articles with no family, whose NombreFamilia is NULL.
            Relacion(R, Preferences.CurrentSchema, "Familias", {"A.Familia"}, {"ID"}, RelationType.LeftJoin, "F")
            ' Two fixed levels, family then article, make the category grouping; no
            ' user-selectable level is offered here.
            OrdenFijo(R, "Familia", "A.Familia")
            OrdenFijo(R, "Artículo", "L.Articulo")
            R.AddColumn("A.Familia", "Familia")
            R.AddColumn("F.Nombre", "NombreFamilia")
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("SUM(L.Unidades)", "Unidades")
            R.AddColumn("SUM(L.Neto)", "Neto")
            ' All four non-aggregated columns are grouped. An article has one Familia, so rows
            ' come out one per article within its family.
            R.GroupBy.Add("A.Familia")
            R.GroupBy.Add("F.Nombre")
            R.GroupBy.Add("L.Articulo")
            R.GroupBy.Add("A.Nombre")
            Mostrar(R, New ReportFiles.ResumenCompraArticulosRotura, MdiParent)
        End Sub

#End Region

#Region "Pedidos"

        Public Sub ListadoPedidosCompra()
            ListadoPedidosCompra(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Pedidos Compra Valorados")>
        Public Sub ListadoPedidosCompra(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionPedidos("Pedidos de compra valorados")
            ' DefinicionPedidos adds no sort, so this listing's selectable level is index 0.
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Pedido", "P.ID"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Fecha", "P.Fecha"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Fecha Entrega", "P.FechaEntrega"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Proveedor", "P.Proveedor"))
            Mostrar(R, New ReportFiles.PedidosCompra, MdiParent)
        End Sub

        Public Sub ListadoPedidosCompraxProveedor()
            ListadoPedidosCompraxProveedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Pedidos Compra por Proveedor")>
        Public Sub ListadoPedidosCompraxProveedor(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionPedidos("Pedidos de compra por proveedor")
            ' The fixed supplier level takes index 0, leaving the selectable order number or date
            ' at index 1.
            OrdenFijo(R, "Proveedor", "P.Proveedor")
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Nº Pedido", "P.ID"))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha", "P.Fecha"))
            Mostrar(R, New ReportFiles.PedidosCompraxProveedor, MdiParent)
        End Sub

        Public Sub ListadoArticulosPendientesRecibir()
            ListadoArticulosPendientesRecibir(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Artículos Pendientes de Recibir")>
        Public Sub ListadoArticulosPendientesRecibir(ByVal MdiParent As Form)
            ' This listing is built directly on supplier order lines, since DefinicionPedidos
            ' works at order-header level.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasPedidosAProveedor", Preferences.CurrentSchema, "L")
            R.Title = "Artículos pendientes de recibir"
            Relacion(R, Preferences.CurrentSchema, "PedidosAProveedor", {"Pedido"}, {"ID"}, RelationType.InnerJoin, "P")
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.LeftJoin, "A")
            ' The pending test matches the one for customer order lines: Pendientes above 0 and
            ' not cancelled.
            FiltroFijo(R, "Pendiente de recibir", "CASE WHEN L.Pendientes > 0 AND L.Cancelado = 0 THEN 1 END")
            FiltrosFecha(R, "P.Fecha")
            ' Only an upper bound on delivery date is offered, so one date lists every pending
            ' line due on or before it.
            R.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.LessEqual, "P.FechaEntrega")
            FiltrosProveedor(R, "P.Proveedor")
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            OrdenFijo(R, "Artículo", "L.Articulo")
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha Entrega", "P.FechaEntrega"))
            R.SortBy(1).Items.Add(New ExtendedComboItem("Proveedor", "P.Proveedor"))
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("L.Descripcion", "Descripcion")
            R.AddColumn("L.Pedido", "Pedido")
            R.AddColumn("P.Fecha", "Fecha")
            R.AddColumn("P.FechaEntrega", "FechaEntrega")
            R.AddColumn("P.Proveedor", "Proveedor")
            R.AddColumn("P.PrNombreFiscal", "PrNombreFiscal")
            R.AddColumn("L.Almacen", "Almacen")
            R.AddColumn("L.Unidades", "Unidades")
            R.AddColumn("L.Servidas", "Servidas")
            R.AddColumn("L.Pendientes", "Pendientes")
            Mostrar(R, New ReportFiles.ArticulosPendientesRecibir, MdiParent)
        End Sub

        Public Sub ListadoResumenArticulosPedidosxProveedor()
            ListadoResumenArticulosPedidosxProveedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Resumen Artículos Pedidos por Proveedor")>
        Public Sub ListadoResumenArticulosPedidosxProveedor(ByVal MdiParent As Form)
            ' No fixed filter is set here, so fully received lines and cancelled lines are still
            ' counted.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasPedidosAProveedor", Preferences.CurrentSchema, "L")
            R.Title = "Resumen de artículos pedidos por proveedor"
            Relacion(R, Preferences.CurrentSchema, "PedidosAProveedor", {"Pedido"}, {"ID"}, RelationType.InnerJoin, "P")
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.LeftJoin, "A")
            FiltrosFecha(R, "P.Fecha")
            FiltrosProveedor(R, "P.Proveedor")
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            OrdenFijo(R, "Proveedor", "P.Proveedor")
            OrdenFijo(R, "Artículo", "L.Articulo")
            R.AddColumn("P.Proveedor", "Proveedor")
            R.AddColumn("P.PrNombreFiscal", "PrNombreFiscal")
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("SUM(L.Unidades)", "Unidades")
            R.AddColumn("SUM(L.Servidas)", "Servidas")
            ' Only Pendientes leaves cancelled lines out; Unidades, Servidas and Neto include
            ' them. A cancelled line of 10 units with 4 served adds 10 and 4, but 0 pending.
            R.AddColumn("SUM(CASE WHEN L.Cancelado = 0 THEN L.Pendientes ELSE 0 END)", "Pendientes")
            R.AddColumn("SUM(L.Neto)", "Neto")
            R.GroupBy.Add("P.Proveedor")
            R.GroupBy.Add("P.PrNombreFiscal")
            R.GroupBy.Add("L.Articulo")
            R.GroupBy.Add("A.Nombre")
            Mostrar(R, New ReportFiles.ResumenArticulosPedidosxProveedor, MdiParent)
        End Sub

#End Region

#Region "Necesidades de compra"

        Public Sub NecesidadCompra_Minimos()
            NecesidadCompra_Minimos(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Necesidad de compra según stock mínimo (Por almacén)")>
        Public Sub NecesidadCompra_Minimos(ByVal MdiParent As Form)
            ' "Minimo" is the ArticulosAlmacen column the need is measured against; the Maximos
            ' launchers pass "Maximo" instead.
            Mostrar(DefinicionNecesidad("Necesidad de compra según stock mínimo (Por almacén)", "Minimo", False), New ReportFiles.NecesidadCompra, MdiParent)
        End Sub

        Public Sub NecesidadCompra_Minimos_Proveedor()
            NecesidadCompra_Minimos_Proveedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Necesidad de compra según stock mínimo (Por proveedor y almacén)")>
        Public Sub NecesidadCompra_Minimos_Proveedor(ByVal MdiParent As Form)
            ' True adds the supplier join, supplier filters, fixed supplier sort level and
            ' supplier columns. All four stock-level launchers share the NecesidadCompra report
            ' class.
            Mostrar(DefinicionNecesidad("Necesidad de compra según stock mínimo (Por proveedor y almacén)", "Minimo", True), New ReportFiles.NecesidadCompra, MdiParent)
        End Sub

        Public Sub NecesidadCompra_Maximos()
            NecesidadCompra_Maximos(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Necesidad de compra según stock máximo (Por almacén)")>
        Public Sub NecesidadCompra_Maximos(ByVal MdiParent As Form)
            Mostrar(DefinicionNecesidad("Necesidad de compra según stock máximo (Por almacén)", "Maximo", False), New ReportFiles.NecesidadCompra, MdiParent)
        End Sub

        Public Sub NecesidadCompra_Maximos_Proveedor()
            NecesidadCompra_Maximos_Proveedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Necesidad de compra según stock máximo (Por proveedor y almacén)")>
        Public Sub NecesidadCompra_Maximos_Proveedor(ByVal MdiParent As Form)
            Mostrar(DefinicionNecesidad("Necesidad de compra según stock máximo (Por proveedor y almacén)", "Maximo", True), New ReportFiles.NecesidadCompra, MdiParent)
        End Sub

        Public Sub NecesidadCompra_Estimacion()
            NecesidadCompra_Estimacion(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Necesidad de compra según estimación de venta (Por almacén)")>
        Public Sub NecesidadCompra_Estimacion(ByVal MdiParent As Form)
            ' The estimate listings show a different column set in the same report class: Vendido
            ' appears, while Minimo, Maximo, Reservado and Pendiente do not.
            Mostrar(DefinicionEstimacion("Necesidad de compra según estimación de venta (Por almacén)", False), New ReportFiles.NecesidadCompra, MdiParent)
        End Sub

        Public Sub NecesidadCompra_Estimacion_Prov()
            NecesidadCompra_Estimacion_Prov(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Necesidad de compra según estimación de venta (Por proveedor y almacén)")>
        Public Sub NecesidadCompra_Estimacion_Prov(ByVal MdiParent As Form)
            Mostrar(DefinicionEstimacion("Necesidad de compra según estimación de venta (Por proveedor y almacén)", True), New ReportFiles.NecesidadCompra, MdiParent)
        End Sub

#End Region

#Region "Servicio de pedidos"

        Public Sub ServicioPedidos()
            ServicioPedidos(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Servir pedidos de cliente según compras")>
        Public Sub ServicioPedidos(ByVal MdiParent As Form)
            ' The menu entry has no variants and no delivery note, so every pending customer line
            ' with available stock is considered.
            Mostrar(DefinicionServicio("Servir pedidos de cliente según compras", False), New ReportFiles.ServirPedidos, MdiParent)
        End Sub

        ''' <summary>
        ''' From a purchase delivery note (FrmAlbaranesCompra): the customer orders that the articles
        ''' of the note can serve, per variant when the company keeps variants.
        ''' </summary>
        Public Sub ServicioPedidos(ByVal MdiParent As Form, ByVal PorVariante As Boolean, ByVal Albaran As String)
            Dim R As ReportDefinition = DefinicionServicio(If(PorVariante, "Servir pedidos de cliente según compras (Con variante)", "Servir pedidos de cliente según compras"), PorVariante)
            ' A Nothing or empty Albaran adds no restriction, giving the same rows as the menu
            ' entry.
            If Not String.IsNullOrEmpty(Albaran) Then
                ' The note's articles are matched on Articulo only, so in variant mode a customer
                ' line of any variant of those articles qualifies.
                FiltroFijo(R, "Artículos del albarán", String.Format("CASE WHEN L.Articulo IN (SELECT Articulo FROM {0}.LineasAlbaranesCompra WHERE Albaran = @AlbaranCompra) THEN 1 END", Preferences.CurrentSchema))
                ' The note number travels as a SqlParameter rather than as text inside the SQL,
                ' and its name must match the @AlbaranCompra used in the expression above.
                R.CustomParams.Add(New System.Data.SqlClient.SqlParameter("@AlbaranCompra", Albaran))
            End If
            ' The report class follows PorVariante, because the Variante column only exists in
            ' variant mode.
            If PorVariante Then
                Mostrar(R, New ReportFiles.ServirPedidosVariante, MdiParent)
            Else
                Mostrar(R, New ReportFiles.ServirPedidos, MdiParent)
            End If
        End Sub

        Public Sub ServicioPedidosVariante()
            ServicioPedidosVariante(Nothing)
        End Sub

        <BlockableReport("Movimientos de Compra", "Servir pedidos de cliente según compras (Con variante)")>
        Public Sub ServicioPedidosVariante(ByVal MdiParent As Form)
            ' This is the variant counterpart of the menu entry, with stock matched per variant
            ' and no delivery-note restriction.
            Mostrar(DefinicionServicio("Servir pedidos de cliente según compras (Con variante)", True), New ReportFiles.ServirPedidosVariante, MdiParent)
        End Sub

#End Region

    End Module
End Namespace
