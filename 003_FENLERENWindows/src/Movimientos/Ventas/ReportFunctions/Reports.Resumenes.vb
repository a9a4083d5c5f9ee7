Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components

Namespace Movimientos.Ventas.ReportFunctions
    ''' <summary>
    ''' The pending delivery note listings and the sales summaries (by salesman, by year and month,
    ''' yearly comparisons, profit) of the Informes / Ventas menu. They read the sales delivery
    ''' notes (AlbaranesVenta AV) and, where articles are summed, their lines (LineasAlbaranesVenta L).
    ''' </summary>
    Partial Public Module Reports

#Region "Helpers"

        ''' <summary>
        ''' Month names in calendar order. ColumnasMeses reads them at index Mes - 1, so MONTH() = 1
        ''' gives the column "Enero". The order must stay January to December, or amounts land under
        ''' the wrong month's name.
        ''' </summary>
        Private ReadOnly Meses As String() = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}

        ''' <summary>
        ''' Opens the report window; the report takes the definition's title, so one report class
        ''' can serve several listings.
        ''' </summary>
        Private Sub MostrarResumen(ByVal R As ReportDefinition, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal MdiParent As Form)
            Dim frm As New FrmReportWindow
            frm.ReportDefinition = R
            frm.LocalReport = Report
            ' The title is copied from the definition onto the report document just before the
            ' window opens, so callers only set R.Title through DefinicionResumen.
            frm.LocalReport.SummaryInfo.ReportTitle = R.Title
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>A first sort level the user cannot change (the listing's grouping).</summary>
        Private Sub OrdenResumen(ByVal R As ReportDefinition, ByVal ParamArray Campos As String())
            ' Each expression becomes its own SortField, added in argument order, so the first one
            ' is the outermost level. For example, OrdenResumen(R, "AV.Vendedor",
            ' "YEAR(AV.Fecha)") orders by salesman, then by year. Any user-selectable sort added
            ' later follows these levels.
            For Each Campo As String In Campos
                Dim S As New SortField("Ordenar por....", False)
                S.Items.Add(New ExtendedComboItem(Campo, Campo))
                R.SortBy.Add(S)
            Next
        End Sub

        ''' <summary>
        ''' Delivery notes (AV) with the date, customer, salesman and warehouse filters of the
        ''' general listing; Lineas makes the lines (L) the base, with their article (A).
        ''' </summary>
        Private Function DefinicionResumen(ByVal Title As String, ByVal Lineas As Boolean) As ReportDefinition
            ' Both shapes give the delivery note the alias AV, so every date, customer, salesman
            ' and warehouse filter below works the same whether AV is the base table or joined.
            Dim R As ReportDefinition
            If Lineas Then
                R = New ReportDefinition(Preferences.CurrentConection, "LineasAlbaranesVenta", Preferences.CurrentSchema, "L")
                ' This is an inner join, so lines whose delivery note is missing drop out. The
                ' articles join is a left join, so lines with no article row are kept, with NULL A
                ' columns.
                R.AddRelation(Preferences.CurrentSchema, "AlbaranesVenta", "Albaran", "ID", RelationType.InnerJoin, "AV")
                R.AddRelation(Preferences.CurrentSchema, "Articulos", "Articulo", "ID", RelationType.LeftJoin, "A")
            Else
                R = New ReportDefinition(Preferences.CurrentConection, "AlbaranesVenta", Preferences.CurrentSchema, "AV")
            End If
            R.Title = Title
            R.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, "AV.Fecha")
            R.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, "AV.Fecha")
            Dim TClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            R.AddTextFilter("Desde Cliente", SearchCondition.GreatherEqual, True, 6, "AV.Cliente").RelatedTable = TClientes
            R.AddTextFilter("Hasta Cliente", SearchCondition.LessEqual, True, 6, "AV.Cliente").RelatedTable = TClientes
            Dim TVendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            R.AddTextFilter("Desde Vendedor", SearchCondition.GreatherEqual, True, 3, "AV.Vendedor").RelatedTable = TVendedores
            R.AddTextFilter("Hasta Vendedor", SearchCondition.LessEqual, True, 3, "AV.Vendedor").RelatedTable = TVendedores
            Dim TAlmacenes As New FENLEREN.Data.Maestros.Articulos.Almacenes
            R.AddTextFilter("Desde Almacen", SearchCondition.GreatherEqual, True, 2, "AV.Almacen").RelatedTable = TAlmacenes
            R.AddTextFilter("Hasta Almacen", SearchCondition.LessEqual, True, 2, "AV.Almacen").RelatedTable = TAlmacenes
            ' The family filters read A, which only exists when the lines are the base. That is
            ' why they are added only in that case.
            If Lineas Then
                Dim TFamilias As New FENLEREN.Data.Maestros.Articulos.Familias
                R.AddTextFilter("Desde Familia", SearchCondition.GreatherEqual, True, 6, "A.Familia").RelatedTable = TFamilias
                R.AddTextFilter("Hasta Familia", SearchCondition.LessEqual, True, 6, "A.Familia").RelatedTable = TFamilias
            End If
            Return R
        End Function

        ''' <summary>
        ''' One column per month with the amount (Importe, e.g. "AV.Neto") of that month, plus the
        ''' year's total, for the grouped listings by year.
        ''' </summary>
        Private Sub ColumnasMeses(ByVal R As ReportDefinition, ByVal Importe As String)
            For Mes As Integer = 1 To 12
                ' For Mes = 3 and Importe "AV.Neto", this gives "SUM(CASE WHEN MONTH(AV.Fecha) = 3
                ' THEN AV.Neto ELSE 0 END)" named "Marzo". Rows from other months add 0. These are
                ' aggregates, so every non-aggregated column of the definition must be in GroupBy.
                R.AddColumn(String.Format("SUM(CASE WHEN MONTH(AV.Fecha) = {0} THEN {1} ELSE 0 END)", Mes, Importe), Meses(Mes - 1))
            Next
            ' A row with a date falls in exactly one month column. For such rows, Total equals the
            ' sum of the twelve month columns.
            R.AddColumn(String.Format("SUM({0})", Importe), "Total")
        End Sub

        ''' <summary>
        ''' Pending delivery notes: not invoiced and invoiceable. PorCliente breaks them by customer.
        ''' </summary>
        Private Function DefinicionPendientes(ByVal Title As String, ByVal PorCliente As Boolean) As ReportDefinition
            Dim R As ReportDefinition = DefinicionResumen(Title, False)
            ' The CASE is NULL only when the note has no invoice and NoFacturable is 0. For
            ' example, Factura NULL with NoFacturable 1 gives 1, and the note is excluded. A NULL
            ' NoFacturable also falls to ELSE 1.
            Dim Pendiente As SearchTextField = R.AddTextFilter("Pendientes de facturar", SearchCondition.IsNull, "CASE WHEN AV.Factura IS NULL AND AV.NoFacturable = 0 THEN NULL ELSE 1 END")
            ' The preset Result gives the IsNull condition its value without user input. Hidden
            ' keeps this filter off the form.
            Pendiente.Result = "NULL"
            Pendiente.Hidden = True
            ' The fixed customer level goes in before the user's sort, so one customer's notes
            ' stay together and are ordered by the user's choice within them.
            If PorCliente Then OrdenResumen(R, "AV.Cliente")
            R.SortBy.Add(New SortField("Ordenar por....", True))
            ' Count - 1 points at the field just added. Its index is 1 when the customer level
            ' exists and 0 otherwise, so a fixed SortBy(0) would pick the wrong field.
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Nº Albaran", "AV.ID"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Fecha Albaran", "AV.Fecha"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Importe Albarán", "AV.Liquido"))
            ' The explicit aliases are the field names the report reads.
            R.AddColumn("AV.ID", "ID")
            R.AddColumn("AV.Fecha", "Fecha")
            R.AddColumn("AV.Cliente", "Cliente")
            R.AddColumn("AV.ClNombreFiscal", "ClNombreFiscal")
            R.AddColumn("AV.Vendedor", "Vendedor")
            R.AddColumn("AV.Neto", "Neto")
            R.AddColumn("AV.Impuestos", "Impuestos")
            R.AddColumn("AV.Liquido", "Liquido")
            R.AddColumn("AV.Pendiente", "Pendiente")
            Return R
        End Function

        ''' <summary>
        ''' The sales of each group (Grupos, pairs of column expression and name) per year and month;
        ''' each year comes out as its own row, so the report sets one year against another.
        ''' Lineas sums the line amounts (for groups that belong to the article).
        ''' </summary>
        Private Function DefinicionAnual(ByVal Title As String, ByVal Lineas As Boolean, ByVal ParamArray Grupos As String()) As ReportDefinition
            Dim R As ReportDefinition = DefinicionResumen(Title, Lineas)
            ' Grupos is read in pairs (expression, column name). An odd count makes Grupos(i + 1)
            ' go out of range. With ("AV.Vendedor", "Grupo", "AV.Cliente", "SubGrupo"), the
            ' listing sorts and groups by salesman, then customer, with columns Grupo and
            ' SubGrupo.
            For i As Integer = 0 To Grupos.Length - 1 Step 2
                OrdenResumen(R, Grupos(i))
                R.AddColumn(Grupos(i), Grupos(i + 1))
                R.GroupBy.Add(Grupos(i))
            Next
            ' The year is the last sort and group level. This puts the years of one group on
            ' consecutive rows.
            OrdenResumen(R, "YEAR(AV.Fecha)")
            R.AddColumn("YEAR(AV.Fecha)", "Año")
            R.GroupBy.Add("YEAR(AV.Fecha)")
            ' On a lines base, summing AV.Neto would add the note's amount once per line. That is
            ' why line-based listings sum L.Neto.
            ColumnasMeses(R, If(Lineas, "L.Neto", "AV.Neto"))
            Return R
        End Function

#End Region

#Region "Albaranes pendientes"

        Public Sub ListadoAlbaranesVentaPendientes()
            ListadoAlbaranesVentaPendientes(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Listado General Albaranes Pendientes")>
        Public Sub ListadoAlbaranesVentaPendientes(ByVal MdiParent As Form)
            ' PorCliente is False, so the only sort level is the user's choice.
            MostrarResumen(DefinicionPendientes("Listado general de albaranes pendientes", False), New ReportFiles.AlbaranesVentaPendientes, MdiParent)
        End Sub

        Public Sub ListadoAlbaranesVentaPendientesPorCliente()
            ListadoAlbaranesVentaPendientesPorCliente(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Listado General Albaranes Pendientes por Cliente")>
        Public Sub ListadoAlbaranesVentaPendientesPorCliente(ByVal MdiParent As Form)
            ' True adds the fixed customer sort level ahead of the user's choice.
            MostrarResumen(DefinicionPendientes("Listado general de albaranes pendientes por cliente", True), New ReportFiles.AlbaranesVentaPendientesPorCliente, MdiParent)
        End Sub

#End Region

#Region "Resúmenes"

        Public Sub ResumenAlbaranes_Vendedor()
            ResumenAlbaranes_Vendedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Resumen Venta por Vendedor")>
        Public Sub ResumenAlbaranes_Vendedor(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionResumen("Resumen de venta por vendedor", False)
            ' This is a left join, so notes whose salesman has no Vendedores row are still
            ' counted, with a NULL NombreVendedor.
            R.AddRelation(Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "V")
            OrdenResumen(R, "AV.Vendedor")
            R.AddColumn("AV.Vendedor", "Vendedor")
            R.AddColumn("V.Nombre", "NombreVendedor")
            ' The base is AlbaranesVenta (Lineas False), so COUNT(*) counts delivery notes per
            ' salesman.
            R.AddColumn("COUNT(*)", "Albaranes")
            R.AddColumn("SUM(AV.Neto)", "Neto")
            R.AddColumn("SUM(AV.Liquido)", "Liquido")
            R.AddColumn("SUM(AV.Coste)", "Coste")
            R.AddColumn("SUM(AV.BeneficioBruto)", "Beneficio")
            ' V.Nombre is selected without aggregation, so it must be grouped too.
            R.GroupBy.Add("AV.Vendedor")
            R.GroupBy.Add("V.Nombre")
            MostrarResumen(R, New ReportFiles.ResumenVentas_Vendedor, MdiParent)
        End Sub

        <BlockableReport("Movimientos de Venta", "Resumen Venta por Año,Mes, Cliente y Artículo")>
        Public Sub ListadoResumenVentasxAnoMesClienteArt(ByVal MdiParent As Form)
            ' With Variante False, there is no variant column or grouping level.
            MostrarResumen(DefinicionAnoMes("Resumen de venta por año, mes, cliente y artículo", False), New ReportFiles.ResumenVentasxAnoMesClienteArt, MdiParent)
        End Sub

        Public Sub ListadoResumenVentasxAnoMesClienteArtConVariante()
            ListadoResumenVentasxAnoMesClienteArtConVariante(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Resumen Venta por Año,Mes,Cliente y Artículo con Variante")>
        Public Sub ListadoResumenVentasxAnoMesClienteArtConVariante(ByVal MdiParent As Form)
            MostrarResumen(DefinicionAnoMes("Resumen de venta por año, mes, cliente y artículo con variante", True), New ReportFiles.ResumenVentasxAnoMesClienteArtConVariante, MdiParent)
        End Sub

        ''' <summary>Units and amount of the lines per year, month, customer and article (and variant).</summary>
        Private Function DefinicionAnoMes(ByVal Title As String, ByVal Variante As Boolean) As ReportDefinition
            Dim R As ReportDefinition = DefinicionResumen(Title, True)
            Dim TArticulos As New FENLEREN.Data.Maestros.Articulos.Articulos
            ' L.Articulo is available because DefinicionAnoMes always builds on the lines base.
            R.AddTextFilter("Desde Articulo", SearchCondition.GreatherEqual, "L.Articulo").RelatedTable = TArticulos
            R.AddTextFilter("Hasta Articulo", SearchCondition.LessEqual, "L.Articulo").RelatedTable = TArticulos
            ' Every non-aggregated column selected below is in this list, including the two name
            ' columns. A column added without its GroupBy entry would break the grouped query.
            Dim Grupos As New List(Of String)({"YEAR(AV.Fecha)", "MONTH(AV.Fecha)", "AV.Cliente", "AV.ClNombreFiscal", "L.Articulo", "A.Nombre"})
            ' The variant must be added to Grupos here and as a column at the If Variante line
            ' below. The two must stay in step.
            If Variante Then Grupos.Add("L.Variante")
            ' The name columns are not sort levels. They follow their code columns within each
            ' group.
            OrdenResumen(R, "YEAR(AV.Fecha)", "MONTH(AV.Fecha)", "AV.Cliente", "L.Articulo")
            R.AddColumn("YEAR(AV.Fecha)", "Año")
            R.AddColumn("MONTH(AV.Fecha)", "Mes")
            R.AddColumn("AV.Cliente", "Cliente")
            R.AddColumn("AV.ClNombreFiscal", "ClNombreFiscal")
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            If Variante Then R.AddColumn("L.Variante", "Variante")
            R.AddColumn("SUM(L.Unidades)", "Unidades")
            R.AddColumn("SUM(L.Neto)", "Neto")
            R.GroupBy.AddRange(Grupos)
            Return R
        End Function

        Public Sub Albaranes_ResumenAnual_Cliente()
            Albaranes_ResumenAnual_Cliente(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Resumen de venta anual por clientes")>
        Public Sub Albaranes_ResumenAnual_Cliente(ByVal MdiParent As Form)
            ' The name pair also becomes a sort and group level after AV.Cliente. The report reads
            ' the columns Grupo, NombreGrupo, Año, the month names and Total.
            Dim R As ReportDefinition = DefinicionAnual("Resumen de venta anual por clientes", False, "AV.Cliente", "Grupo", "AV.ClNombreFiscal", "NombreGrupo")
            MostrarResumen(R, New ReportFiles.AlbaranesVenta_ResumenAnual, MdiParent)
        End Sub

        Public Sub Albaranes_ResumenAnual_Vendedor()
            Albaranes_ResumenAnual_Vendedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Resumen de venta anual por vendedor")>
        Public Sub Albaranes_ResumenAnual_Vendedor(ByVal MdiParent As Form)
            ' This is built by hand, but it gives the same columns as the per-customer summary:
            ' Grupo, NombreGrupo, Año, months and Total. That is what lets both use
            ' AlbaranesVenta_ResumenAnual. V.Nombre is grouped but is not a sort level.
            Dim R As ReportDefinition = DefinicionResumen("Resumen de venta anual por vendedor", False)
            R.AddRelation(Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", RelationType.LeftJoin, "V")
            OrdenResumen(R, "AV.Vendedor", "YEAR(AV.Fecha)")
            R.AddColumn("AV.Vendedor", "Grupo")
            R.AddColumn("V.Nombre", "NombreGrupo")
            R.AddColumn("YEAR(AV.Fecha)", "Año")
            ColumnasMeses(R, "AV.Neto")
            ' All three selected non-aggregated expressions are grouped here.
            R.GroupBy.AddRange({"AV.Vendedor", "V.Nombre", "YEAR(AV.Fecha)"})
            MostrarResumen(R, New ReportFiles.AlbaranesVenta_ResumenAnual, MdiParent)
        End Sub

        Public Sub Albaranes_ComparativaAnual_Vendedor()
            Albaranes_ComparativaAnual_Vendedor(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Comparativa anual de ventas por Vendedor")>
        Public Sub Albaranes_ComparativaAnual_Vendedor(ByVal MdiParent As Form)
            ' A single pair produces only Grupo, with no name column.
            Dim R As ReportDefinition = DefinicionAnual("Comparativa anual de ventas por vendedor", False, "AV.Vendedor", "Grupo")
            MostrarResumen(R, New ReportFiles.AlbaranesVenta_ComparativaAnual, MdiParent)
        End Sub

        Public Sub Albaranes_ComparativaAnual_Marca()
            Albaranes_ComparativaAnual_Marca(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Comparativa anual de ventas por Marca Comercial")>
        Public Sub Albaranes_ComparativaAnual_Marca(ByVal MdiParent As Form)
            ' Lineas is True because A.Marca is an article column. The articles join is a left
            ' join, so lines without an article row fall into one NULL brand group.
            Dim R As ReportDefinition = DefinicionAnual("Comparativa anual de ventas por marca comercial", True, "A.Marca", "Grupo")
            MostrarResumen(R, New ReportFiles.AlbaranesVenta_ComparativaAnual, MdiParent)
        End Sub

        Public Sub Albaranes_ComparativaAnual_VendedorYCliente()
            Albaranes_ComparativaAnual_VendedorYCliente(Nothing)
        End Sub

        <BlockableReport("Movimientos de Venta", "Comparativa anual de ventas por Vendedor y Cliente")>
        Public Sub Albaranes_ComparativaAnual_VendedorYCliente(ByVal MdiParent As Form)
            ' Three pairs give the two break levels (Grupo, SubGrupo) the _2Roturas report reads,
            ' plus the customer's fiscal name.
            Dim R As ReportDefinition = DefinicionAnual("Comparativa anual de ventas por vendedor y cliente", False, "AV.Vendedor", "Grupo", "AV.Cliente", "SubGrupo", "AV.ClNombreFiscal", "NombreSubGrupo")
            MostrarResumen(R, New ReportFiles.AlbaranesVenta_ComparativaAnual_2Roturas, MdiParent)
        End Sub

        Public Sub Albaranes_ComparativaAnual_VendedorYZona()
            Albaranes_ComparativaAnual_VendedorYZona(Nothing)
        End Sub

        ''' <summary>The zone is the delivery note customer's.</summary>
        <BlockableReport("Movimientos de Venta", "Comparativa anual de ventas por Vendedor y Zona")>
        Public Sub Albaranes_ComparativaAnual_VendedorYZona(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionAnual("Comparativa anual de ventas por vendedor y zona", False, "AV.Vendedor", "Grupo", "C.Zona", "SubGrupo")
            ' DefinicionAnual has already used C.Zona in columns, sort and grouping, so this
            ' relation's alias must be exactly C. It is a left join, so notes whose customer has
            ' no Clientes row group under a NULL zone.
            R.AddRelation(Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.LeftJoin, "C")
            MostrarResumen(R, New ReportFiles.AlbaranesVenta_ComparativaAnual_2Roturas, MdiParent)
        End Sub

        Public Sub Beneficio_Vendedor_Familia_Articulo()
            Beneficio_Vendedor_Familia_Articulo(Nothing)
        End Sub

        ''' <summary>Units, amount, cost and profit of the lines per salesman, family and article.</summary>
        <BlockableReport("Movimientos de Venta", "Beneficio de venta por Vendedor, Familia y Artículo")>
        Public Sub Beneficio_Vendedor_Familia_Articulo(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionResumen("Beneficio de venta por vendedor, familia y artículo", True)
            OrdenResumen(R, "AV.Vendedor", "A.Familia", "L.Articulo")
            R.AddColumn("AV.Vendedor", "Vendedor")
            R.AddColumn("A.Familia", "Familia")
            R.AddColumn("L.Articulo", "Articulo")
            R.AddColumn("A.Nombre", "Nombre")
            R.AddColumn("SUM(L.Unidades)", "Unidades")
            R.AddColumn("SUM(L.Neto)", "Neto")
            ' L.Coste is multiplied by the units while L.Neto is taken as it stands. For 10 units,
            ' Coste 3 and Neto 50, this gives Coste 30 and Beneficio 20.
            R.AddColumn("SUM(L.Coste * L.Unidades)", "Coste")
            R.AddColumn("SUM(L.Neto - L.Coste * L.Unidades)", "Beneficio")
            ' Margen is the profit as a percentage of net. In the example above, 100 * 20 / 50 =
            ' 40. The CASE returns 0 when the net sum is 0 instead of dividing by it.
            R.AddColumn("CASE WHEN SUM(L.Neto) <> 0 THEN 100 * SUM(L.Neto - L.Coste * L.Unidades) / SUM(L.Neto) ELSE 0 END", "Margen")
            ' A.Nombre is grouped because it is selected without aggregation, alongside the three
            ' sort levels.
            R.GroupBy.AddRange({"AV.Vendedor", "A.Familia", "L.Articulo", "A.Nombre"})
            MostrarResumen(R, New ReportFiles.AlbaranesVentaBenef_Vend_Fam_Art, MdiParent)
        End Sub

#End Region

    End Module
End Namespace
