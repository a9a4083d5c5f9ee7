' Builds and opens invoice listing reports for received and issued invoices. Each report method
' creates a ReportDefinition over an invoice detail table and joins the invoice header and, where
' needed, the supplier or accounting-entry tables. It then adds the user's filters (most as
' from/to pairs), sort choices, plain and SUM columns with a GROUP BY list covering every plain
' column, and finally hands the definition and a report layout to a new FrmReportWindow. The
' schema and the default fiscal year come from Preferences, so every query runs against the user's
' current schema and year. The parameterless overloads pass Nothing as the MDI parent to
' ShowReport.
Option Explicit On

Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Data.Maestros.Contabilidad
Imports Pribeza.WinForms
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles

Namespace Movimientos.Contabilidad.ReportFunctions
    Partial Public Module Reports

        ''' <summary>
        ''' Lists each supplier or creditor with the summed amounts of the received-invoice detail
        ''' lines in range, one row per supplier. The row also carries the supplier's fiscal data
        ''' and a group label.
        ''' </summary>
        <BlockableReport("Facturas", "Listado Proveedores (Totalizando Facturas Emitidas)")> _
        Sub ListadoDeProveedoresTotFacturasRecibidas(MdiParent As System.Windows.Forms.Form)
            ' The base table is the line-level detail under alias DF, so every amount below is a
            ' SUM over lines and not a header total.
            Dim ReportDefinition As New ReportDefinition(IConn.DefaultConnection, "DetalleFacturasRecibidas", Preferences.CurrentSchema, "DF")
            ReportDefinition.DataSetName = "Comando"

            'Metemos relaciones
            Dim rProv As New SearchRelation(Preferences.CurrentSchema, "Proveedores", New String() {"EsAcreedor", "Proveedor"}, New String() {"EsAcreedor", "ID"}, RelationType.LeftOuterJoin, "P")
            ' Joins the invoice header F on year plus invoice id, and nests the supplier join P
            ' under it, so P hangs off F rather than off DF. Both joins are left outer, so a line
            ' with no matching header or supplier still appears, with null name, province and
            ' town.
            ReportDefinition.AddRelation(Preferences.CurrentSchema, "FacturasRecibidas", New String() {"Ejercicio", "FacturaRecibida"}, New String() {"Ejercicio", "ID"}, RelationType.LeftOuterJoin, "F", New SearchRelation() {rProv})

            'Filtros
            Dim Ejercicio As SearchNumericField = ReportDefinition.AddNumericFilter("Ejercicio", SearchCondition.Igual, New String() {"F.Ejercicio"})
            ' Pre-fills the year filter with the current fiscal year. IsRequired is not set here,
            ' unlike the issued-invoice reports.
            Ejercicio.Result = Preferences.CurrentEjercicio

            ' From/to pairs use MayorIgual for the lower bound and Menor for the upper, so the
            ' range includes "from" and excludes "to". For example, from 01/03 to 01/04 covers
            ' every March invoice date and leaves out 1 April.
            ReportDefinition.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.MayorIgual, "F.FechaFactura")
            ReportDefinition.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.Menor, "F.FechaFactura")

            ReportDefinition.AddTextFilter("Desde Nº Factura", SearchCondition.MayorIgual, True, 10, New String() {"F.NFra"})
            ReportDefinition.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, New String() {"F.NFra"})

            ReportDefinition.AddTextFilter("Desde Proveedor", SearchCondition.MayorIgual, True, 6, New String() {"F.Proveedor"})
            ReportDefinition.AddTextFilter("Hasta Proveedor", SearchCondition.Menor, True, 6, New String() {"F.Proveedor"})

            ReportDefinition.AddNumericFilter("Desde Importe", SearchCondition.MayorIgual, New String() {"F.ImporteTotal"})
            ReportDefinition.AddNumericFilter("Hasta Importe", SearchCondition.Menor, New String() {"F.ImporteTotal"})

            ' The invoice-type combo is built by hand and added to Fields directly, instead of
            ' going through AddComboBoxFilter. Its result is declared Integer because
            ' F.TipoFactura is compared as a number, and CanDelete lets the user clear it so no
            ' type restriction applies.
            Dim tf As New SearchComboBoxField("Tipo Factura", SearchCondition.Igual, New String() {}, New String() {"F.TipoFactura"})
            tf.ComboBoxItems.Add(New ExtendedComboItem("Normal"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("Bienes Inversión"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("Alquileres"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("ISP"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("Rectificativa"))
            tf.ResultType = DbContentType.Integer
            tf.IsRequired = False
            tf.CanDelete = True
            ReportDefinition.Fields.Add(tf)

            ' A single sort option is offered, and DefaultIndex 0 selects it, so rows come ordered
            ' by supplier code.
            ReportDefinition.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Categorizadas))

            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Codigo Proveedor", "F.Proveedor"))

            ReportDefinition.SortBy(0).DefaultIndex = 0

            ReportDefinition.AddColumn("F.Proveedor")
            ReportDefinition.AddColumn("p.NombreFiscal", "PrNombre")
            ReportDefinition.AddColumn("F.prNif")
            ReportDefinition.AddColumn("p.Provincia")
            ReportDefinition.AddColumn("P.Poblacion")
            ' Labels each row 'Acreedores' when the header's EsAcreedor is set and 'Proveedores'
            ' otherwise. Because this is an expression over f.EsAcreedor, that raw column is added
            ' to GROUP BY below instead of the alias.
            ReportDefinition.AddColumn("iif(f.EsAcreedor Is Not null,'Acreedores','Proveedores')", "campoGrupo")
            ' The SUM columns run over every detail line of every invoice that passes the filters
            ' for a given supplier. Two invoices of 100 and 50 base each give ImporteBase 150 on
            ' that supplier's row.
            ReportDefinition.AddColumn("sum(DF.baseImponible)", "ImporteBase")
            ReportDefinition.AddColumn("sum(DF.impIVA)", "ImporteIva")
            ReportDefinition.AddColumn("sum(DF.impREq)", "importeReq")
            ReportDefinition.AddColumn("sum(DF.total)", "importeTotal")
            ReportDefinition.AddColumn("sum(DF.irpf)", "IRPF")

            ' Every non-aggregated column above must appear here for the aggregate query to be
            ' valid. Adding a plain column to the list without adding it to GROUP BY would break
            ' the query.
            ReportDefinition.GroupBy.Add("p.NombreFiscal")
            ReportDefinition.GroupBy.Add("F.PrNif")
            ReportDefinition.GroupBy.Add("F.Proveedor")
            ReportDefinition.GroupBy.Add("p.Provincia")
            ReportDefinition.GroupBy.Add("p.Poblacion")
            ReportDefinition.GroupBy.Add("f.esAcreedor")

            ' The definition must be complete before it is assigned to the window. The window gets
            ' the query definition and the layout in LocalReport, and ShowReport opens it under
            ' the given MDI parent.
            Dim ReportWindow As New FrmReportWindow()
            ReportWindow.ReportDefinition = ReportDefinition
            ReportWindow.LocalReport = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.ProveedoresTotFacturasRecibidas()
            ReportWindow.ShowReport(MdiParent)

        End Sub

        ''' <summary>
        ''' Overload that opens the report with no MDI parent.
        ''' </summary>
        Public Sub ListadoDeFacturasRecibidasResumentFecha()
            ListadoDeFacturasRecibidasResumentFecha(Nothing)
        End Sub

        ''' <summary>
        ''' Summarises received invoices per invoice date, one row per date, giving the number of
        ''' invoices and the summed line amounts.
        ''' </summary>
        <BlockableReport("Facturas", "Listado Resumen Facturas Recibidas por fecha")> _
        Public Sub ListadoDeFacturasRecibidasResumentFecha(MdiParent As System.Windows.Forms.Form)
            Dim ReportDefinition As New ReportDefinition(IConn.DefaultConnection, "DetalleFacturasRecibidas", Preferences.CurrentSchema, "DF")
            ReportDefinition.DataSetName = "Comando"

            'Creamos tablas auxiliares 
            Dim tCCoste As New FENLEREN.Data.Maestros.Contabilidad.CCoste

            'Metemos relaciones

            ReportDefinition.AddRelation(Preferences.CurrentSchema, "FacturasRecibidas", New String() {"Ejercicio", "FacturaRecibida"}, New String() {"Ejercicio", "ID"}, RelationType.LeftOuterJoin, "F")

            'Filtros
            Dim Ejercicio As SearchNumericField = ReportDefinition.AddNumericFilter("Ejercicio", SearchCondition.Igual, New String() {"F.Ejercicio"})
            Ejercicio.Result = Preferences.CurrentEjercicio

            ' Reception numbers filter on the header id F.ID, with the same inclusive-from,
            ' exclusive-to pattern as the other pairs.
            ReportDefinition.AddTextFilter("Desde Nº Recepción", SearchCondition.MayorIgual, True, 6, New String() {"F.ID"})
            ReportDefinition.AddTextFilter("Hasta Nº Recepción", SearchCondition.Menor, True, 6, New String() {"F.ID"})

            ReportDefinition.AddDatePickerFilter("Desde Fecha Factura", SearchCondition.MayorIgual, "F.FechaFactura")
            ReportDefinition.AddDatePickerFilter("Hasta Fecha Factura", SearchCondition.Menor, "F.FechaFactura")

            ReportDefinition.AddDatePickerFilter("Desde Fecha Contable", SearchCondition.MayorIgual, "F.FechaContable")
            ReportDefinition.AddDatePickerFilter("Hasta Fecha Contable", SearchCondition.Menor, "F.FechaContable")

            ReportDefinition.AddDatePickerFilter("Desde Fecha Valor", SearchCondition.MayorIgual, "F.FechaValor")
            ReportDefinition.AddDatePickerFilter("Hasta Fecha Valor", SearchCondition.Menor, "F.FechaValor")

            ReportDefinition.AddTextFilter("Desde Nº Factura", SearchCondition.MayorIgual, True, 10, New String() {"F.NFra"})
            ReportDefinition.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, New String() {"F.NFra"})

            ' Each item's second argument is the text the Are condition tests EsAcreedor against.
            ' Choosing "Acreedor" tests NOT NULL and "Proveedor" tests NULL, which is why
            ' ResultType is String here.
            Dim FiltroAcreedor As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("¿Acreedor o Proveedor?", SearchCondition.Are, New ExtendedComboItem() {New ExtendedComboItem("Acreedor", "NOT NULL"), _
                                                                                                                                                                 New ExtendedComboItem("Proveedor", "NULL")}, New String() {"F.EsAcreedor"})
            FiltroAcreedor.ResultType = Pribeza.WinForms.DbContentType.String
            FiltroAcreedor.CanDelete = True

            ReportDefinition.AddTextFilter("Desde Proveedor", SearchCondition.MayorIgual, True, 6, New String() {"F.Proveedor"})
            ReportDefinition.AddTextFilter("Hasta Proveedor", SearchCondition.Menor, True, 6, New String() {"F.Proveedor"})

            ReportDefinition.AddNumericFilter("Desde Importe", SearchCondition.MayorIgual, New String() {"F.ImporteTotal"})
            ReportDefinition.AddNumericFilter("Hasta Importe", SearchCondition.Menor, New String() {"F.ImporteTotal"})

            ' These filters apply to DF.CCoste on each detail line, not to the header. Only lines
            ' in the cost-centre range are summed, so an invoice split across centres contributes
            ' only its matching lines to the totals.
            ReportDefinition.AddTextFilter("Desde Centro Coste", SearchCondition.MayorIgual, New String() {"DF.CCoste"}).RelatedTable = tCCoste
            ReportDefinition.AddTextFilter("Hasta Centro Coste", SearchCondition.Menor, New String() {"DF.CCoste"}).RelatedTable = tCCoste

            Dim tf As New SearchComboBoxField("Tipo Factura", SearchCondition.Igual, New String() {}, New String() {"F.TipoFactura"})
            tf.ComboBoxItems.Add(New ExtendedComboItem("Normal"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("Bienes Inversión"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("Alquileres"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("ISP"))
            tf.ComboBoxItems.Add(New ExtendedComboItem("Rectificativa"))
            tf.ResultType = DbContentType.Integer
            tf.IsRequired = False
            tf.CanDelete = True
            ReportDefinition.Fields.Add(tf)

            ' Item list for the VAT regime filter on F.TipoIva. The result is declared Integer, so
            ' the chosen entry is compared as a number.
            Dim Items() As String = {"Regimen General",
                                "Recargo de Equivalencia",
                                "Compra a Canarias",
                                "Intracomunitario",
                                "Importación",
                                "Exento Nacional",
                                "AutoFactura DUA"}
            Dim icTipoIva As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("Tipo IVA", SearchCondition.Igual, Items, New String() {"F.TipoIva"})
            icTipoIva.ResultType = Pribeza.WinForms.DbContentType.Integer
            icTipoIva.CanDelete = True

            ReportDefinition.SortBy.Add(New SortField("Ordenar por....", False, SortField.SortType.Categorizadas))

            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Fecha", "F.FechaFactura"))

            ReportDefinition.SortBy(0).DefaultIndex = 0

            ReportDefinition.AddColumn("F.FechaFactura")
            ' Counts distinct header ids because each invoice repeats once per detail line. An
            ' invoice with three lines would add 3 to a plain count, but it adds 1 here.
            ReportDefinition.AddColumn("count(distinct f.ID)", "NFact")
            ReportDefinition.AddColumn("sum(DF.baseImponible)", "ImporteBase")
            ReportDefinition.AddColumn("sum(DF.impIVA)", "ImporteIva")
            ReportDefinition.AddColumn("sum(DF.impREq)", "importeReq")
            ReportDefinition.AddColumn("sum(DF.total)", "importeTotal")
            ReportDefinition.AddColumn("sum(DF.irpf)", "IRPF")

            ' Grouping only by invoice date gives one row per day, with every invoice of that day
            ' merged into the counts and sums.
            ReportDefinition.GroupBy.Add("F.FechaFactura")

            Dim ReportWindow As New FrmReportWindow()
            ReportWindow.ReportDefinition = ReportDefinition
            ReportWindow.LocalReport = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.FacturasRecibidasResumenFecha()
            ReportWindow.ShowReport(MdiParent)

        End Sub

        ''' <summary>
        ''' Overload that opens the issued-invoice listing with no MDI parent.
        ''' </summary>
        Public Sub ListadoDeFacturasEmitidas()
            ListadoDeFacturasEmitidas(Nothing)
        End Sub

        ''' <summary>
        ''' Lists issued invoices one row per invoice and VAT rate, with summed line amounts and the
        ''' linked accounting document number.
        ''' </summary>
        <BlockableReport("Facturas", "Listado de facturas emitidas")> _
        Sub ListadoDeFacturasEmitidas(MdiParent As System.Windows.Forms.Form)
            ' Uses Preferences.CurrentConection rather than IConn.DefaultConnection as the
            ' received-invoice reports do. The detail table is again aliased DF.
            Dim ReportDefinition As New ReportDefinition(Preferences.CurrentConection, "DetalleFacturasEmitidas", Preferences.CurrentSchema, "DF")
            ReportDefinition.DataSetName = "Comando"
            ReportDefinition.Title = "Listado de facturas emitidas"

            'Creamos tablas auxiliares 
            Dim tClientes As New FENLEREN.Data.Maestros.Clientes.Clientes

            'Metemos relaciones
            Dim rAssientos As New SearchRelation(Preferences.CurrentSchema, "Asientos", New String() {"EjercicioAsiento", "NumeroAsiento"}, New String() {"Ejercicio", "ID"}, RelationType.LeftOuterJoin, "A")
            ' The header F is joined on year and invoice id. The accounting entry A is nested
            ' under F, matching EjercicioAsiento/NumeroAsiento to the entry's year and id, so
            ' invoices not yet posted keep a null A.NumDocumento.
            ReportDefinition.AddRelation(Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.LeftOuterJoin, "F", New SearchRelation() {rAssientos})

            ' For each detail line, takes the newest DetalleImpuestos row for the line's tax id
            ' dated on or before the invoice date. With rows dated January and July, a March
            ' invoice gets the January row, and a line with no earlier row gets null IVA values.
            ReportDefinition.AddOuterApply(String.Format("SELECT TOP(1) IVA, Req FROM {0}.DetalleImpuestos WHERE Impuesto = DF.IDIVA AND Fecha <= F.Fecha ORDER BY Fecha DESC", Preferences.CurrentSchema), "IVA")

            'Filtros
            Dim Ejercicio As SearchNumericField = ReportDefinition.AddNumericFilter("Ejercicio", SearchCondition.Igual, New String() {"F.Ejercicio"})
            Ejercicio.Result = Preferences.CurrentEjercicio
            ' The year filter is pre-filled and required, so the listing is always restricted to
            ' one fiscal year.
            Ejercicio.IsRequired = True

            ' In this report the lower bounds use Mayor and the upper bounds use Menor, so both
            ' ends of each range are excluded. For example, from 5 to 8 returns 6 and 7.
            ReportDefinition.AddTextFilter("Desde Nº Emisión", SearchCondition.Mayor, True, 6, New String() {"F.ID"})
            ReportDefinition.AddTextFilter("Hasta Nº Emisión", SearchCondition.Menor, True, 6, New String() {"F.ID"})

            ReportDefinition.AddDatePickerFilter("Desde Fecha", SearchCondition.Mayor, "F.Fecha")
            ReportDefinition.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "F.Fecha")

            ReportDefinition.AddTextFilter("Desde Nº Factura", SearchCondition.Mayor, True, 10, New String() {"F.NFra"})
            ReportDefinition.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, New String() {"F.NFra"})

            ReportDefinition.AddTextFilter("Desde Cliente", SearchCondition.Mayor, True, 6, New String() {"F.Cliente"}).RelatedTable = tClientes
            ReportDefinition.AddTextFilter("Hasta Cliente", SearchCondition.Menor, True, 6, New String() {"F.Cliente"}).RelatedTable = tClientes

            ReportDefinition.AddTextFilter("Desde Nº Documento", SearchCondition.Mayor, True, 10, New String() {"A.NumDocumento"})
            ReportDefinition.AddTextFilter("Hasta Nº Documento", SearchCondition.Menor, True, 10, New String() {"A.NumDocumento"})

            ' Filter on the header's Modelo 340 type. It is built through AddComboBoxFilter with
            ' an empty item list and then filled item by item, and the result is compared as an
            ' integer.
            Dim tipo340 As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("Tipo Modelo 340", SearchCondition.Igual, New String() {}, New String() {"F.Tipo340"})
            tipo340.ComboBoxItems.Add(New ExtendedComboItem("Factura Venta"))
            tipo340.ComboBoxItems.Add(New ExtendedComboItem("Resumen de facturas"))
            tipo340.ComboBoxItems.Add(New ExtendedComboItem("Resumen Ticket"))
            tipo340.ComboBoxItems.Add(New ExtendedComboItem("Sujeto Pasivo"))
            tipo340.ComboBoxItems.Add(New ExtendedComboItem("Factura Rectificativa"))
            tipo340.ResultType = DbContentType.Integer
            tipo340.IsRequired = False
            tipo340.CanDelete = True

            Dim TipoIva As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("Tipo Factura", SearchCondition.Igual, New String() {"Regimen General",
                                                                                         "Recargo",
                                                                                         "Canarias",
                                                                                         "Intracomunitario",
                                                                                         "Importación",
                                                                                         "Exento_Otros"}, New String() {"F.TipoIva"})
            TipoIva.ResultType = Pribeza.WinForms.DbContentType.Integer
            TipoIva.CanDelete = True

            ' Tests F.NumeroAsiento against NOT NULL or NULL to show only posted or only unposted
            ' invoices, and can be cleared to show both.
            Dim Contabilizadas As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("¿Contabilizadas?", SearchCondition.Are, New ExtendedComboItem() {New ExtendedComboItem("SI", "Not NULL"),
                                                                                   New ExtendedComboItem("NO", "NULL")}, New String() {"F.NumeroAsiento"})
            Contabilizadas.ResultType = DbContentType.String
            Contabilizadas.CanDelete = True


            ' Two sort levels are offered, each choosing from the same six keys.
            ReportDefinition.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Categorizadas))

            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nº Emisión", "F.ID"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Fecha", "F.Fecha"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nº Factura", "F.NFra"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nº Documento", "A.numdocumento"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre", "F.ClNombreFiscal"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("NIF", "F.ClNIF"))
            ' Index 1 selects "Fecha", so by default rows are ordered by F.Fecha first.
            ReportDefinition.SortBy(0).DefaultIndex = 1

            ReportDefinition.SortBy.Add(New SortField("Y luego por....", True, SortField.SortType.Categorizadas))

            ReportDefinition.SortBy(1).Items.Add(New ExtendedComboItem("Nº Emisión", "F.ID"))
            ReportDefinition.SortBy(1).Items.Add(New ExtendedComboItem("Fecha", "F.Fecha"))
            ReportDefinition.SortBy(1).Items.Add(New ExtendedComboItem("Nº Factura", "F.NFra"))
            ReportDefinition.SortBy(1).Items.Add(New ExtendedComboItem("Nº Documento", "A.numdocumento"))
            ReportDefinition.SortBy(1).Items.Add(New ExtendedComboItem("Nombre", "F.ClNombreFiscal"))
            ReportDefinition.SortBy(1).Items.Add(New ExtendedComboItem("NIF", "F.ClNIF"))
            ' Index 2 selects "Nº Factura", so within the same date the default tie-break is
            ' F.NFra.
            ReportDefinition.SortBy(1).DefaultIndex = 2

            ReportDefinition.AddColumn("F.ID")
            ReportDefinition.AddColumn("F.NFRA")
            ReportDefinition.AddColumn("F.Fecha")
            ReportDefinition.AddColumn("A.NumDocumento")
            ReportDefinition.AddColumn("F.ClNombreFiscal", "ClNombre")
            ReportDefinition.AddColumn("F.ClNif")
            ' The rate comes from the outer-apply row, so it is per detail line, and it must also
            ' appear in GROUP BY.
            ReportDefinition.AddColumn("IVA.IVA", "TIva")
            ReportDefinition.AddColumn("sum(DF.IRPF)", "irpf")
            ReportDefinition.AddColumn("sum(DF.BaseImponible)", "ImporteBase")
            ReportDefinition.AddColumn("sum(DF.ImpIva)", "ImporteIva")
            ReportDefinition.AddColumn("sum(DF.ImpReq)", "ImporteReq")
            ReportDefinition.AddColumn("sum(DF.total)", "TotLinea")

            ' Grouping includes IVA.IVA, so an invoice whose lines carry two different rates
            ' produces two rows, each summing only the lines at its rate.
            ReportDefinition.GroupBy.Add("F.ID")
            ReportDefinition.GroupBy.Add("F.NFra")
            ReportDefinition.GroupBy.Add("F.Fecha")
            ReportDefinition.GroupBy.Add("A.numDocumento")
            ReportDefinition.GroupBy.Add("F.ClNombreFiscal")
            ReportDefinition.GroupBy.Add("F.Clnif")
            ReportDefinition.GroupBy.Add("IVA.IVA")

            Dim ReportWindow As New FrmReportWindow()
            ReportWindow.ReportDefinition = ReportDefinition
            ReportWindow.LocalReport = New FacturasEmitidas
            ReportWindow.ShowReport(MdiParent)


        End Sub

        ''' <summary>
        ''' Overload that opens the date-ordered issued-invoice listing with no MDI parent.
        ''' </summary>
        Public Sub ListadoDeFacturasEmitidasTotFecha()
            ListadoDeFacturasEmitidasTotFecha(Nothing)
        End Sub

        ''' <summary>
        ''' Same data as the issued-invoice listing, but written with aliases A for detail, B for
        ''' header, C for accounting entry and N for the tax-rate lookup. Every filter, column and
        ''' grouping below must use these letters.
        ''' </summary>
        <BlockableReport("Facturas", "Facturas emitidas totalizado por fecha")> _
        Sub ListadoDeFacturasEmitidasTotFecha(MdiParent As System.Windows.Forms.Form)
            Dim ReportDefinition As New ReportDefinition(Preferences.CurrentConection, "DetalleFacturasEmitidas", Preferences.CurrentSchema, "A")
            ReportDefinition.DataSetName = "Comando"

            ReportDefinition.Title = "Facturas emitidas totalizado por fecha"
            'Creamos tablas auxiliares 
            Dim tClientes As New FENLEREN.Data.Maestros.Clientes.Clientes

            'Metemos relaciones
            Dim rAssientos As New SearchRelation(Preferences.CurrentSchema, "Asientos", New String() {"EjercicioAsiento", "NumeroAsiento"}, New String() {"Ejercicio", "ID"}, RelationType.LeftOuterJoin, "C")
            ' Header B is joined on year plus FacturaEmitida, and entry C is nested under B
            ' through the entry year and number, with both joins left outer.
            ReportDefinition.AddRelation(Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.LeftOuterJoin, "B", New SearchRelation() {rAssientos})

            ' Picks, per detail line, the latest tax row for A.IDIVA dated on or before B.Fecha,
            ' exposed as N.
            ReportDefinition.AddOuterApply(String.Format("SELECT TOP(1) IVA, Req FROM {0}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.Fecha ORDER BY Fecha DESC", Preferences.CurrentSchema), "N")


            'Filtros
            Dim Ejercicio As SearchNumericField = ReportDefinition.AddNumericFilter("Ejercicio", SearchCondition.Igual, New String() {"A.Ejercicio"})
            Ejercicio.Result = Preferences.CurrentEjercicio
            Ejercicio.IsRequired = True

            ' The emission-number range filters on the detail's own FacturaEmitida column, which
            ' equals B.ID through the join, so no header lookup is needed.
            ReportDefinition.AddTextFilter("Desde Nº Emisión", SearchCondition.Mayor, True, 6, New String() {"A.FacturaEmitida"})
            ReportDefinition.AddTextFilter("Hasta Nº Emisión", SearchCondition.Menor, True, 6, New String() {"A.FacturaEmitida"})

            ReportDefinition.AddDatePickerFilter("Desde Fecha", SearchCondition.Mayor, "B.Fecha")
            ReportDefinition.AddDatePickerFilter("Hasta Fecha", SearchCondition.Menor, "B.Fecha")

            ReportDefinition.AddTextFilter("Desde Nº Factura", SearchCondition.Mayor, True, 10, New String() {"B.NFra"})
            ReportDefinition.AddTextFilter("Hasta Nº Factura", SearchCondition.Menor, True, 10, New String() {"B.NFra"})

            ReportDefinition.AddTextFilter("Desde Cliente", SearchCondition.Mayor, True, 6, New String() {"B.Cliente"}).RelatedTable = tClientes
            ReportDefinition.AddTextFilter("Hasta Cliente", SearchCondition.Menor, True, 6, New String() {"B.Cliente"}).RelatedTable = tClientes

            ReportDefinition.AddTextFilter("Desde Nº Documento", SearchCondition.Mayor, True, 10, New String() {"C.NumDocumento"})
            ReportDefinition.AddTextFilter("Hasta Nº Documento", SearchCondition.Menor, True, 10, New String() {"C.NumDocumento"})

            Dim TipoIva As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("Tipo Factura", SearchCondition.Igual, New String() {"Regimen General",
                                                                                         "Recargo",
                                                                                         "Canarias",
                                                                                         "Intracomunitario",
                                                                                         "Importación",
                                                                                         "Exento_Otros"}, New String() {"B.TipoIva"})
            TipoIva.ResultType = Pribeza.WinForms.DbContentType.Integer
            TipoIva.CanDelete = True

            Dim Contabilizadas As SearchComboBoxField = ReportDefinition.AddComboBoxFilter("¿Contabilizadas?", SearchCondition.Are, New ExtendedComboItem() {New ExtendedComboItem("SI", "Not NULL"),
                                                                                   New ExtendedComboItem("NO", "NULL")}, New String() {"B.NumeroAsiento"})
            Contabilizadas.ResultType = DbContentType.String
            Contabilizadas.CanDelete = True

            ' One sort level with six keys. No DefaultIndex is assigned here, unlike the other
            ' sort fields in this module.
            ReportDefinition.SortBy.Add(New SortField("Ordenar por....", True, SortField.SortType.Categorizadas))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nº Factura", "B.NFra"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nº Emisión", "A.FacturaEmitida"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nº Documento", "C.NumDocumento"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Codigo Cliente", "B.Cliente"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("Nombre Cliente", "B.ClNombreFiscal"))
            ReportDefinition.SortBy(0).Items.Add(New ExtendedComboItem("NIF", "B.ClNIF"))

            ReportDefinition.AddColumn("A.FacturaEmitida")
            ReportDefinition.AddColumn("B.NFRA")
            ReportDefinition.AddColumn("B.Fecha")
            ReportDefinition.AddColumn("C.NumDocumento")
            ReportDefinition.AddColumn("B.ClNombreFiscal")
            ReportDefinition.AddColumn("N.IVA", "TIva")
            ReportDefinition.AddColumn("B.ClNif")
            ReportDefinition.AddColumn("SUM(A.IRPF)", "irpf")
            ReportDefinition.AddColumn("SUM(A.BaseImponible)", "ImporteBase")
            ReportDefinition.AddColumn("SUM(A.ImpIva)", "ImporteIva")
            ReportDefinition.AddColumn("SUM(A.ImpReq)", "ImporteReq")
            ReportDefinition.AddColumn("SUM(A.total)", "TotLinea")

            ' B.Cliente is grouped but not selected. Since the other keys already pin down one
            ' invoice, grouping on it adds no split, and N.IVA again gives one row per invoice and
            ' rate.
            ReportDefinition.GroupBy.AddRange({"A.FacturaEmitida",
                                               "B.Fecha",
                                               "B.NFra", "B.Cliente",
                                               "B.ClNif",
                                               "B.ClNombreFiscal",
                                               "C.NumDocumento",
                                               "N.IVA"})

            Dim ReportWindow As New FrmReportWindow()
            ReportWindow.ReportDefinition = ReportDefinition
            ' The layout object determines how these per-invoice rows are presented; the query
            ' itself returns no per-date totals.
            ReportWindow.LocalReport = New FacturasEmitidasAgrupadoFecha
            ReportWindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Overload that opens the per-client issued-invoice report with no MDI parent.
        ''' </summary>
        Public Sub ListadoDeFacturasEmitidasTotCliente()
            ListadoDeFacturasEmitidasTotCliente(Nothing)
        End Sub

    End Module
End Namespace
