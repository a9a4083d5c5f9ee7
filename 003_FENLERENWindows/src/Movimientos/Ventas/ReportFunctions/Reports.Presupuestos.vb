' Builds and shows three sales reports: how far customer order lines have been served, and two
' listings of budgets (presupuestos). Each procedure that takes a parent form creates its own
' ReportDefinition on the default connection and current schema. It then adds joins, inclusive
' Desde/Hasta range filters, a status combo, one sort combo and the output columns, and passes the
' definition with a local report file to a FrmReportWindow that ShowReport displays. The
' parameterless overloads only forward Nothing as the parent, and no state is shared between
' procedures, so editing one report's filters leaves the others unchanged.
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs

Namespace Movimientos.Ventas.ReportFunctions
Partial Public Module Reports

#Region "Ventas"
    <FENLEREN.Windows.Components.BlockableReport("Movimientos de Venta", "Informe de servicio de pedidos")> _
    Public Sub ServicioDePedidos(ByVal MdiParent As Form)
        ' The base table LineasPedCli is aliased "L", and every filter, sort and column expression
        ' below uses the aliases L, P, A and LAV, so an alias renamed here or in a relation must
        ' be renamed in those strings too.
        Dim RP As ReportDefinition = New ReportDefinition(IConn.DefaultConnection, "LineasPedCli", Preferences.CurrentSchema, "L")
        RP.DataSetName = "comando"
        RP.Title = "Informe de servicio de pedidos"

        ' Both joins are inner, so an order line whose order or article row cannot be matched does
        ' not appear in the report at all.
        RP.AddRelation(Preferences.CurrentSchema, "PedidosCliente", "Pedido", "ID", RelationType.InnerJoin, "P")
        RP.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.InnerJoin, "A")
        ' For each order line, FOR XML PATH('') concatenates every matching Albaran from
        ' LineasAlbaranesVenta, each followed by a comma, into one string such as "A1,A2,". OUTER
        ' APPLY keeps lines with no delivery notes, whose Albaranes is then NULL.
        RP.AddOuterApply(String.Format( _
            "SELECT (SELECT Albaran + ',' AS [text()] FROM {0}.LineasAlbaranesVenta ST1" & vbCrLf & _
            vbTab & vbTab & vbTab & "                    WHERE ST1.LinPedido = L.ID FOR XML PATH ('')) AS Albaranes", Preferences.CurrentSchema), "LAV")

        ' These instances are set as RelatedTable on the filters below, and each one is shared by
        ' its Desde/Hasta pair.
        Dim TArticulos As New FENLEREN.Data.Maestros.Articulos.Articulos
        Dim TFamilias As New FENLEREN.Data.Maestros.Articulos.Familias
        Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim TAlmacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim TPedidos As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
        Dim TClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
        Dim TSubFamilias As New FENLEREN.Data.Maestros.Articulos.SubFamilias

        ' Article code filters take their fixed flag and length from the current company's
        ' settings, while the other code filters use literal lengths (6, 10, 3, 2). Each Desde
        ' uses GreaterEqualThan and each Hasta SmallerEqualThan, so a pair gives an inclusive
        ' range.
        RP.AddTextFilter("Desde Artículo", SearchCondition.GreaterEqualThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = TArticulos
        RP.AddTextFilter("Hasta Artículo", SearchCondition.SmallerEqualThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = TArticulos
        RP.AddTextFilter("Desde Familia", SearchCondition.GreaterEqualThan, True, 6, "A.Familia").RelatedTable = TFamilias
        RP.AddTextFilter("Hasta Familia", SearchCondition.SmallerEqualThan, True, 6, "A.Familia").RelatedTable = TFamilias
        RP.AddTextFilter("Desde SubFamilia", SearchCondition.GreaterEqualThan, True, 6, "A.SubFamilia").RelatedTable = TSubFamilias
        RP.AddTextFilter("Hasta SubFamilia", SearchCondition.SmallerEqualThan, True, 6, "A.SubFamilia").RelatedTable = TSubFamilias
        ' Both date ranges test the order header (P), not the line, so every line of an order
        ' passes or fails together.
        RP.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualThan, "P.Fecha")
        RP.AddDatePickerFilter("Hasta Fecha", SearchCondition.SmallerEqualThan, "P.Fecha")
        RP.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.GreaterEqualThan, "P.FechaEntrega")
        RP.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.SmallerEqualThan, "P.FechaEntrega")
        RP.AddTextFilter("Desde Nº Pedido", SearchCondition.GreaterEqualThan, True, 10, "P.ID").RelatedTable = TPedidos
        RP.AddTextFilter("Hasta Nº Pedido", SearchCondition.SmallerEqualThan, True, 10, "P.ID").RelatedTable = TPedidos
        RP.AddTextFilter("Desde Cliente", SearchCondition.GreaterEqualThan, True, 6, "P.Cliente").RelatedTable = TClientes
        RP.AddTextFilter("Hasta Cliente", SearchCondition.SmallerEqualThan, True, 6, "P.Cliente").RelatedTable = TClientes
        RP.AddTextFilter("Desde Vendedor", SearchCondition.GreaterEqualThan, True, 3, "P.Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Hasta Vendedor", SearchCondition.SmallerEqualThan, True, 3, "P.Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Desde Almacen", SearchCondition.GreaterEqualThan, True, 2, "L.Almacen").RelatedTable = TAlmacenes
        RP.AddTextFilter("Hasta Almacen", SearchCondition.SmallerEqualThan, True, 2, "L.Almacen").RelatedTable = TAlmacenes
        ' The selected status's position (EstadoPedidos) is compared with P.Estado.
        Dim CB As SearchComboBoxField = RP.AddComboBoxFilter("Estado Pedido", SearchCondition.Equal, New String() {"Pendiente", "En Curso", "Finalizado"}, "P.Estado")
        CB.ResultType = Pribeza.WinForms.DbContentType.Index
        CB.CanDelete = True

        ' One sort field with a combo whose items pair a caption with the SQL expression to order
        ' by; DefaultIndex 0 preselects "Artículo", ordering by L.Articulo.
        RP.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.ComboBox))
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Artículo", "L.Articulo"))
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Descripción", "L.Descripcion"))
        RP.SortBy(0).DefaultIndex = 0
        RP.AddColumn("L.Articulo")
        RP.AddColumn("L.Descripcion")
        RP.AddColumn("P.Cliente")
        RP.AddColumn("P.ClNombreFiscal")
        RP.AddColumn("L.Pedido")
        RP.AddColumn("P.Fecha")
        RP.AddColumn("L.Unidades")
        RP.AddColumn("L.Servidas")
        RP.AddColumn("L.Pendientes")
        RP.AddColumn("L.Precio")
        RP.AddColumn("L.Importe")
        RP.AddColumn("L.Neto")
        ' Drops the trailing comma left by the concatenation: for "A1,A2," LEN is 6 and
        ' LEFT(...,5) gives "A1,A2". A NULL list stays NULL, and the result is exposed under the
        ' name Albaranes.
        RP.AddColumn("LEFT(LAV.Albaranes, LEN(LAV.Albaranes)-1)", "Albaranes")
        RP.AddColumn("L.ID")
        RP.AddColumn("P.Estado")
        ' The definition and the local report file are both assigned to the window before
        ' ShowReport is called with the parent form.
        Dim RV As New FENLEREN.Windows.CommonDialogs.FrmReportWindow
        RV.ReportDefinition = RP
        RV.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.ServicioPedidosVenta
        RV.ShowReport(MdiParent)
    End Sub

    ''' <summary>
    ''' Parameterless entry point that forwards Nothing as the parent form; unlike the overload
    ''' below, it carries no BlockableReport attribute.
    ''' </summary>
    Sub ListadoPresupuestos()
        ListadoPresupuestos(Nothing)
    End Sub
    ''' <summary>
    ''' Crea el informe de listado de presupuestos
    ''' </summary>
    <FENLEREN.Windows.Components.BlockableReport("Movimientos de Venta", "Listado Presupuestos")> _
    Public Sub ListadoPresupuestos(ByVal MdiParent As Form)
        ' Several filters, sorts and columns here use unqualified names (Fecha, Almacen, estado,
        ' Neto, clNombreFiscal). SQL resolves them across all joined tables, so joining another
        ' table with a column of the same name would make them ambiguous.
        Dim RP As ReportDefinition = New ReportDefinition(IConn.DefaultConnection, "Presupuestos", Preferences.CurrentSchema, "P")
        RP.DataSetName = "comando"
        ' Inner join on P.vendedor = v.ID, so budgets whose seller has no row in vendedores are
        ' left out.
        RP.AddRelation(Preferences.CurrentSchema, "vendedores", "vendedor", "ID", RelationType.InnerJoin, "v")

        Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim TAlmacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim TPresupuestos As New FENLEREN.Data.Movimientos.Almacen.Presupuestos
        Dim TClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
        ' The relation first joins Delegaciones on Cliente and then gets a second field pair,
        ' Delegacion on the left and ID on the right. A budget therefore matches only the branch
        ' row of its own customer and branch, and being an inner join it drops budgets with no
        ' such row.
        Dim rel As SearchRelation = RP.AddRelation(Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.InnerJoin, "D")
        rel.LeftFields.Add(New SearchRelationField("Delegacion"))
        rel.RightFields.Add(New SearchRelationField("ID"))

        RP.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualThan, "Fecha")
        RP.AddDatePickerFilter("Hasta Fecha", SearchCondition.SmallerEqualThan, "Fecha")
        RP.AddTextFilter("Desde Nº Presupuesto", SearchCondition.GreaterEqualThan, True, 10, "P.ID").RelatedTable = TPresupuestos
        RP.AddTextFilter("Hasta Nº Presupuesto", SearchCondition.SmallerEqualThan, True, 10, "P.ID").RelatedTable = TPresupuestos
        RP.AddTextFilter("Desde Cliente", SearchCondition.GreaterEqualThan, True, 6, "P.Cliente").RelatedTable = TClientes
        RP.AddTextFilter("Hasta Cliente", SearchCondition.SmallerEqualThan, True, 6, "P.Cliente").RelatedTable = TClientes
        ' A single free-text filter with no related table: Contains matches any branch whose name
        ' includes the typed text, rather than a range.
        RP.AddTextFilter("Delegación", SearchCondition.Contains, "D.Nombre")
        RP.AddTextFilter("Desde Vendedor", SearchCondition.GreaterEqualThan, True, 3, "P.Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Hasta Vendedor", SearchCondition.SmallerEqualThan, True, 3, "P.Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Desde Almacen", SearchCondition.GreaterEqualThan, True, 2, "Almacen").RelatedTable = TAlmacenes
        RP.AddTextFilter("Hasta Almacen", SearchCondition.SmallerEqualThan, True, 2, "Almacen").RelatedTable = TAlmacenes
        ' The status's position (EstadoPresupuestos) is compared with the estado column.
        Dim CB As SearchComboBoxField = RP.AddComboBoxFilter("Estado", SearchCondition.Equal, New String() {"Creado", "Aceptado", "Rechazado"}, "estado")
        CB.ResultType = Pribeza.WinForms.DbContentType.Index
        CB.CanDelete = True

        RP.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.ComboBox))
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Presupuesto", "P.ID"))
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Fecha", "Fecha"))
        ' Sorting by customer orders on the fiscal name, not the customer code used by the Cliente
        ' range filters.
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Cliente", "clnombrefiscal"))
        RP.SortBy(0).DefaultIndex = 0

        RP.AddColumn("P.ID")
        RP.AddColumn("Fecha")
        RP.AddColumn("P.Cliente")
        RP.AddColumn("clNombreFiscal")
        ' The seller's name is exposed under the alias NombVendedor, distinct from the P.Vendedor
        ' code.
        RP.AddColumn("v.nombre", "NombVendedor")
        RP.AddColumn("Neto")
        RP.AddColumn("Impuestos")
        RP.AddColumn("Liquido")
        RP.AddColumn("Estado")
        Dim RV As New FENLEREN.Windows.CommonDialogs.FrmReportWindow
        RV.ReportDefinition = RP
        RV.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.Presupuesto
        ' Each named element of the Presupuesto report, both a row value and its total (for
        ' example neto1 and TNeto1), gets the company's sales decimal count. With DecimalesVenta =
        ' 2, a net of 12.5 is shown as 12.50.
        RV("neto1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TNeto1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("impuestos1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TImpuesto1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("liquido1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TLiquido1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV.ShowReport(MdiParent)
    End Sub

    ''' <summary>
    ''' Parameterless entry point that forwards Nothing as the parent form, like
    ''' ListadoPresupuestos().
    ''' </summary>
    Sub ListadoPresupuestosxCliente()
        ListadoPresupuestosxCliente(Nothing)
    End Sub
    ''' <summary>
    ''' Crea el informe de listado de presupuestos por cliente
    ''' </summary>
    <FENLEREN.Windows.Components.BlockableReport("Movimientos de Venta", "Listado Presupuestos por cliente")> _
    Public Sub ListadoPresupuestosxCliente(ByVal MdiParent As Form)
        ' Built the same way as ListadoPresupuestos, with the same joins and filters. It differs
        ' in dropping the sort by customer name, adding the Referencia and Validez columns, and
        ' using the PresupuestosxCliente report file.
        Dim RP As ReportDefinition = New ReportDefinition(IConn.DefaultConnection, "Presupuestos", Preferences.CurrentSchema, "P")
        RP.DataSetName = "comando"
        RP.AddRelation(Preferences.CurrentSchema, "vendedores", "vendedor", "ID", RelationType.InnerJoin, "v")

        Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim TAlmacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim TPresupuestos As New FENLEREN.Data.Movimientos.Almacen.Presupuestos
        Dim TClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
        ' As in ListadoPresupuestos, the branch join matches on both Cliente and Delegacion = ID,
        ' so budgets without a matching branch row are excluded.
        Dim rel As SearchRelation = RP.AddRelation(Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.InnerJoin, "D")
        rel.LeftFields.Add(New SearchRelationField("Delegacion"))
        rel.RightFields.Add(New SearchRelationField("ID"))

        RP.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualThan, "Fecha")
        RP.AddDatePickerFilter("Hasta Fecha", SearchCondition.SmallerEqualThan, "Fecha")
        RP.AddTextFilter("Desde Nº Presupuesto", SearchCondition.GreaterEqualThan, True, 10, "P.ID").RelatedTable = TPresupuestos
        RP.AddTextFilter("Hasta Nº Presupuesto", SearchCondition.SmallerEqualThan, True, 10, "P.ID").RelatedTable = TPresupuestos
        RP.AddTextFilter("Desde Cliente", SearchCondition.GreaterEqualThan, True, 6, "P.Cliente").RelatedTable = TClientes
        RP.AddTextFilter("Hasta Cliente", SearchCondition.SmallerEqualThan, True, 6, "P.Cliente").RelatedTable = TClientes
        RP.AddTextFilter("Delegación", SearchCondition.Contains, "D.Nombre")
        RP.AddTextFilter("Desde Vendedor", SearchCondition.GreaterEqualThan, True, 3, "P.Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Hasta Vendedor", SearchCondition.SmallerEqualThan, True, 3, "P.Vendedor").RelatedTable = TVendedores
        RP.AddTextFilter("Desde Almacen", SearchCondition.GreaterEqualThan, True, 2, "Almacen").RelatedTable = TAlmacenes
        RP.AddTextFilter("Hasta Almacen", SearchCondition.SmallerEqualThan, True, 2, "Almacen").RelatedTable = TAlmacenes
        ' As in the previous listing, the chosen item's position (Creado 0, Aceptado 1, Rechazado
        ' 2) is compared with the estado column.
        Dim CB As SearchComboBoxField = RP.AddComboBoxFilter("Estado", SearchCondition.Equal, New String() {"Creado", "Aceptado", "Rechazado"}, "estado")
        CB.ResultType = Pribeza.WinForms.DbContentType.Index
        CB.CanDelete = True

        RP.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.ComboBox))
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Presupuesto", "P.ID"))
        ' Only two sort options are offered here, with budget number preselected by DefaultIndex
        ' 0.
        RP.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Fecha", "fecha"))
        RP.SortBy(0).DefaultIndex = 0

        RP.AddColumn("P.ID")
        RP.AddColumn("Fecha")
        RP.AddColumn("P.Cliente")
        RP.AddColumn("clNombreFiscal")
        RP.AddColumn("v.nombre", "nombVendedor")
        RP.AddColumn("neto")
        RP.AddColumn("impuestos")
        RP.AddColumn("liquido")
        RP.AddColumn("estado")
        ' Referencia and Validez are columns this listing adds beyond those in
        ' ListadoPresupuestos.
        RP.AddColumn("Referencia")
        RP.AddColumn("Validez")
        Dim RV As New FENLEREN.Windows.CommonDialogs.FrmReportWindow
        RV.ReportDefinition = RP
        RV.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.PresupuestosxCliente
        ' This report file has three named elements per amount (for example neto1, TNeto1 and
        ' TGNeto1), and all nine get the company's sales decimal count.
        RV("neto1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TGNeto1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TNeto1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("impuestos1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TGImp1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TImp1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("liquido1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TGLiquido1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV("TLiquido1").NumericFormat.DecimalPlaces = Preferences.CurrentEmpresa.DecimalesVenta
        RV.ShowReport(MdiParent)
    End Sub

#End Region

    ''' <summary>
    ''' Signature for a handler that receives a ReportDefinition, so the caller can adjust the
    ''' definition it is given.
    ''' </summary>
    Public Delegate Sub ConfigureListadoAlbaranesVentaGeneralEventHandler(ByVal RP As ReportDefinition)

End Module
End Namespace
