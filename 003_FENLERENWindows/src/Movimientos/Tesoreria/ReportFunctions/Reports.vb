' Builds and opens the treasury listings: down-payments, collection receipts by due date and by
' customer, a monthly collection forecast, payment receipts by bank, by due date and by supplier,
' and a monthly payment forecast. Each listing is a pair of Subs, where the parameterless one
' forwards Nothing to the overload that takes an MDI parent form. That overload creates a
' ReportDefinition over one base table, then adds aliased joins, filter fields, hidden sort fields
' and select columns, and ends by giving it and a local report layout to a new FrmReportWindow and
' calling ShowReport. Filter and column expressions refer to the aliases given in AddRelation (C,
' B, FP, TP, F, FX, P, V, DE), so a relation must keep the alias those strings use. The collection
' forecast also attaches RecuperaSQL to ResultPreview, which wraps the generated query so pending
' amounts are summed per day of month and per month.
Imports FENLEREN.Windows.CommonDialogs, FENLEREN.Windows.Movimientos.Tesoreria.ReportFiles, FENLEREN.Windows.Components

Namespace Movimientos.Tesoreria.ReportFunctions
    ''' <summary>
    ''' Holds no fields. Each call builds a fresh definition, master objects and window, so two open
    ''' listings never share filter state.
    ''' </summary>
    Public Module Reports
        ''' <summary>
        ''' Relación de Entregas a Cuenta
        ''' </summary>
        Public Sub ListadoEntregasACuenta()
            ' Entry point for callers with no form at hand. MdiParent reaches ShowReport as
            ' Nothing.
            ListadoEntregasACuenta(Nothing)
        End Sub
        <BlockableReport("Entregas a Cuenta", "Entregas a cuenta Pedido, Albarán y Factura")>
        Public Sub ListadoEntregasACuenta(ByVal MdiParent As System.Windows.Forms.Form)
            ' Base table Entregas, aliased E in the current schema. Every filter below is written
            ' with the E. prefix, so the alias and those strings must change together.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "Entregas", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "E")

            comando.DataSetName = "comando"
            ' The inner join on DE.Entrega = E.ID drops an entrega with no detail lines. An
            ' entrega with three detail lines yields three result rows, each repeating E.Importe,
            ' because no DE column is selected to tell them apart.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "DetalleEntregas", "ID", "Entrega", Pribeza.Data.RelationType.InnerJoin, "DE")
            ' Inner join on E.Cliente = C.ID. An entrega whose Cliente is NULL or has no match in
            ' Clientes is excluded from the listing.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Clientes", "Cliente", "ID", Pribeza.Data.RelationType.InnerJoin, "C")

            ' Same inner-join rule for the seller. A missing or unmatched E.Vendedor removes the
            ' row, so this join narrows the result as well as supplying V.Nombre.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Vendedores", "Vendedor", "ID", Pribeza.Data.RelationType.InnerJoin, "V")

            ' These master objects serve only as RelatedTable for the lookup filters below. One
            ' instance is shared by the Desde and Hasta filter of the same range.
            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim clientes As New FENLEREN.Data.Maestros.Clientes.Clientes

            ' Both date bounds are marked required, so this listing always runs with E.Fecha
            ' limited on both sides. For example, Desde 01/03 and Hasta 31/03 give E.Fecha >=
            ' 01/03 and E.Fecha <= 31/03.
            comando.AddDatePickerFilter("Desde Fecha ", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "E.Fecha").IsRequired = True
            comando.AddDatePickerFilter("Hasta Fecha ", Pribeza.Data.SearchCondition.LessOrEqualThan, "E.Fecha").IsRequired = True

            ' The pair GreaterOrEqualThan / LessOrEqualThan makes the customer range inclusive at
            ' both ends, and the same holds for the seller range below.
            comando.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "E.Cliente").RelatedTable = clientes
            comando.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "E.Cliente").RelatedTable = clientes

            comando.AddTextFilter("Desde Vendedor ", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 3, "E.Vendedor").RelatedTable = vendedores
            comando.AddTextFilter("Hasta Vendedor ", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 3, "E.Vendedor").RelatedTable = vendedores

            ' The nested CASE returns 0 only when Pedido, Factura, Albaran, TICKET and RESERVA are
            ' all NULL or empty, and 1 as soon as any of them has text. Trace: Pedido NULL becomes
            ' '' and falls through to Factura; Factura 'F-12' is not '', so its ELSE gives 1
            ' without checking the rest.
            With comando.AddTextFilter("Mostrar", Pribeza.Data.SearchCondition.Equals, "CASE ISNULL(Pedido,'') WHEN '' THEN CASE ISNULL(Factura,'') WHEN '' THEN	CASE ISNULL(Albaran,'') WHEN '' THEN CASE ISNULL(TICKET,'') WHEN '' THEN CASE ISNULL(RESERVA,'') WHEN ''  THEN 0 ELSE 1 END ELSE 1 END ELSE 1 END  " + _
                                           "ELSE 1	END ELSE 1 	END")
                ' Fixing Result at 1 and hiding the field turns it into a constant condition the
                ' user never sees. Only entregas tied to at least one document reach the report.
                .Result = 1
                .Hidden = True
            End With


            ' A sort field with a single item, Fecha, hidden and preselected through DefaultIndex
            ' 0. The user cannot change the order of this listing.
            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("Fecha"))
            comando.SortBy(0).Show = False
            comando.SortBy(0).DefaultIndex = 0


            comando.AddColumn("Fecha")
            ' ISNULL turns missing document numbers into '' in each of these columns, so the
            ' layout receives empty text instead of NULL, matching the '' test used by the Mostrar
            ' filter.
            comando.AddColumn("ISNULL(albaran,'')", "Albaran")
            comando.AddColumn("isnull(pedido,'')", "Pedido")
            comando.AddColumn("ISNULL(factura,'')", "Factura")
            comando.AddColumn("ISNULL(Ticket,'')", "Ticket")
            comando.AddColumn("ISNULL(Reserva,'')", "Reserva")
            comando.AddColumn("C.nombreFiscal", "Cliente")
            comando.AddColumn("V.Nombre", "Vendedor")
            comando.AddColumn("e.Importe")
            ' Maps the numeric TipoPago code to text: 1 Efectivo, 2 Tarjeta, 3 Talón. Any other
            ' code falls to Otros, and so does NULL, because a CASE on NULL matches no WHEN
            ' branch.
            comando.AddColumn("CASE TipoPago WHEN 1 THEN 'Efectivo' WHEN 2 THEN 'Tarjeta' WHEN 3 THEN 'Talón' ELSE 'Otros' END", "TPago")

            ' The window gets the query definition and the EntregasACuenta layout before
            ' ShowReport is called, which must stay the last step.
            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            reportwindow.LocalReport = New EntregasACuenta
            reportwindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Relación Recibos de Cobro
        ''' </summary>
        Public Sub ListadoRecibosCobroxFVto()
            ListadoRecibosCobroxFVto(Nothing)
        End Sub
        <BlockableReport("Recibos Cobro", "Agrupado por Fecha Vto")>
        Public Sub ListadoRecibosCobroxFVto(ByVal MdiParent As System.Windows.Forms.Form)
            ' Collection receipts, base table RecibosCobro aliased RC. The structure here is
            ' repeated almost line for line by ListadoRecibosCobroxCliente, so a change to filters
            ' or joins usually belongs in both.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosCobro", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RC")

            comando.DataSetName = "comando"
            ' Both joins are inner. A receipt whose cliente or banco is NULL or unmatched is left
            ' out entirely, so the bank range filter can never bring back receipts without a bank.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "clientes", "cliente", "ID", Pribeza.Data.RelationType.InnerJoin, "C")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Bancos", "banco", "ID", Pribeza.Data.RelationType.InnerJoin, "B")

            ' rel is not added on its own. It is passed as the last argument of the FPagos
            ' relation, chaining TipoPago onto FP's TipoPago column under alias TP, and the
            ' TP.nombre column depends on that chain.
            Dim rel As New Pribeza.Data.SearchRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", Pribeza.Data.RelationType.InnerJoin, "TP")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.InnerJoin, "FP", rel)

            ' Two left joins to FacturasVenta, one through Factura (F) and one through SuFactura
            ' (FX). Being left joins, they keep receipts with neither link and only add NULL
            ' invoice columns.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "Factura", "ID", Pribeza.Data.RelationType.LeftJoin, "F")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "SuFactura", "ID", Pribeza.Data.RelationType.LeftJoin, "FX")


            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim TiposPago As New FENLEREN.Data.Maestros.Tesoreria.TiposPago
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos


            ' Unlike the entregas listing, these date ranges are not required, so either bound may
            ' stay empty.
            comando.AddDatePickerFilter("Desde Fecha Vto", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RC.FechaVcto")
            comando.AddDatePickerFilter("Hasta Fecha Vto", Pribeza.Data.SearchCondition.LessOrEqualThan, "RC.FechaVcto")

            comando.AddDatePickerFilter("Desde Fecha Emisión", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RC.FechaEmision")
            comando.AddDatePickerFilter("Hasta Fecha Emisión", Pribeza.Data.SearchCondition.LessOrEqualThan, "RC.FechaEmision")

            comando.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RC.Cliente").RelatedTable = clientes
            comando.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RC.Cliente").RelatedTable = clientes

            ' The seller comes from the invoice reached through Factura, or from the one reached
            ' through SuFactura when the first is NULL. If both are NULL the value is NULL, and in
            ' SQL a NULL never satisfies >= or <=.
            comando.AddTextFilter("Desde Vendedor (Factura)", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 3, "ISNULL(F.Vendedor, FX.Vendedor)").RelatedTable = vendedores
            comando.AddTextFilter("Hasta Vendedor (Factura)", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 3, "ISNULL(F.Vendedor, FX.Vendedor)").RelatedTable = vendedores
            ' An alternative seller range, taken from the customer master instead of the invoice.
            ' The two ranges act on different columns and can be filled independently.
            comando.AddTextFilter("Desde Vendedor (Cliente)", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 3, "C.Vendedor").RelatedTable = vendedores
            comando.AddTextFilter("Hasta Vendedor (Cliente)", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 3, "C.Vendedor").RelatedTable = vendedores
            ' Equality filter on the payment type of the joined FPagos row (FP.TipoPago), not on a
            ' column of RC.
            comando.AddTextFilter("Tipo Pago", Pribeza.Data.SearchCondition.Equals, False, 3, "FP.TipoPago").RelatedTable = TiposPago
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RC.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RC.Banco").RelatedTable = bancos
            ' The expression is 0 for a receipt with any pending amount and 1 when pendiente is
            ' exactly 0. ABS makes negative balances count too: pendiente -12.50 gives ABS 12.50 >
            ' 0, hence 0. The items below are added in the order Si, NO, the same order as the
            ' expression's 0 (pending) and 1 (settled), so keep both sides aligned.
            Dim campo As New Pribeza.Data.SearchComboBoxField("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, "iif (ABS(RC.pendiente)>0,0,1)")
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            ' Required and preselected on index 0, so the listing opens with Si selected and this
            ' condition cannot be left empty.
            campo.IsRequired = True
            campo.SelectedIndex = 0
            ' The field was built with New and never received comando, so this Fields.Add call is
            ' the only thing that attaches it to the definition.
            comando.Fields.Add(campo)
            comando.AddTextFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RC.Importe")
            comando.AddTextFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RC.Importe")

            ' Two hidden sort fields, FechaVcto first and then RC.ID. Receipts on the same due
            ' date come out in ID order rather than in whatever order the database returns them.
            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RC.FechaVcto"))
            comando.SortBy(0).Show = False
            comando.SortBy(0).DefaultIndex = 0

            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RC.ID"))
            comando.SortBy(1).Show = False
            comando.SortBy(1).DefaultIndex = 0

            ' Unqualified names such as SuFactura and NumeroVcto must stay unique across the base
            ' table and every joined table, otherwise SQL rejects the query as ambiguous.
            comando.AddColumn("RC.id")
            comando.AddColumn("RC.FechaVcto")
            comando.AddColumn("RC.cliente")
            comando.AddColumn("SuFactura")
            ' The alias Nombcliente, not the expression, names this result column, and the same
            ' goes for NombBanco, TPago and FPago below.
            comando.AddColumn("C.nombreFiscal", "Nombcliente")
            comando.AddColumn("NumeroVcto")
            comando.AddColumn("Rc.Importe")
            comando.AddColumn("RC.pendiente")
            comando.AddColumn("RC.pagado")
            comando.AddColumn("RC.concepto")
            comando.AddColumn("RC.Banco")
            comando.AddColumn("RC.Iban")
            comando.AddColumn("B.nombre", "NombBanco")
            comando.AddColumn("TP.nombre", "TPago")
            comando.AddColumn("FP.nombre", "FPago")

            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            ' RecibosCobrosxFecha is the layout paired with this column set.
            reportwindow.LocalReport = New RecibosCobrosxFecha
            reportwindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Relación Recibos de Cobro x Cliente
        ''' </summary>
        Public Sub ListadoRecibosCobroxCliente()
            ListadoRecibosCobroxCliente(Nothing)
        End Sub
        <BlockableReport("Recibos Cobro", "Agrupado por Cliente")>
        Public Sub ListadoRecibosCobroxCliente(ByVal MdiParent As System.Windows.Forms.Form)
            ' Same query as ListadoRecibosCobroxFVto. The differences are the sort keys and an
            ' extra FechaEmision column.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosCobro", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RC")

            comando.DataSetName = "comando"
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "clientes", "cliente", "ID", Pribeza.Data.RelationType.InnerJoin, "C")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Bancos", "banco", "ID", Pribeza.Data.RelationType.InnerJoin, "B")

            Dim rel As New Pribeza.Data.SearchRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", Pribeza.Data.RelationType.InnerJoin, "TP")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.InnerJoin, "FP", rel)

            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "Factura", "ID", Pribeza.Data.RelationType.LeftJoin, "F")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FacturasVenta", "SuFactura", "ID", Pribeza.Data.RelationType.LeftJoin, "FX")


            Dim vendedores As New FENLEREN.Data.Maestros.Otros.Vendedores
            Dim clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim TiposPago As New FENLEREN.Data.Maestros.Tesoreria.TiposPago
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos


            comando.AddDatePickerFilter("Desde Fecha Vto", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RC.FechaVcto")
            comando.AddDatePickerFilter("Hasta Fecha Vto", Pribeza.Data.SearchCondition.LessOrEqualThan, "RC.FechaVcto")

            comando.AddDatePickerFilter("Desde Fecha Emisión", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RC.FechaEmision")
            comando.AddDatePickerFilter("Hasta Fecha Emisión", Pribeza.Data.SearchCondition.LessOrEqualThan, "RC.FechaEmision")

            comando.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RC.Cliente").RelatedTable = clientes
            comando.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RC.Cliente").RelatedTable = clientes

            comando.AddTextFilter("Desde Vendedor (Factura)", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 3, "ISNULL(F.Vendedor, FX.Vendedor)").RelatedTable = vendedores
            comando.AddTextFilter("Hasta Vendedor (Factura)", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 3, "ISNULL(F.Vendedor, FX.Vendedor)").RelatedTable = vendedores
            comando.AddTextFilter("Desde Vendedor (Cliente)", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 3, "C.Vendedor").RelatedTable = vendedores
            comando.AddTextFilter("Hasta Vendedor (Cliente)", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 3, "C.Vendedor").RelatedTable = vendedores
            comando.AddTextFilter("Tipo Pago", Pribeza.Data.SearchCondition.Equals, False, 3, "FP.TipoPago").RelatedTable = TiposPago
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RC.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RC.Banco").RelatedTable = bancos
            Dim campo As New Pribeza.Data.SearchComboBoxField("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, "iif (ABS(RC.pendiente)>0,0,1)")
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            campo.IsRequired = True
            campo.SelectedIndex = 0
            comando.Fields.Add(campo)
            comando.AddTextFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RC.Importe")
            comando.AddTextFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RC.Importe")

            ' Here the hidden sort is RC.Cliente first and FechaVcto second, so each customer's
            ' receipts are listed together and in due-date order.
            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RC.Cliente"))
            comando.SortBy(0).Show = False
            comando.SortBy(0).DefaultIndex = 0

            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RC.FechaVcto"))
            comando.SortBy(1).Show = False
            comando.SortBy(1).DefaultIndex = 0

            comando.AddColumn("RC.id")
            comando.AddColumn("RC.FechaVcto")
            comando.AddColumn("RC.cliente")
            ' RC.FechaEmision is selected only in this customer listing, for the
            ' RecibosCobrosxCliente layout.
            comando.AddColumn("RC.FechaEmision")
            comando.AddColumn("SuFactura")
            comando.AddColumn("C.nombreFiscal", "Nombcliente")
            comando.AddColumn("NumeroVcto")
            comando.AddColumn("Rc.Importe")
            comando.AddColumn("RC.pendiente")
            comando.AddColumn("RC.pagado")
            comando.AddColumn("RC.concepto")
            comando.AddColumn("RC.Banco")
            comando.AddColumn("RC.Iban")
            comando.AddColumn("B.nombre", "NombBanco")
            comando.AddColumn("TP.nombre", "TPago")
            comando.AddColumn("FP.nombre", "FPago")

            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            ' RecibosCobrosxCliente is the layout that receives the sorted rows.
            reportwindow.LocalReport = New RecibosCobrosxCliente
            reportwindow.ShowReport(MdiParent)
        End Sub
        ''' <summary>
        ''' Previsión de cobro por meses
        ''' </summary>
        Public Sub ListadoPrevisionCobroxMes()
            ListadoPrevisionCobroxMes(Nothing)
        End Sub
        <BlockableReport("Recibos Cobro", "Prevision Cobro por Mes")>
        Public Sub ListadoPrevisionCobroxMes(ByVal MdiParent As System.Windows.Forms.Form)
            ' Monthly forecast over RecibosCobro without any join. The columns use unqualified
            ' FechaVcto and pendiente, which resolve against RC alone.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosCobro", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RC")
            comando.DataSetName = "comando"

            Dim clientes As New FENLEREN.Data.Maestros.Clientes.Clientes
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos

            ' Year filter preset to the current fiscal year from the preferences. A receipt due on
            ' 10/02 of another year is excluded even if the month range allows February.
            comando.AddNumericFilter("Año", Pribeza.Data.SearchCondition.Equals, "Year(FechaVcto)").Result = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
            ' CDec turns the default month bounds into Decimal values 1 and 12, covering the whole
            ' year. Narrowing to 3..5 keeps only March–May receipts, and the other month columns
            ' then sum to 0.
            comando.AddNumericFilter("Desde Mes", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "Month(FechaVcto)").Result = CDec("1")
            comando.AddNumericFilter("Hasta Mes", Pribeza.Data.SearchCondition.LessOrEqualThan, "Month(FechaVcto)").Result = CDec("12")
            comando.AddTextFilter("Desde Cliente", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RC.Cliente").RelatedTable = clientes
            comando.AddTextFilter("Hasta Cliente", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RC.Cliente").RelatedTable = clientes
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RC.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RC.Banco").RelatedTable = bancos

            ' Same pending/settled expression as in the receipt listings, but hidden. With
            ' SelectedIndex 0 fixed, the user cannot switch this forecast to settled receipts.
            Dim campo As New Pribeza.Data.SearchComboBoxField("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, "iif(ABS(RC.pendiente)>0,0,1)")
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            campo.IsRequired = True
            campo.SelectedIndex = 0
            campo.Hidden = True
            comando.Fields.Add(campo)


            ' The dia and ano aliases feed RecuperaSQL's GROUP BY on ano, dia and its ORDER BY on
            ' dia. Renaming either column breaks the outer query built there.
            comando.AddColumn("day(FechaVcto)", "dia")
            comando.AddColumn("year(FechaVcto)", "ano")


            ' Each row puts its pendiente into the single column of its due month and 0 into the
            ' other eleven. Trace: FechaVcto 14/04 with pendiente 300 gives Abril 300 and 0
            ' elsewhere, plus dia 14.
            comando.AddColumn("case Month(FechaVcto) when 1 then pendiente else 0 end", "Enero")
            comando.AddColumn("case Month(FechaVcto) when 2 then pendiente else 0 end", "Febrero")
            comando.AddColumn("case Month(FechaVcto) when 3 then pendiente else 0 end", "Marzo")
            comando.AddColumn("case Month(FechaVcto) when 4 then pendiente else 0 end", "Abril")
            comando.AddColumn("case Month(FechaVcto) when 5 then pendiente else 0 end", "Mayo")
            comando.AddColumn("case Month(FechaVcto) when 6 then pendiente else 0 end", "Junio")
            comando.AddColumn("case Month(FechaVcto) when 7 then pendiente else 0 end", "Julio")
            comando.AddColumn("case Month(FechaVcto) when 8 then pendiente else 0 end", "Agosto")
            comando.AddColumn("case Month(FechaVcto) when 9 then pendiente else 0 end", "Septiembre")
            comando.AddColumn("case Month(FechaVcto) when 10 then pendiente else 0 end", "Octubre")
            ' The November alias is Nov, and RecuperaSQL sums it as nov. These names must match,
            ' so rename them together.
            comando.AddColumn("case Month(FechaVcto) when 11 then pendiente else 0 end", "Nov")
            comando.AddColumn("case Month(FechaVcto) when 12 then pendiente else 0 end", "Diciembre")

            ' Attached before the window is created. When the definition raises ResultPreview,
            ' RecuperaSQL replaces the generated SQL with the grouped version.
            AddHandler comando.ResultPreview, AddressOf RecuperaSQL

            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            reportwindow.LocalReport = New PrevisionCobroxMeses
            ' Sets decimal places from the company's DecimalesUnidades on named items of the
            ' report. The names (Enero1, TEnero1, TTotal1, and so on) are not query column
            ' aliases, and these lookups run after LocalReport has been assigned.
            reportwindow("Enero1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Febrero1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Marzo1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Abril1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Mayo1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Junio1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Julio1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Agosto1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Septiembre1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Octubre1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Nov1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("Dic1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TotalDia1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TEnero1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TFebrero1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TMarzo1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TAbril1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TMayo1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TJunio1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TJulio1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TAgosto1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TSeptiembre1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TOctubre1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TNoviembre1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TDiciembre1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TotalDia1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades
            reportwindow("TTotal1").NumericFormat.DecimalPlaces = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesUnidades

            ' Shown only after the layout's numeric formats are set.
            reportwindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Relación Recibos de Pago
        ''' </summary>
        Public Sub ListadoRecibosPagoxBanco()
            ListadoRecibosPagoxBanco(Nothing)
        End Sub
        <BlockableReport("Recibos Pago", "Agrupado por Banco")>
        Public Sub ListadoRecibosPagoxBanco(ByVal MdiParent As System.Windows.Forms.Form)
            ' Payment receipts, base table RecibosPago aliased RP.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosPago", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RP")

            comando.DataSetName = "comando"

            ' Rel joins Bancos on BancoPropio under alias B and is chained to the proveedores
            ' relation rather than added to RP directly. The proveedores join needs both proveedor
            ' = ID and esAcreedor = esAcreedor to match, so a row with Proveedor 000123 and
            ' EsAcreedor 1 pairs only with the P row that has ID 000123 and esAcreedor 1.
            Dim Rel As New Pribeza.Data.SearchRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Bancos", "BancoPropio", "ID", Pribeza.Data.RelationType.InnerJoin, "B")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "proveedores", New String() {"proveedor", "esAcreedor"}, New String() {"ID", "esAcreedor"}, Pribeza.Data.RelationType.InnerJoin, "P", Rel)

            ' Inner join to FPagos: payments without a matching FPago are excluded. No TipoPago
            ' chain is attached here, so TP is not available in this listing.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.InnerJoin, "FP")


            Dim proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Dim TiposPago As New FENLEREN.Data.Maestros.Tesoreria.TiposPago
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos


            comando.AddDatePickerFilter("Desde Fecha Vto", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RP.FechaVcto")
            comando.AddDatePickerFilter("Hasta Fecha Vto", Pribeza.Data.SearchCondition.LessOrEqualThan, "RP.FechaVcto")

            comando.AddDatePickerFilter("Desde Fecha Emisión", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RP.FechaEmision")
            comando.AddDatePickerFilter("Hasta Fecha Emisión", Pribeza.Data.SearchCondition.LessOrEqualThan, "RP.FechaEmision")


            ' Combo on Rp.EsAcreedor with items listed Proveedor then Acreedor, compared as a
            ' number. CanDelete is set on this filter but not on the required pending filter.
            Dim c As Pribeza.Data.SearchComboBoxField = comando.AddComboBoxFilter("¿Acreedor o Proveedor?", Pribeza.Data.SearchCondition.Equals, New String() {"Proveedor", "Acreedor"}, New String() {"Rp.EsAcreedor"})
            c.ResultType = Pribeza.WinForms.DbContentType.Numeric
            c.CanDelete = True

            ' Supplier range on RP.Proveedor alone, inclusive at both ends. Pair it with the
            ' Acreedor combo to keep suppliers and creditors apart.
            comando.AddTextFilter("Desde Proveedor", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Hasta Proveedor", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Tipo Pago", Pribeza.Data.SearchCondition.Equals, False, 3, "FP.TipoPago").RelatedTable = TiposPago
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos

            ' Pending/settled selector on RP.pendiente, with the same 0 (pending) / 1 (settled)
            ' expression and the same Si, NO item order as the collection listings.
            Dim campo As New Pribeza.Data.SearchComboBoxField("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, "iif (ABS(RP.pendiente)>0,0,1)")
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            campo.IsRequired = True
            campo.SelectedIndex = 0
            comando.Fields.Add(campo)
            comando.AddTextFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RP.Importe")
            comando.AddTextFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RP.Importe")


            ' Hidden sorts on RP.Banco then RP.FechaVcto, grouping payments per bank and ordering
            ' each group by due date.
            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RP.Banco"))
            comando.SortBy(0).Show = False


            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RP.FechaVcto"))
            comando.SortBy(1).Show = False


            comando.AddColumn("RP.ID")
            comando.AddColumn("RP.FechaVcto")
            comando.AddColumn("RP.Proveedor")
            comando.AddColumn("RP.EsAcreedor")
            comando.AddColumn("SuFactura")
            comando.AddColumn("P.NombreFiscal")
            comando.AddColumn("NumeroVcto")
            comando.AddColumn("RP.Importe")
            comando.AddColumn("RP.pendiente")
            comando.AddColumn("RP.pagado")
            comando.AddColumn("RP.FechaEmision")
            comando.AddColumn("RP.concepto")
            ' BancoPropio is returned under the name Banco. It is the same column the B relation
            ' joins on, so NombBanco names that bank.
            comando.AddColumn("BancoPropio", "Banco")
            comando.AddColumn("RP.IBAN")
            comando.AddColumn("B.nombre", "NombBanco")

            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            ' RecibosPagosxBanco is the layout for this column set.
            reportwindow.LocalReport = New RecibosPagosxBanco
            reportwindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Relación Recibos de Pago
        ''' </summary>
        Public Sub ListadoRecibosPagoxFVto()
            ListadoRecibosPagoxFVto(Nothing)
        End Sub
        <BlockableReport("Recibos Pago", "Agrupado por Fecha Vto")>
        Public Sub ListadoRecibosPagoxFVto(ByVal MdiParent As System.Windows.Forms.Form)
            ' Payment receipts by due date. The join set differs from the by-bank listing: B hangs
            ' on banco directly and TP is chained under FP.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosPago", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RP")

            comando.DataSetName = "comando"
            ' Same two-column proveedores join as above: both proveedor/ID and esAcreedor must
            ' match.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "proveedores", New String() {"proveedor", "esAcreedor"}, New String() {"ID", "esAcreedor"}, Pribeza.Data.RelationType.InnerJoin, "P")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Bancos", "banco", "ID", Pribeza.Data.RelationType.InnerJoin, "B")

            ' rel2 chains TipoPago onto FPagos under alias TP, which the TP.nombre column relies
            ' on.
            Dim rel2 As New Pribeza.Data.SearchRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", Pribeza.Data.RelationType.InnerJoin, "TP")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.InnerJoin, "FP", rel2)

            Dim proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Dim TiposPago As New FENLEREN.Data.Maestros.Tesoreria.TiposPago
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos


            comando.AddDatePickerFilter("Desde Fecha Vto", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RP.FechaVcto")
            comando.AddDatePickerFilter("Hasta Fecha Vto", Pribeza.Data.SearchCondition.LessOrEqualThan, "RP.FechaVcto")
            comando.AddDatePickerFilter("Desde Fecha Emisión", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RP.FechaEmision")
            comando.AddDatePickerFilter("Hasta Fecha Emisión", Pribeza.Data.SearchCondition.LessOrEqualThan, "RP.FechaEmision")

            ' Same supplier/creditor combo on Rp.EsAcreedor, numeric and deletable.
            Dim c As Pribeza.Data.SearchComboBoxField = comando.AddComboBoxFilter("¿Acreedor o Proveedor?", Pribeza.Data.SearchCondition.Equals, New String() {"Proveedor", "Acreedor"}, New String() {"Rp.EsAcreedor"})
            c.ResultType = Pribeza.WinForms.DbContentType.Numeric
            c.CanDelete = True


            comando.AddTextFilter("Desde Proveedor", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Hasta Proveedor", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Tipo Pago", Pribeza.Data.SearchCondition.Equals, False, 3, "FP.TipoPago").RelatedTable = TiposPago
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos
            ' Pending selector on RP.pendiente, required, opening on Si.
            Dim campo As New Pribeza.Data.SearchComboBoxField("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, "iif(ABS(RP.pendiente)>0,0,1)")
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            campo.IsRequired = True
            campo.SelectedIndex = 0
            comando.Fields.Add(campo)
            comando.AddTextFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RP.Importe")
            comando.AddTextFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RP.Importe")

            ' Hidden sorts FechaVcto then RP.ID, so payments due on the same day keep a stable ID
            ' order.
            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(0).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RP.FechaVcto"))
            comando.SortBy(0).Show = False
            comando.SortBy.Add(New Pribeza.Data.SortField("Ordenar por....", True, Pribeza.Data.SortField.SortType.ASC))
            comando.SortBy(1).Items.Add(New Pribeza.WinForms.ExtendedComboItem("RP.ID"))
            comando.SortBy(1).Show = False
            ' Narrower column set than the by-bank listing: no pagado, concepto or FechaEmision
            ' columns are selected.
            comando.AddColumn("RP.id")
            comando.AddColumn("RP.FechaVcto")
            comando.AddColumn("RP.proveedor")
            comando.AddColumn("SuFactura")
            comando.AddColumn("P.nombreFiscal", "NombProveedor")
            comando.AddColumn("NumeroVcto")
            comando.AddColumn("RP.Importe")
            comando.AddColumn("RP.pendiente")
            comando.AddColumn("RP.Iban")
            comando.AddColumn("FP.nombre", "FPago")
            comando.AddColumn("TP.nombre", "TPago")

            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            ' RecibosPagosxFecha receives these rows.
            reportwindow.LocalReport = New RecibosPagosxFecha

            reportwindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Relación Recibos de Pago
        ''' </summary>
        Public Sub ListadoRecibosPagoxProveedor()
            ListadoRecibosPagoxProveedor(Nothing)
        End Sub
        <BlockableReport("Recibos Pago", "Listado de Previsión de Pagos por Proveedores")>
        Public Sub ListadoRecibosPagoxProveedor(ByVal MdiParent As System.Windows.Forms.Form)
            ' Supplier forecast over RecibosPago. This is the only listing here that sets a Title
            ' on the definition.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosPago", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RP")

            comando.DataSetName = "comando"
            comando.Title = "Listado de Previsión de Pagos por Proveedores"
            ' The same composite proveedores join, plus B on banco and TP chained through FP.
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "proveedores", New String() {"proveedor", "esAcreedor"}, New String() {"ID", "esAcreedor"}, Pribeza.Data.RelationType.InnerJoin, "P")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "Bancos", "banco", "ID", Pribeza.Data.RelationType.InnerJoin, "B")
            Dim rel2 As New Pribeza.Data.SearchRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "TipoPago", "TipoPago", "ID", Pribeza.Data.RelationType.InnerJoin, "TP")
            comando.AddRelation(FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "FPagos", "FPago", "ID", Pribeza.Data.RelationType.InnerJoin, "FP", rel2)

            Dim proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Dim TiposPago As New FENLEREN.Data.Maestros.Tesoreria.TiposPago
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos


            comando.AddDatePickerFilter("Desde Fecha Vto", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RP.FechaVcto")
            comando.AddDatePickerFilter("Hasta Fecha Vto", Pribeza.Data.SearchCondition.LessOrEqualThan, "RP.FechaVcto")

            comando.AddDatePickerFilter("Desde Fecha Emisión", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "RP.FechaEmision")
            comando.AddDatePickerFilter("Hasta Fecha Emisión", Pribeza.Data.SearchCondition.LessOrEqualThan, "RP.FechaEmision")

            Dim c As Pribeza.Data.SearchComboBoxField = comando.AddComboBoxFilter("¿Acreedor o Proveedor?", Pribeza.Data.SearchCondition.Equals, New String() {"Proveedor", "Acreedor"}, New String() {"RP.EsAcreedor"})
            c.ResultType = Pribeza.WinForms.DbContentType.Numeric
            c.CanDelete = True
            comando.AddTextFilter("Desde Proveedor", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Hasta Proveedor", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Tipo Pago", Pribeza.Data.SearchCondition.Equals, False, 3, "FP.TipoPago").RelatedTable = TiposPago
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos
            ' Built with AddComboBoxFilter, as the Acreedor combo is, instead of New followed by
            ' Fields.Add. That is why this listing has no separate Fields.Add call. The items and
            ' the 0/1 expression match the other pending selectors.
            Dim campo As Pribeza.Data.SearchComboBoxField = comando.AddComboBoxFilter("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, New String() {"iif(ABS(RP.pendiente)>0,0,1)"})
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            campo.IsRequired = True
            campo.SelectedIndex = 0
            ' Numeric filters here, where the other listings use text filters for the amount range
            ' on the same kind of column.
            comando.AddNumericFilter("Desde Importe", Pribeza.Data.SearchCondition.GreaterOrEqualThan, 2, "RP.Importe")
            comando.AddNumericFilter("Hasta Importe", Pribeza.Data.SearchCondition.LessOrEqualThan, 2, "RP.Importe")

            ' No hidden SortBy field is added in this listing, and RP.EsAcreedor is selected
            ' alongside the supplier code.
            comando.AddColumn("RP.ID")
            comando.AddColumn("RP.FechaVcto")
            comando.AddColumn("RP.EsAcreedor")
            comando.AddColumn("RP.proveedor")
            comando.AddColumn("SuFactura")
            comando.AddColumn("P.nombreFiscal", "NombProveedor")
            comando.AddColumn("NumeroVcto")
            comando.AddColumn("RP.Importe")
            comando.AddColumn("RP.pendiente")
            comando.AddColumn("RP.Iban")
            comando.AddColumn("FP.nombre", "FPago")
            comando.AddColumn("TP.nombre", "TPago")

            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            ' RecibosPagosxProveedor is the layout for these columns.
            reportwindow.LocalReport = New RecibosPagosxProveedor

            reportwindow.ShowReport(MdiParent)
        End Sub

        ''' <summary>
        ''' Previsión de pago por meses
        ''' </summary>
        Public Sub ListadoPrevisionPagosxMes()
            ListadoPrevisionPagosxMes(Nothing)
        End Sub
        <BlockableReport("Recibos Cobro", "Prevision Pagos por Mes")>
        Public Sub ListadoPrevisionPagosxMes(ByVal MdiParent As System.Windows.Forms.Form)
            ' Monthly payment forecast over RecibosPago. Its filters and month columns mirror
            ' ListadoPrevisionCobroxMes, with supplier and Acreedor filters in place of the
            ' customer ones.
            Dim comando As New Pribeza.Data.ReportDefinition(Pribeza.Data.IConn.DefaultConnection, "RecibosPago", FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema, "RP")
            comando.DataSetName = "comando"

            Dim proveedores As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Dim bancos As New FENLEREN.Data.Maestros.Tesoreria.Bancos

            ' Year defaults to the current fiscal year, and the months default to 1..12 as Decimal
            ' values.
            comando.AddNumericFilter("Año", Pribeza.Data.SearchCondition.Equals, "Year(FechaVcto)").Result = FENLEREN.Data.GlobalCompoments.Preferences.CurrentEjercicio
            comando.AddNumericFilter("Desde Mes", Pribeza.Data.SearchCondition.GreaterOrEqualThan, "Month(FechaVcto)").Result = CDec("1")
            comando.AddNumericFilter("Hasta Mes", Pribeza.Data.SearchCondition.LessOrEqualThan, "Month(FechaVcto)").Result = CDec("12")

            ' Supplier/creditor combo on RP.EsAcreedor, optional through CanDelete.
            Dim c As Pribeza.Data.SearchComboBoxField = comando.AddComboBoxFilter("¿Acreedor o Proveedor?", Pribeza.Data.SearchCondition.Equals, New String() {"Proveedor", "Acreedor"}, New String() {"RP.EsAcreedor"})
            c.ResultType = Pribeza.WinForms.DbContentType.Numeric
            c.CanDelete = True
            comando.AddTextFilter("Desde Proveedor", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Hasta Proveedor", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 6, "RP.Proveedor").RelatedTable = proveedores
            comando.AddTextFilter("Desde Banco", Pribeza.Data.SearchCondition.GreaterOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos
            comando.AddTextFilter("Hasta Banco", Pribeza.Data.SearchCondition.LessOrEqualThan, True, 4, "RP.Banco").RelatedTable = bancos

            ' Hidden pending selector fixed on its first item, as in the collection forecast.
            Dim campo As New Pribeza.Data.SearchComboBoxField("¿Pendiente de pago?", Pribeza.Data.SearchCondition.Equals, New String() {}, "iif(ABS(RP.pendiente)>0,0,1)")
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("Si"))
            campo.ComboBoxItems.Add(New Pribeza.WinForms.ExtendedComboItem("NO"))
            campo.ResultType = Pribeza.WinForms.DbContentType.Numeric
            campo.IsRequired = True
            campo.SelectedIndex = 0
            campo.Hidden = True
            comando.Fields.Add(campo)

            ' Day-of-month and year of the due date, returned as dia and ano next to the month
            ' columns.
            comando.AddColumn("day(FechaVcto)", "dia")
            comando.AddColumn("year(FechaVcto)", "ano")


            ' One column per month. A row's pendiente lands only in the column of its due month:
            ' FechaVcto 03/11 with pendiente 80 gives Nov 80 and 0 in the other months.
            comando.AddColumn("case Month(FechaVcto) when 1 then pendiente else 0 end", "Enero")
            comando.AddColumn("case Month(FechaVcto) when 2 then pendiente else 0 end", "Febrero")
            comando.AddColumn("case Month(FechaVcto) when 3 then pendiente else 0 end", "Marzo")
            comando.AddColumn("case Month(FechaVcto) when 4 then pendiente else 0 end", "Abril")
            comando.AddColumn("case Month(FechaVcto) when 5 then pendiente else 0 end", "Mayo")
            comando.AddColumn("case Month(FechaVcto) when 6 then pendiente else 0 end", "Junio")
            comando.AddColumn("case Month(FechaVcto) when 7 then pendiente else 0 end", "Julio")
            comando.AddColumn("case Month(FechaVcto) when 8 then pendiente else 0 end", "Agosto")
            comando.AddColumn("case Month(FechaVcto) when 9 then pendiente else 0 end", "Septiembre")
            comando.AddColumn("case Month(FechaVcto) when 10 then pendiente else 0 end", "Octubre")
            comando.AddColumn("case Month(FechaVcto) when 11 then pendiente else 0 end", "Nov")
            comando.AddColumn("case Month(FechaVcto) when 12 then pendiente else 0 end", "Diciembre")


            Dim reportwindow As New FrmReportWindow
            reportwindow.ReportDefinition = comando
            ' PrevisionPagosxMeses is the layout for this forecast. No decimal-place settings are
            ' applied before showing it.
            reportwindow.LocalReport = New PrevisionPagosxMeses
            reportwindow.ShowReport(MdiParent)
        End Sub
        ''' <summary>
        ''' ResultPreview handler attached by ListadoPrevisionCobroxMes. It reads the SQL built by
        ''' the definition and writes back a wrapped query, so it must keep the inner query intact
        ''' as the {0} subquery.
        ''' </summary>
        Private Sub RecuperaSQL(ByVal Sender As Object, ByVal e As Pribeza.Data.ReportDefinition.ResultPreviewEventArgs)
            ' Groups the per-receipt rows by ano and dia and sums each month column, giving one
            ' row per day of month. Trace: pending 150 due 05/03 and 200 due 05/06 in the same
            ' year both have dia 5, giving one row with marzo 150, junio 200 and 0 elsewhere. Only
            ' dia is selected, so rows are distinct per day when the Año filter limits the data to
            ' one year. The inner SQL is passed as an argument rather than as the format string,
            ' so any braces it contains are inserted as-is.
            e.SQL = String.Format("select dia,sum(enero) as Enero,sum(febrero) as febrero,sum(marzo) as marzo,sum(abril) as abril," _
                    & "sum(mayo) as mayo,sum(junio) as junio,sum(julio) as julio,sum(agosto) as agosto,sum(septiembre) as septiembre," _
                    & "sum(octubre) as octubre,sum(nov) as nov,sum(diciembre) as diciembre" _
                    & " from ({0}) as dd group by ano,dia order by dia ", e.SQL)
        End Sub

    End Module
End Namespace
