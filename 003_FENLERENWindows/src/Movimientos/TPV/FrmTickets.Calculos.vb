' Recalculates the ticket grid and handles typed shortcuts in the article grid of the ticket form.
' CalculaTotales spreads the rounding discount and the points discount over the grid lines in
' proportion to their amounts, writes each line's net, then feeds the date, VAT regime and points
' flag into Bases to get the ticket total and earned points. The cell-validation helpers catch
' "*units", "+" or a customer code, and AddOnPreviousLine folds a repeated article into its
' earlier line and then recalculates. EnableForm locks the form once the ticket is closed,
' invoiced or partly paid on credit, and LoadDocuments fills the parking or payments tab.
Imports Guifreaks.NavigationBar
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Articulos.VariantesCase
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Comun
Imports FENLEREN.Data.Movimientos.TPV
Imports FENLEREN.Data.Operations
Imports FENLEREN.FacturaElectronica
Imports FENLEREN.Reporting
Imports FENLEREN.SII
Imports FENLEREN.SII.Clases
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Components
Imports Pribeza.IO
Imports Pribeza.WinForms
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports FENLEREN.Data.Bases
Imports FENLEREN.Data.Maestros.Articulos.TarifasCase

Namespace Movimientos.TPV
Partial Public Class FrmTickets : Inherits BaseWindow

    Protected Friend Overridable Sub CalculaTotales()
        ' The date is required because Bases and the margin VAT lookup both read
        ' TxtFecha.DateValue.Value.
        If DisableAutoRecal OrElse IsLoading OrElse Not TxtFecha.DateValue.HasValue Then Exit Sub
        ' The rounding discount is limited to the range between zero and the grid total: a total
        ' of 50 allows 0..50, and a total of -20 allows -20..0.
        TxtDtoRedondeo.Maxvalue = If(
            (ClImporte).SummaryCell.Value > 0,
            CDec((ClImporte).SummaryCell.Value),
            0)
        TxtDtoRedondeo.MinValue = If(
            (ClImporte).SummaryCell.Value > 0,
            0,
            CDec((ClImporte).SummaryCell.Value))

        Dim BruntoTicket As Decimal = 0
        Dim DtoReTotal As Decimal = TxtDtoRedondeo.Value
        Dim DtoPuntTotal As Decimal = TxtDtoPuntos.Value
        Dim BrutoTicketPnt As Decimal = 0

        If DtoReTotal <> 0 OrElse DtoPuntTotal <> 0 Then
            For Each row As DGVRow In DgvArticulos.Rows
                If Not row.IsNewRow Then
                    If DtoReTotal > 0 Then
                        If row.Cells(ClImporte).Value > 0 Then
                            BruntoTicket += row.Cells(ClImporte).Value
                        End If
                    End If
                    If DtoReTotal < 0 Then
                        If row.Cells(ClImporte).Value < 0 Then
                            BruntoTicket += row.Cells(ClImporte).Value
                        End If
                    End If
                    If DtoPuntTotal > 0 Then
                        If row.Cells(ClImporte).Value > 0 Then
                            BrutoTicketPnt += row.Cells(ClImporte).Value
                        End If
                    End If
                    If DtoPuntTotal < 0 Then
                        If row.Cells(ClImporte).Value < 0 Then
                            BrutoTicketPnt += row.Cells(ClImporte).Value
                        End If
                    End If
                End If
            Next
        End If


        ' The second pass resets every line's rounding discount and net, then gives each matching
        ' line its proportional share, counting down the remaining discount.
        For Each row As DGVRow In DgvArticulos.Rows
            If Not row.IsNewRow Then

                row.Cells(ClDtoRedondeo).Value = 0D
                row.Cells(ClNeto).Value = row.Cells(ClImporte).Value

                Dim DtoReval As Decimal = 0
                Dim DtoPuntval As Decimal = 0

                If DtoReTotal <> 0 AndAlso BruntoTicket <> 0 Then
                    If (DtoReTotal > 0 AndAlso row.Cells(ClImporte).Value > 0) OrElse
                       (DtoReTotal < 0 AndAlso row.Cells(ClImporte).Value < 0) Then
                        ' Share = discount × line amount / base, rounded to cents away from zero,
                        ' e.g. 5 × 30 / 50 = 3.00. The share is capped at what remains, so the
                        ' total handed out never exceeds the discount.
                        DtoReval = System.Math.Round((TxtDtoRedondeo.Value * row.Cells(ClImporte).Value) / BruntoTicket, 2, MidpointRounding.AwayFromZero)
                        If System.Math.Abs(DtoReTotal) < System.Math.Abs(DtoReval) Then DtoReval = DtoReTotal
                        row.Cells(ClDtoRedondeo).Value = DtoReval
                        DtoReTotal -= DtoReval
                    End If
                End If


                ' The points share is worked out like the rounding share, but it has no column of
                ' its own and only lowers the line's net.
                If (DtoPuntTotal <> 0 AndAlso BrutoTicketPnt <> 0 AndAlso
                    DtoPuntTotal > 0 AndAlso row.Cells(ClImporte).Value > 0) OrElse
                    (DtoPuntTotal < 0 AndAlso row.Cells(ClImporte).Value < 0) Then
                    DtoPuntval = System.Math.Round((TxtDtoPuntos.Value * row.Cells(ClImporte).Value) / BrutoTicketPnt, 2, MidpointRounding.AwayFromZero)
                    If System.Math.Abs(DtoPuntTotal) < System.Math.Abs(DtoPuntval) Then DtoPuntval = DtoPuntTotal
                    DtoPuntTotal -= DtoPuntval
                End If

                row.Cells(ClNeto).Value = row.Cells(ClImporte).Value - DtoReval - DtoPuntval
            End If
        Next

        ' The third pass puts any cent left over from rounding onto the first line with a matching
        ' sign. For example, 1.00 split over three lines of 10 gives 0.33 each, and the last 0.01
        ' goes to the first line.
        If DtoReTotal <> 0 OrElse DtoPuntTotal <> 0 Then
            For Each row As DGVRow In DgvArticulos.Rows
                If Not row.IsNewRow Then
                    If (DtoReTotal > 0 AndAlso row.Cells(ClImporte).Value > 0) Then
                        row.Cells(ClDtoRedondeo).Value += DtoReTotal
                        row.Cells(ClNeto).Value -= DtoReTotal
                        DtoReTotal = 0
                    End If
                    If (DtoReTotal < 0 AndAlso row.Cells(ClImporte).Value < 0) Then
                        row.Cells(ClDtoRedondeo).Value += DtoReTotal
                        row.Cells(ClNeto).Value -= DtoReTotal
                        DtoReTotal = 0
                    End If

                    If (DtoPuntTotal > 0 AndAlso row.Cells(ClImporte).Value > 0) Then
                        ' The points remainder changes only the net, because the points share is
                        ' not stored per line.
                        row.Cells(ClNeto).Value -= DtoPuntTotal
                        DtoPuntTotal = 0
                    End If
                    If (DtoPuntTotal < 0 AndAlso row.Cells(ClImporte).Value < 0) Then
                        row.Cells(ClNeto).Value -= DtoPuntTotal
                        DtoPuntTotal = 0
                    End If
                End If
            Next
        End If

        ' Without a VAT regime, Bases is not recomputed and TxtTotal keeps its previous value.
        If CmbRegimenIVA.SelectedIndex < 0 Then Exit Sub
        ' The first "=" assigns and the second compares, so points accumulate only when the
        ' customer's NoSumaPuntos is False.
        Bases.RequiredValues.AcumulaPuntos = TClientes.NoSumaPuntos = False
        Bases.RequiredValues.Fecha = TxtFecha.DateValue.Value
        Bases.RequiredValues.Regimen = CType(CmbRegimenIVA.SelectedIndex, RegimenesDeIva)
        Bases.RequiredValues.IvaIncluido = True
        Bases.ComputeTotals()

        ' Points come from the Bases calculation plus any points entered by hand.
        TxtPuntosObtenidos.Value = Bases.TotalPuntos + TxtPuntosManuales.Value

        If TClientes.NoSumaPuntos = False Then
            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos IsNot Nothing AndAlso
                FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DtoTicketPuntos IsNot Nothing Then
                ' Extra points are earned only when the company sets both DtoTicketPuntos and
                ' CambioEuroPuntos. The liquid total is multiplied by that percentage and then by
                ' the exchange factor: 80 at 5% gives 4.00, and with a factor of 10 that is 40
                ' points. Convert.ToInt32 rounds half to even.
                Dim BaseDescu = System.Math.Round((Bases.TotalLiquido * FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.DtoTicketPuntos.Value) / 100, 2, MidpointRounding.AwayFromZero)
                TxtPuntosObtenidos.Value += Convert.ToInt32(BaseDescu * FENLEREN.Data.GlobalCompoments.Preferences.CurrentEmpresa.CambioEuroPuntos)
            End If
        End If

        ' Both discounts are subtracted from Bases.TotalLiquido to give the total shown.
        TxtTotal.Value = Bases.TotalLiquido - TxtDtoRedondeo.Value - TxtDtoPuntos.Value


    End Sub

    Protected Friend Overridable Sub CalculaMargenes()
        ' Margins are calculated only when the company preference shows them in movements.
        If GlobalCompoments.Preferences.CurrentEmpresa.MostrarMargenesMovimientos Then
            For Each row As DGVRow In DgvArticulos.Rows
                If Not row.IsNewRow Then
                    ' The unit price is the amount divided by the units, or 0 when there are no
                    ' units. VAT is then removed: 12.10 at 21% becomes 12.10 × 100 / 121 = 10.00.
                    Dim PrecioSinIva = If(row.Cells(ClUnidades).Value = 0, 0, row.Cells(ClImporte).Value / row.Cells(ClUnidades).Value)
                    PrecioSinIva = (PrecioSinIva * 100 / (100 + FENLEREN.Data.Cache.Cache.IVA.GetIva(row.Cells(ClIVA).DataValue, TxtFecha.DateValue.Value)))

                    ' ClMrgNeto is the margin on the net price, (10 − 6) × 100 / 10 = 40. ClMrgPmp
                    ' is the markup on cost, (10 − 6) × 100 / 6 = 66.67. Each is 0 when its
                    ' divisor is 0.
                    row.Cells(ClMrgNeto).Value = If(PrecioSinIva = 0, 0, System.Math.Round((PrecioSinIva - row.Cells(ClCoste).Value) * 100 / PrecioSinIva, 2, MidpointRounding.AwayFromZero))
                    row.Cells(ClMrgPmp).Value = If(row.Cells(ClCoste).Value = 0, 0, System.Math.Round((PrecioSinIva - row.Cells(ClCoste).Value) * 100 / row.Cells(ClCoste).Value, 2, MidpointRounding.AwayFromZero))
                End If
            Next
        End If
    End Sub

    Private Function UpdateUds(e As DGVCellValidatingEventArgs) As Boolean
        ' An entry such as "*3" sets Unidades to 3 for the next article. Validation is cancelled
        ' and the cell is emptied, so the grid stays on the same cell. Any other text, including
        ' "*x", returns False so that the caller handles it.
        If Not e.NewValue.StartsWith("*") Then Return False
        Dim valor As String = e.NewValue.Substring(1).Trim
        If Not IsNumeric(valor) Then Return False
        DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
        e.Cancel = True
        e.NewValue = String.Empty
        Unidades = CDec(valor)
        Return True
    End Function


    Private Function UpdateCliente(e As DGVCellValidatingEventArgs) As Boolean
        ' "+" opens the customer search. Otherwise, if the text is a customer code, that customer
        ' is applied through TxtCliente's own Validating handler. Returning False means the text
        ' is neither.
        If e.NewValue = "+" Then
            TxtCliente.Search()
            DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
            e.Cancel = True
            e.NewValue = String.Empty
            Return True

        ElseIf TClientes.SearchByCode(e.NewValue) Then
            Dim CurrentValue As String = TxtCliente.Text
            TxtCliente.Text = TClientes.ID
            Dim ev As New CancelEventArgs()
            TxtCliente_Validating(TxtCliente, ev)
            If Not ev.Cancel Then
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
                e.NewValue = String.Empty
            Else
                DgvArticulos.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ErrorProvider.GetError(TxtCliente)
                ErrorProvider.SetError(TxtCliente, Nothing)
                TxtCliente.Text = CurrentValue
            End If
            TxtCliente.ResetLastValue()
            ' Validation is cancelled in both outcomes, so the customer code is never stored in
            ' the grid.
            e.Cancel = True
            Return True

        End If
        Return False
    End Function

    Private Function AddOnPreviousLine(ByRef NewValue As String, UdMedida As String, Variante As String,
                                       Uds As Decimal) As Boolean
        ' Lines are merged only when the company enables UnirLineas, the article has no variable
        ' text, and the entry is being made on the new row.
        If Not GlobalCompoments.Preferences.CurrentEmpresa.UnirLineas Then Return False
        If TArticulos.TextoVariable Then Return False


        If Not DgvArticulos.CurrentRow.IsNewRow Then Return False

        ' A missing variant or unit is turned into an empty string so that it matches cells that
        ' store an empty string.
        If Variante Is Nothing Then Variante = String.Empty
        If UdMedida Is Nothing Then UdMedida = String.Empty

        Dim FilaPrevia As DGVRow = Nothing
        Dim ArticuloIndex As Integer = (ClArticulo).ColumnIndex
        ' The search runs from the bottom, so the most recent line with the same article, unit and
        ' variant is chosen.
        For index = DgvArticulos.Rows.Count - 1 To 0 Step -1
            Dim Fila As DGVRow = DgvArticulos.Rows(index)

            If Not Fila.IsNewRow AndAlso Not Fila.Equals(DgvArticulos.CurrentRow) _
               AndAlso Fila.Cells(ArticuloIndex).Value = NewValue _
               AndAlso Fila.Cells((ClUndMedida).ColumnIndex).DataValue = UdMedida _
               AndAlso Fila.Cells((ClVariante).ColumnIndex).Value = Variante Then
                FilaPrevia = Fila
                Exit For
            End If
        Next

        If FilaPrevia Is Nothing Then Return False


        ' The units are added, then the amount is recomputed from the existing price and discount,
        ' and the cost is reloaded from GetPMP for the same stock keys.
        FilaPrevia.Cells((ClUnidades).ColumnIndex).Value += Uds
        FilaPrevia.Cells((ClImporte).ColumnIndex).Value = FENLEREN.Data.Math.Math.GetImporteLinea(
            FilaPrevia.Cells((ClUnidades).ColumnIndex).Value,
            FilaPrevia.Cells((ClPrecio).ColumnIndex).Value,
            FilaPrevia.Cells((ClDto).ColumnIndex).Value,
            0,
            0)
        FilaPrevia.Cells(ClCoste).Value = TArticulos.GetPMP(
            CStr(FilaPrevia.Cells(ClArticulo).Value),
            CStr(FilaPrevia.Cells(ClAlmacen).Value),
            CStr(FilaPrevia.Cells(ClVariante).Value),
            CStr(FilaPrevia.Cells(ClUbicacion).Value),
            CStr(FilaPrevia.Cells(ClLote).Value),
            Nothing,
            Nothing)

        ' The pending edit is cancelled so the typed code is not committed. The merged line is
        ' removed and added again at the end, unless its units now total 0 (for example 2 and then
        ' -2), in which case it stays removed.
        DgvArticulos.CancelEdit()
        DgvArticulos.Rows.Remove(FilaPrevia)
        If FilaPrevia.Cells((ClUnidades).ColumnIndex).Value <> 0 Then
            DgvArticulos.Rows.Add(FilaPrevia)
            DgvArticulos.Row = FilaPrevia.RowIndex
        End If
        ' The cursor returns to the last row and editing restarts there, ready for the next entry.
        DgvArticulos.Row = DgvArticulos.Rows.Count - 1
        DgvArticulos.BeginEdit()


        ' The auto-recalculation flag is cleared before recalculating, and clearing NewValue by
        ' reference tells the caller that the entry has been used.
        DisableAutoRecal = False
        CalculaTotales()
        NewValue = String.Empty
        Return True
    End Function

    Private Sub EnableForm()
        ' The ticket is locked when it is on credit with some payment made, belongs to a cash
        ' closing, or has an invoice issued.
        Dim Bloqueado As Boolean = ((TTickets.Credito > 0 AndAlso TTickets.Pagado > 0) OrElse
                                      TTickets.CierreCaja <> String.Empty OrElse TTickets.FacturaEmitida <> String.Empty)

        TxtFecha.ReadOnly = Bloqueado
        TxtVendedor.ReadOnly = Bloqueado
        TxtCliente.ReadOnly = Bloqueado
        TxtAlmacen.ReadOnly = Bloqueado
        TxtCaja.ReadOnly = Bloqueado
        TxtReferencia.ReadOnly = Bloqueado
        TxtTarifa.ReadOnly = Bloqueado
        TxtTjDto.ReadOnly = Bloqueado
        TxtDtoRedondeo.ReadOnly = Bloqueado

        TxtObservacionesImpresora.ReadOnly = Bloqueado
        TxtObservacionesPantalla.ReadOnly = Bloqueado

        TxtNombre.ReadOnly = Bloqueado
        TxtApellido1.ReadOnly = Bloqueado
        TxtApellido2.ReadOnly = Bloqueado
        TxtNombreComercial.ReadOnly = Bloqueado
        TxtDomicilio.ReadOnly = Bloqueado
        TxtCodPostal.ReadOnly = Bloqueado
        CmbPoblacion.Enabled = Not Bloqueado
        CmbProvincia.Enabled = Not Bloqueado
        CmbPais.Enabled = Not Bloqueado
        TxtNif.ReadOnly = Bloqueado
        TxtTelefonos.ReadOnly = Bloqueado
        CmbRegimenIVA.Enabled = Not Bloqueado


        TsAlbaranar.Enabled = Not Bloqueado
        TsSaveAs.Enabled = Not Bloqueado
        TsAlbaranar.Enabled = Not Bloqueado
        CmdSave.Enabled = Not Bloqueado
        CmdDelete.Enabled = Not Bloqueado

        DgvArticulos.ReadOnly = Bloqueado
    End Sub

    Private Sub LoadDocuments()
        ' Nothing is loaded without a current connection. The parking tab is checked before the
        ' payments tab.
        If GlobalCompoments.Preferences.CurrentConection Is Nothing Then Return
        If MainTab.SelectedTab.Equals(TbpParking) Then
            LoadParking()
        ElseIf TabTickets.SelectedTab.Equals(TbpCobros) Then
            LoadCobros()
        End If
    End Sub

End Class
End Namespace
