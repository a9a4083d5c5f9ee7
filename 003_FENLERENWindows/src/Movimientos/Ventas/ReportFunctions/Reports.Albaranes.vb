' Builds and opens reports over sales delivery notes. Each public routine creates a
' ReportDefinition on a base table with an alias, joins related tables under further aliases, adds
' the user's filters, sort fields and columns, and then passes the definition and a report layout
' to a FrmReportWindow. Every filter and column expression refers to these aliases, so renaming an
' alias in AddRelation means editing each expression that uses it. Each table reference takes the
' schema from Preferences.CurrentSchema. Each parameterless overload forwards Nothing as the MDI
' parent.
Imports System.Data.SqlClient
Imports Pribeza.Data
Imports Pribeza.Windows.Components
Imports FENLEREN.Data.CommonCalcs
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.Movimientos.Ventas.ReportFiles
Imports FENLEREN.Windows.Components

Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports Pribeza.WinForms
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Otros

Namespace Movimientos.Ventas.ReportFunctions
Partial Public Module Reports

	''' <summary>
	''' Overload without a parent form; it forwards Nothing as the MDI parent to the full version
	''' below.
	''' </summary>
	Public Sub ListadoAlbaranesVentaGeneral()
		ListadoAlbaranesVentaGeneral(Nothing)
	End Sub

	<BlockableReport("Movimientos de Venta", "Listado General")>
	Public Sub ListadoAlbaranesVentaGeneral(MdiParent As Form)
		' Base table AlbaranesVenta under alias AV; all filters, sort items and columns in this
		' routine are written against AV, C or D.
		Dim R As New ReportDefinition(IConn.DefaultConnection, "AlbaranesVenta", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "AV")
		' These table objects are attached as RelatedTable to the text filters, and each
		' Desde/Hasta pair shares the same instance.
		Dim VendedoresTable As New Vendedores
		Dim AlmacenesTable As New Almacenes
		Dim AlbaranesVentaTable As New AlbaranesVenta
		Dim ClientesTable As New Clientes
		Dim ZonasTable As New Zonas


		Dim Rel As SearchRelation
		' Joins Clientes as C on AV.Cliente = C.ID; the zone filters below need C.ZONA.
		R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Inner, "C")
		' The Delegaciones join starts on Cliente = Cliente, and the next two lines add a second
		' key pair, Delegacion = ID, so the join needs both keys to match. Because it is an inner
		' relation, a note with no matching delegation row is left out of the listing.
		Rel = R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Delegaciones", "Cliente", "Cliente", RelationType.Inner, "D")
		Rel.LeftFields.Add(New SearchRelationField("Delegacion"))
		Rel.RightFields.Add(New SearchRelationField("ID"))

		' Each field gets a pair of filters labelled Desde and Hasta on the same column, with
		' matching arguments in both.
		R.AddDatePickerFilter("Desde Fecha", SearchCondition.FromDD, "AV.Fecha")
		R.AddDatePickerFilter("Hasta Fecha", SearchCondition.IsLessTDD, "AV.Fecha")
		R.AddTextFilter("Desde Nº Albaran", SearchCondition.FromDC, True, 10, "AV.ID").RelatedTable = AlbaranesVentaTable
		R.AddTextFilter("Hasta Nº Albaran", SearchCondition.IsLessTDC, True, 10, "AV.ID").RelatedTable = AlbaranesVentaTable
		R.AddTextFilter("Desde Cliente", SearchCondition.FromDC, True, 6, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Hasta Cliente", SearchCondition.IsLessTDC, True, 6, "AV.Cliente").RelatedTable = ClientesTable
		' Free-text filter on the delegation name with no RelatedTable, so it is not tied to a
		' table object.
		R.AddTextFilter("Delegación", SearchCondition.ILike, "D.Nombre")
		' The label tells the user to separate several client codes with &; NotInC applies them to
		' AV.Cliente.
		R.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotInC, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Desde Vendedor", SearchCondition.FromDC, True, 3, "AV.Vendedor").RelatedTable = VendedoresTable
		R.AddTextFilter("Hasta Vendedor", SearchCondition.IsLessTDC, True, 3, "AV.Vendedor").RelatedTable = VendedoresTable
		R.AddTextFilter("Desde Almacen", SearchCondition.FromDC, True, 2, "AV.Almacen").RelatedTable = AlmacenesTable
		R.AddTextFilter("Hasta Almacen", SearchCondition.IsLessTDC, True, 2, "AV.Almacen").RelatedTable = AlmacenesTable
		' The zone is the delegation's zone when that is not null, and otherwise the client's
		' zone. For example, D.Zona NULL and C.ZONA 0003 gives 0003, so this filter compares
		' against 0003.
		R.AddTextFilter("Desde Zona", SearchCondition.FromDC, True, 4, "ISNULL(D.Zona, C.ZONA)").RelatedTable = ZonasTable
		R.AddTextFilter("Hasta Zona", SearchCondition.IsLessTDC, True, 4, "ISNULL(D.Zona, C.ZONA)").RelatedTable = ZonasTable

		' Each item pairs a label with the text "Not NULL" or "NULL", which xIS applies to
		' AV.Factura. "Si" therefore keeps notes that carry an invoice number, and "No" keeps
		' notes that do not.
		With R.AddComboBoxFilter("¿Facturado?", SearchCondition.xIS, New ExtendedComboItem() {
						 New ExtendedComboItem("Si", "Not NULL"),
						 New ExtendedComboItem("No", "NULL")
						  }, "AV.Factura")
			.ResultType = DbContentType.Number
			.CanDelete = True
		End With
		With R.AddComboBoxFilter("Filtro Facturables", SearchCondition.NotEqual, {
						"Facturables",
						"NO Facturables"
						 }, "AV.NoFacturable")
			.ResultType = DbContentType.Boolean
			.CanDelete = True
		End With
		' A pending amount below 0.01 in absolute value counts as settled (0), and anything else
		' counts as pending (1). For example, Pendiente 0.004 gives 0 and Pendiente -5.20 gives 1.
		' The margin stops rounding residue from leaving a paid note marked as pending.
		With R.AddComboBoxFilter("Filtro por cobro", SearchCondition.NotEqual, {
												"Solo Pagados",
												"Solo Pendientes de cobro"
												 }, "CASE WHEN ABS(Pendiente) < 0.01 THEN 0 ELSE 1 END")
			.ResultType = DbContentType.Boolean
			.CanDelete = True
		End With

		' A single user-selectable sort field; DefaultIndex 0 starts it on AV.ID.
		R.SortBy.Add(New SortField("Ordenar por....", True))
		R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Albaran", "AV.ID"))
		R.SortBy(0).Items.Add(New ExtendedComboItem("Fecha Albaran", "AV.Fecha"))
		R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Cliente", "AV.Cliente"))
		R.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Cliente", "AV.ClNombreFiscal"))
		R.SortBy(0).Items.Add(New ExtendedComboItem("Importe Albarán", "AV.Liquido"))
		R.SortBy(0).DefaultIndex = 0

		' Only these AV columns are selected, so the AlbaranesVentaGeneral layout can use no other
		' fields.
		R.AddColumn("AV.ID")
		R.AddColumn("AV.Fecha")
		R.AddColumn("AV.Cliente")
		R.AddColumn("AV.ClNombreFiscal")
		R.AddColumn("AV.Neto")
		R.AddColumn("AV.Impuestos")
		R.AddColumn("AV.Liquido")

		' Raised after the definition is complete and before the window is created, so handlers
		' can still add or change filters, sorts and columns. Of the routines here, only this one
		' raises such an event.
		RaiseEvent ConfigureListadoAlbaranesVentaGeneral(R)


		' The window receives the definition and the layout separately; ShowReport comes last so
		' both are set when it runs.
		Dim F As New FrmReportWindow
		F.ReportDefinition = R
		F.LocalReport = New AlbaranesVentaGeneral
		F.ShowReport(MdiParent)

	End Sub

	Public Sub ListadoAlbaranesVentaPorCliente()
		ListadoAlbaranesVentaPorCliente(Nothing)
	End Sub

	<BlockableReport("Movimientos de Venta", "Listado Por Cliente")>
	Public Sub ListadoAlbaranesVentaPorCliente(MdiParent As Form)

		' Same base table and alias as the general listing, but with invoice filters and a
		' client-grouped sort order.
		Dim R As New ReportDefinition(IConn.DefaultConnection, "AlbaranesVenta", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "AV")
		Dim VendedoresTable As New Vendedores
		Dim AlmacenesTable As New Almacenes
		Dim AlbaranesVentaTable As New AlbaranesVenta
		Dim ClientesTable As New Clientes
		' Used as RelatedTable for the invoice number filters on AV.Factura.
		Dim FacturasTable As New FENLEREN.Data.Movimientos.Almacen.FacturasVenta
		Dim ZonasTable As New Zonas


		Dim Rel As SearchRelation
		R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Inner, "C")
		' This overload of AddRelation takes no key columns, so both key pairs (Cliente = Cliente,
		' Delegacion = ID) are added by hand and make a composite inner join under alias DL.
		Rel = R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Delegaciones", RelationType.Inner, "DL")
		Rel.LeftFields.Add(New SearchRelationField("Cliente"))
		Rel.RightFields.Add(New SearchRelationField("Cliente"))
		Rel.LeftFields.Add(New SearchRelationField("Delegacion"))
		Rel.RightFields.Add(New SearchRelationField("ID"))


		R.AddDatePickerFilter("Desde Fecha Albaran", SearchCondition.FromDD, "AV.Fecha")
		R.AddDatePickerFilter("Hasta Fecha Albaran", SearchCondition.IsLessTDD, "AV.Fecha")
		R.AddTextFilter("Desde Nº Albaran", SearchCondition.FromDC, True, 10, "AV.ID").RelatedTable = AlbaranesVentaTable
		R.AddTextFilter("Hasta Nº Albaran", SearchCondition.IsLessTDC, True, 10, "AV.ID").RelatedTable = AlbaranesVentaTable
		' Invoice date filters read AV.FechaFra on the note itself, so no join to the invoice
		' table is needed.
		R.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.FromDD, "AV.FechaFra")
		R.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.IsLessTDD, "AV.FechaFra")
		R.AddTextFilter("Desde Nº Factura", SearchCondition.FromDC, True, 10, "AV.Factura").RelatedTable = FacturasTable
		R.AddTextFilter("Hasta Nº Factura", SearchCondition.IsLessTDC, True, 10, "AV.Factura").RelatedTable = FacturasTable
		R.AddTextFilter("Desde Cliente", SearchCondition.FromDC, True, 6, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Hasta Cliente", SearchCondition.IsLessTDC, True, 6, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotInC, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Nombre Delegación", SearchCondition.ILike, "DL.Nombre")
		R.AddTextFilter("Desde Vendedor", SearchCondition.FromDC, True, 3, "AV.Vendedor").RelatedTable = VendedoresTable
		R.AddTextFilter("Hasta Vendedor", SearchCondition.IsLessTDC, True, 3, "AV.Vendedor").RelatedTable = VendedoresTable
		R.AddTextFilter("Desde Almacen", SearchCondition.FromDC, True, 2, "Av.Almacen").RelatedTable = AlmacenesTable
		R.AddTextFilter("Hasta Almacen", SearchCondition.IsLessTDC, True, 2, "Av.Almacen").RelatedTable = AlmacenesTable
		' As in the general listing, the delegation zone takes precedence over the client zone
		' when it is present.
		R.AddTextFilter("Desde Zona Cliente", SearchCondition.FromDC, True, 4, "ISNULL(DL.Zona, C.Zona)").RelatedTable = ZonasTable
		R.AddTextFilter("Hasta Zona Cliente", SearchCondition.IsLessTDC, True, 4, "ISNULL(DL.Zona, C.Zona)").RelatedTable = ZonasTable

		With R.AddComboBoxFilter("¿Facturado?", SearchCondition.xIS, New ExtendedComboItem() {
						 New ExtendedComboItem("Si", "Not NULL"),
						 New ExtendedComboItem("No", "NULL")
						  }, "AV.Factura")
			.ResultType = DbContentType.Number
			.CanDelete = True
		End With
		With R.AddComboBoxFilter("Filtro Facturables", SearchCondition.NotEqual, {
						"Facturables",
						"NO Facturables"
						 }, "AV.NoFacturable")
			.ResultType = DbContentType.Boolean
			.CanDelete = True
		End With
		With R.AddComboBoxFilter("Filtro por cobro", SearchCondition.NotEqual, {
												"Solo Pagados",
												"Solo Pendientes de cobro"
												 }, "CASE WHEN ABS(Pendiente) < 0.01 THEN 0 ELSE 1 END")
			.ResultType = DbContentType.Boolean
			.CanDelete = True
		End With

		' SortBy(0) holds one item, "Cliente", and is the first sort key. The user's choice in
		' SortBy(1) then orders the notes within each client.
		R.SortBy.Add(New SortField("Ordenar por....", False))
		R.SortBy(0).Items.Add(New ExtendedComboItem("Cliente"))
		R.SortBy(0).DefaultIndex = 0

		R.SortBy.Add(New SortField("Ordenar por....", True))
		R.SortBy(1).Items.Add(New ExtendedComboItem("Albaran", "AV.ID"))
		R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha Albaran", "AV.Fecha"))
		R.SortBy(1).Items.Add(New ExtendedComboItem("Codigo Factura", "AV.Factura"))
		R.SortBy(1).Items.Add(New ExtendedComboItem("Fecha Factura", "AV.FechaFra"))
		R.SortBy(1).DefaultIndex = 0

		' AV.Cliente and AV.Referencia are among the selected columns; the layout links each note
		' to the Clientes data source through AV.Cliente.
		R.AddColumn("AV.ID")
		R.AddColumn("AV.Fecha")
		R.AddColumn("AV.Neto")
		R.AddColumn("AV.Impuestos")
		R.AddColumn("AV.Liquido")
		R.AddColumn("AV.FechaFra")
		R.AddColumn("AV.Factura")
		R.AddColumn("AV.Cliente")
		R.AddColumn("AV.Referencia")

		' The schema is inserted with String.Format. The query has no WHERE clause, so it returns
		' every client in the schema whatever filters the user sets.
		Dim SQL As String = String.Format("SELECT ID, Nombre, Apellido1, Apellido2, NombreFiscal, NombreComercial, Domicilio, Poblacion, Provincia, CP, 
                                               Telfs, Movil, NIF, email FROM {0}.clientes", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema)

		' Adds a second named data source, Clientes, next to the main note data so the layout can
		' print client details.
		R.ReportTables.Add(New ReportDataSource(SQL, "Clientes"))


		Dim F As New FrmReportWindow
		F.ReportDefinition = R
		F.LocalReport = New AlbaranesVentaPorCliente
		F.ShowReport(MdiParent)

	End Sub

	Public Sub ListadoAlbaranesVentaResumenPorArticulo()
		ListadoAlbaranesVentaResumenPorArticulo(Nothing)
	End Sub

	<BlockableReport("Movimientos de Venta", "Resumen de ventas por Artículo ")>
	Public Sub ListadoAlbaranesVentaResumenPorArticulo(MdiParent As Form)

		' The base is the line table under alias L, and the dataset is named "comando". Filters on
		' note header fields reach them through the AV join below.
		Dim R As New ReportDefinition(IConn.DefaultConnection, "LineasAlbaranesVenta", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "L") With {.DataSetName = "comando"}
		' Inner joins to articles (A), note headers (AV) and units of measure (U). A line whose
		' article, note or unit has no matching row drops out of the totals.
		R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.Inner, "A")
		R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", RelationType.Inner, "AV")
		R.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "UnidMedidas", "UndMedida", "ID", RelationType.Inner, "U")

		Dim VendedoresTable As New Vendedores
		Dim AlmacenesTable As New Almacenes
		Dim ClientesTable As New Clientes
		Dim AlbaranesVentaTable As New AlbaranesVenta
		Dim ArticulosTable As New Articulos
		Dim FamiliasTable As New Familias
		Dim MarcasTable As New Marcas

		R.AddDatePickerFilter("Desde Fecha", SearchCondition.FromDD, "AV.Fecha")
		R.AddDatePickerFilter("Hasta Fecha", SearchCondition.IsLessTDD, "AV.Fecha")
		R.AddTextFilter("Desde Cliente", SearchCondition.FromDC, True, 6, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Hasta Cliente", SearchCondition.IsLessTDC, True, 6, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Exluir Clientes (Separar con &)", SearchCondition.NotInC, "AV.Cliente").RelatedTable = ClientesTable
		R.AddTextFilter("Desde Nº Albaran", SearchCondition.FromDC, True, 10, "AV.ID").RelatedTable = AlbaranesVentaTable
		R.AddTextFilter("Hasta Nº Albaran", SearchCondition.IsLessTDC, True, 10, "AV.ID").RelatedTable = AlbaranesVentaTable
		R.AddTextFilter("Desde Vendedor", SearchCondition.FromDC, True, 3, "AV.Vendedor").RelatedTable = VendedoresTable
		R.AddTextFilter("Hasta Vendedor", SearchCondition.IsLessTDC, True, 3, "AV.Vendedor").RelatedTable = VendedoresTable
		' The warehouse filter uses the line's own L.Almacen, not the header warehouse used in the
		' other reports.
		R.AddTextFilter("Desde Almacen", SearchCondition.FromDC, True, 2, "L.Almacen").RelatedTable = AlmacenesTable
		R.AddTextFilter("Hasta Almacen", SearchCondition.IsLessTDC, True, 2, "L.Almacen").RelatedTable = AlmacenesTable
		' The code length and fixed-format flag come from the current company's settings instead
		' of literal values like the other filters. The column "Articulo" is left unqualified.
		R.AddTextFilter("Desde Articulo", SearchCondition.FromDC, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = ArticulosTable
		R.AddTextFilter("Hasta Articulo", SearchCondition.IsLessTDC, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArFixed, FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CdArChars, "Articulo").RelatedTable = ArticulosTable
		R.AddTextFilter("Desde Familia", SearchCondition.FromDC, True, 6, "A.Familia").RelatedTable = FamiliasTable
		R.AddTextFilter("Hasta Familia", SearchCondition.IsLessTDC, True, 6, "A.Familia").RelatedTable = FamiliasTable
		R.AddTextFilter("Desde Marca", SearchCondition.FromDC, True, 6, "A.Marca").RelatedTable = MarcasTable
		R.AddTextFilter("Hasta Marca", SearchCondition.IsLessTDC, True, 6, "A.Marca").RelatedTable = MarcasTable
		' Pendiente is qualified as AV.Pendiente here because several joined tables are in the
		' query.
		With R.AddComboBoxFilter("Filtro por cobro", SearchCondition.NotEqual, {
					   "Solo Pagados",
					   "Solo Pendientes de cobro"
						}, "CASE WHEN ABS(AV.Pendiente) < 0.01 THEN 0 ELSE 1 END")
			.ResultType = DbContentType.Boolean
			.CanDelete = True
		End With
		With R.AddComboBoxFilter("¿Facturado?", SearchCondition.xIS, New ExtendedComboItem() {
				  New ExtendedComboItem("Si", "Not NULL"),
				  New ExtendedComboItem("No", "NULL")
				   }, "AV.Factura")
			.ResultType = DbContentType.Number
			.CanDelete = True
		End With
		With R.AddComboBoxFilter("Filtro Facturables", SearchCondition.NotEqual, {
						"Facturables",
						"NO Facturables"
						 }, "AV.NoFacturable")
			.ResultType = DbContentType.Boolean
			.CanDelete = True
		End With

		' Two hidden sort fields (Show = False) fix the order to line description and then unit
		' name, so the user cannot change it.
		R.SortBy.Add(New SortField("Ordenar por....", True))
		R.SortBy(0).Items.Add(New ExtendedComboItem("L.descripcion"))
		R.SortBy(0).Show = False
		R.SortBy.Add(New SortField("Ordenar por....", True))
		R.SortBy(1).Items.Add(New ExtendedComboItem("u.nombre"))
		R.SortBy(1).Show = False

		R.AddColumn("L.Articulo")
		R.AddColumn("L.Descripcion")
		R.AddColumn("U.Nombre", "UndNombre")
		' Units and net amount are summed per group. For example, two lines of the same article
		' and unit with 3 and 2 units give one row with Unidades 5.
		R.AddColumn("sum(L.unidades)", "Unidades")
		R.AddColumn("sum(L.Neto)", "Neto")
		' Every column that is not aggregated must also appear in GroupBy. A new plain column
		' needs a matching GroupBy entry, or the query fails.
		R.GroupBy.Add("Articulo")
		R.GroupBy.Add("L.Descripcion")
		R.GroupBy.Add("U.Nombre")

		Dim F As New FrmReportWindow
		F.ReportDefinition = R
		F.LocalReport = New AlbaranesVentaResumenPorArticulo
		F.ShowReport(MdiParent)

	End Sub

	''' <summary>
	''' Forwards Nothing as the MDI parent to the overload that takes a form.
	''' </summary>
	Public Sub ListadoAlbaranesVentaResumenPorArticuloVariante()
		ListadoAlbaranesVentaResumenPorArticuloVariante(Nothing)
	End Sub


End Module
End Namespace
