' Builds and shows three sales-order reports on top of the Pribeza report engine. Each public
' entry point creates a ReportDefinition over a base table with an alias, adds left-join
' relations, user filters, sort levels and output columns, then gives that definition to a
' FrmReportWindow together with a compiled local report layout and shows it under the given MDI
' parent. Parameterless overloads pass Nothing as the parent. The order-preparation report can
' also be opened for a single order by pre-filling its order-number range.
Imports Pribeza.WinForms
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas.ReportFunctions
Partial Public Module Reports

#Region "    Reportes"

    <BlockableReport("Movimientos de Venta", "Listado Pedidos venta")>
    Public Sub ListadoPedidosVenta(ByVal MdiParent As Form)
        ' Queries the PedidosCliente table aliased PV on the preferences connection; filter and
        ' column expressions below that use PV or unqualified names resolve against this base
        ' table.
        Dim rd As New Pribeza.Data.ReportDefinition(Data.GlobalCompoments.Preferences.CurrentConection, "PedidosCliente", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "PV")

        rd.DataSetName = "comando"
        ' Vendedores joins on PV.vendedor = ID under alias v, which supplies the seller name
        ' column nombVendedor.
        rd.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "vendedores", "vendedor", "ID", Pribeza.Data.RelationType.LeftJoin, "v")
        Dim vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim almacen As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim pedido As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
        Dim cliente As New FENLEREN.Data.Maestros.Clientes.Clientes
        ' Delegaciones is joined on Cliente under alias D, and the extra field pair adds
        ' Delegacion against ID to the same relation. The Delegación filter and its Like condition
        ' depend on alias D.
        Dim delgs As Pribeza.Data.SearchRelation = rd.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", Pribeza.Data.RelationType.LeftJoin, "D")
        delgs.LeftFields.Add(New Pribeza.Data.SearchRelationField("Delegacion"))
        delgs.RightFields.Add(New Pribeza.Data.SearchRelationField("ID"))

        rd.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEquals, "Fecha")
        rd.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.SmallerEquals, "Fecha")
        ' Each range is a pair of filters on the same column, one with GreaterEquals and one with
        ' SmallerEquals. Attaching a data object as RelatedTable ties the text box to that master
        ' table; the boolean and width arguments vary per field (10 for orders, 6 customers, 3
        ' sellers, 2 warehouses).
        rd.AddTextFilter("Desde Nº Pedido", Pribeza.Data.SearchCondition.GreaterEquals, True, 10, "PV.ID").RelatedTable = pedido
        rd.AddTextFilter("Hasta Nº Pedido", Pribeza.Data.SearchCondition.SmallerEquals, True, 10, "PV.ID").RelatedTable = pedido
        rd.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEquals, True, 6, "PV.Cliente").RelatedTable = cliente
        rd.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.SmallerEquals, True, 6, "PV.Cliente").RelatedTable = cliente
        rd.AddTextFilter("Delegación", Pribeza.Data.SearchCondition.Like, "D.Nombre")
        rd.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEquals, True, 3, "PV.Vendedor").RelatedTable = vendedor
        rd.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.SmallerEquals, True, 3, "PV.Vendedor").RelatedTable = vendedor
        rd.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEquals, True, 2, "Almacen").RelatedTable = almacen
        rd.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.SmallerEquals, True, 2, "Almacen").RelatedTable = almacen
        ' The labels are shown in the Estado combo in this order, and the filter compares the
        ' estado column with Equals.
        Dim EstadosPedido As String() = New String() {"Pendiente", "Parcialmente Pediente", "Servido"}
        Dim cfEstado As Pribeza.Data.SearchComboBoxField = rd.AddComboBoxFilter("Estado", Pribeza.Data.SearchCondition.Equals, EstadosPedido, New String() {"estado"})
        ' The chosen estado is passed as integer data rather than as text.
        cfEstado.ResultType = DbContentType.IntegerData
        cfEstado.CanDelete = True

        ' One sort level with three choices; DefaultIndex 0 preselects ordering by PV.ID.
        rd.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        rd.SortBy(0).Items.Add(New ExtendedComboItem("Pedido", "PV.ID"))
        rd.SortBy(0).Items.Add(New ExtendedComboItem("Fecha", "Fecha"))
        rd.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "clnombrefiscal"))
        rd.SortBy(0).DefaultIndex = 0

        ' The column list defines what the dataset "comando" returns to the PedidosVenta layout,
        ' so names here must match the fields that layout reads.
        rd.AddColumn("Pv.ID")
        rd.AddColumn("Fecha")
        rd.AddColumn("PV.Cliente")
        rd.AddColumn("clNombreFiscal")
        rd.AddColumn("v.nombre", "nombVendedor")
        rd.AddColumn("neto")
        rd.AddColumn("impuestos")
        rd.AddColumn("liquido")

        Dim rw As New Windows.CommonDialogs.FrmReportWindow()
        rw.ReportDefinition = rd
        rw.LocalReport = New ReportFiles.PedidosVenta()
        ' Money items and their totals are looked up by name in the layout and all use the
        ' company's sales decimal places. For example, DecimalesVenta = 2 prints neto, impuestos,
        ' liquido and their totals with two decimals.
        rw("neto1").NumericFormat.DecimalPlaces = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        rw("TNeto1").NumericFormat.DecimalPlaces = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        rw("impuestos1").NumericFormat.DecimalPlaces = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        rw("TImpuesto1").NumericFormat.DecimalPlaces = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        rw("liquido1").NumericFormat.DecimalPlaces = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta
        rw("TLiquido1").NumericFormat.DecimalPlaces = Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta

        rw.ShowReport(MdiParent)
    End Sub


    ''' <summary>
    ''' Opens the per-customer listing with no MDI parent.
    ''' </summary>
    Public Sub ListadoPedidosVentaxCliente()
        ListadoPedidosVentaxCliente(Nothing)
    End Sub

    <BlockableReport("Movimientos de Venta", "Listado Pedidos Venta por cliente")>
    Public Sub ListadoPedidosVentaxCliente(ByVal MdiParent As Form)
        ' Unlike the other two reports, this definition opens on the library's default connection
        ' rather than Preferences.CurrentConection.
        Dim rd As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "PedidosCliente", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "PV")

        Dim rw As Windows.CommonDialogs.FrmReportWindow

        rd.DataSetName = "comando"
        rd.Title = "Listado Pedidos Venta por cliente"
        rd.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "vendedores", "vendedor", "ID", Pribeza.Data.RelationType.LeftJoin, "v")
        Dim delgs As Pribeza.Data.SearchRelation = rd.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", Pribeza.Data.RelationType.LeftJoin, "D")
        delgs.LeftFields.Add(New Pribeza.Data.SearchRelationField("Delegacion"))
        delgs.RightFields.Add(New Pribeza.Data.SearchRelationField("ID"))
        Dim vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim almacen As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim pedido As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
        Dim cliente As New FENLEREN.Data.Maestros.Clientes.Clientes
        rd.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEquals, "PV.Fecha")
        rd.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.SmallerEquals, "PV.Fecha")
        ' A single text entry is matched with Like against both the fiscal and the trade name
        ' columns.
        rd.AddTextFilter("Nombre de Cliente", Pribeza.Data.SearchCondition.Like, New String() {"PV.ClNombreFiscal", "PV.ClNombreComercial"})
        rd.AddTextFilter("Referencia", Pribeza.Data.SearchCondition.Like, "PV.Referencia")
        rd.AddTextFilter("Desde Nº Pedido", Pribeza.Data.SearchCondition.GreaterEquals, True, 10, "PV.ID").RelatedTable = pedido
        rd.AddTextFilter("Hasta Nº Pedido", Pribeza.Data.SearchCondition.SmallerEquals, True, 10, "PV.ID").RelatedTable = pedido
        rd.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEquals, True, 6, "PV.Cliente").RelatedTable = cliente
        rd.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.SmallerEquals, True, 6, "PV.Cliente").RelatedTable = cliente
        rd.AddTextFilter("Delegación", Pribeza.Data.SearchCondition.Like, "D.Nombre")

        rd.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEquals, True, 3, "PV.Vendedor").RelatedTable = vendedor
        rd.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.SmallerEquals, True, 3, "PV.Vendedor").RelatedTable = vendedor
        rd.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEquals, True, 2, "PV.Almacen").RelatedTable = almacen
        rd.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.SmallerEquals, True, 2, "PV.Almacen").RelatedTable = almacen
        Dim EstadosPedido As String() = New String() {"Pendiente", "Parcialmente Pediente", "Servido"}
        Dim cfEstado As Pribeza.Data.SearchComboBoxField = rd.AddComboBoxFilter("Estado", Pribeza.Data.SearchCondition.Equals, EstadosPedido, New String() {"PV.Estado"})
        cfEstado.ResultType = DbContentType.IntegerData
        cfEstado.CanDelete = True
        ' The first sort level offers only PV.Cliente, so rows are always ordered by customer
        ' first. The second level then orders within each customer, defaulting to the order
        ' number.
        rd.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", False))
        rd.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "PV.Cliente"))
        rd.SortBy(0).DefaultIndex = 0
        rd.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        rd.SortBy(1).Items.Add(New ExtendedComboItem("Pedido", "PV.ID"))
        rd.SortBy(1).Items.Add(New ExtendedComboItem("Fecha", "PV.Fecha"))
        rd.SortBy(1).Items.Add(New ExtendedComboItem("Código Vendedor", "PV.Vendedor"))
        rd.SortBy(1).Items.Add(New ExtendedComboItem("Nombre Vendedor", "V.Nombre"))
        rd.SortBy(1).Items.Add(New ExtendedComboItem("Importe", "PV.Liquido"))
        rd.SortBy(1).DefaultIndex = 0

        ' Every column here is qualified with its alias. The layout also receives the state text,
        ' the reference, and the delegation name and code.
        rd.AddColumn("PV.ID")
        rd.AddColumn("PV.Fecha")
        rd.AddColumn("PV.Cliente")
        rd.AddColumn("Pv.ClNombreFiscal")
        rd.AddColumn("V.Nombre", "nombVendedor")
        rd.AddColumn("PV.Neto")
        rd.AddColumn("PV.Impuestos")
        rd.AddColumn("PV.Liquido")
        rd.AddColumn("PV.Estado_ToText")
        rd.AddColumn("PV.Referencia")
        rd.AddColumn("D.nombre", "NombDelg")
        rd.AddColumn("PV.Delegacion")

        rw = New Windows.CommonDialogs.FrmReportWindow()
        rw.ReportDefinition = rd
        rw.LocalReport = New ReportFiles.PedidoVentaxCliente()


        rw.ShowReport(MdiParent)
    End Sub

    ''' <summary>
    ''' Opens the preparation listing with no parent and no preset order.
    ''' </summary>
    Public Sub ListadoPreparaPedxUbicacion()
        ListadoPreparaPedxUbicacionX(Nothing, String.Empty)
    End Sub

    <BlockableReport("Movimientos de Venta", "Listado Prepara pedido por ubicacion")>
    Public Sub ListadoPreparaPedxUbicacion(ByVal MdiParent As Form)
        ListadoPreparaPedxUbicacionX(MdiParent, String.Empty)
    End Sub


    ''' <summary>
    ''' Lists order lines (LineasPedCli, alias L) with their storage location so orders can be
    ''' picked. IdPedido, when not empty, fixes the listing to one order.
    ''' </summary>
    Public Sub ListadoPreparaPedxUbicacionX(ByVal MdiParent As Form, ByVal IdPedido As String)

        Dim r As New Pribeza.Data.ReportDefinition(Data.GlobalCompoments.Preferences.CurrentConection, "LineasPedCli", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "L")
        r.DataSetName = "comando"
        r.Title = "Preparación de pedidos"
        ' With chaotic locations enabled, stock rows come from Existencias; otherwise from
        ' ArticulosAlmacen. Both joins use Almacen and Articulo and share alias E, so E.Ubicacion
        ' in the sorts and columns works in either mode.
        If Data.GlobalCompoments.Preferences.CurrentEmpresa.UbicacionesCaoticas Then
            ' The manual condition also matches the line's variant. NULL on both sides is coerced
            ' to the same value so such rows still match, whereas a plain NULL = NULL comparison
            ' is not true in SQL.
            r.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Existencias", {"Almacen", "Articulo"}, {"Almacen", "Articulo"}, Pribeza.Data.RelationType.LeftJoin, "E").ManualFilter = "ISNULL(E.Variante, '') = ISNULL(L.Variante, '')"
        Else
            r.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "ArticulosAlmacen", {"Almacen", "Articulo"}, {"Almacen", "Articulo"}, Pribeza.Data.RelationType.LeftJoin, "E")
        End If
        ' Vendedores is nested inside the PedidosCliente relation, so it is reached through the
        ' order header (PV.Vendedor) rather than through the line.
        r.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "PedidosCliente", "Pedido", "ID", Pribeza.Data.RelationType.LeftJoin, "PV", New Pribeza.Data.SearchRelation() {New Pribeza.Data.SearchRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", Pribeza.Data.RelationType.LeftJoin, "V")})
        r.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", Pribeza.Data.RelationType.LeftJoin, "AL")
        r.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.LeftJoin, "A")

        Dim vendedor As New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim almacen As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim pedido As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
        Dim cliente As New FENLEREN.Data.Maestros.Clientes.Clientes
        Dim articulo As New FENLEREN.Data.Maestros.Articulos.Articulos
        Dim familia As New FENLEREN.Data.Maestros.Articulos.Familias
        Dim subfamilia As New FENLEREN.Data.Maestros.Articulos.SubFamilias

        r.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEquals, "Fecha")
        r.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.SmallerEquals, "Fecha")
        r.AddDatePickerFilter("Desde Fecha Entrega", Pribeza.Data.SearchCondition.GreaterEquals, "FechaEntrega")
        r.AddDatePickerFilter("Hasta Fecha Entrega", Pribeza.Data.SearchCondition.SmallerEquals, "FechaEntrega")

        ' Both ends of the order range receive IdPedido. For IdPedido = "123" the filters become
        ' PV.ID >= 123 and PV.ID <= 123, which selects exactly that order.
        Dim fld As Pribeza.Data.SearchTextField = r.AddTextFilter("Desde Nº Pedido", Pribeza.Data.SearchCondition.GreaterEquals, True, 10, "PV.ID")
        fld.RelatedTable = pedido
        fld.Result = IdPedido
        fld = r.AddTextFilter("Hasta Nº Pedido", Pribeza.Data.SearchCondition.SmallerEquals, True, 10, "PV.ID")
        fld.RelatedTable = pedido
        fld.Result = IdPedido

        r.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEquals, True, 6, "Cliente").RelatedTable = cliente
        r.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.SmallerEquals, True, 6, "Cliente").RelatedTable = cliente
        r.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEquals, True, 3, "PV.Vendedor").RelatedTable = vendedor
        r.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.SmallerEquals, True, 3, "PV.Vendedor").RelatedTable = vendedor
        r.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEquals, True, 2, "l.Almacen").RelatedTable = almacen
        r.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.SmallerEquals, True, 2, "l.Almacen").RelatedTable = almacen
        ' For articles, the fixed flag and width come from company settings CdArFixed and
        ' CdArChars instead of the hard-coded values used by the other code ranges.
        r.AddTextFilter("Desde Artículo", Pribeza.Data.SearchCondition.GreaterEquals, Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed,
                Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "l.articulo").RelatedTable = articulo
        r.AddTextFilter("Hasta Artículo", Pribeza.Data.SearchCondition.SmallerEquals, Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed,
                Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "l.articulo").RelatedTable = articulo
        ' Familia and SubFamilia filters need alias A, the Articulos join above.
        r.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEquals, True, 6, "A.Familia").RelatedTable = familia
        r.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.SmallerEquals, True, 6, "A.Familia").RelatedTable = familia
        r.AddTextFilter("Desde SubFamilia", Pribeza.Data.SearchCondition.GreaterEquals, True, 6, "A.SubFamilia").RelatedTable = subfamilia
        r.AddTextFilter("Hasta SubFamilia", Pribeza.Data.SearchCondition.SmallerEquals, True, 6, "A.SubFamilia").RelatedTable = subfamilia
        ' A hidden filter set to 0 with Different keeps only lines whose pendientes value is not
        ' zero, so lines with nothing outstanding are not listed. Being hidden, it applies without
        ' appearing among the user's filters.
        Dim fldPendientes As Pribeza.Data.SearchTextField = r.AddTextFilter("Pendiente", Pribeza.Data.SearchCondition.Different, "pendientes")
        fldPendientes.Result = CStr(0)
        fldPendientes.Hidden = True

        ' The first two sort levels each have a single choice, so lines are grouped by warehouse
        ' and then by seller before the selectable levels apply.
        r.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", False))
        r.SortBy(0).Items.Add(New ExtendedComboItem("Almacén", "L.Almacen"))
        r.SortBy(0).DefaultIndex = 0

        r.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", False))
        r.SortBy(1).Items.Add(New ExtendedComboItem("Almacén", "PV.Vendedor"))
        r.SortBy(1).DefaultIndex = 0

        r.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        r.SortBy(2).Items.Add(New ExtendedComboItem("Ubicacion", "E.Ubicacion"))

        r.SortBy(2).Items.Add(New ExtendedComboItem("Código Pedido", "PV.ID"))
        r.SortBy(2).Items.Add(New ExtendedComboItem("Código Cliente", "Cliente"))
        r.SortBy(2).Items.Add(New ExtendedComboItem("Nombre fiscal Cliente", "clnombrefiscal"))
        r.SortBy(2).Items.Add(New ExtendedComboItem("Código Artículo", "l.Articulo"))
        r.SortBy(2).Items.Add(New ExtendedComboItem("Descripción Artículo", "l.Descripcion"))
        ' Index 0 preselects Ubicacion, so picking follows storage location by default.
        r.SortBy(2).DefaultIndex = 0

        r.SortBy.Add(New Pribeza.Data.SortField("Y después por....", True))
        r.SortBy(3).Items.Add(New ExtendedComboItem("Ubicacion", "E.Ubicacion"))
        r.SortBy(3).Items.Add(New ExtendedComboItem("Código Pedido", "PV.ID"))
        r.SortBy(3).Items.Add(New ExtendedComboItem("Código Cliente", "Cliente"))
        r.SortBy(3).Items.Add(New ExtendedComboItem("Nombre fiscal Cliente", "clnombrefiscal"))
        r.SortBy(3).Items.Add(New ExtendedComboItem("Código Artículo", "l.Articulo"))
        r.SortBy(3).Items.Add(New ExtendedComboItem("Descripción Artículo", "l.Descripcion"))
        ' Index 4 in this list is "Código Artículo" (0 Ubicacion, 1 Código Pedido, 2 Código
        ' Cliente, 3 Nombre fiscal Cliente), so the default tie-break is the article code.
        r.SortBy(3).DefaultIndex = 4

        r.AddColumn("Pv.ID", "Pedido")
        r.AddColumn("al.nombre")
        r.AddColumn("l.almacen")
        r.AddColumn("Cliente")
        r.AddColumn("clNombreFiscal")
        r.AddColumn("l.articulo")
        r.AddColumn("E.Ubicacion")
        r.AddColumn("Pendientes")
        r.AddColumn("l.Descripcion")
        ' The company's unit decimal count is sent as a constant column expression named DecUds.
        ' For example, DecimalesUnidades = 3 adds the literal 3 to every row, for the layout to
        ' read.
        r.AddColumn(Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades.ToString(), "DecUds")
        r.AddColumn("PV.Vendedor")
        r.AddColumn("V.Nombre", "NombreVendedor")

        Dim rw As New Windows.CommonDialogs.FrmReportWindow()
        rw.ReportDefinition = r
        rw.LocalReport = New ReportFiles.PreparaPedidosxUbicacion()

        ' With no preset order the report is shown through the one-argument ShowReport. When an
        ' order was passed in, the overload taking False is used instead.
        If String.IsNullOrEmpty(IdPedido) Then
            rw.ShowReport(MdiParent)
        Else
            rw.ShowReport(MdiParent, False)
        End If
    End Sub


#Region "Informe articulos pendientes de servir por cliente"

    ''' <summary>
    ''' Calls the one-argument overload with Nothing for the parent form.
    ''' </summary>
    Public Sub ListadoArticulosPendientes_Cliente()
        ListadoArticulosPendientes_Cliente(Nothing)
    End Sub

#End Region
#End Region
End Module
End Namespace
