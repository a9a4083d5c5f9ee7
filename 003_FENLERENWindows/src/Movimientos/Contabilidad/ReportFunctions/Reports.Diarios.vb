Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components

Namespace Movimientos.Contabilidad.ReportFunctions
    ''' <summary>
    ''' The journals, ledgers and balances of the Informes / Contabilidad menu, and the received
    ''' invoice listings. The journal reports read the entry lines (DetalleAsientos D) with their
    ''' entry (Asientos A) and account (PGC P); the invoice listings read the invoice detail lines
    ''' (DF) with their invoice (F).
    ''' </summary>
    Partial Public Module Reports

#Region "Helpers"

        ''' <summary>
        ''' Opens the report window; the report takes the definition's title, so one report class
        ''' can serve several listings.
        ''' </summary>
        Private Sub MostrarInforme(ByVal R As ReportDefinition, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal MdiParent As Form)
            ' The window gets both the definition and the report; the definition supplies the
            ' query and its filters, and the report class supplies the layout.
            Dim frm As New FrmReportWindow
            frm.ReportDefinition = R
            frm.LocalReport = Report
            ' This runs after the report class's constructor, so the definition's title replaces
            ' the one set there. That is how DiarioPosicionalAsiento can print as either "Diario
            ' posicional por asiento" or "Diario posicional (descuadrados)".
            frm.LocalReport.SummaryInfo.ReportTitle = R.Title
            frm.ShowReport(MdiParent)
        End Sub

        ''' <summary>The fiscal year (the current one by default, always set) of the Ejercicio column given.</summary>
        Private Sub FiltroEjercicio(ByVal R As ReportDefinition, ByVal Field As String)
            ' Equality on the column given by the caller, so the same helper serves D.Ejercicio in
            ' the journals and F.Ejercicio in the invoice listings.
            Dim Ejercicio As SearchNumericField = R.AddNumericFilter("Ejercicio", SearchCondition.Igual, New String() {Field})
            ' Preset to the current year and marked required, so each report built on this helper
            ' is limited to a single year unless the user enters another.
            Ejercicio.Result = Preferences.CurrentEjercicio
            Ejercicio.IsRequired = True
        End Sub

        ''' <summary>
        ''' Entry lines (DetalleAsientos D) with their entry (A) and account (P), filtered by year,
        ''' date, entry number and account range.
        ''' </summary>
        Private Function DefinicionDiario(ByVal Title As String) As ReportDefinition
            ' DetalleAsientos is the base table with alias D. Every column, filter and sort in the
            ' journal, ledger and balance reports names D, A or P, so these aliases must stay
            ' unchanged.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "DetalleAsientos", Preferences.CurrentSchema, "D")
            R.Title = Title
            R.DataSetName = "Comando"
            ' Left joins on the composite key (Ejercicio, Asiento) to Asientos (Ejercicio, ID). A
            ' line with no matching entry or account still appears, with A.NumDocumento or
            ' P.Nombre left NULL.
            R.AddRelation(Preferences.CurrentSchema, "Asientos", New String() {"Ejercicio", "Asiento"}, New String() {"Ejercicio", "ID"}, RelationType.LeftJoin, "A")
            R.AddRelation(Preferences.CurrentSchema, "PGC", "Cuenta", "ID", RelationType.LeftJoin, "P")
            FiltroEjercicio(R, "D.Ejercicio")
            ' Each Desde/Hasta pair uses GreatherEqual and LessEqual, so both ends of a range are
            ' included.
            R.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, "D.Fecha")
            R.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, "D.Fecha")
            R.AddTextFilter("Desde Asiento", SearchCondition.GreatherEqual, True, 6, New String() {"D.Asiento"})
            R.AddTextFilter("Hasta Asiento", SearchCondition.LessEqual, True, 6, New String() {"D.Asiento"})
            Dim TPGC As New FENLEREN.Data.Maestros.Contabilidad.PGC
            ' A single PGC instance is shared by both account filters as their related table.
            R.AddTextFilter("Desde Cuenta", SearchCondition.GreatherEqual, New String() {"D.Cuenta"}).RelatedTable = TPGC
            R.AddTextFilter("Hasta Cuenta", SearchCondition.LessEqual, New String() {"D.Cuenta"}).RelatedTable = TPGC
            Return R
        End Function

        ''' <summary>
        ''' Each field becomes its own sort field holding one item, added in the order given. The
        ''' first name is therefore the outermost order: "D.Fecha", "D.Asiento", "D.SortIndex" sorts
        ''' by date, then entry, then line position. Calling it before OrdenFacturasRecibidas puts
        ''' the fixed field ahead of the user's choice.
        ''' </summary>
        Private Sub Ordenar(ByVal R As ReportDefinition, ByVal ParamArray Campos As String())
            For Each Campo As String In Campos
                Dim S As New SortField("Ordenar por....", False)
                S.Items.Add(New ExtendedComboItem(Campo, Campo))
                R.SortBy.Add(S)
            Next
        End Sub

        ''' <summary>
        ''' The aliases given here (Asiento, NombreCuenta, CCoste, ...) are the field names the
        ''' report classes read, so renaming one changes what the report receives.
        ''' </summary>
        Private Sub ColumnasDiario(ByVal R As ReportDefinition)
            R.AddColumn("D.Asiento", "Asiento")
            R.AddColumn("D.Fecha", "Fecha")
            R.AddColumn("A.NumDocumento", "NumDocumento")
            R.AddColumn("D.Cuenta", "Cuenta")
            R.AddColumn("P.Nombre", "NombreCuenta")
            R.AddColumn("D.Comentario", "Comentario")
            R.AddColumn("D.Ccoste", "CCoste")
            R.AddColumn("D.Debe", "Debe")
            R.AddColumn("D.Haber", "Haber")
        End Sub

        ''' <summary>
        ''' Sums and balances per account of the entry lines chosen; Apertura keeps the opening
        ''' entries (TiposAsiento.Apertura) apart from the movements of the period.
        ''' </summary>
        Private Function DefinicionSumasSaldos(ByVal Title As String, ByVal Apertura As Boolean) As ReportDefinition
            ' Builds on the journal definition, so the year, date, entry and account filters
            ' narrow the lines before they are summed.
            Dim R As ReportDefinition = DefinicionDiario(Title)
            Ordenar(R, "D.Cuenta")
            R.AddColumn("D.Cuenta", "Cuenta")
            R.AddColumn("P.Nombre", "NombreCuenta")
            ' With Apertura, lines whose Tipo is the opening type go only into the Apertura
            ' column, and the other lines go into SumaDebe and SumaHaber. Example for one account:
            ' opening line Debe 100, period lines Debe 50 and Haber 30 give Apertura 100, SumaDebe
            ' 50, SumaHaber 30. Without Apertura the same lines give SumaDebe 150, SumaHaber 30.
            If Apertura Then
                ' The enum's integer value is written into the SQL text as a literal number.
                Dim Tipo As String = CInt(FENLEREN.Data.Movimientos.Contabilidad.TiposAsiento.Apertura).ToString
                R.AddColumn(String.Format("SUM(CASE WHEN D.Tipo = {0} THEN D.Debe - D.Haber ELSE 0 END)", Tipo), "Apertura")
                R.AddColumn(String.Format("SUM(CASE WHEN D.Tipo <> {0} THEN D.Debe ELSE 0 END)", Tipo), "SumaDebe")
                R.AddColumn(String.Format("SUM(CASE WHEN D.Tipo <> {0} THEN D.Haber ELSE 0 END)", Tipo), "SumaHaber")
            Else
                R.AddColumn("SUM(D.Debe)", "SumaDebe")
                R.AddColumn("SUM(D.Haber)", "SumaHaber")
            End If
            ' The balance always covers every chosen line, opening lines included, and falls on
            ' one side only. With the example above, 150 − 30 = 120 gives SaldoDeudor 120 and
            ' SaldoAcreedor 0. A zero balance leaves both columns at 0.
            R.AddColumn("CASE WHEN SUM(D.Debe - D.Haber) > 0 THEN SUM(D.Debe - D.Haber) ELSE 0 END", "SaldoDeudor")
            R.AddColumn("CASE WHEN SUM(D.Debe - D.Haber) < 0 THEN SUM(D.Haber - D.Debe) ELSE 0 END", "SaldoAcreedor")
            ' P.Nombre is a plain column in a grouped query, so it has to be grouped next to
            ' D.Cuenta.
            R.GroupBy.Add("D.Cuenta")
            R.GroupBy.Add("P.Nombre")
            Return R
        End Function

        ''' <summary>
        ''' Received invoices by detail line (DF) with the invoice (F), its entry (A) and the VAT
        ''' rate in force at the invoice date (IVA), one row per invoice and rate; Grupo adds the
        ''' grouping column the totalled listings break on.
        ''' </summary>
        Private Function DefinicionFacturasRecibidas(ByVal Title As String, ByVal PorIva As Boolean) As ReportDefinition
            ' Detail lines are the base, and each invoice's lines are added up by the GroupBy
            ' below.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "DetalleFacturasRecibidas", Preferences.CurrentSchema, "DF")
            R.Title = Title
            R.DataSetName = "Comando"
            ' The entry relation is handed to the invoice relation as a nested relation, so A is
            ' joined through F rather than directly from DF.
            Dim rAsientos As New SearchRelation(Preferences.CurrentSchema, "Asientos", New String() {"EjercicioAsiento", "NumeroAsiento"}, New String() {"Ejercicio", "ID"}, RelationType.LeftJoin, "A")
            R.AddRelation(Preferences.CurrentSchema, "FacturasRecibidas", New String() {"Ejercicio", "FacturaRecibida"}, New String() {"Ejercicio", "ID"}, RelationType.LeftJoin, "F", New SearchRelation() {rAsientos})
            ' Per line, picks the newest DetalleImpuestos row dated on or before the invoice date.
            ' Example: rows for the line's tax dated day 1 and day 100, with an invoice on day 50,
            ' give the day-1 row. OUTER APPLY keeps lines that have no such row, with IVA.IVA left
            ' NULL.
            R.AddOuterApply(String.Format("SELECT TOP(1) IVA, Req FROM {0}.DetalleImpuestos WHERE Impuesto = DF.IDIVA AND Fecha <= F.FechaFactura ORDER BY Fecha DESC", Preferences.CurrentSchema), "IVA")
            FiltroEjercicio(R, "F.Ejercicio")
            R.AddTextFilter("Desde Nº Recepción", SearchCondition.GreatherEqual, True, 6, New String() {"F.ID"})
            R.AddTextFilter("Hasta Nº Recepción", SearchCondition.LessEqual, True, 6, New String() {"F.ID"})
            R.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.GreatherEqual, "F.FechaFactura")
            R.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.LessEqual, "F.FechaFactura")
            R.AddTextFilter("Desde Nº Factura", SearchCondition.GreatherEqual, True, 10, New String() {"F.NFra"})
            R.AddTextFilter("Hasta Nº Factura", SearchCondition.LessEqual, True, 10, New String() {"F.NFra"})
            Dim TProveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            R.AddTextFilter("Desde Proveedor", SearchCondition.GreatherEqual, True, 6, New String() {"F.Proveedor"}).RelatedTable = TProveedores
            R.AddTextFilter("Hasta Proveedor", SearchCondition.LessEqual, True, 6, New String() {"F.Proveedor"}).RelatedTable = TProveedores
            Dim TCCoste As New FENLEREN.Data.Maestros.Contabilidad.CCoste
            R.AddTextFilter("Desde Centro Coste", SearchCondition.GreatherEqual, New String() {"DF.CCoste"}).RelatedTable = TCCoste
            R.AddTextFilter("Hasta Centro Coste", SearchCondition.LessEqual, New String() {"DF.CCoste"}).RelatedTable = TCCoste
            R.AddColumn("F.ID", "ID")
            R.AddColumn("F.NFra", "NFra")
            R.AddColumn("F.FechaFactura", "Fecha")
            R.AddColumn("F.FechaContable", "FechaContable")
            R.AddColumn("A.NumDocumento", "NumDocumento")
            R.AddColumn("F.Proveedor", "Proveedor")
            R.AddColumn("F.PrNombreFiscal", "PrNombre")
            R.AddColumn("F.PrNif", "PrNif")
            ' Amounts are summed over the detail lines of each group: one row per invoice, or per
            ' invoice and rate when PorIva adds IVA.IVA to the grouping.
            R.AddColumn("SUM(DF.BaseImponible)", "ImporteBase")
            R.AddColumn("SUM(DF.ImpIVA)", "ImporteIva")
            R.AddColumn("SUM(DF.ImpReq)", "ImporteReq")
            R.AddColumn("SUM(DF.IRPF)", "Irpf")
            R.AddColumn("SUM(DF.Total)", "TotLinea")
            ' Every plain column above has to be listed here, and a caller that adds plain columns
            ' must extend this list as well.
            R.GroupBy.AddRange(New String() {"F.ID", "F.NFra", "F.FechaFactura", "F.FechaContable", "A.NumDocumento", "F.Proveedor", "F.PrNombreFiscal", "F.PrNif"})
            ' Grouping by the rate splits an invoice into one row per rate. Example: lines at two
            ' rates give two rows, each with its own bases and quotas.
            If PorIva Then
                R.AddColumn("IVA.IVA", "TIva")
                R.GroupBy.Add("IVA.IVA")
            End If
            Return R
        End Function

        ''' <summary>
        ''' Adds one sort field offering a choice of order. It is addressed as the last entry of
        ''' SortBy, so the items go onto this field even when Ordenar has already added fixed fields
        ''' in front of it.
        ''' </summary>
        Private Sub OrdenFacturasRecibidas(ByVal R As ReportDefinition)
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Nº Recepción", "F.ID"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Fecha", "F.FechaFactura"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Nº Factura", "F.NFra"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Nº Documento", "A.NumDocumento"))
            R.SortBy(R.SortBy.Count - 1).Items.Add(New ExtendedComboItem("Nombre", "F.PrNombreFiscal"))
        End Sub

#End Region

#Region "Diarios"

        ''' <summary>
        ''' The overload without a parent passes Nothing through to the report window.
        ''' </summary>
        Public Sub ListadoDeDiarioMovimientosContables()
            ListadoDeDiarioMovimientosContables(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Diario Movimientos Contables")>
        Public Sub ListadoDeDiarioMovimientosContables(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionDiario("Diario de movimientos contables")
            ' Orders by date, then entry, then the line's SortIndex, so the lines of an entry keep
            ' their entered order within each day.
            Ordenar(R, "D.Fecha", "D.Asiento", "D.SortIndex")
            ColumnasDiario(R)
            MostrarInforme(R, New ReportFiles.DiarioMovimientosContables, MdiParent)
        End Sub

        Public Sub ListadoDeDiarioPosicional()
            ListadoDeDiarioPosicional(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Diario Posicional")>
        Public Sub ListadoDeDiarioPosicional(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionDiario("Diario posicional")
            ' Same journal as the date-ordered one, but ordered by entry number alone.
            Ordenar(R, "D.Asiento", "D.SortIndex")
            ColumnasDiario(R)
            MostrarInforme(R, New ReportFiles.DiarioPosicional, MdiParent)
        End Sub

        Public Sub ListadoDeDiarioPosicionalFecha()
            ListadoDeDiarioPosicionalFecha(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Diario Posicional por Fecha")>
        Public Sub ListadoDeDiarioPosicionalFecha(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionDiario("Diario posicional por fecha")
            Ordenar(R, "D.Fecha", "D.Asiento", "D.SortIndex")
            ColumnasDiario(R)
            MostrarInforme(R, New ReportFiles.DiarioPosicionalFecha, MdiParent)
        End Sub

        Public Sub ListadoDeDiarioPosicionalAsiento()
            ListadoDeDiarioPosicionalAsiento(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Diario Posicional por Asiento")>
        Public Sub ListadoDeDiarioPosicionalAsiento(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionDiario("Diario posicional por asiento")
            Ordenar(R, "D.Asiento", "D.SortIndex")
            ColumnasDiario(R)
            MostrarInforme(R, New ReportFiles.DiarioPosicionalAsiento, MdiParent)
        End Sub

        Public Sub ListadoDeDiarioPosicionalCentroCoste()
            ListadoDeDiarioPosicionalCentroCoste(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Diario Posicional por Centro de Coste")>
        Public Sub ListadoDeDiarioPosicionalCentroCoste(ByVal MdiParent As Form)
            ' Adds the cost-centre join, a cost-centre range filter and the CC.Nombre column on
            ' top of the shared journal definition.
            Dim R As ReportDefinition = DefinicionDiario("Diario posicional por centro de coste")
            R.AddRelation(Preferences.CurrentSchema, "CCoste", "Ccoste", "ID", RelationType.LeftJoin, "CC")
            Dim TCCoste As New FENLEREN.Data.Maestros.Contabilidad.CCoste
            R.AddTextFilter("Desde Centro Coste", SearchCondition.GreatherEqual, New String() {"D.Ccoste"}).RelatedTable = TCCoste
            R.AddTextFilter("Hasta Centro Coste", SearchCondition.LessEqual, New String() {"D.Ccoste"}).RelatedTable = TCCoste
            ' The cost centre comes first, so the report can break on it.
            Ordenar(R, "D.Ccoste", "D.Asiento", "D.SortIndex")
            ColumnasDiario(R)
            R.AddColumn("CC.Nombre", "NombreCCoste")
            MostrarInforme(R, New ReportFiles.DiarioPosicionalCCoste, MdiParent)
        End Sub

        Public Sub ListadoDeDiarioPosicionalDescuadres()
            ListadoDeDiarioPosicionalDescuadres(Nothing)
        End Sub

        ''' <summary>The entries whose debit and credit do not add up to the same amount.</summary>
        <BlockableReport("Contabilidad", "Diario Posicional (Descuadrados)")>
        Public Sub ListadoDeDiarioPosicionalDescuadres(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionDiario("Diario posicional (descuadrados)")
            ' The derived table lists each (Ejercicio, Asiento) whose total debit and credit
            ' differ. The inner join keeps every line of those entries and drops the rest.
            ' Example: an entry with Debe 100 and Haber 90 is kept in full, while one at 100/100
            ' disappears. The empty schema and IsSubQuery go with passing a parenthesised query
            ' instead of a table name.
            R.AddRelation(String.Empty, String.Format("(SELECT Ejercicio, Asiento FROM {0}.DetalleAsientos GROUP BY Ejercicio, Asiento HAVING SUM(Debe) <> SUM(Haber))", Preferences.CurrentSchema),
                          New String() {"Ejercicio", "Asiento"}, New String() {"Ejercicio", "Asiento"}, RelationType.InnerJoin, "DQ").IsSubQuery = True
            Ordenar(R, "D.Asiento", "D.SortIndex")
            ColumnasDiario(R)
            ' Reuses the by-entry layout; only the title set in MostrarInforme tells the two
            ' apart.
            MostrarInforme(R, New ReportFiles.DiarioPosicionalAsiento, MdiParent)
        End Sub

        Public Sub ListadoAsientoResumen()
            ListadoAsientoResumen(Nothing)
        End Sub

        ''' <summary>One summary entry: the lines chosen summed per account.</summary>
        <BlockableReport("Contabilidad", "Asiento Resumen")>
        Public Sub ListadoAsientoResumen(ByVal MdiParent As Form)
            ' Nets each account to one side. Example: Debe 300 and Haber 120 give Debe 180 and
            ' Haber 0, and the reverse gives Debe 0 and Haber 180.
            Dim R As ReportDefinition = DefinicionDiario("Asiento resumen")
            Ordenar(R, "D.Cuenta")
            R.AddColumn("D.Cuenta", "Cuenta")
            R.AddColumn("P.Nombre", "NombreCuenta")
            R.AddColumn("CASE WHEN SUM(D.Debe - D.Haber) > 0 THEN SUM(D.Debe - D.Haber) ELSE 0 END", "Debe")
            R.AddColumn("CASE WHEN SUM(D.Debe - D.Haber) < 0 THEN SUM(D.Haber - D.Debe) ELSE 0 END", "Haber")
            R.GroupBy.Add("D.Cuenta")
            R.GroupBy.Add("P.Nombre")
            MostrarInforme(R, New ReportFiles.AsientoResumen, MdiParent)
        End Sub

#End Region

#Region "Extractos"

        Public Sub ExtractoSimple()
            ExtractoSimple(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Extracto Simple")>
        Public Sub ExtractoSimple(ByVal MdiParent As Form)
            ' Saldo is each line's own Debe − Haber; the query itself adds no running balance.
            Dim R As ReportDefinition = DefinicionDiario("Extracto simple")
            Ordenar(R, "D.Cuenta", "D.Fecha", "D.Asiento")
            R.AddColumn("D.Cuenta", "Cuenta")
            R.AddColumn("P.Nombre", "NombreCuenta")
            R.AddColumn("D.Fecha", "Fecha")
            R.AddColumn("D.Asiento", "Asiento")
            R.AddColumn("D.Comentario", "Comentario")
            R.AddColumn("D.Debe", "Debe")
            R.AddColumn("D.Haber", "Haber")
            R.AddColumn("D.Debe - D.Haber", "Saldo")
            MostrarInforme(R, New ReportFiles.ExtractoSimple, MdiParent)
        End Sub

        Public Sub ExtractoCompleto()
            ExtractoCompleto(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Extracto Completo (Apaisado)")>
        Public Sub ExtractoCompleto(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionDiario("Extracto completo")
            ' The combo's result is read as a Boolean against D.Punteado.
            With R.AddComboBoxFilter("¿Punteado?", SearchCondition.Equal, {"No punteados", "Punteados"}, "D.Punteado")
                .ResultType = DbContentType.Boolean
                .CanDelete = True
            End With
            Ordenar(R, "D.Cuenta", "D.Fecha", "D.Asiento")
            R.AddColumn("D.Cuenta", "Cuenta")
            R.AddColumn("P.Nombre", "NombreCuenta")
            R.AddColumn("D.Fecha", "Fecha")
            R.AddColumn("D.Asiento", "Asiento")
            R.AddColumn("A.NumDocumento", "NumDocumento")
            R.AddColumn("D.Comentario", "Comentario")
            R.AddColumn("D.Ccoste", "CCoste")
            R.AddColumn("D.Punteado", "Punteado")
            R.AddColumn("D.Debe", "Debe")
            R.AddColumn("D.Haber", "Haber")
            R.AddColumn("D.Debe - D.Haber", "Saldo")
            MostrarInforme(R, New ReportFiles.ExtractoCompleto, MdiParent)
        End Sub

        ''' <summary>
        ''' ResultPreview handler of the account ledger that FrmExtracto builds for printing and
        ''' export. Its from-date filters are marked Skip, so they stay out of the WHERE clause; when
        ''' one holds a date, the lines before it are summed into a first "Suma Anterior...." row and
        ''' the lines from that date follow, in ledger order, as the form shows them on screen.
        ''' </summary>
        Public Sub FormatExtracto(ByVal sender As Object, ByVal e As ReportDefinition.ResultPreviewEventArgs)
            ' Exits with the SQL untouched when the sender is not a ReportDefinition, when there
            ' is no SQL, or when the SQL has no ORDER BY to cut at.
            Dim R As ReportDefinition = TryCast(sender, ReportDefinition)
            If R Is Nothing OrElse e.SQL Is Nothing OrElse e.SQL.LastIndexOf("ORDER BY") < 0 Then Exit Sub
            Dim Campo As String = Nothing
            Dim Desde As Date? = Nothing
            ' Only the first date filter that is marked Skip and holds a value is used. A skipped
            ' filter left empty leaves the query as it is.
            For Each F As SearchField In R.Fields
                Dim D As SearchDateField = TryCast(F, SearchDateField)
                If D Is Nothing OrElse Not D.Skip OrElse D.Result Is Nothing Then Continue For
                Desde = D.Result
                ' Compares against the filter's first column: a column ending in FechaValor splits
                ' on the value date, anything else on the posting date.
                Campo = If(D.Fields(0).EndsWith("FechaValor", StringComparison.OrdinalIgnoreCase), "FechaValor", "Fecha")
                Exit For
            Next
            If Desde Is Nothing Then Exit Sub
            ' The date goes in as a parameter and is never written into the SQL text.
            e.Params.Add(New System.Data.SqlClient.SqlParameter("@Fecha", Desde.Value))
            ' SQL Server allows no ORDER BY inside a CTE without TOP; the outer query orders.
            e.SQL = e.SQL.Substring(0, e.SQL.LastIndexOf("ORDER BY")).Trim
            ' The inner query has to return the 14 columns named here, Cuenta through Punteado,
            ' because both halves of the UNION ALL list them. Example: with @Fecha on day 10,
            ' lines on day 5 (Debe 100) and day 8 (Haber 40) collapse into one row with Debe 100,
            ' Haber 40 and Saldo 60, and a day-12 line follows unchanged. With no earlier lines,
            ' the aggregate still yields one row with NULL sums. Adding 0 to Punteado turns it
            ' into an integer that MIN accepts, and the NULL date sorts the summary row first
            ' within its year.
            e.SQL = String.Format("WITH cte AS ({0})
                        SELECT MIN(Cuenta) AS Cuenta, MIN(NombreCuenta) AS NombreCuenta, '' AS ID, MIN(Ejercicio) AS Ejercicio, '' AS Asiento, NULL AS Fecha, NULL AS FechaValor, '' AS NumDocumento,
                                'Suma Anterior....' AS Comentario, '' AS CCoste, SUM(Debe) AS Debe, SUM(Haber) AS Haber, SUM(Debe) - SUM(Haber) AS Saldo, MIN(Punteado + 0) AS Punteado
                                FROM cte WHERE {1} < @Fecha
                        UNION ALL
                        SELECT Cuenta, NombreCuenta, ID, Ejercicio, Asiento, Fecha, FechaValor, NumDocumento, Comentario, CCoste, Debe, Haber, Saldo, Punteado FROM cte WHERE {1} >= @Fecha
                        ORDER BY Ejercicio ASC, {1} ASC, Asiento ASC, ID ASC", e.SQL, Campo)
        End Sub

#End Region

#Region "Balances"

        Public Sub ListadoBalanceSumasSaldos()
            ListadoBalanceSumasSaldos(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Balance Sumas y Saldos")>
        Public Sub ListadoBalanceSumasSaldos(ByVal MdiParent As Form)
            ' The plain balance and the check balance (Comprobación) share a single definition and
            ' differ only in the report class.
            MostrarInforme(DefinicionSumasSaldos("Balance de sumas y saldos", False), New ReportFiles.BalanceSumasSaldos, MdiParent)
        End Sub

        Public Sub ListadoBalanceSumasSaldos_Apertura()
            ListadoBalanceSumasSaldos_Apertura(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Balance Sumas y Saldos (Con apertura)")>
        Public Sub ListadoBalanceSumasSaldos_Apertura(ByVal MdiParent As Form)
            ' True keeps the opening entries in their own Apertura column.
            MostrarInforme(DefinicionSumasSaldos("Balance de sumas y saldos (con apertura)", True), New ReportFiles.BalanceSumasSaldosConApertura, MdiParent)
        End Sub

        Public Sub ListadoBalanceSumasSaldosComprobacion()
            ListadoBalanceSumasSaldosComprobacion(Nothing)
        End Sub

        <BlockableReport("Contabilidad", "Balance Sumas y Saldos Comprobación")>
        Public Sub ListadoBalanceSumasSaldosComprobacion(ByVal MdiParent As Form)
            MostrarInforme(DefinicionSumasSaldos("Balance de sumas y saldos de comprobación", False), New ReportFiles.BalanceComprobacion, MdiParent)
        End Sub

        Public Sub ListadoBalanceSumasSaldosRotura()
            ListadoBalanceSumasSaldosRotura(Nothing)
        End Sub

        ''' <summary>
        ''' Sums and balances per account, broken by the account's group (first digit), subgroup
        ''' (two digits) and three-digit account.
        ''' </summary>
        <BlockableReport("Contabilidad", "Balance Sumas y Saldos (Con rotura de nivel)")>
        Public Sub ListadoBalanceSumasSaldosRotura(ByVal MdiParent As Form)
            ' The level columns come only from D.Cuenta, which is grouped, so they need no GroupBy
            ' entry of their own. Example: account 4300001 gives Nivel1 "4", Nivel2 "43", Nivel3
            ' "430".
            Dim R As ReportDefinition = DefinicionSumasSaldos("Balance de sumas y saldos (con rotura de nivel)", False)
            R.AddColumn("LEFT(D.Cuenta, 1)", "Nivel1")
            R.AddColumn("LEFT(D.Cuenta, 2)", "Nivel2")
            R.AddColumn("LEFT(D.Cuenta, 3)", "Nivel3")
            MostrarInforme(R, New ReportFiles.BalanceSumasySaldosConRoturaN, MdiParent)
        End Sub

        Public Sub Balances()
            Balances(Nothing)
        End Sub

        ''' <summary>
        ''' A balance laid out by a balance guide: the lines of the guide chosen (DetalleGuiaBalances
        ''' G) in their order, each with the sums of the entry lines of the year whose account
        ''' starts with the line's account (B).
        ''' </summary>
        <BlockableReport("Contabilidad", "Balance según guía de balances")>
        Public Sub Balances(ByVal MdiParent As Form)
            ' The base is the guide's lines (G), not the entry lines, so title lines with no
            ' account still produce rows.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "DetalleGuiaBalances", Preferences.CurrentSchema, "G")
            R.Title = "Balance según guía de balances"
            R.DataSetName = "Comando"
            ' Filters B.Ejercicio, the year column produced by the apply below, instead of using
            ' FiltroEjercicio on a D column.
            Dim Ejercicio As SearchNumericField = R.AddNumericFilter("Ejercicio", SearchCondition.Igual, New String() {"B.Ejercicio"})
            Ejercicio.Result = Preferences.CurrentEjercicio
            Ejercicio.IsRequired = True
            ' One row per year of the ledger for every line of the guide, so that the title lines
            ' (no account, NULL sums) stay in the year chosen.
            R.AddOuterApply(String.Format("SELECT E.Ejercicio, SUM(D.Debe) AS Debe, SUM(D.Haber) AS Haber FROM (SELECT DISTINCT Ejercicio FROM {0}.DetalleAsientos) E LEFT JOIN {0}.DetalleAsientos D ON D.Ejercicio = E.Ejercicio AND G.Cuenta <> '' AND D.Cuenta LIKE RTRIM(G.Cuenta) + '%' GROUP BY E.Ejercicio", Preferences.CurrentSchema), "B")
            ' An equality filter on the guide, so the lines of one guide are chosen.
            R.AddTextFilter("Guía de balances", SearchCondition.Equals, New String() {"G.Guia"}).RelatedTable = New FENLEREN.Data.Maestros.Contabilidad.GuiaBalances
            ' SortIndex keeps the guide's own line order inside each guide.
            Ordenar(R, "G.Guia", "G.SortIndex")
            R.AddColumn("G.Guia", "Guia")
            R.AddColumn("G.Nivel", "Nivel")
            R.AddColumn("G.Codigo", "Codigo")
            R.AddColumn("G.Titulo", "Titulo")
            R.AddColumn("G.Cuenta", "Cuenta")
            ' ISNULL turns the NULL sums of title lines, or of accounts with no movements, into 0.
            ' Example: a line with account 57 sums every account starting with 57; with Debe 500
            ' and Haber 200 it shows Saldo 300.
            R.AddColumn("ISNULL(B.Debe, 0)", "Debe")
            R.AddColumn("ISNULL(B.Haber, 0)", "Haber")
            R.AddColumn("ISNULL(B.Debe, 0) - ISNULL(B.Haber, 0)", "Saldo")
            MostrarInforme(R, New ReportFiles.Balance, MdiParent)
        End Sub

#End Region

#Region "Facturas"

        ''' <summary>
        ''' Adds the rate to the grouping, so this listing gives one row per invoice and rate,
        ''' whereas the one without detail gives one row per invoice.
        ''' </summary>
        <BlockableReport("Facturas", "Facturas Emitidas (Con Número Cliente)")>
        Public Sub ListadoDeFacturasEmitidasNCliente(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionFacturasEmitidas("Facturas emitidas (con número de cliente)")
            R.AddColumn("IVA.IVA", "TIva")
            R.GroupBy.Add("IVA.IVA")
            MostrarInforme(R, New ReportFiles.FacturasEmitidasCodCliente, MdiParent)
        End Sub

        Public Sub ListadoDeFacturasEmitidasConIvaTotal()
            ListadoDeFacturasEmitidasConIvaTotal(Nothing)
        End Sub

        ''' <summary>One row per invoice, its rates added together.</summary>
        <BlockableReport("Facturas", "Facturas Emitidas (Sin detallar por tipo de IVA)")>
        Public Sub ListadoDeFacturasEmitidasConIvaTotal(ByVal MdiParent As Form)
            ' No rate column and no rate grouping, so each invoice's lines at all rates are added
            ' together into one row.
            MostrarInforme(DefinicionFacturasEmitidas("Facturas emitidas (sin detallar por tipo de IVA)"), New ReportFiles.FacturasEmitidasConIvaTotal, MdiParent)
        End Sub

        ''' <summary>
        ''' Issued invoices by detail line (DF) with the invoice (F), its entry (A) and the VAT rate
        ''' in force at the invoice date (IVA), summed per invoice.
        ''' </summary>
        Private Function DefinicionFacturasEmitidas(ByVal Title As String) As ReportDefinition
            ' Mirrors the received-invoice definition, but looks up the rate by F.Fecha and
            ' filters on the client.
            Dim R As New ReportDefinition(Preferences.CurrentConection, "DetalleFacturasEmitidas", Preferences.CurrentSchema, "DF")
            R.Title = Title
            R.DataSetName = "Comando"
            Dim rAsientos As New SearchRelation(Preferences.CurrentSchema, "Asientos", New String() {"EjercicioAsiento", "NumeroAsiento"}, New String() {"Ejercicio", "ID"}, RelationType.LeftJoin, "A")
            R.AddRelation(Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.LeftJoin, "F", New SearchRelation() {rAsientos})
            ' Same rate lookup as for received invoices: the newest rate row dated on or before
            ' the invoice's Fecha, NULL when there is none.
            R.AddOuterApply(String.Format("SELECT TOP(1) IVA, Req FROM {0}.DetalleImpuestos WHERE Impuesto = DF.IDIVA AND Fecha <= F.Fecha ORDER BY Fecha DESC", Preferences.CurrentSchema), "IVA")
            FiltroEjercicio(R, "F.Ejercicio")
            R.AddTextFilter("Desde Nº Emisión", SearchCondition.GreatherEqual, True, 6, New String() {"F.ID"})
            R.AddTextFilter("Hasta Nº Emisión", SearchCondition.LessEqual, True, 6, New String() {"F.ID"})
            R.AddDatePickerFilter("Desde Fecha", SearchCondition.GreatherEqual, "F.Fecha")
            R.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessEqual, "F.Fecha")
            R.AddTextFilter("Desde Nº Factura", SearchCondition.GreatherEqual, True, 10, New String() {"F.NFra"})
            R.AddTextFilter("Hasta Nº Factura", SearchCondition.LessEqual, True, 10, New String() {"F.NFra"})
            Dim TClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            R.AddTextFilter("Desde Cliente", SearchCondition.GreatherEqual, True, 6, New String() {"F.Cliente"}).RelatedTable = TClientes
            R.AddTextFilter("Hasta Cliente", SearchCondition.LessEqual, True, 6, New String() {"F.Cliente"}).RelatedTable = TClientes
            ' The definition is new here, so SortBy(0) is the sort field just added.
            R.SortBy.Add(New SortField("Ordenar por....", True))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Emisión", "F.ID"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Fecha", "F.Fecha"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Nº Factura", "F.NFra"))
            R.SortBy(0).Items.Add(New ExtendedComboItem("Cliente", "F.Cliente"))
            R.AddColumn("F.ID", "ID")
            R.AddColumn("F.NFra", "NFra")
            R.AddColumn("F.Fecha", "Fecha")
            R.AddColumn("A.NumDocumento", "NumDocumento")
            R.AddColumn("F.Cliente", "Cliente")
            R.AddColumn("F.ClNombreFiscal", "ClNombre")
            R.AddColumn("F.ClNif", "ClNif")
            R.AddColumn("SUM(DF.IRPF)", "Irpf")
            R.AddColumn("SUM(DF.BaseImponible)", "ImporteBase")
            R.AddColumn("SUM(DF.ImpIva)", "ImporteIva")
            R.AddColumn("SUM(DF.ImpReq)", "ImporteReq")
            R.AddColumn("SUM(DF.Total)", "TotLinea")
            ' Callers that add plain columns, such as the rate, have to add them here too.
            R.GroupBy.AddRange(New String() {"F.ID", "F.NFra", "F.Fecha", "A.NumDocumento", "F.Cliente", "F.ClNombreFiscal", "F.ClNif"})
            Return R
        End Function

        Public Sub ListadoDeFacturasRecibidas()
            ListadoDeFacturasRecibidas(Nothing)
        End Sub

        <BlockableReport("Facturas", "Facturas Recibidas")>
        Public Sub ListadoDeFacturasRecibidas(ByVal MdiParent As Form)
            ' True gives one row per invoice and rate; the user picks the order from
            ' OrdenFacturasRecibidas.
            Dim R As ReportDefinition = DefinicionFacturasRecibidas("Facturas recibidas", True)
            OrdenFacturasRecibidas(R)
            MostrarInforme(R, New ReportFiles.FacturasRecibidas, MdiParent)
        End Sub

        Public Sub ListadoDeFacturasRecibidasApaisado()
            ListadoDeFacturasRecibidasApaisado(Nothing)
        End Sub

        <BlockableReport("Facturas", "Facturas Recibidas (Apaisado)")>
        Public Sub ListadoDeFacturasRecibidasApaisado(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionFacturasRecibidas("Facturas recibidas (apaisado)", True)
            OrdenFacturasRecibidas(R)
            ' The address columns are plain columns in the grouped query, so both are added to
            ' GroupBy as well.
            R.AddColumn("F.PrDomicilio", "PrDomicilio")
            R.AddColumn("F.PrPoblacion", "PrPoblacion")
            R.GroupBy.Add("F.PrDomicilio")
            R.GroupBy.Add("F.PrPoblacion")
            MostrarInforme(R, New ReportFiles.FacturasRecibidasApa, MdiParent)
        End Sub

        Public Sub ListadoDeFacturasRecibidasTotFecha()
            ListadoDeFacturasRecibidasTotFecha(Nothing)
        End Sub

        <BlockableReport("Facturas", "Facturas Recibidas (Totalizadas por Fecha)")>
        Public Sub ListadoDeFacturasRecibidasTotFecha(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionFacturasRecibidas("Facturas recibidas totalizadas por fecha", True)
            ' Date is the fixed first order, so the report can total by it; the chosen order
            ' applies within each date.
            Ordenar(R, "F.FechaFactura")
            OrdenFacturasRecibidas(R)
            MostrarInforme(R, New ReportFiles.FacturasRecibidasAgrupadoFecha, MdiParent)
        End Sub

        Public Sub ListadoDeFacturasRecibidasTotProveedor()
            ListadoDeFacturasRecibidasTotProveedor(Nothing)
        End Sub

        <BlockableReport("Facturas", "Facturas Recibidas (Totalizadas por Proveedor)")>
        Public Sub ListadoDeFacturasRecibidasTotProveedor(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionFacturasRecibidas("Facturas recibidas totalizadas por proveedor", True)
            ' The supplier code is the fixed first order, and the chosen order applies inside each
            ' supplier.
            Ordenar(R, "F.Proveedor")
            OrdenFacturasRecibidas(R)
            MostrarInforme(R, New ReportFiles.FacturasRecibidasAgrupadoProveedor, MdiParent)
        End Sub

        Public Sub ListadoDeFacturasRecibidasTotIVA()
            ListadoDeFacturasRecibidasTotIVA(Nothing)
        End Sub

        <BlockableReport("Facturas", "Facturas Recibidas (Totalizadas por IVA)")>
        Public Sub ListadoDeFacturasRecibidasTotIVA(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionFacturasRecibidas("Facturas recibidas totalizadas por IVA", True)
            ' IVA.IVA is grouped only because PorIva is True; sorting by it first lets the layout
            ' total each rate.
            Ordenar(R, "IVA.IVA")
            OrdenFacturasRecibidas(R)
            MostrarInforme(R, New ReportFiles.FacturasRecibidasAgrupadoIva, MdiParent)
        End Sub

        Public Sub ListadoDeFacturasRecibidasTotCCoste()
            ListadoDeFacturasRecibidasTotCCoste(Nothing)
        End Sub

        <BlockableReport("Facturas", "Facturas Recibidas por Centro de Coste")>
        Public Sub ListadoDeFacturasRecibidasTotCCoste(ByVal MdiParent As Form)
            Dim R As ReportDefinition = DefinicionFacturasRecibidas("Facturas recibidas por centro de coste", True)
            ' Joins cost centres for their names; the range filter on DF.CCoste already comes from
            ' the shared definition.
            R.AddRelation(Preferences.CurrentSchema, "CCoste", "CCoste", "ID", RelationType.LeftJoin, "CC")
            Ordenar(R, "DF.CCoste")
            OrdenFacturasRecibidas(R)
            R.AddColumn("DF.CCoste", "CCoste")
            R.AddColumn("CC.Nombre", "NombreCCoste")
            ' Grouping by cost centre splits an invoice by centre as well as by rate. Example:
            ' lines at one rate in two centres give two rows, each with the sums of its own lines.
            R.GroupBy.Add("DF.CCoste")
            R.GroupBy.Add("CC.Nombre")
            MostrarInforme(R, New ReportFiles.FacturasRecibidasAgrupadoCCoste, MdiParent)
        End Sub

#End Region

    End Module
End Namespace
