Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports DA = FENLEREN.Data.Maestros.Articulos
Imports DC = FENLEREN.Data.Maestros.Clientes

Namespace Maestros.Articulos.ReportFunctions
    ''' <summary>
    ''' Report launchers of the Informes / Artículos menu. Each report has a parameterless overload
    ''' that passes Nothing as the parent form, plus the overload the menu calls with the form. Each
    ''' one builds a ReportDefinition over its base table (with an alias when joins are used), adds
    ''' filters, sort fields and columns, and hands it with its report class to FrmReportWindow.
    ''' </summary>
    Public Module Reports

#Region "Helpers"

        ''' <summary>
        ''' Adds a join. A left field written with its alias ("A.Familia") is taken as it stands, so
        ''' the join can hang from a joined table; an empty schema means Table is a sub-query.
        ''' </summary>
        Private Function Relacion(ByVal R As ReportDefinition, ByVal Schema As String, ByVal Table As String, ByVal LeftFields As String(), ByVal RightFields As String(), ByVal Type As RelationType, ByVal [Alias] As String) As SearchRelation
            ' AddRelation registers the join first with the plain field names; the loop that
            ' follows only swaps out the entries that carry an alias. For example, {"Articulo"}
            ' stays as AddRelation built it, while {"A.Familia"} is replaced by a
            ' SearchRelationField built with True.
            Dim Rel As SearchRelation = R.AddRelation(Schema, Table, LeftFields, RightFields, Type, [Alias])
            ' Rel.LeftFields is indexed with the positions of the LeftFields argument, so both
            ' arrays are matched by position. Each left field is checked on its own, so a join on
            ' several fields can mix aliased and plain fields.
            For i As Integer = 0 To LeftFields.Length - 1
                If LeftFields(i).Contains(".") Then Rel.LeftFields(i) = New SearchRelationField(LeftFields(i), True)
            Next
            ' Both callers that pass String.Empty give a parenthesised SELECT as Table:
            ' DefinicionExtracto and ComparativaComprasVentas. IsNullOrEmpty makes Nothing count
            ' as a sub-query too.
            Rel.IsSubQuery = String.IsNullOrEmpty(Schema)
            Return Rel
        End Function

        ''' <summary>
        ''' Opens the report window with the definition and report class. The window's title and the
        ''' report's title are the definition's, so one report class can serve several listings.
        ''' </summary>
        Private Sub Mostrar(ByVal R As ReportDefinition, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal MdiParent As Form)
            ' A new window is created on every call, so each launch gets its own definition and
            ' report instance and shares no state with another open listing.
            Dim frm As New FrmReportWindow
            frm.ReportDefinition = R
            frm.LocalReport = Report
            ' This overwrites the title the report class set in its constructor. For example,
            ' ExtractoArticulo's "Extracto de artículo" becomes "Extracto Artículo", and
            ' ReportFiles.Existencias shows either the per-warehouse title or the to-a-date title,
            ' depending on which launcher built R.
            frm.LocalReport.SummaryInfo.ReportTitle = R.Title
            ' ShowReport is called last, after both the definition and the report are assigned.
            ' MdiParent is Nothing when the parameterless overloads are used.
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' A fixed condition of the listing: the expression must not be NULL. It is hidden, so the
        ''' user cannot remove it.
        ''' </summary>
        Private Sub FiltroFijo(ByVal R As ReportDefinition, ByVal Text As String, ByVal Expression As String)
            ' Every caller passes either a column or a CASE that yields 1 or NULL, so IsNotNull
            ' works as a yes/no test. For example, "CASE WHEN E.Stock > 0 THEN 1 END" keeps a row
            ' with Stock 4 and drops a row with Stock 0.
            Dim F As SearchTextField = R.AddTextFilter(Text, SearchCondition.IsNotNull, Expression)
            ' Result is preset so that the condition is already filled in. The user never types a
            ' value for it, because the filter is hidden on the next line.
            F.Result = "NOT NULL"
            F.Hidden = True
        End Sub

        ''' <summary>
        ''' Article code range, description, family, sub-family and brand ranges, on the article
        ''' table under alias A (Desde/Hasta pairs bound one column on both sides).
        ''' </summary>
        Private Sub FiltrosArticulo(ByVal R As ReportDefinition, ByVal A As String)
            ' One table instance is shared by each Desde/Hasta pair; the ranges are inclusive on
            ' both ends because of GreatherEqual and LessEqual. The alias is passed in, so the
            ' same filters serve A in every listing. Every column name is prefixed with it.
            Dim TArticulos As New DA.Articulos
            R.AddTextFilter("Desde Artículo", SearchCondition.GreatherEqual, A & ".ID").RelatedTable = TArticulos
            R.AddTextFilter("Hasta Artículo", SearchCondition.LessEqual, A & ".ID").RelatedTable = TArticulos
            ' Only the description filter uses Likely; every other article filter here is a bound
            ' of a range.
            R.AddTextFilter("Descripción", SearchCondition.Likely, A & ".Nombre")
            Dim TFamilias As New DA.Familias
            ' Family, sub-family and brand bounds all pass the same True, 6 arguments. Only the
            ' article-code bounds use the shorter overload.
            R.AddTextFilter("Desde Familia", SearchCondition.GreatherEqual, True, 6, A & ".Familia").RelatedTable = TFamilias
            R.AddTextFilter("Hasta Familia", SearchCondition.LessEqual, True, 6, A & ".Familia").RelatedTable = TFamilias
            Dim TSubFamilias As New DA.SubFamilias
            R.AddTextFilter("Desde Sub-Familia", SearchCondition.GreatherEqual, True, 6, A & ".SubFamilia").RelatedTable = TSubFamilias
            R.AddTextFilter("Hasta Sub-Familia", SearchCondition.LessEqual, True, 6, A & ".SubFamilia").RelatedTable = TSubFamilias
            Dim TMarcas As New DA.Marcas
            R.AddTextFilter("Desde Marca", SearchCondition.GreatherEqual, True, 6, A & ".Marca").RelatedTable = TMarcas
            R.AddTextFilter("Hasta Marca", SearchCondition.LessEqual, True, 6, A & ".Marca").RelatedTable = TMarcas
        End Sub

        ''' <summary>
        ''' Field is used exactly as given. Callers pass an alias-qualified column such as
        ''' "E.Almacen", or the bare "ID" when the base table is Almacenes itself and has no alias.
        ''' </summary>
        Private Sub FiltrosAlmacen(ByVal R As ReportDefinition, ByVal Field As String)
            Dim TAlmacenes As New DA.Almacenes
            R.AddTextFilter("Desde Almacén", SearchCondition.GreatherEqual, True, 2, Field).RelatedTable = TAlmacenes
            R.AddTextFilter("Hasta Almacén", SearchCondition.LessEqual, True, 2, Field).RelatedTable = TAlmacenes
        End Sub

        ''' <summary>
        ''' Both pickers bind the same column, so an empty Desde and a filled Hasta still give an
        ''' open-ended range. Each caller picks the header date: AV.Fecha, AC.Fecha or M.Fecha.
        ''' </summary>
        Private Sub FiltrosFecha(ByVal R As ReportDefinition, ByVal Field As String)
            R.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, Field)
            R.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, Field)
        End Sub

        Private Sub OrdenarArticulo(ByVal R As ReportDefinition, ByVal A As String)
            ' Unlike the SortField built in OrdenFijo, this one is created with True and offers
            ' three columns. Callers add it after their OrdenFijo levels, so the user's choice
            ' only orders rows inside the fixed grouping.
            Dim S As New SortField("Ordenar por....", True)
            S.Items.Add(New ExtendedComboItem("Código", A & ".ID"))
            S.Items.Add(New ExtendedComboItem("Descripción", A & ".Nombre"))
            S.Items.Add(New ExtendedComboItem("Referencia", A & ".Referencia"))
            R.SortBy.Add(S)
        End Sub

        ''' <summary>A first sort level the user cannot change (the listing's grouping).</summary>
        Private Sub OrdenFijo(ByVal R As ReportDefinition, ByVal Text As String, ByVal Field As String)
            ' Each call appends one more level. Calling OrdenFijo twice, as ArticulosPorSubFamilia
            ' does, sorts by the first field and then by the second.
            Dim S As New SortField("Ordenar por....", False)
            S.Items.Add(New ExtendedComboItem(Text, Field))
            R.SortBy.Add(S)
        End Sub

        ''' <summary>Sales lines (LineasAlbaranesVenta L) with their delivery note (AV) and article (A).</summary>
        Private Function DefinicionVentas(ByVal Title As String) As ReportDefinition
            ' L is the base alias. The inner join to AV drops lines whose delivery note row is
            ' missing. The left join to A keeps lines whose article row is missing, with NULL
            ' article columns.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
            R.Title = Title
            Relacion(R, Preferences.CurrentSchema, "AlbaranesVenta", {"Albaran"}, {"ID"}, RelationType.InnerJoin, "AV")
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.LeftJoin, "A")
            ' Date filters use the delivery note header date, since the lines are read through AV.
            ' All lines of one note therefore fall in or out of the range together.
            FiltrosFecha(R, "AV.Fecha")
            Dim TClientes As New DC.Clientes
            ' The customer range binds AV.Cliente on both ends, with the customer table as the
            ' related table.
            R.AddTextFilter("Desde Cliente", SearchCondition.GreatherEqual, True, 6, "AV.Cliente").RelatedTable = TClientes
            R.AddTextFilter("Hasta Cliente", SearchCondition.LessEqual, True, 6, "AV.Cliente").RelatedTable = TClientes
            ' The warehouse is taken from the line (L.Almacen), not from the header.
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            Return R
        End Function

        ''' <summary>Purchase lines (LineasAlbaranesCompra L) with their delivery note (AC) and article (A).</summary>
        Private Function DefinicionCompras(ByVal Title As String) As ReportDefinition
            ' This mirrors DefinicionVentas on the purchase tables. AC takes the place of AV, and
            ' the supplier range replaces the customer range.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "LineasAlbaranesCompra", Preferences.CurrentSchema, "L")
            R.Title = Title
            Relacion(R, Preferences.CurrentSchema, "AlbaranesCompra", {"Albaran"}, {"ID"}, RelationType.InnerJoin, "AC")
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.LeftJoin, "A")
            FiltrosFecha(R, "AC.Fecha")
            Dim TProveedores As New DC.Proveedores
            ' Proveedores is taken from the Clientes data namespace (DC), the same namespace the
            ' sales definition uses for Clientes.
            R.AddTextFilter("Desde Proveedor", SearchCondition.GreatherEqual, True, 6, "AC.Proveedor").RelatedTable = TProveedores
            R.AddTextFilter("Hasta Proveedor", SearchCondition.LessEqual, True, 6, "AC.Proveedor").RelatedTable = TProveedores
            FiltrosAlmacen(R, "L.Almacen")
            FiltrosArticulo(R, "A")
            Return R
        End Function

        ''' <summary>
        ''' ABC listing: lines summed per article (and per family when Rotura), the biggest amount
        ''' first.
        ''' </summary>
        Private Sub ABC(ByVal R As ReportDefinition, ByVal Rotura As Boolean)
            ' With Rotura, the family join hangs from A through "A.Familia". Relacion keeps that
            ' dotted field as it stands. So R must already hold the A relation, which both
            ' DefinicionVentas and DefinicionCompras add.
            If Rotura Then
                Relacion(R, Preferences.CurrentSchema, "Familias", {"A.Familia"}, {"ID"}, RelationType.LeftJoin, "F")
                ' The fixed family level is added before the descending sort below. Articles are
                ' therefore grouped by family, and ranked by amount or units only inside each
                ' family.
                OrdenFijo(R, "Familia", "A.Familia")
                R.AddColumn("A.Familia", "Familia")
                R.AddColumn("F.Nombre", "NombreFamilia")
                ' A.Familia and F.Nombre are non-aggregated columns of a grouped query, so they
                ' must also be in GroupBy.
                R.GroupBy.Add("A.Familia")
                R.GroupBy.Add("F.Nombre")
            End If
            ' The sort offers aggregate expressions in descending order. For example, an article
            ' with lines of Neto 100, 50 and 25 sums to 175 and is listed above one with a single
            ' line of 120.
            Dim S As New SortField("Ordenar por....", True, SortField.SortType.Descending)
            S.Items.Add(New ExtendedComboItem("Importe", "SUM(L.Neto)"))
            S.Items.Add(New ExtendedComboItem("Unidades", "SUM(L.Unidades)"))
            R.SortBy.Add(S)
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            ' Units and amount are summed over every line that passes the filters. The rows of the
            ' listing are therefore per article, not per line.
            R.AddColumn("SUM(L.Unidades)", "Unidades")
            R.AddColumn("SUM(L.Neto)", "Importe")
            ' Both article columns shown are in GroupBy. Any non-aggregated column added later by
            ' a launcher would need the same.
            R.GroupBy.Add("L.Articulo")
            R.GroupBy.Add("A.Nombre")
        End Sub

        ''' <summary>
        ''' Stock listing on Existencias (E) with the article (A), grouped by warehouse and the
        ''' extra keys asked (Lote, Ubicacion, UndMedida, Variante).
        ''' </summary>
        Private Function DefinicionExistencias(ByVal Title As String, ByVal ParamArray Claves As String()) As ReportDefinition
            ' The inner join to A drops stock rows without an article row. The left join to AL
            ' keeps rows whose warehouse has no row, with NombreAlmacen NULL.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Existencias", Preferences.CurrentSchema, "E")
            R.Title = Title
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.InnerJoin, "A")
            Relacion(R, Preferences.CurrentSchema, "Almacenes", {"Almacen"}, {"ID"}, RelationType.LeftJoin, "AL")
            FiltrosAlmacen(R, "E.Almacen")
            FiltrosArticulo(R, "A")
            ' The CASE maps a row with Stock 5 or -2 to 0, and a row with Stock 0 to 1. The item
            ' the user picks is read as a Boolean and compared with NotEqual against that number.
            ' CanDelete lets the user drop this filter, unlike the hidden FiltroFijo ones.
            With R.AddComboBoxFilter("Existencias", SearchCondition.NotEqual, {"Solo con existencias", "Solo sin existencias"}, "CASE WHEN E.Stock <> 0 THEN 0 ELSE 1 END")
                .ResultType = DbContentType.Boolean
                .CanDelete = True
            End With
            ' The warehouse is the fixed first level, and OrdenarArticulo adds the user's choice
            ' of code, description or reference after it.
            OrdenFijo(R, "Almacén", "E.Almacen")
            OrdenarArticulo(R, "A")
            R.AddColumn("E.Almacen", "Almacen")
            R.AddColumn("AL.Nombre", "NombreAlmacen")
            R.AddColumn("E.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.GroupBy.Add("E.Almacen")
            R.GroupBy.Add("AL.Nombre")
            R.GroupBy.Add("E.Articulo")
            R.GroupBy.Add("A.Nombre")
            ' A.ID and A.Referencia are not shown as columns, but OrdenarArticulo can sort on them
            ' (and on A.Nombre). A grouped query can only order by grouped or aggregated
            ' expressions.
            R.GroupBy.Add("A.ID")
            R.GroupBy.Add("A.Referencia")
            ' The keys are appended in the order given, both as columns and in GroupBy. For
            ' example, "Ubicacion", "Lote", "FechaCaducidad" add E.Ubicacion, E.Lote and
            ' E.FechaCaducidad, giving one row per warehouse, article, location, lot and expiry
            ' date.
            For Each Clave As String In Claves
                ' UndMedida is the one key read from the article table. Every other key gets the
                ' "E." prefix and must be a column of Existencias.
                If Clave = "UndMedida" Then
                    R.AddColumn("A.UndMedida", "UndMedida")
                    R.GroupBy.Add("A.UndMedida")
                Else
                    R.AddColumn("E." & Clave, Clave)
                    R.GroupBy.Add("E." & Clave)
                End If
            Next
            ' The sums come after the key columns, so each aggregate covers every Existencias row
            ' that shares all the keys chosen.
            R.AddColumn("SUM(E.Stock)", "Stock")
            R.AddColumn("SUM(E.Reservado)", "Reservado")
            R.AddColumn("SUM(E.Pendiente)", "Pendiente")
            ' The difference is taken per row before summing. For example, rows with Stock 10 and
            ' Reservado 2, and Stock 5 and Reservado 0, give Disponible 13.
            R.AddColumn("SUM(E.Stock - E.Reservado)", "Disponible")
            ' Each row is valued at its own PMP before summing. For example, 10 at 2.5 plus 5 at 3
            ' gives Valor 40.
            R.AddColumn("SUM(E.Stock * E.PMP)", "Valor")
            Return R
        End Function

        ''' <summary>
        ''' Stock at a date: the lines (D) of a stock-to-date snapshot (StockToDate S), chosen by
        ''' its code or date, grouped by warehouse and the extra keys asked.
        ''' </summary>
        Private Function DefinicionExistenciasFecha(ByVal Title As String, ByVal ParamArray Claves As String()) As ReportDefinition
            ' D is the base alias. The inner join to S keeps only lines that belong to a snapshot
            ' header.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "DetalleStockToDate", Preferences.CurrentSchema, "D")
            R.Title = Title
            Relacion(R, Preferences.CurrentSchema, "StockToDate", {"Parent"}, {"ID"}, RelationType.InnerJoin, "S")
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.InnerJoin, "A")
            Relacion(R, Preferences.CurrentSchema, "Almacenes", {"Almacen"}, {"ID"}, RelationType.LeftJoin, "AL")
            ' The snapshot is picked by code or by date, both with Equals. If neither is filled,
            ' the lines of every snapshot are read; the S.Fecha grouping then keeps each date on
            ' its own rows.
            R.AddTextFilter("Cálculo de stock", SearchCondition.Equals, "S.ID").RelatedTable = New FENLEREN.Data.MainTables.StockToDate
            R.AddDatePickerFilter("Fecha", SearchCondition.Equals, "S.Fecha")
            FiltrosAlmacen(R, "D.Almacen")
            FiltrosArticulo(R, "A")
            OrdenFijo(R, "Almacén", "D.Almacen")
            OrdenarArticulo(R, "A")
            R.AddColumn("S.Fecha", "Fecha")
            R.AddColumn("D.Almacen", "Almacen")
            R.AddColumn("AL.Nombre", "NombreAlmacen")
            R.AddColumn("D.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            ' S.Fecha heads the grouping, so two snapshots with different dates never add their
            ' stock together.
            R.GroupBy.Add("S.Fecha")
            R.GroupBy.Add("D.Almacen")
            R.GroupBy.Add("AL.Nombre")
            R.GroupBy.Add("D.Articulo")
            R.GroupBy.Add("A.Nombre")
            R.GroupBy.Add("A.ID")
            R.GroupBy.Add("A.Referencia")
            ' Unlike DefinicionExistencias, there is no UndMedida case here: every key gets the
            ' "D." prefix, so each key must be a column of DetalleStockToDate.
            For Each Clave As String In Claves
                R.AddColumn("D." & Clave, Clave)
                R.GroupBy.Add("D." & Clave)
            Next
            ' Only stock and value are summed here. The snapshot lines are not read for reserved
            ' or pending units.
            R.AddColumn("SUM(D.Stock)", "Stock")
            R.AddColumn("SUM(D.Stock * D.PMP)", "Valor")
            Return R
        End Function

        ''' <summary>
        ''' The stock movements of the articles: purchase, sales and ticket lines, purchase returns,
        ''' warehouse movements, transfers (out of one warehouse, into the other) and regularizations,
        ''' each with its date, document, warehouse, lot and variant, units in and units out.
        ''' </summary>
        Private Function DefinicionExtracto(ByVal Title As String) As ReportDefinition
            ' One branch per document type is glued with UNION ALL, so identical lines from
            ' different documents all count. Every branch yields the same ten columns in the same
            ' order, and the names come from the first SELECT. {0} is the current schema, so every
            ' table is qualified with it.
            Dim Movimientos As String = String.Format(
                "(SELECT L.Articulo, L.Variante, L.Almacen, L.Lote, C.Fecha, 'Albarán de compra' AS Tipo, C.ID AS Documento, C.Proveedor AS Tercero, L.Unidades AS Entrada, 0 AS Salida FROM {0}.LineasAlbaranesCompra L INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.Almacen, L.Lote, C.Fecha, 'Devolución de compra', C.ID, C.Proveedor, 0, L.Unidades FROM {0}.LineasDevolucionesCompra L INNER JOIN {0}.DevolucionesCompra C ON C.ID = L.Devolucion" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.Almacen, L.Lote, V.Fecha, 'Albarán de venta', V.ID, V.Cliente, 0, L.Unidades FROM {0}.LineasAlbaranesVenta L INNER JOIN {0}.AlbaranesVenta V ON V.ID = L.Albaran WHERE L.NoMueveStock = 0" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.Almacen, L.Lote, CONVERT(Date, T.Fecha), 'Ticket', T.ID, T.Cliente, 0, L.Unidades FROM {0}.LineasTickets L INNER JOIN {0}.Tickets T ON T.ID = L.Ticket" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.Almacen, L.Lote, M.Fecha, 'Movimiento de almacén', M.ID, M.TipoMovimiento, CASE WHEN L.Unidades > 0 THEN L.Unidades ELSE 0 END, CASE WHEN L.Unidades < 0 THEN -L.Unidades ELSE 0 END FROM {0}.LineasMovimientosAlmacen L INNER JOIN {0}.MovimientosAlmacen M ON M.ID = L.Movimiento" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.AlmacenOrigen, L.Lote, T.Fecha, 'Traspaso (salida)', T.ID, L.AlmacenDestino, 0, L.Unidades FROM {0}.LineasTraspasosAlmacen L INNER JOIN {0}.TraspasosAlmacen T ON T.ID = L.Movimiento" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.AlmacenDestino, L.Lote, T.Fecha, 'Traspaso (entrada)', T.ID, L.AlmacenOrigen, L.Unidades, 0 FROM {0}.LineasTraspasosAlmacen L INNER JOIN {0}.TraspasosAlmacen T ON T.ID = L.Movimiento" &
                " UNION ALL SELECT L.Articulo, L.Variante, L.Almacen, L.Lote, G.Fecha, 'Regularización', G.ID, NULL, CASE WHEN L.Diferencia > 0 THEN L.Diferencia ELSE 0 END, CASE WHEN L.Diferencia < 0 THEN -L.Diferencia ELSE 0 END FROM {0}.LineasRegularizacionesAlmacen L INNER JOIN {0}.RegularizacionesAlmacen G ON G.ID = L.Regularizacion)",
                Preferences.CurrentSchema)
            ' Articulos A is the base, and the movements sub-query is inner-joined on A.ID =
            ' M.Articulo. An article with no movement of any type never appears.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Articulos", Preferences.CurrentSchema, "A")
            R.Title = Title
            ' String.Empty as the schema marks the joined table as a sub-query in Relacion. Its
            ' columns are then read through the alias M.
            Relacion(R, String.Empty, Movimientos, {"ID"}, {"Articulo"}, RelationType.InnerJoin, "M")
            ' The date and warehouse filters bind the sub-query's columns. A transfer is therefore
            ' matched by the origin warehouse on its outgoing row and by the destination warehouse
            ' on its incoming row.
            FiltrosFecha(R, "M.Fecha")
            FiltrosAlmacen(R, "M.Almacen")
            FiltrosArticulo(R, "A")
            ' The article is the fixed first level and the date the second, both built with False.
            ' Rows of the same article and date get no further order here.
            OrdenFijo(R, "Artículo", "A.ID")
            Dim S As New SortField("Ordenar por....", False)
            S.Items.Add(New ExtendedComboItem("Fecha", "M.Fecha"))
            R.SortBy.Add(S)
            R.AddColumn("A.ID", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("M.Fecha", "Fecha")
            R.AddColumn("M.Tipo", "Tipo")
            R.AddColumn("M.Documento", "Documento")
            ' Tercero holds a different thing per branch: the supplier, the customer, the movement
            ' type, the other warehouse of a transfer, or NULL for a regularization.
            R.AddColumn("M.Tercero", "Tercero")
            R.AddColumn("M.Almacen", "Almacen")
            ' Entrada and Salida are never both non-zero on one row. A warehouse movement of -3
            ' units, for example, gives Entrada 0 and Salida 3.
            R.AddColumn("M.Entrada", "Entrada")
            R.AddColumn("M.Salida", "Salida")
            Return R
        End Function

        ''' <summary>
        ''' Prices of the articles by family: the article (A) with its family (F) and the rate lines
        ''' (TarifasArt T) of the rates chosen. Escalonado adds the minimum units of each price step,
        ''' Variantes the variant of the price.
        ''' </summary>
        Private Function DefinicionPrecios(ByVal Title As String, ByVal Escalonado As Boolean, ByVal Variantes As Boolean) As ReportDefinition
            ' TarifasArt T is the base, so each row is one rate line. The article join must
            ' precede the family join, because the family join's left field "A.Familia" refers to
            ' that alias.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "TarifasArt", Preferences.CurrentSchema, "T")
            R.Title = Title
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.InnerJoin, "A")
            Relacion(R, Preferences.CurrentSchema, "Familias", {"A.Familia"}, {"ID"}, RelationType.LeftJoin, "F")
            Relacion(R, Preferences.CurrentSchema, "Tarifas", {"Tarifa"}, {"ID"}, RelationType.LeftJoin, "TR")
            Dim TTarifas As New DA.Tarifas
            ' The rate range binds T.Tarifa on both ends and passes True, 2, the same extra
            ' arguments the warehouse bounds use.
            R.AddTextFilter("Desde Tarifa", SearchCondition.GreatherEqual, True, 2, "T.Tarifa").RelatedTable = TTarifas
            R.AddTextFilter("Hasta Tarifa", SearchCondition.LessEqual, True, 2, "T.Tarifa").RelatedTable = TTarifas
            FiltrosArticulo(R, "A")
            ' Without Escalonado, only rate lines whose UdsMin is NULL, 0 or 1 are kept. A line
            ' with UdsMin 10 gives NULL in the CASE and is dropped by the hidden IsNotNull filter.
            If Not Escalonado Then FiltroFijo(R, "Sin escalonado", "CASE WHEN ISNULL(T.UdsMin, 0) <= 1 THEN 1 END")
            ' Without Variantes, only lines with no variant are kept, so a variant price never
            ' shows as a duplicate of the article's base price.
            If Not Variantes Then FiltroFijo(R, "Sin variante", "CASE WHEN T.Variante IS NULL THEN 1 END")
            ' The family is the fixed first level, with the user's article order inside it. The
            ' Tarifas launchers insert one more level in front of this one.
            OrdenFijo(R, "Familia", "A.Familia")
            OrdenarArticulo(R, "A")
            R.AddColumn("A.Familia", "Familia")
            R.AddColumn("F.Nombre", "NombreFamilia")
            R.AddColumn("A.ID", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("T.Tarifa", "Tarifa")
            R.AddColumn("TR.Nombre", "NombreTarifa")
            ' The optional columns are added in the middle of the list. The column order therefore
            ' differs between the four combinations of the two flags.
            If Variantes Then R.AddColumn("T.Variante", "Variante")
            If Escalonado Then R.AddColumn("T.UdsMin", "UdsMin")
            R.AddColumn("T.UdMedida", "UdMedida")
            R.AddColumn("T.PVP", "PVP")
            R.AddColumn("T.DTO", "Dto")
            ' For example, PVP 20 with DTO 15 gives 20 * 85 / 100 = 17. A NULL DTO counts as 0 and
            ' gives 20, while a NULL PVP gives a NULL PrecioNeto.
            R.AddColumn("T.PVP * (100 - ISNULL(T.DTO, 0)) / 100", "PrecioNeto")
            Return R
        End Function

#End Region

#Region "Maestros"

        ''' <summary>
        ''' Every parameterless launcher forwards Nothing as the parent form to its overload.
        ''' </summary>
        Public Sub ListadoDeFamilias()
            ListadoDeFamilias(Nothing)
        End Sub

        <BlockableReport("Artículos", "Listado de Familias")>
        Public Sub ListadoDeFamilias(ByVal MdiParent As Form)
            ' No alias is given here, so the filters, sort items and columns below use the bare
            ' column names of Familias.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Familias", Preferences.CurrentSchema)
            R.Title = "Listado de Familias"
            Dim TFamilias As New DA.Familias
            R.AddTextFilter("Desde Código", SearchCondition.GreatherEqual, True, 6, "ID").RelatedTable = TFamilias
            R.AddTextFilter("Hasta Código", SearchCondition.LessEqual, True, 6, "ID").RelatedTable = TFamilias
            R.AddTextFilter("Nombre", SearchCondition.Likely, "Nombre")
            ' SortBy was empty, so SortBy(0) below is the SortField just added. Its second item is
            ' built from the name alone.
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
            ' AddColumn is called with only the column name, as every alias-free listing here
            ' does.
            R.AddColumn("ID")
            R.AddColumn("Nombre")
            R.AddColumn("CuentaVentas")
            R.AddColumn("CuentaCompras")
            Mostrar(R, New ReportFiles.Familias, MdiParent)
        End Sub

        Public Sub ListadoDeSubFamilias()
            ListadoDeSubFamilias(Nothing)
        End Sub

        <BlockableReport("Artículos", "Listado de Sub-Familias")>
        Public Sub ListadoDeSubFamilias(ByVal MdiParent As Form)
            ' This has the same shape as the families listing, on SubFamilias, without the account
            ' columns.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "SubFamilias", Preferences.CurrentSchema)
            R.Title = "Listado de Sub-Familias"
            Dim TSubFamilias As New DA.SubFamilias
            R.AddTextFilter("Desde Código", SearchCondition.GreatherEqual, True, 6, "ID").RelatedTable = TSubFamilias
            R.AddTextFilter("Hasta Código", SearchCondition.LessEqual, True, 6, "ID").RelatedTable = TSubFamilias
            R.AddTextFilter("Nombre", SearchCondition.Likely, "Nombre")
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
            R.AddColumn("ID")
            R.AddColumn("Nombre")
            Mostrar(R, New ReportFiles.SubFamilias, MdiParent)
        End Sub

        Public Sub ListadoDeAlmacenes()
            ListadoDeAlmacenes(Nothing)
        End Sub

        <BlockableReport("Artículos", "Listado de Almacenes")>
        Public Sub ListadoDeAlmacenes(ByVal MdiParent As Form)
            ' Almacenes has no alias, so FiltrosAlmacen gets the bare "ID".
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Almacenes", Preferences.CurrentSchema)
            R.Title = "Listado de Almacenes"
            FiltrosAlmacen(R, "ID")
            ' Población is a Likely filter on the town column, alongside the code range from
            ' FiltrosAlmacen.
            R.AddTextFilter("Población", SearchCondition.Likely, "Poblacion")
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Código", "ID"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nombre"))
            R.AddColumn("ID")
            R.AddColumn("Nombre")
            R.AddColumn("Responsable")
            R.AddColumn("Telefono")
            R.AddColumn("Domicilio")
            R.AddColumn("CP")
            R.AddColumn("Poblacion")
            R.AddColumn("Provincia")
            Mostrar(R, New ReportFiles.Almacenes, MdiParent)
        End Sub

        Public Sub ArticulosPorFamilia()
            ArticulosPorFamilia(Nothing)
        End Sub

        <BlockableReport("Artículos", "Artículos por familia")>
        Public Sub ArticulosPorFamilia(ByVal MdiParent As Form)
            ' The left field "Familia" has no dot, so Relacion leaves it as AddRelation built it.
            ' The left join keeps articles with no family, with NombreFamilia NULL.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Articulos", Preferences.CurrentSchema, "A")
            R.Title = "Artículos por familia"
            Relacion(R, Preferences.CurrentSchema, "Familias", {"Familia"}, {"ID"}, RelationType.LeftJoin, "F")
            FiltrosArticulo(R, "A")
            OrdenFijo(R, "Familia", "A.Familia")
            OrdenarArticulo(R, "A")
            R.AddColumn("A.Familia", "Familia")
            R.AddColumn("F.Nombre", "NombreFamilia")
            R.AddColumn("A.ID", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("A.Referencia", "Referencia")
            R.AddColumn("A.UndMedida", "UndMedida")
            R.AddColumn("A.IVA", "IVA")
            Mostrar(R, New ReportFiles.ArticulosPorFamilia, MdiParent)
        End Sub

        Public Sub ArticulosPorSubFamilia()
            ArticulosPorSubFamilia(Nothing)
        End Sub

        <BlockableReport("Artículos", "Artículos por familia y sub-familia")>
        Public Sub ArticulosPorSubFamilia(ByVal MdiParent As Form)
            ' Both joins are left joins, so articles with no family or no sub-family still appear.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Articulos", Preferences.CurrentSchema, "A")
            R.Title = "Artículos por familia y sub-familia"
            Relacion(R, Preferences.CurrentSchema, "Familias", {"Familia"}, {"ID"}, RelationType.LeftJoin, "F")
            Relacion(R, Preferences.CurrentSchema, "SubFamilias", {"SubFamilia"}, {"ID"}, RelationType.LeftJoin, "S")
            FiltrosArticulo(R, "A")
            ' Two fixed levels are added in order: family first, then sub-family. The user's
            ' article sort comes after both.
            OrdenFijo(R, "Familia", "A.Familia")
            OrdenFijo(R, "Sub-Familia", "A.SubFamilia")
            OrdenarArticulo(R, "A")
            R.AddColumn("A.Familia", "Familia")
            R.AddColumn("F.Nombre", "NombreFamilia")
            R.AddColumn("A.SubFamilia", "SubFamilia")
            R.AddColumn("S.Nombre", "NombreSubFamilia")
            R.AddColumn("A.ID", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("A.Referencia", "Referencia")
            R.AddColumn("A.UndMedida", "UndMedida")
            Mostrar(R, New ReportFiles.ArticulosPorSubFamilia, MdiParent)
        End Sub

        Public Sub ArticulosPorMarca()
            ArticulosPorMarca(Nothing)
        End Sub

        <BlockableReport("Artículos", "Articulos por marca comercial")>
        Public Sub ArticulosPorMarca(ByVal MdiParent As Form)
            ' M is the brand here. It only stands for the movements sub-query inside
            ' DefinicionExtracto.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Articulos", Preferences.CurrentSchema, "A")
            R.Title = "Artículos por marca comercial"
            Relacion(R, Preferences.CurrentSchema, "Marcas", {"Marca"}, {"ID"}, RelationType.LeftJoin, "M")
            FiltrosArticulo(R, "A")
            ' The brand is the fixed level, and the user's article order applies inside each
            ' brand.
            OrdenFijo(R, "Marca", "A.Marca")
            OrdenarArticulo(R, "A")
            R.AddColumn("A.Marca", "Marca")
            R.AddColumn("M.Nombre", "NombreMarca")
            R.AddColumn("A.ID", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("A.Referencia", "Referencia")
            R.AddColumn("A.UndMedida", "UndMedida")
            Mostrar(R, New ReportFiles.ArticulosPorMarca, MdiParent)
        End Sub

#End Region

#Region "Ventas y compras"

        Public Sub ABCVentasArticulos()
            ABCVentasArticulos(Nothing)
        End Sub

        <BlockableReport("Artículos", "ABC de ventas por artículo")>
        Public Sub ABCVentasArticulos(ByVal MdiParent As Form)
            ' ABC adds the grouping, ranking and summed columns. The launcher then appends Coste
            ' after them, so it is the last column.
            Dim R As ReportDefinition = DefinicionVentas("ABC de ventas por artículo")
            ABC(R, False)
            ' The cost is priced per line before summing, so lines of the same article at
            ' different costs are each valued at their own cost. Only the two sales launchers add
            ' this column.
            R.AddColumn("SUM(L.Unidades * L.Coste)", "Coste")
            Mostrar(R, New ReportFiles.ABCVentasArticulos, MdiParent)
        End Sub

        Public Sub ABCVentasArticulosRotura()
            ABCVentasArticulosRotura(Nothing)
        End Sub

        <BlockableReport("Artículos", "ABC de ventas por categoría")>
        Public Sub ABCVentasArticulosRotura(ByVal MdiParent As Form)
            ' Rotura is True, so the family join, the fixed family level and the family columns
            ' come first.
            Dim R As ReportDefinition = DefinicionVentas("ABC de ventas por categoría")
            ABC(R, True)
            R.AddColumn("SUM(L.Unidades * L.Coste)", "Coste")
            Mostrar(R, New ReportFiles.ABCVentasArticulosRotura, MdiParent)
        End Sub

        Public Sub ABCComprasArticulos()
            ABCComprasArticulos(Nothing)
        End Sub

        <BlockableReport("Artículos", "ABC de compras por artículo")>
        Public Sub ABCComprasArticulos(ByVal MdiParent As Form)
            ' No cost column is added to the purchase listings.
            Dim R As ReportDefinition = DefinicionCompras("ABC de compras por artículo")
            ABC(R, False)
            Mostrar(R, New ReportFiles.ABCComprasArticulos, MdiParent)
        End Sub

        Public Sub ABCComprasArticulosRotura()
            ABCComprasArticulosRotura(Nothing)
        End Sub

        <BlockableReport("Artículos", "ABC de compras por categoría")>
        Public Sub ABCComprasArticulosRotura(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionCompras("ABC de compras por categoría")
            ABC(R, True)
            Mostrar(R, New ReportFiles.ABCComprasArticulosRotura, MdiParent)
        End Sub

        Public Sub ComparativaComprasVentas()
            ComparativaComprasVentas(Nothing)
        End Sub

        ''' <summary>
        ''' Units and amounts bought and sold per article, each side summed in its own sub-query so
        ''' that neither multiplies the other.
        ''' </summary>
        <BlockableReport("Artículos", "Comparativa de Compras / Ventas por Artículo")>
        Public Sub ComparativaComprasVentas(ByVal MdiParent As Form)
            ' Each side is grouped per article before the join, so each joins at most one row. For
            ' example, an article with three purchase lines and two sale lines yields one row, not
            ' six.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Articulos", Preferences.CurrentSchema, "A")
            R.Title = "Comparativa de Compras / Ventas por Artículo"
            Relacion(R, String.Empty, String.Format("(SELECT L.Articulo, SUM(L.Unidades) AS Unidades, SUM(L.Neto) AS Importe FROM {0}.LineasAlbaranesCompra L GROUP BY L.Articulo)", Preferences.CurrentSchema), {"ID"}, {"Articulo"}, RelationType.LeftJoin, "C")
            Relacion(R, String.Empty, String.Format("(SELECT L.Articulo, SUM(L.Unidades) AS Unidades, SUM(L.Neto) AS Importe FROM {0}.LineasAlbaranesVenta L GROUP BY L.Articulo)", Preferences.CurrentSchema), {"ID"}, {"Articulo"}, RelationType.LeftJoin, "V")
            FiltrosArticulo(R, "A")
            ' COALESCE is non-NULL when either sub-query has a row for the article, so articles
            ' with neither purchases nor sales are left out.
            FiltroFijo(R, "Con movimientos", "COALESCE(C.Articulo, V.Articulo)")
            OrdenarArticulo(R, "A")
            R.AddColumn("A.ID", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            ' ISNULL turns a missing side into zeros. An article sold but never bought shows
            ' UnidadesCompra 0 and ImporteCompra 0.
            R.AddColumn("ISNULL(C.Unidades, 0)", "UnidadesCompra")
            R.AddColumn("ISNULL(C.Importe, 0)", "ImporteCompra")
            R.AddColumn("ISNULL(V.Unidades, 0)", "UnidadesVenta")
            R.AddColumn("ISNULL(V.Importe, 0)", "ImporteVenta")
            ' For example, sales of 300 and purchases of 120 give 180; with no purchases,
            ' Diferencia equals ImporteVenta.
            R.AddColumn("ISNULL(V.Importe, 0) - ISNULL(C.Importe, 0)", "Diferencia")
            Mostrar(R, New ReportFiles.ComparativaComprasVentas, MdiParent)
        End Sub

#End Region

#Region "Existencias"

        Public Sub ExistenciasACaducar()
            ExistenciasACaducar(Nothing)
        End Sub

        <BlockableReport("Artículos", "Existencias cercanas a Caducar")>
        Public Sub ExistenciasACaducar(ByVal MdiParent As Form)
            ' Each Existencias row is listed on its own, without grouping. Lots, locations and
            ' variants therefore show as separate rows.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "Existencias", Preferences.CurrentSchema, "E")
            R.Title = "Existencias cercanas a Caducar"
            Relacion(R, Preferences.CurrentSchema, "Articulos", {"Articulo"}, {"ID"}, RelationType.InnerJoin, "A")
            ' The upper bound is inclusive, and there is no lower bound, so rows already past
            ' their expiry date are also listed.
            R.AddDatePickerFilter("Caducan hasta", SearchCondition.LessEqual, "E.FechaCaducidad")
            ' Rows with no expiry date are always dropped, whatever date the user picks.
            FiltroFijo(R, "Con caducidad", "E.FechaCaducidad")
            ' Only positive stock is kept: rows with Stock 0 or below give NULL in the CASE.
            FiltroFijo(R, "Con existencias", "CASE WHEN E.Stock > 0 THEN 1 END")
            FiltrosAlmacen(R, "E.Almacen")
            FiltrosArticulo(R, "A")
            ' Built with True, unlike the fixed levels, so the user chooses between the expiry
            ' date and the article.
            Dim S As New SortField("Ordenar por....", True)
            S.Items.Add(New ExtendedComboItem("Fecha de caducidad", "E.FechaCaducidad"))
            S.Items.Add(New ExtendedComboItem("Artículo", "E.Articulo"))
            R.SortBy.Add(S)
            R.AddColumn("E.FechaCaducidad", "FechaCaducidad")
            R.AddColumn("E.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("E.Variante", "Variante")
            R.AddColumn("E.Almacen", "Almacen")
            R.AddColumn("E.Ubicacion", "Ubicacion")
            R.AddColumn("E.Lote", "Lote")
            R.AddColumn("E.Stock", "Stock")
            Mostrar(R, New ReportFiles.ExistenciasACaducar, MdiParent)
        End Sub

        Public Sub ExtractoArticulo()
            ExtractoArticulo(Nothing)
        End Sub

        <BlockableReport("Artículos", "Extracto Artículo")>
        Public Sub ExtractoArticulo(ByVal MdiParent As Form)
            ' The plain extract uses DefinicionExtracto as it stands.
            Dim R As ReportDefinition = DefinicionExtracto("Extracto Artículo")
            Mostrar(R, New ReportFiles.ExtractoArticulo, MdiParent)
        End Sub

        Public Sub ExtractoArticuloConLote()
            ExtractoArticuloConLote(Nothing)
        End Sub

        <BlockableReport("Artículos", "Extracto Artículo con Lote")>
        Public Sub ExtractoArticuloConLote(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionExtracto("Extracto Artículo con Lote")
            ' The lot filter and column are appended after the base definition, so Lote is the
            ' last column and the last filter.
            R.AddTextFilter("Lote", SearchCondition.Likely, "M.Lote")
            R.AddColumn("M.Lote", "Lote")
            Mostrar(R, New ReportFiles.ExtractoArticuloConLote, MdiParent)
        End Sub

        Public Sub ExtractoArticuloConVariante()
            ExtractoArticuloConVariante(Nothing)
        End Sub

        <BlockableReport("Artículos", "Extracto Artículo con Variante")>
        Public Sub ExtractoArticuloConVariante(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionExtracto("Extracto Artículo con Variante")
            ' The variant is matched with Equals, not Likely as the lot is.
            R.AddTextFilter("Variante", SearchCondition.Equals, "M.Variante")
            R.AddColumn("M.Variante", "Variante")
            Mostrar(R, New ReportFiles.ExtractoArticuloConVariante, MdiParent)
        End Sub

        Public Sub ResumenExistencias()
            ResumenExistencias(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de existencias por almacén")>
        Public Sub ResumenExistencias(ByVal MdiParent As Form)
            ' With no keys, there is one row per warehouse and article, summed over lots,
            ' locations and variants.
            Mostrar(DefinicionExistencias("Informe de existencias por almacén"), New ReportFiles.Existencias, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Lote()
            ResumenExistencias_Lote(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de existencias por almacén y lote")>
        Public Sub ResumenExistencias_Lote(ByVal MdiParent As Form)
            ' FechaCaducidad is passed as a key with Lote. A lot stored under two expiry dates in
            ' the same warehouse therefore prints as two rows.
            Mostrar(DefinicionExistencias("Informe de existencias por almacén y lote", "Lote", "FechaCaducidad"), New ReportFiles.Existencias_Lote, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Ubicacion_Lote()
            ResumenExistencias_Ubicacion_Lote(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de existencias por almacén, Ubicación y lote")>
        Public Sub ResumenExistencias_Ubicacion_Lote(ByVal MdiParent As Form)
            ' Keys go in the order location, lot, expiry date, which is also the order of the
            ' extra columns.
            Mostrar(DefinicionExistencias("Informe de existencias por almacén, Ubicación y lote", "Ubicacion", "Lote", "FechaCaducidad"), New ReportFiles.Existencias_Ubicacion_Lote, MdiParent)
        End Sub

        Public Sub ResumenExistencias_UndMedida()
            ResumenExistencias_UndMedida(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de existencias por almacén y Unidad de Medida")>
        Public Sub ResumenExistencias_UndMedida(ByVal MdiParent As Form)
            ' "UndMedida" takes the article-table branch of the key loop, giving A.UndMedida
            ' rather than an Existencias column.
            Mostrar(DefinicionExistencias("Informe de existencias por almacén y Unidad de Medida", "UndMedida"), New ReportFiles.Existencias_UndMedida, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Variante()
            ResumenExistencias_Variante(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de existencias por almacén y variante")>
        Public Sub ResumenExistencias_Variante(ByVal MdiParent As Form)
            Mostrar(DefinicionExistencias("Informe de existencias por almacén y variante", "Variante"), New ReportFiles.Existencias_Variante, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Variante_Lote()
            ResumenExistencias_Variante_Lote(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de existencias por almacén, variante y lote")>
        Public Sub ResumenExistencias_Variante_Lote(ByVal MdiParent As Form)
            ' The variant comes before the lot and the expiry date among the extra keys.
            Mostrar(DefinicionExistencias("Informe de existencias por almacén, variante y lote", "Variante", "Lote", "FechaCaducidad"), New ReportFiles.Existencias_Variante_Lote, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Fecha()
            ResumenExistencias_Fecha(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de Existencias a una fecha")>
        Public Sub ResumenExistencias_Fecha(ByVal MdiParent As Form)
            ' The same report class as the current-stock listing is used. Mostrar gives it this
            ' definition's title.
            Mostrar(DefinicionExistenciasFecha("Informe de Existencias a una fecha"), New ReportFiles.Existencias, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Lote_Fecha()
            ResumenExistencias_Lote_Fecha(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de Existencias a una fecha con lote")>
        Public Sub ResumenExistencias_Lote_Fecha(ByVal MdiParent As Form)
            ' The to-a-date lot listing groups by Lote alone; no FechaCaducidad key is passed
            ' here.
            Mostrar(DefinicionExistenciasFecha("Informe de Existencias a una fecha con lote", "Lote"), New ReportFiles.Existencias_Lote, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Ubicacion_Lote_Fecha()
            ResumenExistencias_Ubicacion_Lote_Fecha(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de Existencias a una fecha con Ubicación y lote")>
        Public Sub ResumenExistencias_Ubicacion_Lote_Fecha(ByVal MdiParent As Form)
            ' The keys are the location and the lot, read from the snapshot lines as D.Ubicacion
            ' and D.Lote.
            Mostrar(DefinicionExistenciasFecha("Informe de Existencias a una fecha con Ubicación y lote", "Ubicacion", "Lote"), New ReportFiles.Existencias_Ubicacion_Lote, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Variante_Fecha()
            ResumenExistencias_Variante_Fecha(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de Existencias a una fecha con variante")>
        Public Sub ResumenExistencias_Variante_Fecha(ByVal MdiParent As Form)
            ' The variant key is read from the snapshot lines as D.Variante.
            Mostrar(DefinicionExistenciasFecha("Informe de Existencias a una fecha con variante", "Variante"), New ReportFiles.Existencias_Variante, MdiParent)
        End Sub

        Public Sub ResumenExistencias_Variante_Lote_Fecha()
            ResumenExistencias_Variante_Lote_Fecha(Nothing)
        End Sub

        <BlockableReport("Artículos", "Informe de Existencias a una fecha con variante y lote")>
        Public Sub ResumenExistencias_Variante_Lote_Fecha(ByVal MdiParent As Form)
            ' This uses the same report class as the current-stock variant and lot listing, with
            ' keys Variante and Lote.
            Mostrar(DefinicionExistenciasFecha("Informe de Existencias a una fecha con variante y lote", "Variante", "Lote"), New ReportFiles.Existencias_Variante_Lote, MdiParent)
        End Sub

#End Region

#Region "Precios y tarifas"

        Public Sub PreciosPorFamilia()
            PreciosPorFamilia(Nothing)
        End Sub

        <BlockableReport("Artículos", "Precios por Familia")>
        Public Sub PreciosPorFamilia(ByVal MdiParent As Form)
            ' The flags are (Escalonado, Variantes). False, False keeps only lines with no price
            ' step and no variant.
            Mostrar(DefinicionPrecios("Precios por Familia", False, False), New ReportFiles.PreciosPorFamilia, MdiParent)
        End Sub

        Public Sub PreciosPorFamiliaEscalonado()
            PreciosPorFamiliaEscalonado(Nothing)
        End Sub

        <BlockableReport("Artículos", "Precios por Familia con Escalonado")>
        Public Sub PreciosPorFamiliaEscalonado(ByVal MdiParent As Form)
            ' The minimum-units column is shown, and the lines with a step are kept, while lines
            ' with a variant are still dropped.
            Mostrar(DefinicionPrecios("Precios por Familia con Escalonado", True, False), New ReportFiles.PreciosPorFamiliaConEscalonado, MdiParent)
        End Sub

        Public Sub PreciosPorFamiliaVariantes()
            PreciosPorFamiliaVariantes(Nothing)
        End Sub

        <BlockableReport("Artículos", "Precios por Familia con Variantes")>
        Public Sub PreciosPorFamiliaVariantes(ByVal MdiParent As Form)
            ' Variant prices are kept and shown, while stepped lines are still dropped.
            Mostrar(DefinicionPrecios("Precios por Familia con Variantes", False, True), New ReportFiles.PreciosPorFamiliaVariantes, MdiParent)
        End Sub

        Public Sub PreciosPorFamiliaEscalonadaVariantes()
            PreciosPorFamiliaEscalonadaVariantes(Nothing)
        End Sub

        <BlockableReport("Artículos", "Precios Por Familias con Escalonado y Variante")>
        Public Sub PreciosPorFamiliaEscalonadaVariantes(ByVal MdiParent As Form)
            ' Both flags are True, so neither hidden filter is added and every rate line of the
            ' chosen rates appears.
            Mostrar(DefinicionPrecios("Precios Por Familias con Escalonado y Variante", True, True), New ReportFiles.PreciosPorFamiliaEscalonadoVariantes, MdiParent)
        End Sub

        Public Sub TarifasPorFamilia()
            TarifasPorFamilia(Nothing)
        End Sub

        ''' <summary>
        ''' The rate listings show one row per article and rate. The price listings above show the
        ''' same lines; here the rate is the first grouping, so each rate prints as its own list.
        ''' </summary>
        <BlockableReport("Artículos", "Tarifas por Familia")>
        Public Sub TarifasPorFamilia(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionPrecios("Tarifas por Familia", False, False)
            ' Insert at 0 puts the rate before the fixed family level and the user's article sort.
            ' The order [Familia, user choice] becomes [Tarifa, Familia, user choice], and
            ' SortBy(0) below is now the inserted field.
            R.SortBy.Insert(0, New SortField("Ordenar por....", False))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Tarifa", "T.Tarifa"))
            Mostrar(R, New ReportFiles.TarifasPorFamilia, MdiParent)
        End Sub

        Public Sub TarifasPorFamiliaEscalonado()
            TarifasPorFamiliaEscalonado(Nothing)
        End Sub

        <BlockableReport("Artículos", "Tarifas por Familia con Escalonado")>
        Public Sub TarifasPorFamiliaEscalonado(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionPrecios("Tarifas por Familia con Escalonado", True, False)
            ' This is the same rate-first level as in TarifasPorFamilia, over the stepped price
            ' lines.
            R.SortBy.Insert(0, New SortField("Ordenar por....", False))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Tarifa", "T.Tarifa"))
            Mostrar(R, New ReportFiles.TarifasPorFamiliaEscalonado, MdiParent)
        End Sub

        Public Sub TarifasPorFamiliaEscalonadoVariantes()
            TarifasPorFamiliaEscalonadoVariantes(Nothing)
        End Sub

        <BlockableReport("Artículos", "Tarifas por Familia con Escalonado y Variante")>
        Public Sub TarifasPorFamiliaEscalonadoVariantes(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionPrecios("Tarifas por Familia con Escalonado y Variante", True, True)
            ' This is the same rate-first level again, over stepped lines that also carry a
            ' variant.
            R.SortBy.Insert(0, New SortField("Ordenar por....", False))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Tarifa", "T.Tarifa"))
            Mostrar(R, New ReportFiles.TarifasPorFamiliaEscalonadoVariantes, MdiParent)
        End Sub

#End Region

    End Module
End Namespace
