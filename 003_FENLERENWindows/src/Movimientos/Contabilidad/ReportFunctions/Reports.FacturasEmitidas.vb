Imports FENLEREN.Data.GlobalCompoments
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data

Namespace Movimientos.Contabilidad.ReportFunctions
    Partial Public Module Reports

        <FENLEREN.Windows.Components.BlockableReport("Facturas", "Facturas emitidas totalizado por cliente")>
        Public Sub ListadoDeFacturasEmitidasTotCliente(ByVal MdiParent As Form)
            ' Builds the query on DetalleFacturasEmitidas, the invoice line table, under alias A,
            ' so each SUM below adds up invoice lines. The connection and schema both come from
            ' Preferences, so the report reads whichever company schema is current when the method
            ' runs.
            Dim rDef As New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, "DetalleFacturasEmitidas", GlobalCompoments.Preferences.CurrentSchema, "A")
            ' Names the data set that the rows are handed over as. The per-VAT report below uses
            ' "Comando_1" instead.
            rDef.DataSetName = "Comando"
            rDef.Title = "Facturas emitidas totalizado por cliente"

            ' Creamos una relación de tablas
            Dim tClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            ' Left joins keep invoices that have no ledger entry; for those, C.NumDocumento comes
            ' back NULL instead of the invoice being dropped.
            Dim rAsientos As New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Asientos", New String() {"EjercicioAsiento", "NumeroAsiento"}, New String() {"Ejercicio", "ID"}, RelationType.Left, "C")
            ' This relation is passed into the FacturasEmitidas relation below, so its Cliente key
            ' is read from the invoice header B and not from the line table A. In this report the
            ' customer master is alias D, while C is the ledger entry table.
            Dim rClientes As New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Left, "D")
            ' The join is on the pair (Ejercicio, ID), so the same FacturaEmitida number in two
            ' fiscal years points to two different invoices.
            rDef.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.Left, "B", rAsientos, rClientes)

            ' For each line, this takes the newest DetalleImpuestos row for the line's tax code
            ' A.IDIVA that is dated on or before the invoice date B.Fecha. For example, with rates
            ' recorded on day 10 and day 40, an invoice on day 25 gets the day-10 rate. Because
            ' this is an OUTER APPLY, a line with no qualifying rate row is kept and N.IVA is NULL
            ' for it. The schema name is inserted with String.Format, so the subquery runs against
            ' the same company schema as the main table.
            rDef.AddOuterApply(String.Format("SELECT TOP(1) IVA FROM {0}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.Fecha ORDER BY Fecha DESC", GlobalCompoments.Preferences.CurrentSchema), "N")

            ' This filter is required and starts at the current fiscal year, which keeps each run
            ' within a single year.
            Dim filEjercicio As SearchNumericField = rDef.AddNumericFilter("Ejercicio", SearchCondition.Equal, "A.Ejercicio")
            ' The filter is preset to the current fiscal year, and the user can change it before
            ' running the report.
            filEjercicio.Result = GlobalCompoments.Preferences.CurrentEjercicio
            filEjercicio.IsRequired = True

            ' Each Desde/Hasta pair uses >= and <= on the same column, so together they form an
            ' inclusive range. For example, Desde 000010 and Hasta 000020 keep both invoice 10 and
            ' invoice 20.
            rDef.AddTextFilter("Desde Nº Emisión", SearchCondition.GreaterThanOrEqual, True, 6, "A.FacturaEmitida")
            rDef.AddTextFilter("Hasta Nº Emisión", SearchCondition.LessThanOrEqual, True, 6, "A.FacturaEmitida")
            rDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, "B.Fecha")
            rDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqual, "B.Fecha")
            rDef.AddTextFilter("Desde Nº Factura", SearchCondition.GreaterThanOrEqual, True, 10, "B.NFra")
            rDef.AddTextFilter("Hasta Nº Factura", SearchCondition.LessThanOrEqual, True, 10, "B.NFra")
            ' Both customer bounds share the one tClientes instance as their related table.
            rDef.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanOrEqual, True, 6, "B.Cliente").RelatedTable = tClientes
            rDef.AddTextFilter("Hasta Cliente", SearchCondition.LessThanOrEqual, True, 6, "B.Cliente").RelatedTable = tClientes
            ' These bounds act on the joined ledger entry. An invoice with no entry has
            ' C.NumDocumento NULL, and a comparison with NULL is never true in SQL, so setting
            ' either bound drops unposted invoices.
            rDef.AddTextFilter("Desde Nº Documento", SearchCondition.GreaterThanOrEqual, True, 10, "C.NumDocumento")
            rDef.AddTextFilter("Hasta Nº Documento", SearchCondition.LessThanOrEqual, True, 10, "C.NumDocumento")

            ' With ResultType Index, the filter passes the position of the chosen item and not its
            ' text. The order of these six strings must therefore stay matched to the codes stored
            ' in B.TipoIva.
            Dim tipoFra As SearchComboBoxField = rDef.AddComboBoxFilter("Tipo Factura", SearchCondition.Equal, New String() {"Regimen General", "Recargo", "Canarias", "Intracomunitario", "Importación", "Exento_Otros"}, "B.TipoIva")
            tipoFra.ResultType = DbContentType.Index
            tipoFra.CanDelete = True

            ' The posted/unposted choice is read from B.NumeroAsiento on the invoice header. "SI"
            ' pairs with "Not NULL" and "NO" pairs with "NULL", so an invoice counts as posted
            ' here when it carries an entry number, whether or not the Asientos join finds the
            ' entry.
            Dim Contabilizadas As SearchComboBoxField = rDef.AddComboBoxFilter("¿Contabilizadas?", SearchCondition.Distinct, New ExtendedComboItem() {New ExtendedComboItem("SI", "Not NULL"), New ExtendedComboItem("NO", "NULL")}, "B.NumeroAsiento")
            Contabilizadas.ResultType = DbContentType.Boolean
            Contabilizadas.CanDelete = True

            ' A single user sort level is offered. Each item pairs a label with the SQL expression
            ' that is sorted on.
            With rDef.SortBy
                .Add(New SortField("Ordenar por....", True))
                .Item(0).Items.Add(New ExtendedComboItem("Nº Emisión", "A.FacturaEmitida"))
                .Item(0).Items.Add(New ExtendedComboItem("Nº Factura", "B.NFra"))
                .Item(0).Items.Add(New ExtendedComboItem("Fecha Factura", "B.Fecha"))
                .Item(0).Items.Add(New ExtendedComboItem("Nº Documento", "C.NumDocumento"))
                ' Index 1 is "Nº Factura", so rows are ordered by invoice number unless the user
                ' picks another field.
                .Item(0).DefaultIndex = 1
            End With

            ' The columns mix plain fields with SUM aggregates. The aliases given as second
            ' arguments are the field names the rows carry into the report layout.
            rDef.AddColumn("A.FacturaEmitida")
            rDef.AddColumn("B.Fecha")
            rDef.AddColumn("B.NFra")
            ' The NIF is taken from the invoice header B, while the fiscal name comes from the
            ' customer master D.
            rDef.AddColumn("B.CLNif")
            rDef.AddColumn("D.Nombrefiscal")
            rDef.AddColumn("C.NumDocumento")
            rDef.AddColumn("B.Cliente")
            ' The applied VAT rate from the dated lookup is exposed under the name TIva.
            rDef.AddColumn("N.IVA", "TIva")
            ' The five SUMs total base, VAT, IRPF, surcharge and line total over all lines that
            ' share one GROUP BY key.
            rDef.AddColumn("SUM(A.BaseImponible)", "ImporteBase")
            rDef.AddColumn("SUM(A.ImpIVA)", "ImporteIVA")
            rDef.AddColumn("SUM(A.IRPF)", "irpf")
            rDef.AddColumn("SUM(A.ImpReq)", "ImporteReq")
            rDef.AddColumn("SUM(A.Total)", "TotLinea")

            ' Every column above that is not a SUM must be listed here, or SQL Server rejects the
            ' query. N.IVA is part of the key, so an invoice whose lines carry two rates gives two
            ' rows. For example, lines of 100 at 21 and 50 at 10 give rows of 100 and 50, not one
            ' row of 150.
            rDef.GroupBy.AddRange(New String() {"A.FacturaEmitida", "B.Fecha", "B.NFra", "B.CLNif", "D.Nombrefiscal", "C.NumDocumento", "B.Cliente", "N.IVA"})


            ' The definition and the layout must both be assigned before ShowReport is called.
            ' MdiParent may be Nothing when the method is reached through a parameterless
            ' overload.
            Dim Report As New Windows.CommonDialogs.FrmReportWindow()
            Report.ReportDefinition = rDef
            ' This layout class is specific to this report. The other methods each pair their own
            ' definition with a different layout.
            Report.LocalReport = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.FacturasEmitidasAgrupadoCliente
            Report.ShowReport(MdiParent)
        End Sub


        ''' <summary>
        ''' This overload passes Nothing as the parent form.
        ''' </summary>
        Sub ListadoDeClientesTotFacturasEmitidas()
            ' Callers that have no MDI parent use this entry point.
            ListadoDeClientesTotFacturasEmitidas(Nothing)
        End Sub
        ''' <summary>
        ''' Same category as the other reports in this module, with a description equal to the
        ''' report title.
        ''' </summary>
        <FENLEREN.Windows.Components.BlockableReport("Facturas", "Facturas emitidas totalizadas por clientes")>
        Sub ListadoDeClientesTotFacturasEmitidas(ByVal MdiParent As Form)
            ' Same base table and alias A as the first report, but this report has no ledger join
            ' and no rate lookup.
            Dim rDef As New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, "DetalleFacturasEmitidas", GlobalCompoments.Preferences.CurrentSchema, "A")
            rDef.DataSetName = "Comando"
            rDef.Title = "Facturas emitidas totalizadas por clientes"

            ' Creamos una relación de tablas
            Dim tClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            ' In this report alias C is the customer master, whereas in the per-invoice reports C
            ' is Asientos. Filters copied between methods must be re-aliased.
            Dim rClientes As New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Left, "C")
            ' Only the invoice header and customer are joined. Because of that, the document
            ' number and posted filters of the other reports cannot be used here without adding
            ' the Asientos relation.
            rDef.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.Left, "B", rClientes)


            ' Required and preset to the current fiscal year, as in the first report.
            Dim filEjercicio As SearchNumericField = rDef.AddNumericFilter("Ejercicio", SearchCondition.Equal, "A.Ejercicio")
            filEjercicio.Result = GlobalCompoments.Preferences.CurrentEjercicio
            filEjercicio.IsRequired = True


            ' No Nº Emisión range is offered here. Lines are selected by invoice date, invoice
            ' number, customer and invoice type.
            rDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, "B.Fecha")
            rDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqual, "B.Fecha")
            rDef.AddTextFilter("Desde Nº Factura", SearchCondition.GreaterThanOrEqual, True, 10, "B.NFra")
            rDef.AddTextFilter("Hasta Nº Factura", SearchCondition.LessThanOrEqual, True, 10, "B.NFra")
            rDef.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanOrEqual, True, 6, "B.Cliente").RelatedTable = tClientes
            rDef.AddTextFilter("Hasta Cliente", SearchCondition.LessThanOrEqual, True, 6, "B.Cliente").RelatedTable = tClientes
            ' The list is in the same order as in the other reports, because the selected index is
            ' what is compared with B.TipoIva.
            Dim tipoFra As SearchComboBoxField = rDef.AddComboBoxFilter("Tipo Factura", SearchCondition.Equal, New String() {"Regimen General", "Recargo", "Canarias", "Intracomunitario", "Importación", "Exento_Otros"}, "B.TipoIva")
            tipoFra.ResultType = DbContentType.Index
            tipoFra.CanDelete = True

            ' No DefaultIndex is set on this sort level.
            With rDef.SortBy
                .Add(New SortField("Ordenar por....", True))
                .Item(0).Items.Add(New ExtendedComboItem("Nombre Fiscal de Cliente", "C.NombreFiscal"))
                .Item(0).Items.Add(New ExtendedComboItem("Codigo Cliente", "B.Cliente"))
                .Item(0).Items.Add(New ExtendedComboItem("Provincia", "C.Provincia"))
                ' "Importe" sorts by the alias BaseImponible, which is the SUM column defined
                ' below and not the raw line field, so customers are ordered by their total base.
                .Item(0).Items.Add(New ExtendedComboItem("Importe", "BaseImponible"))
            End With

            ' Population and province come from the customer master C.
            rDef.AddColumn("B.Cliente")
            rDef.AddColumn("C.Nombrefiscal")
            rDef.AddColumn("C.Poblacion")
            rDef.AddColumn("C.Provincia")
            rDef.AddColumn("SUM(A.BaseImponible)", "BaseImponible")
            rDef.AddColumn("SUM(A.ImpIVA)", "ImporteIva")
            rDef.AddColumn("SUM(A.IRPF)", "IRPF")
            rDef.AddColumn("SUM(A.ImpReq)", "ImporteReq")
            rDef.AddColumn("SUM(A.Total)", "Total")

            ' Rows are one per customer, summing every invoice line of that customer that passes
            ' the filters. Poblacion and Provincia must stay here because they are selected
            ' without aggregation.
            rDef.GroupBy.AddRange(New String() {"B.Cliente", "C.Nombrefiscal", "C.Poblacion", "C.Provincia"})

            ' Shown with the ClientesTotFacturasEmitidas layout, which is fed one row per
            ' customer.
            Dim Report As New Windows.CommonDialogs.FrmReportWindow()
            Report.ReportDefinition = rDef
            Report.LocalReport = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.ClientesTotFacturasEmitidas
            Report.ShowReport(MdiParent)
        End Sub


        ''' <summary>
        ''' This overload passes Nothing as the parent form.
        ''' </summary>
        Sub ListadoDeFacturasEmitidasTotIVA()
            ' Callers that have no MDI parent use this entry point.
            ListadoDeFacturasEmitidasTotIVA(Nothing)
        End Sub
        <FENLEREN.Windows.Components.BlockableReport("Facturas", "Facturas emitidas agrupadas por tipo de IVA")>
        Sub ListadoDeFacturasEmitidasTotIVA(ByVal MdiParent As Form)
            Dim rDef As New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, "DetalleFacturasEmitidas", GlobalCompoments.Preferences.CurrentSchema, "LN")

            ' This data set name differs from the "Comando" used by the other reports in this
            ' module.
            rDef.DataSetName = "Comando_1"
            rDef.Title = "Facturas emitidas agrupadas por tipo de IVA"

            ' The empty SearchRelation array means no further tables are joined through
            ' FacturasEmitidas. Impuestos is joined separately on the next line.
            rDef.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.Left, "FE", New SearchRelation() {})
            ' Impuestos is joined directly on the line's tax code LN.IDIVA and supplies the VAT
            ' type name I.Nombre.
            rDef.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "Impuestos", "IDIVA", "ID", RelationType.Left, "I", New SearchRelation() {})
            ' Same dated lookup as the other reports, but it also returns Req, and its alias IVA
            ' gives the columns IVA.IVA and IVA.Req. A line with no rate row dated on or before
            ' FE.Fecha is kept, with both values NULL.
            rDef.AddOuterApply(String.Format("SELECT TOP(1) IVA, Req FROM {0}.DetalleImpuestos WHERE Impuesto = LN.IDIVA And Fecha <= FE.Fecha ORDER BY Fecha DESC", GlobalCompoments.Preferences.CurrentSchema), "IVA")

            ' Shared by both customer filters below as their related table.
            Dim tClientes As New FENLEREN.Data.Maestros.Clientes.Clientes

            ' Unlike the other reports, this filter is not marked required. It still starts at the
            ' current fiscal year.
            Dim filEjercicio As SearchNumericField = rDef.AddNumericFilter("Ejercicio", SearchCondition.Equal, "LN.Ejercicio")
            filEjercicio.Result = GlobalCompoments.Preferences.CurrentEjercicio
            ' The emission number range is applied to FE.ID, which equals LN.FacturaEmitida
            ' through the join key. A line without a matching header has FE.ID NULL and is dropped
            ' whenever a bound is set.
            rDef.AddTextFilter("Desde Nº Emisión", SearchCondition.GreaterThanOrEqual, True, 6, "FE.ID")
            rDef.AddTextFilter("Hasta Nº Emisión", SearchCondition.LessThanOrEqual, True, 6, "FE.ID")
            rDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, "FE.Fecha")
            rDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqual, "FE.Fecha")
            rDef.AddTextFilter("Desde Nº Factura", SearchCondition.GreaterThanOrEqual, True, 10, "FE.NFra")
            rDef.AddTextFilter("Hasta Nº Factura", SearchCondition.LessThanOrEqual, True, 10, "FE.NFra")
            ' The customer code is read from the invoice header. This report has no Clientes join,
            ' so the name shown is the one stored on the invoice.
            rDef.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanOrEqual, True, 6, "FE.Cliente").RelatedTable = tClientes
            rDef.AddTextFilter("Hasta Cliente", SearchCondition.LessThanOrEqual, True, 6, "FE.Cliente").RelatedTable = tClientes

            ' Item order must match the codes in FE.TipoIva, because the index of the chosen item
            ' is what is compared.
            Dim tipoFra As SearchComboBoxField = rDef.AddComboBoxFilter("Tipo Factura", SearchCondition.Equal, New String() {"Regimen General", "Recargo", "Canarias", "Intracomunitario", "Importación", "Exento_Otros"}, "FE.TipoIva")
            tipoFra.ResultType = DbContentType.Index
            tipoFra.CanDelete = True

            With rDef.SortBy
                ' The first sort level offers only LN.IDIVA, so lines are ordered by VAT type
                ' before any user choice. This matches the VAT type grouping of this report.
                .Add(New SortField("Ordenar por....", False))
                ' DefaultIndex 0 picks the only item in this level.
                .Item(0).Items.Add(New ExtendedComboItem("Tipo de IVA", "LN.IDIVA"))
                .Item(0).DefaultIndex = 0
                .Add(New SortField("Ordenar por....", True))
                .Item(1).Items.Add(New ExtendedComboItem("Ejercicio", "LN.Ejercicio"))
                .Item(1).Items.Add(New ExtendedComboItem("Nº Emisión", "LN.FacturaEmitida"))
                .Item(1).Items.Add(New ExtendedComboItem("Nº Factura", "FE.NFra"))
                .Item(1).Items.Add(New ExtendedComboItem("Fecha actura", "FE.Fecha"))
                .Item(1).Items.Add(New ExtendedComboItem("Código Cliente", "FE.Cliente"))
                .Item(1).Items.Add(New ExtendedComboItem("Nombre Fiscal", "FE.ClNombreFiscal"))
                ' Index 0 is Ejercicio.
                .Item(1).DefaultIndex = 0
                ' The two user levels default to Ejercicio and then Nº Emisión.
                .Add(New SortField("Y luego por....", True))
                .Item(2).Items.Add(New ExtendedComboItem("Ejercicio", "LN.Ejercicio"))
                .Item(2).Items.Add(New ExtendedComboItem("Nº Emisión", "LN.FacturaEmitida"))
                .Item(2).Items.Add(New ExtendedComboItem("Nº Factura", "FE.NFra"))
                .Item(2).Items.Add(New ExtendedComboItem("Fecha actura", "FE.Fecha"))
                .Item(2).Items.Add(New ExtendedComboItem("Código Cliente", "FE.Cliente"))
                .Item(2).Items.Add(New ExtendedComboItem("Nombre Fiscal", "FE.ClNombreFiscal"))
                ' Index 1 is Nº Emisión.
                .Item(2).DefaultIndex = 1

            End With

            ' The year and emission number together identify the invoice, matching the (Ejercicio,
            ' ID) join to FacturasEmitidas.
            rDef.AddColumn("LN.Ejercicio")
            rDef.AddColumn("LN.FacturaEmitida")
            rDef.AddColumn("FE.Fecha")
            ' The invoice number is exposed as NumeroFactura, not as NFra.
            rDef.AddColumn("FE.NFra", "NumeroFactura")
            rDef.AddColumn("FE.Cliente")
            rDef.AddColumn("FE.ClNif", "NIF")
            rDef.AddColumn("FE.ClNombreFiscal", "ClNombreFiscal")
            ' The tax code and both rate columns let the layout group and label lines by VAT type.
            rDef.AddColumn("LN.IDIVA")
            rDef.AddColumn("IVA.IVA")
            rDef.AddColumn("IVA.Req")
            rDef.AddColumn("I.Nombre", "NombreIVA")
            ' A function in the Main schema turns the regime code into its name. The raw code is
            ' also returned as RegimenIVA.
            rDef.AddColumn("Main.GetRegimenName(FE.TipoIva)", "NombreRegimenIVA")
            rDef.AddColumn("FE.TipoIva", "RegimenIVA")
            ' The totals are summed per invoice and VAT type, as set by the grouping below.
            rDef.AddColumn("SUM(LN.BaseImponible)", "ImporteBase")
            rDef.AddColumn("SUM(LN.ImpIVA)", "ImporteIva")
            rDef.AddColumn("SUM(LN.IRPF)", "IRPF")
            rDef.AddColumn("SUM(LN.ImpReq)", "ImporteRecargo")
            rDef.AddColumn("SUM(LN.Total)", "TotalLinea")

            ' The key is one invoice at one VAT type. IVA.IVA and IVA.Req come from the applied
            ' rate row and must be grouped because they are not summed.
            ' Main.GetRegimenName(FE.TipoIva) is not listed; it is selected alongside FE.TipoIva,
            ' which is in the key.
            rDef.GroupBy.AddRange(New String() {"LN.IDIVA", "LN.Ejercicio", "LN.FacturaEmitida", "FE.Fecha", "FE.NFra", "FE.Cliente", "FE.ClNif", "FE.ClNombreFiscal", "IVA.IVA", "IVA.Req", "I.Nombre", "FE.TipoIva"})

            ' The FacturasEmitidasAgrupadoIva layout receives data set Comando_1.
            Dim Report As New Windows.CommonDialogs.FrmReportWindow()
            Report.ReportDefinition = rDef
            Report.LocalReport = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.FacturasEmitidasAgrupadoIva
            Report.ShowReport(MdiParent)
        End Sub


        ''' <summary>
        ''' This overload passes Nothing as the parent form.
        ''' </summary>
        Sub ListadoDeFacturasEmitidasAgrupadoPais()
            ' Callers that have no MDI parent use this entry point.
            ListadoDeFacturasEmitidasAgrupadoPais(Nothing)
        End Sub
        <FENLEREN.Windows.Components.BlockableReport("Facturas", "Facturas emitidas agrupado por país y cliente")>
        Sub ListadoDeFacturasEmitidasAgrupadoPais(ByVal MdiParent As Form)
            ' Same base table and alias A as the first report, with a country join added.
            Dim rDef As New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, "DetalleFacturasEmitidas", GlobalCompoments.Preferences.CurrentSchema, "A")
            rDef.DataSetName = "Comando"
            rDef.Title = "Facturas emitidas agrupado por país y cliente"

            ' Creamos una relación de tablas
            Dim tClientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            ' Same ledger entry join as the first report, keyed on the invoice's
            ' (EjercicioAsiento, NumeroAsiento).
            Dim rAsientos As New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Asientos", New String() {"EjercicioAsiento", "NumeroAsiento"}, New String() {"Ejercicio", "ID"}, RelationType.Left, "C")
            ' Paises is read from the Main schema, not from the current company schema used by the
            ' other joins.
            Dim rPaises As New SearchRelation("Main", "Paises", "Pais", "ID", RelationType.Left, "D")
            ' In this report the customer master is alias E, because D is taken by Paises.
            Dim rClientes As New SearchRelation(GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", RelationType.Left, "E")
            ' All three relations are passed under the invoice header B, so their keys
            ' NumeroAsiento, Pais and Cliente are read from B.
            rDef.AddRelation(GlobalCompoments.Preferences.CurrentSchema, "FacturasEmitidas", New String() {"Ejercicio", "FacturaEmitida"}, New String() {"Ejercicio", "ID"}, RelationType.Left, "B", rAsientos, rPaises, rClientes)

            ' This is the same dated rate lookup as in the per-customer report; it depends on
            ' aliases A and B.
            rDef.AddOuterApply(String.Format("SELECT TOP(1) IVA FROM {0}.DetalleImpuestos WHERE Impuesto = A.IDIVA AND Fecha <= B.Fecha ORDER BY Fecha DESC", GlobalCompoments.Preferences.CurrentSchema), "N")

            ' Required and preset to the current fiscal year.
            Dim filEjercicio As SearchNumericField = rDef.AddNumericFilter("Ejercicio", SearchCondition.Equal, "A.Ejercicio")
            filEjercicio.Result = GlobalCompoments.Preferences.CurrentEjercicio
            filEjercicio.IsRequired = True

            ' Same ranges as the first report, all inclusive because they use >= and <=.
            rDef.AddTextFilter("Desde Nº Emisión", SearchCondition.GreaterThanOrEqual, True, 6, "A.FacturaEmitida")
            rDef.AddTextFilter("Hasta Nº Emisión", SearchCondition.LessThanOrEqual, True, 6, "A.FacturaEmitida")
            rDef.AddDatePickerFilter("Desde Fecha", SearchCondition.GreaterThanOrEqual, "B.Fecha")
            rDef.AddDatePickerFilter("Hasta Fecha", SearchCondition.LessThanOrEqual, "B.Fecha")
            rDef.AddTextFilter("Desde Nº Factura", SearchCondition.GreaterThanOrEqual, True, 10, "B.NFra")
            rDef.AddTextFilter("Hasta Nº Factura", SearchCondition.LessThanOrEqual, True, 10, "B.NFra")
            rDef.AddTextFilter("Desde Cliente", SearchCondition.GreaterThanOrEqual, True, 6, "B.Cliente").RelatedTable = tClientes
            rDef.AddTextFilter("Hasta Cliente", SearchCondition.LessThanOrEqual, True, 6, "B.Cliente").RelatedTable = tClientes
            ' The index of the chosen item is compared with B.TipoIva, so the item order is
            ' significant.
            Dim tipoFra As SearchComboBoxField = rDef.AddComboBoxFilter("Tipo Factura", SearchCondition.Equal, New String() {"Regimen General", "Recargo", "Canarias", "Intracomunitario", "Importación", "Exento_Otros"}, "B.TipoIva")
            tipoFra.ResultType = DbContentType.Index
            tipoFra.CanDelete = True

            ' As in the first report, posted status is read from B.NumeroAsiento on the header.
            Dim Contabilizadas As SearchComboBoxField = rDef.AddComboBoxFilter("¿Contabilizadas?", SearchCondition.Distinct, New ExtendedComboItem() {New ExtendedComboItem("SI", "Not NULL"), New ExtendedComboItem("NO", "NULL")}, "B.NumeroAsiento")
            Contabilizadas.ResultType = DbContentType.Boolean
            Contabilizadas.CanDelete = True

            ' No DefaultIndex is set on this sort level. Nº Factura is listed first.
            With rDef.SortBy
                .Add(New SortField("Ordenar por....", True))
                .Item(0).Items.Add(New ExtendedComboItem("Nº Factura", "B.NFra"))
                .Item(0).Items.Add(New ExtendedComboItem("Nº Emisión", "A.FacturaEmitida"))
                .Item(0).Items.Add(New ExtendedComboItem("Fecha", "B.Fecha"))
                ' Sorting by "Base imponible" uses the alias of the SUM column, so it orders by
                ' the summed base of each row.
                .Item(0).Items.Add(New ExtendedComboItem("Base imponible", "ImporteBase"))
                .Item(0).Items.Add(New ExtendedComboItem("Codigo Cliente", "B.Cliente"))
                .Item(0).Items.Add(New ExtendedComboItem("Nombre Cliente", "E.NombreFiscal"))
            End With

            rDef.AddColumn("A.FacturaEmitida")
            rDef.AddColumn("B.NFRA")
            rDef.AddColumn("B.Fecha")
            rDef.AddColumn("B.Cliente")
            ' Unlike the first report, which takes the NIF from the invoice header, this report
            ' takes it from the customer master E.
            rDef.AddColumn("E.NIF")
            rDef.AddColumn("E.NombreFiscal")
            rDef.AddColumn("C.NumDocumento")
            rDef.AddColumn("N.IVA", "TIva")
            ' The country code comes from the invoice header and its name from the Main.Paises
            ' row.
            rDef.AddColumn("B.Pais")
            rDef.AddColumn("D.Nombre", "NombrePais")
            ' The SUMs are computed over each key listed in the grouping below.
            rDef.AddColumn("SUM(A.IRPF)", "irpf")
            rDef.AddColumn("SUM(A.BaseImponible)", "ImporteBase")
            rDef.AddColumn("SUM(A.ImpIva)", "ImporteIva")
            rDef.AddColumn("SUM(A.ImpReq)", "ImporteReq")
            rDef.AddColumn("SUM(A.total)", "TotLinea")

            ' B.Pais and D.Nombre are part of the key, so each invoice row also carries its
            ' country for grouping in the report.
            rDef.GroupBy.AddRange(New String() {"A.FacturaEmitida", "B.Fecha", "B.NFra", "B.Cliente", "E.Nif", "E.NombreFiscal", "C.NumDocumento", "N.IVA", "B.Pais", "D.Nombre"})

            ' The layout FacturasEmitidasAgrupadoPais receives these rows, each carrying its
            ' country for grouping.
            Dim Report As New Windows.CommonDialogs.FrmReportWindow()
            Report.ReportDefinition = rDef
            Report.LocalReport = New FENLEREN.Windows.Movimientos.Contabilidad.ReportFiles.FacturasEmitidasAgrupadoPais
            Report.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Parameterless entry point for this report.
        ''' </summary>
        Public Sub ListadoDeFacturasEmitidasNCliente()
            ' Passes Nothing as the parent form.
            ListadoDeFacturasEmitidasNCliente(Nothing)
        End Sub

    End Module

End Namespace
