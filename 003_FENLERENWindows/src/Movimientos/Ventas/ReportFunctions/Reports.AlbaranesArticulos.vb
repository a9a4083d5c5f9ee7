' Builds and opens three sales delivery-note line reports (a per-article-and-variant summary, a
' per-article summary with cost and profit, and a line-by-line detail), plus parameterless
' overloads that pass Nothing as the parent form. Every report method follows the same order:
' create a Pribeza ReportDefinition over LineasAlbaranesVenta aliased L, left-join the related
' tables, declare filters, sort levels, columns and grouping, then give the definition and a
' report layout to a FrmReportWindow and call ShowReport. Nothing is shared between methods; each
' call builds its own definition, master-data objects and window. The aliases set in AddRelation
' (A, AV, U, UM, V, F) are the prefixes the later filter, column, sort and group expressions rely
' on, so renaming an alias means updating every expression that uses it.
Imports FENLEREN.Data.DocumentEnums
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros

Imports Pribeza.WinForms.Dialogs
Imports Pribeza.WinForms

Namespace Movimientos.Ventas.ReportFunctions
Partial Public Module Reports

    ''' <summary>
    ''' Summarises sold units and net amount per article, description, unit of measure and variant
    ''' name. The attribute tags the report with a group name and a title.
    ''' </summary>
    <Windows.Components.BlockableReport("Movimientos de Venta", "Resumen de ventas por Artículo con Variante")> _
    Public Sub ListadoAlbaranesVentaResumenPorArticuloVariante(ByVal MdiParent As System.Windows.Forms.Form)

        ' All relations are LEFT JOINs, so a line whose article, note, unit or variant has no
        ' match still counts toward the sums, with nulls in the joined columns. For example, a
        ' line with no variant gets a null V.Nombre and is grouped with the other variant-less
        ' lines of that article.
        Dim RepDef As Pribeza.Data.ReportDefinition = New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
        RepDef.DataSetName = "comando"
        RepDef.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.LeftJoin, "A")
        RepDef.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", Pribeza.Data.RelationType.LeftJoin, "AV")
        RepDef.AddRelation(Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", Pribeza.Data.RelationType.LeftJoin, "U")
        ' Joins on two column pairs, L.Articulo to V.Articulo and L.Variante to V.ID. The variant
        ' lookup is therefore scoped to the line's own article rather than matched on the variant
        ' ID alone.
        RepDef.AddRelation(Preferences.CurrentSchema, "Variantes", New String() {"Articulo", "Variante"}, New String() {"Articulo", "ID"}, Pribeza.Data.RelationType.LeftJoin, "V")

        ' These master-data instances are only assigned to the filters' RelatedTable, which links
        ' each filter field to its table. No data is read from them here.
        Dim Vendedor As FENLEREN.Data.Maestros.Otros.Vendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim Almacen As FENLEREN.Data.Maestros.Articulos.Almacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim Cliente As FENLEREN.Data.Maestros.Clientes.Clientes = New FENLEREN.Data.Maestros.Clientes.Clientes

        Dim AlbaranVenta As FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta = New FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta
        Dim Articulo As FENLEREN.Data.Maestros.Articulos.Articulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Dim Familia As FENLEREN.Data.Maestros.Articulos.Familias = New FENLEREN.Data.Maestros.Articulos.Familias
        Dim Marca As FENLEREN.Data.Maestros.Articulos.Marcas = New FENLEREN.Data.Maestros.Articulos.Marcas

        ' The two date pickers form an inclusive range on the delivery note date: GreaterEqual for
        ' the start and LessEqual for the end. Either bound can be used on its own.
        RepDef.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEqual, "AV.Fecha")
        RepDef.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessEqual, "AV.Fecha")
        ' Each Desde/Hasta pair gives an inclusive range on one column with the same fixed-length
        ' setting, so both bounds are entered in the same format. Client, note and seller filter
        ' on the AV header columns, while warehouse and article filter on the line itself.
        RepDef.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "AV.Cliente").RelatedTable = Cliente
        RepDef.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessEqual, True, 6, "AV.Cliente").RelatedTable = Cliente
        ' Uses a Like condition on AV.Cliente with no fixed length. The label tells the user to
        ' separate several codes with &.
        RepDef.AddTextFilter("Exluir Clientes (Separar con &)", Pribeza.Data.SearchCondition.Like, "AV.Cliente").RelatedTable = Cliente
        RepDef.AddTextFilter("Desde Nº Albaran", Pribeza.Data.SearchCondition.GreaterEqual, True, 10, "AV.ID").RelatedTable = AlbaranVenta
        RepDef.AddTextFilter("Hasta Nº Albaran", Pribeza.Data.SearchCondition.LessEqual, True, 10, "AV.ID").RelatedTable = AlbaranVenta
        RepDef.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEqual, True, 3, "AV.Vendedor").RelatedTable = Vendedor
        RepDef.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.LessEqual, True, 3, "AV.Vendedor").RelatedTable = Vendedor
        RepDef.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEqual, True, 2, "L.Almacen").RelatedTable = Almacen
        RepDef.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.LessEqual, True, 2, "L.Almacen").RelatedTable = Almacen
        ' The article filters take their fixed-length flag and length from the current company's
        ' settings instead of literals, so the article code format can differ between companies.
        RepDef.AddTextFilter("Desde Articulo", Pribeza.Data.SearchCondition.GreaterEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.Articulo").RelatedTable = Articulo
        RepDef.AddTextFilter("Hasta Articulo", Pribeza.Data.SearchCondition.LessEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.Articulo").RelatedTable = Articulo
        ' Family and brand filters test columns of the joined article (A). Because the join is a
        ' LEFT JOIN, a line whose article is missing has null family and brand, and any family or
        ' brand bound then excludes it.
        RepDef.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "A.Familia").RelatedTable = Familia
        RepDef.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.LessEqual, True, 6, "A.Familia").RelatedTable = Familia
        RepDef.AddTextFilter("Desde Marca", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "A.Marca").RelatedTable = Marca
        RepDef.AddTextFilter("Hasta Marca", Pribeza.Data.SearchCondition.LessEqual, True, 6, "A.Marca").RelatedTable = Marca

        ' The CASE expression counts a note as paid when its outstanding amount is within 0.01 of
        ' zero in either direction. For example, Pendiente 0.004 or -0.009 gives 0, while 0.5 or
        ' -0.02 gives 1. The result is compared as a bit, which is why ResultType is Bit.
        Dim IsPaidCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("Filtro por cobro", Pribeza.Data.SearchCondition.BitOperation, New String() {"Solo Pagados", "Solo Pendientes de cobro"}, New String() {"CASE WHEN ABS(AV.Pendiente) < 0.01 THEN 0 ELSE 1 END"})
        IsPaidCombo.ResultType = Pribeza.WinForms.DbContentType.Bit
        IsPaidCombo.CanDelete = True
        ' The IsNull condition is driven by text fragments: "Si" supplies "Not NULL" and "No"
        ' supplies "NULL" against AV.Factura. ResultType is therefore Text rather than Bit.
        Dim IsInvoicedCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("¿Facturado?", Pribeza.Data.SearchCondition.IsNull, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Si", "Not NULL"), New Pribeza.WinForms.ExtendedComboItem("No", "NULL")}, New String() {"AV.Factura"})
        IsInvoicedCombo.ResultType = Pribeza.WinForms.DbContentType.Text
        IsInvoicedCombo.CanDelete = True
        ' Filters on the AV.NoFacturable bit column, with the two options offered as labels.
        Dim FacturableCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("Filtro Facturables", Pribeza.Data.SearchCondition.BitOperation, New String() {"Facturables", "NO Facturables"}, New String() {"AV.NoFacturable"})
        FacturableCombo.ResultType = Pribeza.WinForms.DbContentType.Bit
        FacturableCombo.CanDelete = True

        ' Two hidden sort levels fix the order to description, then unit name. Both are also in
        ' GroupBy, so they remain valid ORDER BY terms in the grouped query. A sort on an
        ' ungrouped column would not be accepted by standard SQL.
        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        RepDef.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("L.descripcion"))
        RepDef.SortBy(0).Show = False

        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        RepDef.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("u.nombre"))
        RepDef.SortBy(1).Show = False


        ' Every non-aggregated column here must also appear in GroupBy below. The last two columns
        ' add up the lines of each group.
        RepDef.AddColumn("L.Articulo")
        RepDef.AddColumn("L.Descripcion")
        RepDef.AddColumn("U.Nombre", "UndNombre")
        RepDef.AddColumn("V.Nombre")
        RepDef.AddColumn("sum(unidades)", "Unidades")
        RepDef.AddColumn("Sum(L.Neto)", "Neto")

        ' For example, two lines of the same article, description, unit and variant with 3 and 2
        ' units and net amounts of 30 and 20 collapse into one row with Unidades 5 and Neto 50. A
        ' line whose description was edited differs in L.Descripcion and forms its own row.
        RepDef.GroupBy.Add("L.Articulo")
        RepDef.GroupBy.Add("L.Descripcion")
        RepDef.GroupBy.Add("U.Nombre")
        RepDef.GroupBy.Add("V.Nombre")

        ' The definition and layout are assigned before ShowReport so the window has both when the
        ' report is run.
        Dim frmR As Windows.CommonDialogs.FrmReportWindow = New Windows.CommonDialogs.FrmReportWindow
        frmR.ReportDefinition = RepDef
        frmR.LocalReport = New ReportFiles.AlbaranesVentaResumenPorArticuloVariante
        frmR.ShowReport(MdiParent)

    End Sub
    
    ''' <summary>
    ''' Lets the report be opened without a parent form by passing Nothing as MdiParent.
    ''' </summary>
    Public Sub ListadoAlbaranesVentaResumenBenefPorArticulo()
        ListadoAlbaranesVentaResumenBenefPorArticulo(Nothing)
    End Sub

    ''' <summary>
    ''' Summarises units, net sales and cost per article and family. The layout fields formatted
    ''' below (beneficio, margen) are computed in the report layout, not selected here.
    ''' </summary>
    <Windows.Components.BlockableReport("Movimientos de Venta", "Resumen de venta por Artículo con beneficio y coste")> _
    Public Sub ListadoAlbaranesVentaResumenBenefPorArticulo(ByVal MdiParent As System.Windows.Forms.Form)

        Dim RepDef As Pribeza.Data.ReportDefinition = New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
        RepDef.DataSetName = "comando"
        ' The family relation is nested inside the article relation, so Familias is joined through
        ' A.familia rather than from the line table. It gives the family name selected as
        ' f.nombre.
        Dim FamiliaRel As Pribeza.Data.SearchRelation = New Pribeza.Data.SearchRelation(Preferences.CurrentSchema, "Familias", "familia", "ID", Pribeza.Data.RelationType.LeftJoin, "F")
        RepDef.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.LeftJoin, "A", New Pribeza.Data.SearchRelation() {FamiliaRel})
        RepDef.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", Pribeza.Data.RelationType.LeftJoin, "AV")
        RepDef.AddRelation(Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", Pribeza.Data.RelationType.LeftJoin, "U")

        Dim Vendedor As FENLEREN.Data.Maestros.Otros.Vendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim Cliente As FENLEREN.Data.Maestros.Clientes.Clientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Dim Almacen As FENLEREN.Data.Maestros.Articulos.Almacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim AlbaranVenta As FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta = New FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta
        Dim Articulo As FENLEREN.Data.Maestros.Articulos.Articulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Dim Familia As FENLEREN.Data.Maestros.Articulos.Familias = New FENLEREN.Data.Maestros.Articulos.Familias
        RepDef.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEqual, "AV.Fecha")
        RepDef.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessEqual, "AV.Fecha")

        RepDef.AddTextFilter("Desde Nº Albaran", Pribeza.Data.SearchCondition.GreaterEqual, True, 10, "AV.ID").RelatedTable = AlbaranVenta
        RepDef.AddTextFilter("Hasta Nº Albaran", Pribeza.Data.SearchCondition.LessEqual, True, 10, "AV.ID").RelatedTable = AlbaranVenta

        RepDef.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEqual, True, 3, "Vendedor").RelatedTable = Vendedor
        RepDef.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.LessEqual, True, 3, "Vendedor").RelatedTable = Vendedor

        RepDef.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "Cliente").RelatedTable = Cliente
        RepDef.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessEqual, True, 6, "Cliente").RelatedTable = Cliente
        RepDef.AddTextFilter("Exluir Clientes (Separar con &)", Pribeza.Data.SearchCondition.Like, "AV.Cliente").RelatedTable = Cliente

        RepDef.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEqual, True, 2, "L.Almacen").RelatedTable = Almacen
        RepDef.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.LessEqual, True, 2, "L.Almacen").RelatedTable = Almacen

        ' As in the first report, the article code filters take their fixed flag and length from
        ' the current company's settings.
        RepDef.AddTextFilter("Desde Articulo", Pribeza.Data.SearchCondition.GreaterEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = Articulo
        RepDef.AddTextFilter("Hasta Articulo", Pribeza.Data.SearchCondition.LessEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = Articulo
        RepDef.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "Familia").RelatedTable = Familia
        RepDef.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.LessEqual, True, 6, "Familia").RelatedTable = Familia


        ' Same paid/pending test as the first report: an absolute Pendiente below 0.01 gives 0,
        ' anything else gives 1.
        Dim IsPaidCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("Filtro por cobro", Pribeza.Data.SearchCondition.BitOperation, New String() {"Solo Pagados", "Solo Pendientes de cobro"}, New String() {"CASE WHEN ABS(AV.Pendiente) < 0.01 THEN 0 ELSE 1 END"})
        IsPaidCombo.ResultType = Pribeza.WinForms.DbContentType.Bit
        IsPaidCombo.CanDelete = True
        Dim IsInvoicedCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("¿Facturado?", Pribeza.Data.SearchCondition.IsNull, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Si", "Not NULL"), New Pribeza.WinForms.ExtendedComboItem("No", "NULL")}, New String() {"AV.Factura"})
        IsInvoicedCombo.ResultType = Pribeza.WinForms.DbContentType.Text
        IsInvoicedCombo.CanDelete = True
        Dim FacturableCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("Filtro Facturables", Pribeza.Data.SearchCondition.BitOperation, New String() {"Facturables", "NO Facturables"}, New String() {"AV.NoFacturable"})
        FacturableCombo.ResultType = Pribeza.WinForms.DbContentType.Bit
        FacturableCombo.CanDelete = True

        ' The first sort level is hidden and fixed on A.Familia, so rows always come out family by
        ' family. The second level is visible and lets the user order within each family.
        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        RepDef.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("A.Familia"))
        RepDef.SortBy(0).DefaultIndex = 0
        RepDef.SortBy(0).Show = False

        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        ' Two-argument items pair a display label with the sort expression. DefaultIndex 0 selects
        ' the article name.
        RepDef.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Nombre Articulo", "L.Descripcion"))
        RepDef.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Codigo Articulo", "L.Articulo"))
        RepDef.SortBy(1).DefaultIndex = 0

        ' The sort expressions L.Descripcion, L.Articulo and A.Familia are all grouped columns,
        ' which keeps ORDER BY valid in this grouped query.
        RepDef.AddColumn("Articulo")
        RepDef.AddColumn("A.Familia", "IdFamilia")
        RepDef.AddColumn("L.Descripcion", "Descripcion")
        RepDef.AddColumn("SUM(Unidades)", "Unidades")
        RepDef.AddColumn("SUM(L.neto)", "Neto")

        ' Cost is multiplied per line before summing. For example, lines with unit cost 2 × 3
        ' units and 2.5 × 2 units give 6 + 5 = 11. Multiplying SUM(Coste) by SUM(Unidades) would
        ' give 4.5 × 5 = 22.5.
        RepDef.AddColumn("SUM(L.Coste * Unidades)", "Coste")

        RepDef.AddColumn("u.nombre", "UMedidaNombre")
        RepDef.AddColumn("f.nombre", "familia")

        ' Every non-aggregated column is grouped. A.Descripcion is also grouped but not selected,
        ' so it only adds a grouping key.
        RepDef.GroupBy.Add("Articulo")
        RepDef.GroupBy.Add("A.Familia")
        RepDef.GroupBy.Add("L.Descripcion")
        RepDef.GroupBy.Add("u.nombre")
        RepDef.GroupBy.Add("F.nombre")
        RepDef.GroupBy.Add("A.Descripcion")

        Dim frmR As Windows.CommonDialogs.FrmReportWindow = New Windows.CommonDialogs.FrmReportWindow
        frmR.ReportDefinition = RepDef
        frmR.LocalReport = New ReportFiles.AlbaranesVentaResumenBenefPorArticulo

        ' These lookups name fields of the layout assigned just above and run before ShowReport.
        ' Unit quantities use the company's unit decimals and every monetary field uses the sales
        ' decimals. CShort throws OverflowException if a setting is outside the Short range.
        frmR("unidades1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesUnidades)
        frmR("TotalCantidad1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TotalCantidad2").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("PvpUd1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("neto1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TImporte1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("Ttimporte1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("Tcoste1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TTCoste1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("Beneficio1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TBeneficio1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TTBeneficio1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TMargen1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)
        frmR("TTMargen1").NumericFormat.DecimalPlaces = CShort(Preferences.CurrentEmpresa.DecimalesVenta)

        ' Shown only after all decimal formats are set, so the first render already uses them.
        frmR.ShowReport(MdiParent)
    End Sub


    ''' <summary>
    ''' Opens the detailed listing without a parent form by passing Nothing.
    ''' </summary>
    Public Sub ListadoAlbaranesVentaDetallado()
        ListadoAlbaranesVentaDetallado(Nothing)
    End Sub

    ''' <summary>
    ''' Lists individual delivery note lines with their header data. There is no GroupBy, so each
    ''' line that passes the filters becomes one row.
    ''' </summary>
    <Windows.Components.BlockableReport("Movimientos de Venta", "Listado de Albaranes de venta Detallado")> _
    Public Sub ListadoAlbaranesVentaDetallado(ByVal MdiParent As System.Windows.Forms.Form)

        ' Uses UM instead of U as the unit alias, so column expressions copied from the other
        ' reports need their prefix changed.
        Dim RepDef As Pribeza.Data.ReportDefinition = New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")

        RepDef.DataSetName = "Comando"
        ' Only this report sets a Title on the definition.
        RepDef.Title = "Listado de albaranes de venta detallado"
        RepDef.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", Pribeza.Data.RelationType.LeftJoin, "AV")
        RepDef.AddRelation(Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", Pribeza.Data.RelationType.LeftJoin, "UM")
        RepDef.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", Pribeza.Data.RelationType.LeftJoin, "A")

        Dim Vendedor As FENLEREN.Data.Maestros.Otros.Vendedores = New FENLEREN.Data.Maestros.Otros.Vendedores
        Dim Cliente As FENLEREN.Data.Maestros.Clientes.Clientes = New FENLEREN.Data.Maestros.Clientes.Clientes
        Dim Almacen As FENLEREN.Data.Maestros.Articulos.Almacenes = New FENLEREN.Data.Maestros.Articulos.Almacenes
        Dim AlbaranVenta As FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta = New FENLEREN.Data.Movimientos.Almacen.AlbaranesVenta
        Dim Articulo As FENLEREN.Data.Maestros.Articulos.Articulos = New FENLEREN.Data.Maestros.Articulos.Articulos
        Dim Familia As FENLEREN.Data.Maestros.Articulos.Familias = New FENLEREN.Data.Maestros.Articulos.Familias
        Dim SubFamilia As FENLEREN.Data.Maestros.Articulos.SubFamilias = New FENLEREN.Data.Maestros.Articulos.SubFamilias
        RepDef.AddDatePickerFilter("Desde Fecha", Pribeza.Data.SearchCondition.GreaterEqual, "AV.Fecha")
        RepDef.AddDatePickerFilter("Hasta Fecha", Pribeza.Data.SearchCondition.LessEqual, "AV.Fecha")

        RepDef.AddTextFilter("Desde Nº Albaran", Pribeza.Data.SearchCondition.GreaterEqual, True, 10, "AV.ID").RelatedTable = AlbaranVenta
        RepDef.AddTextFilter("Hasta Nº Albaran", Pribeza.Data.SearchCondition.LessEqual, True, 10, "AV.ID").RelatedTable = AlbaranVenta

        RepDef.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEqual, True, 3, "Vendedor").RelatedTable = Vendedor
        RepDef.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.LessEqual, True, 3, "Vendedor").RelatedTable = Vendedor

        RepDef.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "Cliente").RelatedTable = Cliente
        RepDef.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessEqual, True, 6, "Cliente").RelatedTable = Cliente
        RepDef.AddTextFilter("Exluir Clientes (Separar con &)", Pribeza.Data.SearchCondition.Like, "AV.Cliente").RelatedTable = Cliente

        RepDef.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEqual, True, 2, "L.Almacen").RelatedTable = Almacen
        RepDef.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.LessEqual, True, 2, "L.Almacen").RelatedTable = Almacen

        RepDef.AddTextFilter("Desde Articulo", Pribeza.Data.SearchCondition.GreaterEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = Articulo
        RepDef.AddTextFilter("Hasta Articulo", Pribeza.Data.SearchCondition.LessEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = Articulo
        RepDef.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "Familia").RelatedTable = Familia
        RepDef.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.LessEqual, True, 6, "Familia").RelatedTable = Familia
        ' Subfamily filters exist only in this report and, like family, take six fixed characters.
        RepDef.AddTextFilter("Desde SubFamilia", Pribeza.Data.SearchCondition.GreaterEqual, True, 6, "SubFamilia").RelatedTable = SubFamilia
        RepDef.AddTextFilter("Hasta SubFamilia", Pribeza.Data.SearchCondition.LessEqual, True, 6, "SubFamilia").RelatedTable = SubFamilia

        ' This report offers the invoiced and billable filters but not the paid/pending one.
        Dim IsInvoicedCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("¿Facturado?", Pribeza.Data.SearchCondition.IsNull, New Pribeza.WinForms.ExtendedComboItem() {New Pribeza.WinForms.ExtendedComboItem("Si", "Not NULL"), New Pribeza.WinForms.ExtendedComboItem("No", "NULL")}, New String() {"AV.Factura"})
        IsInvoicedCombo.ResultType = Pribeza.WinForms.DbContentType.Text
        IsInvoicedCombo.CanDelete = True
        Dim FacturableCombo As Pribeza.Data.SearchComboBoxField = RepDef.AddComboBoxFilter("Filtro Facturables", Pribeza.Data.SearchCondition.BitOperation, New String() {"Facturables", "NO Facturables"}, New String() {"AV.NoFacturable"})
        FacturableCombo.ResultType = Pribeza.WinForms.DbContentType.Bit
        FacturableCombo.CanDelete = True
        ' Two hidden, fixed levels order the rows by client and then by delivery note ID. The
        ' user's choice therefore only orders lines within a note.
        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", False))
        RepDef.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Cliente"))
        RepDef.SortBy(0).DefaultIndex = 0
        RepDef.SortBy(0).Show = False

        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", False))
        RepDef.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("AV.ID"))
        RepDef.SortBy(1).DefaultIndex = 0
        RepDef.SortBy(1).Show = False

        ' The user-selectable third level defaults to the article name. "Orden Albarán" sorts by
        ' L.SortIndex instead of by an article key.
        RepDef.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True))
        RepDef.SortBy(2).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Nombre Articulo", "L.Descripcion"))
        RepDef.SortBy(2).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Codigo Articulo", "L.Articulo"))
        RepDef.SortBy(2).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Orden Albarán", "L.SortIndex"))
        RepDef.SortBy(2).DefaultIndex = 0

        ' Plain columns without aggregates. Units, price and net come straight from each line, and
        ' invoice number and date come from the header, which are null for notes not yet invoiced.
        RepDef.AddColumn("L.Articulo")
        RepDef.AddColumn("L.Descripcion")
        RepDef.AddColumn("L.Albaran")
        RepDef.AddColumn("Unidades")
        RepDef.AddColumn("Precio")
        RepDef.AddColumn("L.Neto")
        RepDef.AddColumn("AV.Fecha")
        RepDef.AddColumn("AV.Factura")
        RepDef.AddColumn("AV.FechaFra")
        RepDef.AddColumn("AV.ClNombreFiscal")
        RepDef.AddColumn("AV.Cliente")
        RepDef.AddColumn("UM.nombre", "UndNombre")
        ' Emits the company's decimal settings as constant columns. For example, DecimalesUnidades
        ' 3 puts DecUds = 3 on every row. The layout can then read precision from the data instead
        ' of having fields formatted through the window, as the profit report does.
        RepDef.AddColumn(Preferences.CurrentEmpresa.DecimalesUnidades.ToString, "DecUds")
        RepDef.AddColumn(Preferences.CurrentEmpresa.DecimalesVenta.ToString, "DecVenta")

        ' The same final steps as the other reports: definition, then layout, then ShowReport with
        ' the optional parent.
        Dim frmR As Windows.CommonDialogs.FrmReportWindow = New Windows.CommonDialogs.FrmReportWindow
        frmR.ReportDefinition = RepDef
        frmR.LocalReport = New ReportFiles.AlbaranesVentaDetallado
        frmR.ShowReport(MdiParent)
    End Sub

    ''' <summary>
    ''' Forwards Nothing as the parent form to the overload that takes one.
    ''' </summary>
    Public Sub ListadoAlbaranesVentaDetalladoVendedor()
        ListadoAlbaranesVentaDetalladoVendedor(Nothing)
    End Sub

End Module
End Namespace
