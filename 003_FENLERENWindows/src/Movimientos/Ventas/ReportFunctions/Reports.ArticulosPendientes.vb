' Builds three reports of customer-order lines that still have units to serve, and opens each in a
' report window. Each Form-taking routine follows the same sequence. It creates a ReportDefinition
' over LineasPedCli (alias L) and adds joins to articles, order headers (with delegation and
' customer nested inside) and a summed-stock subquery. It then adds the filters, the sort option
' and the output columns, and hands the definition plus a local report object to FrmReportWindow.
' The two variant reports also join Variantes and split stock by variant; they differ from each
' other only in title and report file. The parameterless overloads forward Nothing as the parent
' form.
Imports Pribeza
Imports Pribeza.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Forms
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas.ReportFunctions
    Partial Public Module Reports

#Region "Ventas"

        ''' <summary>
        ''' The attribute repeats the menu group and the report title; the title text matches the
        ''' one set on the definition below.
        ''' </summary>
        <BlockableReport("Movimientos de Venta", "Listado de Artículos pendientes de servir por Cliente")>
        Public Sub ListadoArticulosPendientes_Cliente(ByVal MdiParent As Form)
            ' The "L" alias is the prefix that every L.* filter and column further down depends
            ' on, so it must stay in step with them.
            Dim PedidosClienteDef As ReportDefinition = New ReportDefinition(IConn.DefaultConnection, "LineasPedCli", Preferences.CurrentSchema, "L")
            ' The dataset name, like the column names added later, is what the local report object
            ' assigned at the end receives, so changing either means changing the report file too.
            PedidosClienteDef.DataSetName = "comando"
            PedidosClienteDef.Title = "Listado de Artículos pendientes de servir por Cliente"

            ' This is a left join, so an order line whose article code has no Articulos row still
            ' appears, with a null NombreArticulo and null A.Familia, A.SubFamilia and A.Marca.
            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.Left, "A")
            ' The delegation join matches on two columns. Each left field is added together with
            ' its right counterpart so that Cliente pairs with Cliente and Delegacion pairs with
            ' ID at the same position in both lists.
            Dim rdel As SearchRelation = New SearchRelation(Preferences.CurrentSchema, "Delegaciones", RelationType.Left, "DLG")
            rdel.LeftFields.Add(New SearchRelationField("Cliente"))
            rdel.RightFields.Add(New SearchRelationField("Cliente"))
            rdel.LeftFields.Add(New SearchRelationField("Delegacion"))
            rdel.RightFields.Add(New SearchRelationField("ID"))
            ' Both rdel and rcli are passed into the PedidosCliente relation instead of being
            ' added at top level, so their left-side columns are taken from that relation. The PV
            ' alias is what the date, order, customer and vendor filters refer to.
            Dim rcli As SearchRelation = New SearchRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Left, "CLI")
            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "PedidosCliente", "Pedido", "ID", RelationType.Left, "PV", rdel, rcli)

            ' The stock subquery sums Stock per article across every Existencias row. For example,
            ' an article with 5 units in one row and 3 in another yields a single row with Stock
            ' 8, so the join below adds at most one stock row per order line instead of one per
            ' stock row.
            Dim sqQueryExistencias As String = String.Format("(SELECT Articulo, SUM(Stock) AS Stock FROM {0}.Existencias GROUP BY Articulo)", Preferences.CurrentSchema)
            ' The empty schema and IsSubQuery make the parenthesised SELECT act as the joined
            ' source, aliased E. Because the subquery has no warehouse condition, E.Stock stays
            ' the total over all rows even when the Almacen range filter narrows the order lines.
            Dim Existencias As SearchRelation = PedidosClienteDef.AddRelation(String.Empty, sqQueryExistencias, "Articulo", "Articulo", RelationType.Left, "E")
            Existencias.IsSubQuery = True


            ' Each of these master-data objects is attached as RelatedTable to the range filters
            ' of its own entity. One instance is shared by both ends of each Desde/Hasta pair.
            Dim Vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim Almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
            Dim Pedidos As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
            Dim Clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim Articulos As New FENLEREN.Data.Maestros.Articulos.Articulos()
            Dim Familias As New FENLEREN.Data.Maestros.Articulos.Familias()
            Dim Subfamilias As New FENLEREN.Data.Maestros.Articulos.SubFamilias()
            Dim Marcas As New FENLEREN.Data.Maestros.Articulos.Marcas()
            ' The article range uses the company's CdArFixed and CdArChars settings. The other
            ' code filters pass a literal True and a per-entity count in those same positions: 6
            ' for family, subfamily, brand and customer, 10 for order number, 3 for vendor, 2 for
            ' warehouse.
            PedidosClienteDef.AddTextFilter("Desde Artículo", Pribeza.Data.SearchCondition.GreaterEqualsThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = Articulos
            PedidosClienteDef.AddTextFilter("Hasta Artículo", Pribeza.Data.SearchCondition.LessEqualsThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = Articulos
            ' Family, subfamily and brand filters go through the A alias, so they compare against
            ' nulls for lines whose article is missing from Articulos.
            PedidosClienteDef.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.Familia").RelatedTable = Familias
            PedidosClienteDef.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.Familia").RelatedTable = Familias
            PedidosClienteDef.AddTextFilter("Desde SubFamilia", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.SubFamilia").RelatedTable = Subfamilias
            PedidosClienteDef.AddTextFilter("Hasta SubFamilia", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.SubFamilia").RelatedTable = Subfamilias
            PedidosClienteDef.AddTextFilter("Desde Marca Comercial", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.Marca").RelatedTable = Marcas
            PedidosClienteDef.AddTextFilter("Hasta Marca Comercial", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.Marca").RelatedTable = Marcas
            ' Each Desde/Hasta pair uses GreaterEqualsThan and LessEqualsThan, so both ends of
            ' every range are inclusive; order date and delivery date are filtered independently.
            PedidosClienteDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualsThan, "PV.Fecha")
            PedidosClienteDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqualsThan, "PV.Fecha")
            PedidosClienteDef.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.GreaterEqualsThan, "PV.FechaEntrega")
            PedidosClienteDef.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.LessEqualsThan, "PV.FechaEntrega")
            ' The order-number range filters PV.ID, the header key, which the join links to
            ' L.Pedido.
            PedidosClienteDef.AddTextFilter("Desde Nº Pedido", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 10, "PV.ID").RelatedTable = Pedidos
            PedidosClienteDef.AddTextFilter("Hasta Nº Pedido", Pribeza.Data.SearchCondition.LessEqualsThan, True, 10, "PV.ID").RelatedTable = Pedidos
            PedidosClienteDef.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "PV.Cliente").RelatedTable = Clientes
            PedidosClienteDef.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "PV.Cliente").RelatedTable = Clientes
            ' This is the only free-text filter. It applies a Like comparison to the delegation
            ' name reached through the nested DLG join.
            PedidosClienteDef.AddTextFilter("Nombre Delegación", Pribeza.Data.SearchCondition.Like, "DLG.Nombre")
            PedidosClienteDef.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 3, "PV.Vendedor").RelatedTable = Vendedores
            PedidosClienteDef.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.LessEqualsThan, True, 3, "PV.Vendedor").RelatedTable = Vendedores
            ' The warehouse range tests the order line's own warehouse (L.Almacen), not the stock
            ' rows summed in E.
            PedidosClienteDef.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 2, "L.Almacen").RelatedTable = Almacenes
            PedidosClienteDef.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.LessEqualsThan, True, 2, "L.Almacen").RelatedTable = Almacenes
            ' The status filter offers the two values Pendiente and Parcial against PV.Estado,
            ' using the Contains condition.
            Dim scField As SearchComboBoxField = PedidosClienteDef.AddComboBoxFilter("Estado del pedido", SearchCondition.Contains,
                                 {"Pendiente", "Parcial"},
                                 {"PV.Estado"})
            ' Setting ResultType to Code and CanDelete to True configures how this combo's
            ' selection is passed and whether the user may clear it; the filter is otherwise left
            ' as built.
            scField.ResultType = WinForms.DbContentType.Code
            scField.CanDelete = True
            ' This filter is built with the Constant condition on "pendientes", has its Result
            ' fixed at 0 in code and is hidden, so the user never sees or edits it.
            Dim fldPend As SearchTextField = PedidosClienteDef.AddTextFilter("Pendiente", SearchCondition.Constant, {"pendientes"})
            fldPend.Result = 0
            fldPend.Hidden = True

            ' There is one sort selector with two options. DefaultIndex 0 picks the first one
            ' added, so reports sort by order number unless the user changes it.
            PedidosClienteDef.SortBy.Add(New SortField("Ordenar por....", True))
            PedidosClienteDef.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Pedido", "PV.ID"))
            ' The Cliente option sorts by PV.ClNombreFiscal from the order header, whereas the
            ' customer name shown as a column comes from CLI.NombreFiscal.
            PedidosClienteDef.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Cliente", "PV.ClNombreFiscal"))
            PedidosClienteDef.SortBy(0).DefaultIndex = 0

            ' The column order and names here form the row shape the report file reads;
            ' L.Unidades, L.Servidas and L.Pendientes are the quantities of each order line.
            PedidosClienteDef.AddColumn("L.Articulo")
            ' The article name is renamed NombreArticulo so it does not surface under the generic
            ' Nombre column name.
            PedidosClienteDef.AddColumn("A.Nombre", "NombreArticulo")
            PedidosClienteDef.AddColumn("PV.Cliente")
            PedidosClienteDef.AddColumn("CLI.NombreFiscal")
            PedidosClienteDef.AddColumn("L.Pedido")
            PedidosClienteDef.AddColumn("PV.Fecha")
            PedidosClienteDef.AddColumn("PV.FechaEntrega")
            PedidosClienteDef.AddColumn("L.Unidades")
            PedidosClienteDef.AddColumn("L.Servidas")
            PedidosClienteDef.AddColumn("L.Pendientes")
            PedidosClienteDef.AddColumn("L.Neto")
            ' E.Stock is null, not zero, for an article with no Existencias rows, because the
            ' stock join is a left join.
            PedidosClienteDef.AddColumn("E.Stock")
            ' This column is not a table field. It adds the company's DecimalesUnidades setting
            ' under the name DecUds, so every row carries the same value.
            PedidosClienteDef.AddColumn(Preferences.CurrentEmpresa.DecimalesUnidades, "DecUds")

            ' The window receives the finished definition and the report object, and ShowReport
            ' uses the given form as parent; the parameterless overloads pass Nothing here.
            Dim frm As FrmReportWindow = New FrmReportWindow()
            frm.ReportDefinition = PedidosClienteDef
            ' Only this object distinguishes the per-customer/per-order layout; swapping it
            ' changes the printed layout, not the query.
            frm.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.ArtPendienteServir_Cliente_Pedido()
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' This overload lets the report be started without a parent form by forwarding Nothing to
        ''' the Form-taking version below.
        ''' </summary>
        Public Sub ListadoArticulosPendientes_Cliente_Variante()
            Call ListadoArticulosPendientes_Cliente_Variante(Nothing)
        End Sub

        ''' <summary>
        ''' The definition repeats the one in ListadoArticulosPendientes_Cliente, adding the variant
        ''' join, the variant-aware stock subquery and the two variant columns.
        ''' </summary>
        <BlockableReport("Movimientos de Venta", "Listado de Artículos pendientes de servir por Cliente y Variante")>
        Public Sub ListadoArticulosPendientes_Cliente_Variante(ByVal MdiParent As Form)

            ' A fresh definition is built on every call, so filters and columns never carry over
            ' from a previous run.
            Dim PedidosClienteDef As ReportDefinition = New ReportDefinition(IConn.DefaultConnection, "LineasPedCli", Preferences.CurrentSchema, "L")
            PedidosClienteDef.DataSetName = "comando"
            PedidosClienteDef.Title = "Listado de Artículos pendientes de servir por Cliente y Variante"

            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.Left, "A")
            ' Variantes is joined on a composite key, with L.Articulo matched to Articulo and
            ' L.Variante matched to ID, because a variant code only identifies a row within its
            ' article.
            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "Variantes", New String() {"Articulo", "Variante"}, New String() {"Articulo", "ID"}, RelationType.Left, "VA")
            Dim rdel As SearchRelation = New SearchRelation(Preferences.CurrentSchema, "Delegaciones", RelationType.Left, "DLG")
            rdel.LeftFields.Add(New SearchRelationField("Cliente"))
            rdel.RightFields.Add(New SearchRelationField("Cliente"))
            rdel.LeftFields.Add(New SearchRelationField("Delegacion"))
            rdel.RightFields.Add(New SearchRelationField("ID"))
            Dim rcli As SearchRelation = New SearchRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Left, "CLI")
            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "PedidosCliente", "Pedido", "ID", RelationType.Left, "PV", rdel, rcli)

            ' Grouping by Articulo and Variante gives one stock total per article-variant pair.
            ' For example, rows (X, V1, 4), (X, V1, 2) and (X, V2, 7) become (X, V1, 6) and (X,
            ' V2, 7).
            Dim sqQueryExistencias As String = String.Format("(SELECT Articulo, Variante, SUM(Stock) AS Stock " &
                                                             "FROM {0}.Existencias " &
                                                             "GROUP BY Articulo, Variante)", Preferences.CurrentSchema)
            ' The join itself is declared on Articulo only, so by itself it would match every
            ' variant row of the article; the manual filter on the next lines narrows it to the
            ' line's variant.
            Dim E As SearchRelation = PedidosClienteDef.AddRelation(String.Empty, sqQueryExistencias, "Articulo", "Articulo", RelationType.Left, "E")
            E.IsSubQuery = True
            ' ISNULL on both sides compares a missing variant as empty text. As a result, a line
            ' without a variant matches the stock row grouped under no variant, instead of failing
            ' the plain equality that NULL = NULL would give.
            E.ManualFilter = "ISNULL(E.Variante, '') = ISNULL(L.Variante, '')"


            Dim Vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim Almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
            Dim Pedidos As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
            Dim Clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim Articulos As New FENLEREN.Data.Maestros.Articulos.Articulos()
            Dim Familias As New FENLEREN.Data.Maestros.Articulos.Familias()
            Dim Subfamilias As New FENLEREN.Data.Maestros.Articulos.SubFamilias()
            Dim Marcas As New FENLEREN.Data.Maestros.Articulos.Marcas()
            ' The filter set from here on is identical to the per-customer report, so a change to
            ' one report's filters usually has to be repeated in all three.
            PedidosClienteDef.AddTextFilter("Desde Artículo", Pribeza.Data.SearchCondition.GreaterEqualsThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = Articulos
            PedidosClienteDef.AddTextFilter("Hasta Artículo", Pribeza.Data.SearchCondition.LessEqualsThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = Articulos
            PedidosClienteDef.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.Familia").RelatedTable = Familias
            PedidosClienteDef.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.Familia").RelatedTable = Familias
            PedidosClienteDef.AddTextFilter("Desde SubFamilia", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.SubFamilia").RelatedTable = Subfamilias
            PedidosClienteDef.AddTextFilter("Hasta SubFamilia", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.SubFamilia").RelatedTable = Subfamilias
            PedidosClienteDef.AddTextFilter("Desde Marca Comercial", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.Marca").RelatedTable = Marcas
            PedidosClienteDef.AddTextFilter("Hasta Marca Comercial", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.Marca").RelatedTable = Marcas
            PedidosClienteDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualsThan, "PV.Fecha")
            PedidosClienteDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqualsThan, "PV.Fecha")
            PedidosClienteDef.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.GreaterEqualsThan, "PV.FechaEntrega")
            PedidosClienteDef.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.LessEqualsThan, "PV.FechaEntrega")
            PedidosClienteDef.AddTextFilter("Desde Nº Pedido", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 10, "PV.ID").RelatedTable = Pedidos
            PedidosClienteDef.AddTextFilter("Hasta Nº Pedido", Pribeza.Data.SearchCondition.LessEqualsThan, True, 10, "PV.ID").RelatedTable = Pedidos
            PedidosClienteDef.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "PV.Cliente").RelatedTable = Clientes
            PedidosClienteDef.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "PV.Cliente").RelatedTable = Clientes
            PedidosClienteDef.AddTextFilter("Nombre Delegación", Pribeza.Data.SearchCondition.Like, "DLG.Nombre")
            PedidosClienteDef.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 3, "PV.Vendedor").RelatedTable = Vendedores
            PedidosClienteDef.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.LessEqualsThan, True, 3, "PV.Vendedor").RelatedTable = Vendedores
            PedidosClienteDef.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 2, "L.Almacen").RelatedTable = Almacenes
            PedidosClienteDef.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.LessEqualsThan, True, 2, "L.Almacen").RelatedTable = Almacenes
            ' The status combo and the hidden constant filter below are configured exactly as in
            ' the first report.
            Dim scField As SearchComboBoxField = PedidosClienteDef.AddComboBoxFilter("Estado del pedido", SearchCondition.Contains,
                                 {"Pendiente", "Parcial"},
                                 {"PV.Estado"})
            scField.ResultType = WinForms.DbContentType.Code
            scField.CanDelete = True
            ' The hidden "pendientes" constant keeps Result 0 and stays invisible, as in the other
            ' two reports.
            Dim fldPend As SearchTextField = PedidosClienteDef.AddTextFilter("Pendiente", SearchCondition.Constant, {"pendientes"})
            fldPend.Result = 0
            fldPend.Hidden = True

            ' There is a single sort selector again, defaulting to the order-number option at
            ' index 0.
            PedidosClienteDef.SortBy.Add(New SortField("Ordenar por....", True))
            PedidosClienteDef.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Pedido", "PV.ID"))
            PedidosClienteDef.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Cliente", "PV.ClNombreFiscal"))
            PedidosClienteDef.SortBy(0).DefaultIndex = 0

            PedidosClienteDef.AddColumn("L.Articulo")
            PedidosClienteDef.AddColumn("A.Nombre", "NombreArticulo")
            PedidosClienteDef.AddColumn("PV.Cliente")
            PedidosClienteDef.AddColumn("CLI.NombreFiscal")
            PedidosClienteDef.AddColumn("L.Pedido")
            PedidosClienteDef.AddColumn("PV.Fecha")
            PedidosClienteDef.AddColumn("PV.FechaEntrega")
            ' The variant code and its name are inserted after the delivery date, so this report's
            ' row shape differs from the per-customer one, and ArtPendienteServir_Cliente_Variante
            ' has to match it.
            PedidosClienteDef.AddColumn("L.Variante")
            ' The variant name is renamed NombreVariante so it stays distinct from NombreArticulo;
            ' both tables expose a Nombre column.
            PedidosClienteDef.AddColumn("VA.Nombre", "NombreVariante")
            PedidosClienteDef.AddColumn("L.Unidades")
            PedidosClienteDef.AddColumn("L.Servidas")
            PedidosClienteDef.AddColumn("L.Pendientes")
            PedidosClienteDef.AddColumn("L.Neto")
            ' Stock here is the per-variant total from E, which is null when no Existencias row
            ' matches both the article and the variant.
            PedidosClienteDef.AddColumn("E.Stock")
            PedidosClienteDef.AddColumn(Preferences.CurrentEmpresa.DecimalesUnidades, "DecUds")

            Dim frm As FrmReportWindow = New FrmReportWindow()
            frm.ReportDefinition = PedidosClienteDef
            ' The report object decides the grouping by customer and variant; the query is the
            ' same one built in ListadoArticulosPendientes_Variante.
            frm.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.ArtPendienteServir_Cliente_Variante()
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' This overload forwards Nothing as the parent form to the Form-taking variant report.
        ''' </summary>
        Public Sub ListadoArticulosPendientes_Variante()
            Call ListadoArticulosPendientes_Variante(Nothing)
        End Sub

        ''' <summary>
        ''' The query, filters, sort and columns match the customer-and-variant report line for
        ''' line; only the title and the report object at the end differ.
        ''' </summary>
        <BlockableReport("Movimientos de Venta", "Listado de Artículos pendientes de servir por Variante")>
        Public Sub ListadoArticulosPendientes_Variante(ByVal MdiParent As Form)

            ' The definition again starts from order lines aliased L, with every later L.*
            ' reference relying on that alias.
            Dim PedidosClienteDef As ReportDefinition = New ReportDefinition(IConn.DefaultConnection, "LineasPedCli", Preferences.CurrentSchema, "L")
            PedidosClienteDef.DataSetName = "comando"
            PedidosClienteDef.Title = "Listado de Artículos pendientes de servir por Variante"

            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.Left, "A")
            ' Variantes is matched on article plus variant, as in the previous report, so each
            ' order line finds at most its own variant row.
            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "Variantes", New String() {"Articulo", "Variante"}, New String() {"Articulo", "ID"}, RelationType.Left, "VA")
            Dim rdel As SearchRelation = New SearchRelation(Preferences.CurrentSchema, "Delegaciones", RelationType.Left, "DLG")
            rdel.LeftFields.Add(New SearchRelationField("Cliente"))
            rdel.RightFields.Add(New SearchRelationField("Cliente"))
            rdel.LeftFields.Add(New SearchRelationField("Delegacion"))
            rdel.RightFields.Add(New SearchRelationField("ID"))
            Dim rcli As SearchRelation = New SearchRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Left, "CLI")
            PedidosClienteDef.AddRelation(Preferences.CurrentSchema, "PedidosCliente", "Pedido", "ID", RelationType.Left, "PV", rdel, rcli)

            ' The stock is summed per article and variant so the join adds at most one stock row
            ' per order line.
            Dim sqQueryExistencias As String = String.Format("(SELECT Articulo, Variante, SUM(Stock) AS Stock " &
                                                             "FROM {0}.Existencias " &
                                                             "GROUP BY Articulo, Variante)", Preferences.CurrentSchema)
            Dim E As SearchRelation = PedidosClienteDef.AddRelation(String.Empty, sqQueryExistencias, "Articulo", "Articulo", RelationType.Left, "E")
            E.IsSubQuery = True
            ' This manual variant condition is what restricts the article-only join to the
            ' matching variant, treating a missing variant on either side as empty text.
            E.ManualFilter = "ISNULL(E.Variante, '') = ISNULL(L.Variante, '')"


            Dim Vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim Almacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
            Dim Pedidos As New FENLEREN.Data.Movimientos.Almacen.PedidosCliente
            Dim Clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim Articulos As New FENLEREN.Data.Maestros.Articulos.Articulos()
            Dim Familias As New FENLEREN.Data.Maestros.Articulos.Familias()
            Dim Subfamilias As New FENLEREN.Data.Maestros.Articulos.SubFamilias()
            Dim Marcas As New FENLEREN.Data.Maestros.Articulos.Marcas()
            ' These filters are the same ranges, sizes and lookup objects used in both reports
            ' above.
            PedidosClienteDef.AddTextFilter("Desde Artículo", Pribeza.Data.SearchCondition.GreaterEqualsThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = Articulos
            PedidosClienteDef.AddTextFilter("Hasta Artículo", Pribeza.Data.SearchCondition.LessEqualsThan, Preferences.CurrentEmpresa.CdArFixed, Preferences.CurrentEmpresa.CdArChars, "L.articulo").RelatedTable = Articulos
            PedidosClienteDef.AddTextFilter("Desde Familia", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.Familia").RelatedTable = Familias
            PedidosClienteDef.AddTextFilter("Hasta Familia", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.Familia").RelatedTable = Familias
            PedidosClienteDef.AddTextFilter("Desde SubFamilia", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.SubFamilia").RelatedTable = Subfamilias
            PedidosClienteDef.AddTextFilter("Hasta SubFamilia", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.SubFamilia").RelatedTable = Subfamilias
            PedidosClienteDef.AddTextFilter("Desde Marca Comercial", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "A.Marca").RelatedTable = Marcas
            PedidosClienteDef.AddTextFilter("Hasta Marca Comercial", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "A.Marca").RelatedTable = Marcas
            PedidosClienteDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterEqualsThan, "PV.Fecha")
            PedidosClienteDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqualsThan, "PV.Fecha")
            PedidosClienteDef.AddDatePickerFilter("Desde Fecha Entrega", SearchCondition.GreaterEqualsThan, "PV.FechaEntrega")
            PedidosClienteDef.AddDatePickerFilter("Hasta Fecha Entrega", SearchCondition.LessEqualsThan, "PV.FechaEntrega")
            PedidosClienteDef.AddTextFilter("Desde Nº Pedido", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 10, "PV.ID").RelatedTable = Pedidos
            PedidosClienteDef.AddTextFilter("Hasta Nº Pedido", Pribeza.Data.SearchCondition.LessEqualsThan, True, 10, "PV.ID").RelatedTable = Pedidos
            PedidosClienteDef.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 6, "PV.Cliente").RelatedTable = Clientes
            PedidosClienteDef.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessEqualsThan, True, 6, "PV.Cliente").RelatedTable = Clientes
            PedidosClienteDef.AddTextFilter("Nombre Delegación", Pribeza.Data.SearchCondition.Like, "DLG.Nombre")
            PedidosClienteDef.AddTextFilter("Desde Vendedor", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 3, "PV.Vendedor").RelatedTable = Vendedores
            PedidosClienteDef.AddTextFilter("Hasta Vendedor", Pribeza.Data.SearchCondition.LessEqualsThan, True, 3, "PV.Vendedor").RelatedTable = Vendedores
            PedidosClienteDef.AddTextFilter("Desde Almacen", Pribeza.Data.SearchCondition.GreaterEqualsThan, True, 2, "L.Almacen").RelatedTable = Almacenes
            PedidosClienteDef.AddTextFilter("Hasta Almacen", Pribeza.Data.SearchCondition.LessEqualsThan, True, 2, "L.Almacen").RelatedTable = Almacenes
            Dim scField As SearchComboBoxField = PedidosClienteDef.AddComboBoxFilter("Estado del pedido", SearchCondition.Contains,
                                 {"Pendiente", "Parcial"},
                                 {"PV.Estado"})
            scField.ResultType = WinForms.DbContentType.Code
            scField.CanDelete = True
            Dim fldPend As SearchTextField = PedidosClienteDef.AddTextFilter("Pendiente", SearchCondition.Constant, {"pendientes"})
            fldPend.Result = 0
            fldPend.Hidden = True

            ' The sort defaults to order number, with the Cliente option sorting by the header's
            ' ClNombreFiscal.
            PedidosClienteDef.SortBy.Add(New SortField("Ordenar por....", True))
            PedidosClienteDef.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Pedido", "PV.ID"))
            PedidosClienteDef.SortBy(0).Items.Add(New WinForms.ExtendedComboItem("Cliente", "PV.ClNombreFiscal"))
            PedidosClienteDef.SortBy(0).DefaultIndex = 0

            PedidosClienteDef.AddColumn("L.Articulo")
            PedidosClienteDef.AddColumn("A.Nombre", "NombreArticulo")
            PedidosClienteDef.AddColumn("PV.Cliente")
            PedidosClienteDef.AddColumn("CLI.NombreFiscal")
            PedidosClienteDef.AddColumn("L.Pedido")
            PedidosClienteDef.AddColumn("PV.Fecha")
            PedidosClienteDef.AddColumn("PV.FechaEntrega")
            ' The variant columns sit in the same position as in the customer-and-variant report,
            ' so both report files receive the same row shape.
            PedidosClienteDef.AddColumn("L.Variante")
            PedidosClienteDef.AddColumn("VA.Nombre", "NombreVariante")
            PedidosClienteDef.AddColumn("L.Unidades")
            PedidosClienteDef.AddColumn("L.Servidas")
            PedidosClienteDef.AddColumn("L.Pendientes")
            PedidosClienteDef.AddColumn("L.Neto")
            PedidosClienteDef.AddColumn("E.Stock")
            PedidosClienteDef.AddColumn(Preferences.CurrentEmpresa.DecimalesUnidades, "DecUds")

            Dim frm As FrmReportWindow = New FrmReportWindow()
            frm.ReportDefinition = PedidosClienteDef
            ' Only this report object separates the per-variant listing from the
            ' customer-and-variant one above.
            frm.LocalReport = New FENLEREN.Windows.Movimientos.Ventas.ReportFiles.ArtPendienteServir_Variante()
            frm.ShowReport(MdiParent)
        End Sub


        ''' <summary>
        ''' This overload calls the Form-taking ServicioDePedidos with Nothing, so it runs without a
        ''' parent form.
        ''' </summary>
        Public Sub ServicioDePedidos()
            Call ServicioDePedidos(Nothing)
        End Sub

#End Region

    End Module
End Namespace
