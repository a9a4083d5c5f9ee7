' Defines three detailed sales delivery-note listings, each built the same way: a ReportDefinition
' over the line table aliased L, joins to headers and lookup tables, user filters, sort keys,
' output columns, and then a FrmReportWindow that receives the definition and a report layout
' before ShowReport is called. The three builders differ in their joins and computed columns. One
' adds the seller name. Another adds one barcode, a customs code and a weight per line. The last
' computes cost, profit and a margin percentage, and that margin can also be filtered.
' Parameterless overloads pass Nothing as the MDI parent.
#Region " Imports "

Imports Pribeza
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Data
Imports Pribeza.Data
Imports System.Windows.Forms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.Ventas.ReportFiles


#End Region

Namespace Movimientos.Ventas.ReportFunctions

    Partial Public Module Reports

#Region "Albaranes Venta"

        ''' <summary>
        ''' Builds the listing that adds seller data to each line. The seller is reached through the
        ''' delivery-note header, because the Vendedores join is nested inside the AlbaranesVenta
        ''' relation.
        ''' </summary>
        <BlockableReport("Movimientos de Venta", "Listado de Albaranes de venta Detallado por Vendedor")>
        Public Sub ListadoAlbaranesVentaDetalladoVendedor(ByVal MdiParent As Form)
            ' Every relation, filter and column below refers to the line table through the alias
            ' L. The headers use AV, and the joined tables use the aliases given in each
            ' AddRelation call.
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")

            rd.DataSetName = "Comando"

            rd.Title = "Listado de albaranes de venta detallado"

            ' The seller relation is passed as the last argument of the AlbaranesVenta relation,
            ' so it hangs off AV. V.Nombre in the columns depends on this nesting.
            Dim RelVendedores As New SearchRelation(Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "V")

            rd.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", RelationType.LeftJoin, "AV", RelVendedores)
            rd.AddRelation(Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", RelationType.LeftJoin, "UM")
            rd.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A")
            ' Variants are matched on two column pairs, so a variant is found only under the
            ' line's own article. L.Articulo is compared with Articulo, and L.Variante with ID.
            rd.AddRelation(Preferences.CurrentSchema, "Variantes", {"Articulo", "Variante"}, {"Articulo", "ID"}, RelationType.LeftJoin, "VA")

            ' One table object is created per entity and shared by the Desde/Hasta pair of filters
            ' that point to it through RelatedTable.
            Dim TVendedores As New Vendedores
            Dim TClientes As New Clientes
            Dim TAlmacenes As New Almacenes
            Dim TAlbaranes As New AlbaranesVenta
            Dim TArticulos As New Articulos
            Dim TFamilias As New Familias
            Dim TSubFamilias As New SubFamilias

            'Filters
            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanEqual, "AV.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanEqual, "AV.Fecha")
            ' Range filters come in pairs with GreaterThanEqual and LessThanEqual on the same
            ' field. The Boolean and the number (10 here, 3 for sellers, 6 for clients, 2 for
            ' warehouses) are passed before the field expression.
            rd.AddTextFilter("Desde Nº Albaran", SearchCondition.GreaterThanEqual, True, 10, "AV.ID").RelatedTable = TAlbaranes
            rd.AddTextFilter("Hasta Nº Albaran", SearchCondition.LessThanEqual, True, 10, "AV.ID").RelatedTable = TAlbaranes
            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterThanEqual, True, 3, "AV.Vendedor").RelatedTable = TVendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LessThanEqual, True, 3, "AV.Vendedor").RelatedTable = TVendedores
            rd.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanEqual, True, 6, "Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Hasta Cliente", SearchCondition.LessThanEqual, True, 6, "Cliente").RelatedTable = TClientes
            ' This exclusion filter takes no Boolean or length. Its label tells the user to
            ' separate several clients with &, and the condition is NotStartOfExcludeListOfAnds on
            ' AV.Cliente.
            rd.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotStartOfExcludeListOfAnds, "AV.Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Desde Almacen", SearchCondition.GreaterThanEqual, True, 2, "L.Almacen").RelatedTable = TAlmacenes
            rd.AddTextFilter("Hasta Almacen", SearchCondition.LessThanEqual, True, 2, "L.Almacen").RelatedTable = TAlmacenes
            ' Article filters take the current company's CdArFixed and CdArChars in place of the
            ' literal True and length used by the other text filters.
            rd.AddTextFilter("Desde Articulo", SearchCondition.GreaterThanEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = TArticulos
            rd.AddTextFilter("Hasta Articulo", SearchCondition.LessThanEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = TArticulos
            rd.AddTextFilter("Desde Familia", SearchCondition.GreaterThanEqual, True, 6, "Familia").RelatedTable = TFamilias
            rd.AddTextFilter("Hasta Familia", SearchCondition.LessThanEqual, True, 6, "Familia").RelatedTable = TFamilias
            rd.AddTextFilter("Desde SubFamilia", SearchCondition.GreaterThanEqual, True, 6, "SubFamilia").RelatedTable = TSubFamilias
            rd.AddTextFilter("Hasta SubFamilia", SearchCondition.LessThanEqual, True, 6, "SubFamilia").RelatedTable = TSubFamilias

            ' Each combo item carries a second value, "Not NULL" or "NULL". These are what the
            ' CollectionAnds condition ties to AV.Factura, so the choice tests whether the note
            ' has an invoice rather than comparing an invoice value.
            With rd.AddComboBoxFilter("¿Facturado?", SearchCondition.CollectionAnds, {New WinForms.ExtendedComboItem("Si", "Not NULL"), New WinForms.ExtendedComboItem("No", "NULL")}, "AV.Factura")
                .ResultType = WinForms.DbContentType.FechaHora
                .CanDelete = True
            End With


            ' These items are plain strings with no second value, and the result type is declared
            ' as integer for the comparison against AV.NoFacturable.
            With rd.AddComboBoxFilter("Filtro Facturables", SearchCondition.Equal, {"Facturables", "NO Facturables"}, "AV.NoFacturable")
                .ResultType = WinForms.DbContentType.Enteros
                .CanDelete = True
            End With

            'Sorting
            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Text))
            ' SortBy entries are addressed by position, so the three Add calls must stay in this
            ' order for indexes 0, 1 and 2 to reach the intended fields.
            rd.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Cliente"))
            rd.SortBy(0).DefaultIndex = 0
            ' The first two sort fields are hidden and have a single item each. They fix the
            ' leading order to client and then delivery note, ahead of the user's choice.
            rd.SortBy(0).Show = False

            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Text))
            rd.SortBy(1).Items.Add(New WinForms.ExtendedComboItem("AV.ID"))
            rd.SortBy(1).DefaultIndex = 0
            rd.SortBy(1).Show = False

            ' Only this third sort field is shown. It lets the user order the lines inside each
            ' note by description, article code or the note's own line order (L.SortIndex). The
            ' default is the description.
            rd.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Text))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Nombre Articulo", "L.Descripcion"))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Codigo Articulo", "L.Articulo"))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Orden Albarán", "L.SortIndex"))
            rd.SortBy(2).DefaultIndex = 0

            'Columns

            rd.AddColumn("L.Articulo")
            rd.AddColumn("L.Descripcion")
            rd.AddColumn("L.Albaran")
            rd.AddColumn("AV.Vendedor")
            rd.AddColumn("V.Nombre")
            rd.AddColumn("L.Variante")
            ' The variant name is aliased because both V and VA would otherwise output a column
            ' called Nombre.
            rd.AddColumn("VA.Nombre", "NombreVariante")
            rd.AddColumn("Unidades")
            rd.AddColumn("Precio")
            rd.AddColumn("L.Neto")
            rd.AddColumn("AV.Fecha")
            rd.AddColumn("AV.Factura")
            rd.AddColumn("AV.FechaFra")
            rd.AddColumn("AV.ClNombreFiscal")
            rd.AddColumn("AV.Cliente")
            rd.AddColumn("UM.nombre", "UndNombre")

            ' The company's decimal settings are written into the SELECT as constant columns. For
            ' example, if DecimalesUnidades is 3, every row carries 3 AS DecUds, so the layout can
            ' format units without a further query.
            rd.AddColumn(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades.ToString(), "DecUds")
            rd.AddColumn(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta.ToString(), "DecVenta")

            'Creación y apertura de la ventana
            Dim window As New FrmReportWindow
            ' The definition and the layout class are both assigned before ShowReport is called
            ' with the parent form.
            window.ReportDefinition = rd
            window.LocalReport = New AlbaranesVentaDetalladoVendedor
            window.ShowReport(MdiParent)

        End Sub

        ''' <summary>
        ''' Entry point with no parameters. It forwards Nothing as the MDI parent to the overload
        ''' below.
        ''' </summary>
        Public Sub ListadoAlbaranesVentaDetallado_ean_peso()
            ListadoAlbaranesVentaDetallado_ean_peso(Nothing)
        End Sub
        ''' <summary>
        ''' Builds the listing with a barcode, a customs code and a weight per line. It has no
        ''' seller join, and its seller filters use the bare field Vendedor.
        ''' </summary>
        <BlockableReport("Movimientos de Venta", "Listado de Albaranes de venta Detallado con EAN y Peso")>
        Public Sub ListadoAlbaranesVentaDetallado_ean_peso(ByVal MdiParent As Form)
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
            rd.DataSetName = "Comando"

            rd.Title = "Listado de albaranes de venta detallado"

            rd.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", RelationType.LeftJoin, "AV")
            rd.AddRelation(Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", RelationType.LeftJoin, "UM")
            ' The Aranceles relation is nested inside Articulos and uses the fixed schema "Main"
            ' rather than the current schema. The RCL alias resolves through the article's Arancel
            ' field.
            rd.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A", New SearchRelation("Main", "Aranceles", "Arancel", "ID", RelationType.LeftJoin, "RCL"))
            ' ArticulosUdMedida, aliased F, matches both the article and the line's unit of
            ' measure. It supplies the unit Factor used in the Peso column.
            rd.AddRelation(Preferences.CurrentSchema, "ArticulosUdMedida", {"Articulo", "UndMedida"}, {"Articulo", "UdMedida"}, RelationType.LeftJoin, "F")

            ' The barcode source is a subquery that numbers the barcodes of each article, variant
            ' and unit combination by SortIndex. For example, three barcodes with SortIndex 5, 1
            ' and 9 get Numero 2, 1 and 3.
            Dim RelCodBarras = rd.AddRelation(String.Empty, $"(SELECT *, ROW_NUMBER() OVER(PARTITION BY Articulo, Variante, UdMedida ORDER BY SortIndex ASC) AS Numero FROM {Preferences.CurrentSchema}.CodBarras)", RelationType.LeftJoin, "CB")
            RelCodBarras.IsSubQuery = True
            ' Keeping only Numero = 1 means at most one barcode row joins each line, so lines with
            ' several barcodes are not repeated. The barcode kept is the one with the lowest
            ' SortIndex.
            RelCodBarras.ManualFilter = "CB.Numero = 1"
            ' Join fields are added in left/right pairs, and each left field is matched with the
            ' right field at the same position. Keep the Add calls in step when changing them.
            RelCodBarras.LeftFields.Add(New SearchRelationField("Articulo"))
            RelCodBarras.RightFields.Add(New SearchRelationField("Articulo"))
            ' Both variants are wrapped in ISNULL(..., '') because NULL never equals NULL in SQL.
            ' Without the wrapper, lines and barcodes that have no variant would not match.
            RelCodBarras.LeftFields.Add(New SearchRelationField("ISNULL(CB.Variante, '')", True))
            RelCodBarras.RightFields.Add(New SearchRelationField("ISNULL(L.Variante, '')", True))
            RelCodBarras.LeftFields.Add(New SearchRelationField("UndMedida"))
            RelCodBarras.RightFields.Add(New SearchRelationField("UdMedida"))

            Dim TVendedores As New Vendedores
            Dim TClientes As New Clientes
            Dim TAlmacenes As New Almacenes
            Dim TAlbaranes As New AlbaranesVenta
            Dim TArticulos As New Articulos
            Dim TFamilias As New Familias

            'Filters
            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanEqual, "AV.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanEqual, "AV.Fecha")
            rd.AddTextFilter("Desde Nº Albaran", SearchCondition.GreaterThanEqual, True, 10, "AV.ID").RelatedTable = TAlbaranes
            rd.AddTextFilter("Hasta Nº Albaran", SearchCondition.LessThanEqual, True, 10, "AV.ID").RelatedTable = TAlbaranes
            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterThanEqual, True, 3, "Vendedor").RelatedTable = TVendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LessThanEqual, True, 3, "Vendedor").RelatedTable = TVendedores
            rd.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanEqual, True, 6, "Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Hasta Cliente", SearchCondition.LessThanEqual, True, 6, "Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotStartOfExcludeListOfAnds, "AV.Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Desde Almacen", SearchCondition.GreaterThanEqual, True, 2, "L.Almacen").RelatedTable = TAlmacenes
            rd.AddTextFilter("Hasta Almacen", SearchCondition.LessThanEqual, True, 2, "L.Almacen").RelatedTable = TAlmacenes
            rd.AddTextFilter("Desde Articulo", SearchCondition.GreaterThanEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = TArticulos
            rd.AddTextFilter("Hasta Articulo", SearchCondition.LessThanEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = TArticulos
            rd.AddTextFilter("Desde Familia", SearchCondition.GreaterThanEqual, True, 6, "Familia").RelatedTable = TFamilias
            rd.AddTextFilter("Hasta Familia", SearchCondition.LessThanEqual, True, 6, "Familia").RelatedTable = TFamilias

            With rd.AddComboBoxFilter("¿Facturado?", SearchCondition.CollectionAnds, {New WinForms.ExtendedComboItem("Si", "Not NULL"), New WinForms.ExtendedComboItem("No", "NULL")}, "AV.Factura")
                .ResultType = WinForms.DbContentType.FechaHora
                .CanDelete = True
            End With

            With rd.AddComboBoxFilter("Filtro Facturables", SearchCondition.Equal, {"Facturables", "NO Facturables"}, "AV.NoFacturable")
                .ResultType = WinForms.DbContentType.Enteros
                .CanDelete = True
            End With

            'Sorting
            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Text))
            rd.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Cliente"))
            rd.SortBy(0).DefaultIndex = 0
            rd.SortBy(0).Show = False

            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Text))
            rd.SortBy(1).Items.Add(New WinForms.ExtendedComboItem("AV.ID"))
            rd.SortBy(1).DefaultIndex = 0
            rd.SortBy(1).Show = False

            rd.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Text))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Nombre Articulo", "L.Descripcion"))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Codigo Articulo", "L.Articulo"))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Orden Albarán", "L.SortIndex"))
            rd.SortBy(2).DefaultIndex = 0

            'Columns

            rd.AddColumn("L.Articulo")
            rd.AddColumn("L.Descripcion")
            rd.AddColumn("L.Albaran")
            rd.AddColumn("L.Unidades")
            rd.AddColumn("Precio")
            rd.AddColumn("L.Neto")
            rd.AddColumn("AV.Fecha")
            rd.AddColumn("AV.Factura")
            rd.AddColumn("AV.FechaFra")
            rd.AddColumn("AV.ClNombreFiscal")
            rd.AddColumn("AV.Cliente")
            rd.AddColumn("UM.nombre", "UndNombre")

            rd.AddColumn(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades.ToString(), "DecUds")
            rd.AddColumn(FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta.ToString(), "DecVenta")

            ' Lines with no matching barcode output an empty string instead of NULL.
            rd.AddColumn("ISNULL(CB.CodBarras, '')", "CodBarras")
            ' The customs code comes through the article's nested Aranceles join. It is NULL when
            ' the article has no Arancel or no match is found.
            rd.AddColumn("RCL.CodigoOficial", "Arancel")
            ' Weight is the article weight times the unit factor times the units, and a factor of
            ' 0 or a missing row counts as 1. For example, with Peso 0.5, Factor 12 and 3 units
            ' the result is 18. With no ArticulosUdMedida row the result is 0.5 × 1 × 3 = 1.5.
            rd.AddColumn("A.Peso * (ISNULL(NULLIF(F.Factor, 0), 1) * L.Unidades)", "Peso")

            'Creación y apertura de la ventana
            Dim window As New FrmReportWindow
            window.ReportDefinition = rd
            window.LocalReport = New AlbaranesVentaDetallado_ean_peso
            window.ShowReport(MdiParent)

        End Sub

        ''' <summary>
        ''' Entry point with no parameters. It forwards Nothing as the MDI parent to the overload
        ''' below.
        ''' </summary>
        Public Sub ListadoAlbaranesVentaDetalladoBenef()
            ListadoAlbaranesVentaDetalladoBenef(Nothing)
        End Sub
        ''' <summary>
        ''' Builds the listing with line cost, profit and margin percentage, plus margin range
        ''' filters and a payment-status filter.
        ''' </summary>
        <BlockableReport("Movimientos de Venta", "Listado de Albaranes de venta Detallado con Beneficio")>
        Public Sub ListadoAlbaranesVentaDetalladoBenef(ByVal MdiParent As Form)
            Dim rd As New ReportDefinition(IConn.DefaultConnection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
            rd.DataSetName = "comando"

            ' The margin is computed as a percentage of the net amount, with cost scaled by the
            ' unit factor (0 or missing counts as 1). For example, Neto 200 with Coste 5, factor 1
            ' and 30 units gives (200 − 150) × 100 / 200 = 25. When Neto is 0 there is no
            ' division: the result is −100 if there is a cost and 100 otherwise.
            Dim sqlMargen = "CASE WHEN L.Neto <> 0 THEN (L.Neto - (L.Coste * ISNULL(NULLIF(AUM.Factor, 0), 1) * L.Unidades)) * 100 / L.Neto WHEN L.Coste <> 0 THEN -100 ELSE 100 END"

            rd.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A")
            rd.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", RelationType.LeftJoin, "AV")
            rd.AddRelation(Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", RelationType.LeftJoin, "UM")
            ' The AUM alias supplies the unit factor that sqlMargen and the Coste and Benef
            ' columns refer to. Renaming the alias means changing all of those expressions.
            rd.AddRelation(Preferences.CurrentSchema, "ArticulosUdMedida", {"Articulo", "UndMedida"}, {"Articulo", "UdMedida"}, RelationType.LeftJoin, "AUM")
            ' The company ID is placed inside a SQL string literal, so every single quote in it is
            ' doubled first. The X apply returns that company's DecVenta and DecUds for the output
            ' columns.
            rd.AddOuterApply($"SELECT DecVenta, DecUds FROM Main.Empresas WHERE ID = '{Replace(Preferences.CurrentEmpresa.ID, "'", "''")}'", "X")

            Dim TVendedores As New Vendedores
            Dim TClientes As New Clientes
            Dim TAlmacenes As New Almacenes
            Dim TAlbaranes As New AlbaranesVenta
            Dim TArticulos As New Articulos
            Dim TFamilias As New Familias

            'Filters
            rd.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanEqual, "AV.Fecha")
            rd.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanEqual, "AV.Fecha")

            ' The limits are widened to the full Decimal range so that negative margins, down to
            ' the −100 case and below, can be entered. Two decimals match the percentage
            ' precision.
            With rd.AddNumericFilter("Desde Margen Beneficio", SearchCondition.GreaterThanEqual, sqlMargen)
                .MinValue = Decimal.MinValue
                .MaxValue = Decimal.MaxValue
                .Decimals = 2
            End With

            With rd.AddNumericFilter("Hasta Margen Beneficio", SearchCondition.LessThanEqual, sqlMargen)
                .MinValue = Decimal.MinValue
                .MaxValue = Decimal.MaxValue
                .Decimals = 2
            End With

            rd.AddTextFilter("Desde Nº Albaran", SearchCondition.GreaterThanEqual, True, 10, "AV.ID").RelatedTable = TAlbaranes
            rd.AddTextFilter("Hasta Nº Albaran", SearchCondition.LessThanEqual, True, 10, "AV.ID").RelatedTable = TAlbaranes
            rd.AddTextFilter("Desde Vendedor", SearchCondition.GreaterThanEqual, True, 3, "AV.Vendedor").RelatedTable = TVendedores
            rd.AddTextFilter("Hasta Vendedor", SearchCondition.LessThanEqual, True, 3, "AV.Vendedor").RelatedTable = TVendedores
            rd.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanEqual, True, 6, "AV.Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Hasta Cliente", SearchCondition.LessThanEqual, True, 6, "AV.Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotStartOfExcludeListOfAnds, "AV.Cliente").RelatedTable = TClientes
            rd.AddTextFilter("Desde Almacen", SearchCondition.GreaterThanEqual, True, 2, "L.Almacen").RelatedTable = TAlmacenes
            rd.AddTextFilter("Hasta Almacen", SearchCondition.LessThanEqual, True, 2, "L.Almacen").RelatedTable = TAlmacenes
            rd.AddTextFilter("Desde Articulo", SearchCondition.GreaterThanEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.Articulo").RelatedTable = TArticulos
            rd.AddTextFilter("Hasta Articulo", SearchCondition.LessThanEqual, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.Articulo").RelatedTable = TArticulos
            rd.AddTextFilter("Desde Familia", SearchCondition.GreaterThanEqual, True, 6, "A.Familia").RelatedTable = TFamilias
            rd.AddTextFilter("Hasta Familia", SearchCondition.LessThanEqual, True, 6, "A.Familia").RelatedTable = TFamilias

            ' The expression yields 0 when the pending amount is under one cent in magnitude and 1
            ' otherwise. For example, 0.004 gives 0 and −0.02 gives 1. The items are listed in
            ' that same order, paid first and pending second.
            With rd.AddComboBoxFilter("Filtro por cobro", SearchCondition.Equal, {"Solo Pagados", "Solo Pendientes de cobro"}, "CASE WHEN ABS(AV.Pendiente) < 0.01 THEN 0 ELSE 1 END")
                .ResultType = WinForms.DbContentType.Enteros
                .CanDelete = True
            End With

            With rd.AddComboBoxFilter("¿Facturado?", SearchCondition.CollectionAnds, {New WinForms.ExtendedComboItem("Si", "Not NULL"), New WinForms.ExtendedComboItem("No", "NULL")}, "AV.Factura")
                .ResultType = WinForms.DbContentType.FechaHora
                .CanDelete = True
            End With

            With rd.AddComboBoxFilter("Filtro Facturables", SearchCondition.Equal, {"Facturables", "NO Facturables"}, "AV.NoFacturable")
                .ResultType = WinForms.DbContentType.Enteros
                .CanDelete = True
            End With

            'Sorting
            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Text))
            ' Unlike the other two listings, these hidden sort keys are written with qualified
            ' names, AV.Cliente and L.Albaran.
            rd.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("AV.Cliente"))
            rd.SortBy(0).DefaultIndex = 0
            rd.SortBy(0).Show = False

            rd.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Text))
            rd.SortBy(1).Items.Add(New WinForms.ExtendedComboItem("Código Albaran", "L.Albaran"))
            rd.SortBy(1).DefaultIndex = 0
            rd.SortBy(1).Show = False

            rd.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Text))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Nombre Articulo", "L.Descripcion"))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Codigo Articulo", "L.Articulo"))
            rd.SortBy(2).Items.Add(New WinForms.ExtendedComboItem("Orden Albarán", "L.SortIndex"))
            rd.SortBy(2).DefaultIndex = 0

            'Columns
            rd.AddColumn("L.Articulo")
            rd.AddColumn("A.Familia")
            rd.AddColumn("L.Descripcion")
            rd.AddColumn("L.Albaran")
            rd.AddColumn("Unidades")
            rd.AddColumn("Precio")
            rd.AddColumn("L.Importe")
            rd.AddColumn("L.Neto")
            rd.AddColumn("AV.Fecha")
            rd.AddColumn("AV.ID")
            rd.AddColumn("AV.Factura")
            rd.AddColumn("AV.FechaFra")
            rd.AddColumn("AV.Cliente")
            rd.AddColumn("AV.ClNombreFiscal")
            ' Line cost is the stored Coste times the unit factor times the units. It is the same
            ' subexpression that sqlMargen subtracts from the net amount.
            rd.AddColumn("L.Coste * ISNULL(NULLIF(AUM.Factor, 0), 1) * L.Unidades", "Coste")
            rd.AddColumn("L.UndMedida")
            rd.AddColumn("UM.Nombre", "UndNombre")
            ' Profit is the net amount minus that cost. For example, Neto 200 minus a cost of 150
            ' gives Benef 50.
            rd.AddColumn("L.neto - (L.Coste * ISNULL(NULLIF(AUM.Factor, 0), 1) * L.Unidades)", "Benef")
            ' These decimal settings come from the X apply at query time, rather than being
            ' embedded as constants as in the other two listings.
            rd.AddColumn("X.DecVenta")
            rd.AddColumn("X.DecUds")
            ' The column reuses the same sqlMargen text as the two numeric filters, so filtering
            ' works on exactly the value that is printed.
            rd.AddColumn(sqlMargen, "Margen")

            Dim window As New FrmReportWindow
            window.ReportDefinition = rd
            window.LocalReport = New AlbaranesVentaDetalladoBenef
            window.ShowReport(MdiParent)

        End Sub

        ''' <summary>
        ''' Entry point with no parameters. It forwards Nothing as the MDI parent to the overload
        ''' that takes a Form.
        ''' </summary>
        Public Sub ListadoResumenVentasxAnoMesClienteArt()
            ListadoResumenVentasxAnoMesClienteArt(Nothing)
        End Sub

#End Region

    End Module

End Namespace
