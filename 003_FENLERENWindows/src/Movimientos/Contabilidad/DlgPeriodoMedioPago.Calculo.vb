' Computes the average supplier payment period, in days, for the exercise typed in TxtEjercicio
' and for the exercise before it, then fills the dialog's labels and four grids. CmdGenerar_Click
' first fixes a cutoff date. It calls CalculaPeriodoMedioPago once per year to get amount-weighted
' day sums and totals for paid and pending receipts, divides these into ratios and blends them
' into one period. It then runs four listing queries (pending and paid, current and previous year)
' and loads each reader into its grid. Every query reads from the schema and connection held in
' GlobalCompoments.Preferences.
Imports FENLEREN.Data
Imports System.Data.Common
Imports System.Data.SqlClient

Namespace Movimientos.Contabilidad
Partial Public Class DlgPeriodoMedioPago
    Inherits Pribeza.Language.LanguageForm

    ''' <summary>
    ''' Nothing happens when the exercise box is empty; text that is not a number fails in the CDbl
    ''' and CInt conversions below.
    ''' </summary>
    Private Sub CmdGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGenerar.Click

        Dim FFin As DateTime
        Dim sSql As String
        Dim RatioACT As Decimal
        Dim RatioBACT As Decimal
        Dim TotPActual As Decimal
        Dim TotPPendActual As Decimal

        If TxtEjercicio.Text <> String.Empty Then
            RatioACT = 0
            RatioBACT = 0
            ' The cutoff is today with the time part dropped, capped at 31 December of the current
            ' exercise in preferences. This way, pending receipts of a closed year age only up to
            ' that year's end, not up to today.
            FFin = Now.ToShortDateString
            If FFin > CDate("31/12/" & GlobalCompoments.Preferences.CurrentEjercicio) Then FFin = CDate("31/12/" & GlobalCompoments.Preferences.CurrentEjercicio)
            LblEjerActual.Text = "Ejercicio " & TxtEjercicio.Text
            LblEjerAnt.Text = "Ejercicio " & CDbl(TxtEjercicio.Text) - 1
            ' Returns raw weighted sums (amount times days) in RatioACT and RatioBACT, plus the
            ' totals they were weighted by; dividing here turns them into averages. Example:
            ' payments of 100 at 30 days and 300 at 10 days give 6000 / 400 = 15.
            Call CalculaPeriodoMedioPago(TxtEjercicio.Text, FFin, RatioACT, RatioBACT, TotPActual, TotPPendActual)
            ' The guard leaves the ratio at 0 when nothing was paid, so there is no division by
            ' zero.
            If TotPActual > 0 Then
                RatioACT = System.Math.Round(RatioACT / TotPActual, 2)
            End If
            LblRatioAAct.Text = Format(RatioACT, "#,##0.00")
            If TotPPendActual > 0 Then
                RatioBACT = System.Math.Round(RatioBACT / TotPPendActual, 2)
            End If
            LblRatioBAct.Text = Format(RatioBACT, "#,##0.00")
            LblPagosRAct.Text = Format(TotPActual, "c")
            LblPagosPAct.Text = Format(TotPPendActual, "c")

            If TotPActual > 0 OrElse TotPPendActual > 0 Then
                ' Weights each ratio by its total again to give one average over all the money,
                ' paid or pending. Continuing the example with 200 pending at 60 days: (15*400 +
                ' 60*200) / 600 = 30. The ratios were already rounded to two decimals, so this can
                ' differ slightly from dividing the unrounded sums.
                LblPeriodoAct.Text = Format(System.Math.Round(((RatioACT * TotPActual) + (RatioBACT * TotPPendActual)) / (TotPActual + TotPPendActual), 2), "#,##0.00") & " Días"

            Else
                ' Without this branch the formula above would divide by zero when the year has
                ' neither paid nor pending amounts.
                LblPeriodoAct.Text = 0 & " Dias"
            End If

            ' Reusing the same variables for the previous year works because
            ' CalculaPeriodoMedioPago zeroes all four outputs first. FFin is not moved back a
            ' year, so the previous year's pending amounts age up to the same cutoff.
            Call CalculaPeriodoMedioPago(CDbl(TxtEjercicio.Text) - 1, FFin, RatioACT, RatioBACT, TotPActual, TotPPendActual)

            If TotPActual > 0 Then
                RatioACT = System.Math.Round(RatioACT / TotPActual, 2)
            End If
            LblRatioAAnt.Text = RatioACT

            If TotPPendActual > 0 Then
                RatioBACT = System.Math.Round(RatioBACT / TotPPendActual, 2)
            End If
            LblRatioBAnt.Text = Format(RatioBACT, "#,##0.00")
            LblPagosRAnt.Text = Format(TotPActual, "c")
            LblPagosPendAnt.Text = Format(TotPPendActual, "c")

            If TotPActual > 0 OrElse TotPPendActual > 0 Then
                LblPeriodoAnt.Text = Format(System.Math.Round(((RatioACT * TotPActual) + (RatioBACT * TotPPendActual)) / (TotPActual + TotPPendActual), 2), "#,##0.00") & " Días"

            Else
                LblPeriodoAnt.Text = 0 & " Días"
            End If

            LblPendientesActual.Text = "PENDIENTES EJERCICIO " & TxtEjercicio.Text
            LblPendientesAnterior.Text = "PENDIENTES EJERCICIO " & (CDbl(TxtEjercicio.Text) - 1).ToString
            LblPagadosAct.Text = "PAGADOS EJERCICIO " & TxtEjercicio.Text
            LblPagadosAnt.Text = "PAGADOS EJERCICIO " & (CDbl(TxtEjercicio.Text) - 1).ToString
            ' Lists receipts issued in the exercise that still have money owed, one row per
            ' receipt. Dias counts days from the invoice date (or the emission date when no
            ' invoice is linked) to the cutoff, 0 when that date is after the cutoff, summed over
            ' each joined payment row of the receipt. ImpPendiente subtracts only payments whose
            ' entry falls in a year up to the exercise, and HAVING drops receipts with nothing
            ' left.
            sSql = String.Format("SELECT  R.id As Recibo,
                                        sum( CASE WHEN '{0}'< (CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END) 
						                        THEN 0				
						                        ELSE DATEDIFF(DAY,CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END ,'{1}') END) as Dias,
                                        R.importe As ImpRecibo,r.importe - sum( case when year(a.fecha)<={2} then isnull(P.importe,0) else 0 end ) As ImpPendiente,
                                        Prov.nombrefiscal,Case When f.FechaFactura Is null Then r.FechaEmision Else f.FechaFactura End As fecha,f.ID as Factura,r.FechaVcto
                                        FROM {3}.RecibosPago R 
                                        LEFT JOIN {4}.detallepagos P ON r.id=P.recibo 
						                        LEFT JOIN {5}.Proveedores Prov ON r.Proveedor =Prov.id and r.EsAcreedor =prov.EsAcreedor 
                                        LEFT JOIN {6}.FacturasRecibidas F ON R.Factura =f.id and r.Ejercicio =f.Ejercicio
                                        LEFT JOIN {7}.Asientos  A ON A.Ejercicio  =p.Ejercicio  and A.ID  =p.Asiento 
                                        WHERE YEAR(R.fechaemision)={8}  
                                        GROUP BY R.id, R.Importe, r.FechaEmision, f.fechafactura,f.id,r.FechaVcto ,nombrefiscal
                                        HAVING r.importe - sum( case when year(a.fecha)<={9} then isnull(P.importe,0) else 0 end )  > 0 
                                        ORDER BY Recibo", FFin, FFin, CInt(TxtEjercicio.Text), GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, CInt(TxtEjercicio.Text), CInt(TxtEjercicio.Text))
            ' A Nothing reader ends the handler, so the grids after this one keep whatever they
            ' showed before.
            Using oDr As SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sSql)
                If oDr Is Nothing Then Exit Sub
                DgvPendAct.LoadData(oDr)
            End Using
            ' The same pending listing for the previous exercise; only the year placeholders
            ' change.
            sSql = String.Format("SELECT  R.id As Recibo,
                                        sum( CASE WHEN '{0}'< (CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END) 
						                        THEN 0				
						                        ELSE DATEDIFF(DAY,CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END ,'{1}') END) as Dias,
                                        R.importe As ImpRecibo,r.importe - sum( case when year(a.fecha)<={2} then isnull(P.importe,0) else 0 end ) As ImpPendiente,
                                        Prov.nombrefiscal,Case When f.FechaFactura Is null Then r.FechaEmision Else f.FechaFactura End As fecha,f.ID as Factura,r.FechaVcto
                                        FROM {3}.RecibosPago R 
                                        LEFT JOIN {4}.detallepagos P ON r.id=P.recibo 
						                        LEFT JOIN {5}.Proveedores Prov ON r.Proveedor =Prov.id and r.EsAcreedor =prov.EsAcreedor 
                                        LEFT JOIN {6}.FacturasRecibidas F ON R.Factura =f.id and r.Ejercicio =f.Ejercicio
                                        LEFT JOIN {7}.Asientos  A ON A.Ejercicio  =p.Ejercicio  and A.ID  =p.Asiento 
                                        WHERE YEAR(R.fechaEmision)={8}  
                                        GROUP BY R.id, R.Importe, r.FechaEmision, f.fechafactura,f.id,r.FechaVcto ,nombrefiscal
                                        HAVING r.importe - sum( case when year(a.fecha)<={9} then isnull(P.importe,0) else 0 end )  > 0 
                                        ORDER BY Recibo", FFin, FFin, (CDbl(TxtEjercicio.Text) - 1).ToString, GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, (CDbl(TxtEjercicio.Text) - 1).ToString, (CDbl(TxtEjercicio.Text) - 1).ToString)

            Using oDr1 As SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sSql)
                If oDr1 Is Nothing Then Exit Sub
                DgvPendAnt.LoadData(oDr1)
            End Using

            'pagados                      
            sSql = String.Format("SELECT  R.id As Recibo,
                                        sum( CASE WHEN a.fecha< (CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END) 
						                        THEN 0				
						                        ELSE DATEDIFF(DAY,CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END ,a.fecha) END) as Dias,
                                        R.importe As ImpRecibo,sum( case when year(a.fecha)<={0} then isnull(P.importe,0) else 0 end ) As ImpPagado,
                                        Prov.nombrefiscal,Case When f.FechaFactura Is null Then r.FechaEmision Else f.FechaFactura End As fecha,f.ID as Factura,r.FechaVcto
                                        FROM {1}.RecibosPago R 
                                        LEFT JOIN {2}.detallepagos P ON r.id=P.recibo 
						                        LEFT JOIN {3}.Proveedores Prov ON r.Proveedor =Prov.id and r.EsAcreedor =prov.EsAcreedor 
                                        LEFT JOIN {4}.FacturasRecibidas F ON R.Factura =f.id and r.Ejercicio =f.Ejercicio
                                        LEFT JOIN {5}.Asientos  A ON A.Ejercicio  =p.Ejercicio  and A.ID  =p.Asiento 
                                        WHERE YEAR(R.fechaEmision)={6}  
                                        GROUP BY R.id, R.Importe, r.FechaEmision, f.fechafactura,f.id,r.FechaVcto ,nombrefiscal
                                        HAVING sum( case when year(a.fecha)<={7}   then isnull(P.importe,0) else 0 end )  > 0 
                                        ORDER BY Recibo", CInt(TxtEjercicio.Text), GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, CInt(TxtEjercicio.Text), CInt(TxtEjercicio.Text))
            ' The paid listing above sums, per receipt, payments whose entry falls in a year up to
            ' the exercise as ImpPagado, and keeps receipts where that sum is positive. Its Dias
            ' runs from the invoice or emission date to each entry date, counting 0 for entries
            ' dated earlier.
            Using oDr2 As SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sSql)
                If oDr2 Is Nothing Then Exit Sub
                DgvPagadoAct.LoadData(oDr2)
            End Using

            ' The same paid listing for the previous exercise, with only the year placeholders
            ' changed.
            sSql = String.Format("SELECT  R.id As Recibo,
                                        sum( CASE WHEN a.fecha< (CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END) 
						                        THEN 0				
						                        ELSE DATEDIFF(DAY,CASE WHEN f.FechaFactura Is null THEN r.FechaEmision ELSE f.FechaFactura END ,a.fecha) END) as Dias,
                                        R.importe As ImpRecibo,sum( case when year(a.fecha)<={0} then isnull(P.importe,0) else 0 end ) As ImpPagado,
                                        Prov.nombrefiscal,Case When f.FechaFactura Is null Then r.FechaEmision Else f.FechaFactura End As fecha,f.ID as Factura,r.FechaVcto
                                        FROM {1}.RecibosPago R 
                                        LEFT JOIN {2}.detallepagos P ON r.id=P.recibo 
						                        LEFT JOIN {3}.Proveedores Prov ON r.Proveedor =Prov.id and r.EsAcreedor =prov.EsAcreedor 
                                        LEFT JOIN {4}.FacturasRecibidas F ON R.Factura =f.id and r.Ejercicio =f.Ejercicio
                                        LEFT JOIN {5}.Asientos  A ON A.Ejercicio  =p.Ejercicio  and A.ID  =p.Asiento 
                                        WHERE YEAR(R.fechaEmision)={6}  
                                        GROUP BY R.id, R.Importe, r.FechaEmision, f.fechafactura,f.id,r.FechaVcto ,nombrefiscal
                                        HAVING sum( case when year(a.fecha)<={7}   then isnull(P.importe,0) else 0 end )  > 0 
                                        ORDER BY Recibo", (CDbl(TxtEjercicio.Text) - 1).ToString, GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, (CDbl(TxtEjercicio.Text) - 1).ToString, (CDbl(TxtEjercicio.Text) - 1).ToString)
            Using oDr3 As SqlDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sSql)
                If oDr3 Is Nothing Then Exit Sub
                DgvPagadoAnt.LoadData(oDr3)
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Closes the dialog with a Cancel result, whatever figures were generated.
    ''' </summary>
    Private Sub CmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalir.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Accumulates figures for receipts issued in pEjercicio: the total paid within that year and
    ''' the total still pending at FFin. Each total has its amount-weighted day sum, in RatioA and
    ''' RatioB; the caller divides these to get averages. All four outputs are reset first, so the
    ''' caller can pass the same variables again.
    ''' </summary>
    Private Sub CalculaPeriodoMedioPago(pEjercicio As Integer, FFin As DateTime, ByRef RatioA As Decimal, ByRef RatioB As Decimal,
                                ByRef TotalPagados As Decimal, ByRef TotalPendientes As Decimal)
        Dim sSql As String

        TotalPagados = 0
        TotalPendientes = 0
        RatioA = 0
        RatioB = 0
        ' Returns one row per receipt and payment detail line, or one row with null payment
        ' columns when the receipt has no detail. The date used is the linked invoice's date,
        ' otherwise the emission date.
        sSql = String.Format("SELECT R.id as Recibo,R.importe as ImpRecibo,P.Asiento,a.Fecha as FechaPago,isnull(P.importe,0) as ImpPago,case when f.FechaFactura is null then r.FechaEmision else f.FechaFactura end as fecha
                    FROM {0}.RecibosPago R 
                        LEFT JOIN {1}.detallepagos P ON r.id=P.recibo 
                        LEFT JOIN {2}.FacturasRecibidas F ON R.Factura =f.id and r.Ejercicio =f.Ejercicio
                        LEFT JOIN {3}.Asientos  A ON A.Ejercicio  =p.Ejercicio  and A.ID =p.Asiento 
                    WHERE YEAR(fechaEmision)={4} ORDER BY Recibo,a.Fecha", GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, pEjercicio)

        Dim Dias As Decimal
        Using oDr As DbDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sSql)
            ' A Nothing reader yields no rows, leaving this pass's totals at zero.
            Do While oDr IsNot Nothing AndAlso oDr.Read
                ' Rows with an entry dated in pEjercicio count as paid, and rows without an entry
                ' add the whole receipt amount as pending. Rows whose entry falls in another year
                ' match neither branch and are skipped in this loop.
                If oDr("Asiento").ToString <> String.Empty AndAlso Year(CDate(oDr("FechaPago").ToString)) = pEjercicio Then
                    TotalPagados += oDr("ImpPago")
                    ' Days run from the invoice or emission date to the payment entry date; a
                    ' payment dated earlier counts as 0 days instead of lowering the sum. Example:
                    ' 100 paid 30 days after the invoice adds 100*30 = 3000 to RatioA.
                    Dias = DateDiff(DateInterval.Day, CDate(oDr("Fecha")), CDate(oDr("FechaPago")))
                    If Dias < 0 Then Dias = 0
                    RatioA += (oDr("ImpPago") * Dias)

                ElseIf oDr("Asiento").ToString = String.Empty Then
                    TotalPendientes += oDr("ImpRecibo")
                    ' Pending amounts age up to the cutoff FFin, not up to today.
                    Dias = DateDiff(DateInterval.Day, CDate(oDr("Fecha")), FFin)
                    If Dias < 0 Then Dias = 0
                    RatioB += oDr("ImpRecibo") * Dias


                End If

            Loop
        End Using

        ' This second pass covers receipts that have payment entries but are not fully paid. WHERE
        ' keeps only joined rows with an entry date, and ImpPendiente is the receipt amount minus
        ' payments entered in years up to pEjercicio. HAVING keeps only receipts with an
        ' outstanding balance above zero.
        sSql = String.Format("SELECT  R.id As Recibo,R.importe As ImpRecibo,r.importe - sum(case when Year(a.Fecha) <= {5} then isnull(P.importe,0) else 0 end) As ImpPendiente,Case When f.FechaFactura Is null Then r.FechaEmision Else f.FechaFactura End As fecha
                    FROM {0}.RecibosPago R 
                        LEFT JOIN {1}.detallepagos P ON r.id=P.recibo 
                        LEFT JOIN {2}.FacturasRecibidas F ON R.Factura =f.id and r.Ejercicio =f.Ejercicio
                        LEFT JOIN {3}.Asientos  A ON A.Ejercicio  =p.Ejercicio  and A.ID =p.Asiento 
                    WHERE Year(fechaEmision) = {4} And a.Fecha Is Not Null
                    GROUP BY R.id, R.Importe, r.FechaEmision, f.fechafactura
                    HAVING r.importe - sum(case when Year(a.Fecha) <= {5} then isnull(P.importe, 0) else 0 end) > 0 
                    ORDER BY Recibo ", GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema,
                                GlobalCompoments.Preferences.CurrentSchema, pEjercicio, pEjercicio)
        Using oDr1 As DbDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(sSql)
            Do While oDr1 IsNot Nothing AndAlso oDr1.Read
                ' Only the outstanding part is added, aged to the cutoff like the first loop's
                ' pending rows. Example: a 500 receipt with 200 paid leaves 300; if that receipt
                ' is 40 days old at FFin, it adds 300*40 = 12000 to RatioB.
                TotalPendientes += oDr1("ImpPendiente")
                Dias = DateDiff(DateInterval.Day, CDate(oDr1("Fecha")), FFin)
                ' A date after the cutoff counts as 0 days, so it cannot reduce the weighted sum.
                If Dias < 0 Then Dias = 0
                RatioB += oDr1("ImpPendiente") * Dias
            Loop
        End Using
    End Sub
End Class
End Namespace
