' Shows a day-by-day treasury view for one ledger account, listing pending customer and supplier
' receipts due on a chosen date and computing that day's opening, movement and closing balances.
' One report definition over receivables and payables is queried twice per refresh, with its two
' date filters swapped: once for the day's list and once for the running totals. Changing the date
' raises the picker's event, which reruns the search. Posting the checked receipts opens posting
' dialogs and refreshes the view after each one that is accepted.
Imports Pribeza.Data
Imports Pribeza.WinForms
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Contabilidad
Imports FENLEREN.Windows.Extensions
Imports FENLEREN.Windows.Tools


Namespace Movimientos.Tesoreria
Public Class DlgDetalleTesoreria
    Private WithEvents RPCB As ReportDefinition 'Consulta del Rpor
    Private Fecha As New DatePicker          ' Seleccion de fecha
    Private Cuenta As New PGC                ' PGC seleccionada

    Public Sub New(ByRef Fec As Date, ByRef idCuenta As String)
        InitializeComponent()

        RPCB = New ReportDefinition(GlobalCompoments.Preferences.CurrentConection, "RecibosCobro", GlobalCompoments.Preferences.CurrentSchema, "RC")
        ' The union tags each row as COBROS or PAGOS, so both kinds share one list and one
        ' grouping column. Rows with nothing pending are excluded, so only open receipts appear.
        ' Every placeholder receives the same current schema.
        RPCB.CustomQuery = String.Format("SELECT 
                                    'COBROS' as Tipo,
                                    RC.ID As ID,
								    C.NombreFiscal as Deno,
	                                FechaVcto,  
	                                Pendiente
                               FROM {0}.RecibosCobro RC
							   LEFT JOIN {1}.Clientes C ON C.ID = RC.Cliente
                               WHERE Pendiente <> 0
                            UNION ALL
                               SELECT 
                                    'PAGOS' as Tipo,
                                    RP.ID as ID,
								    P.NombreFiscal as Deno,
	                                FechaVcto,  
	                                Pendiente
                               FROM {2}.RecibosPago RP
							   LEFT JOIN {3}.Proveedores P ON P.ID = RP.Proveedor AND P.EsAcreedor = RP.EsAcreedor
                               WHERE Pendiente <> 0
                               ", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
        RPCB.DataSetName = "comando"

        ' Definimos los filtros
        RPCB.AddDatePickerFilter("Hasta Fecha Vcto", SearchCondition.Minor_eq, "RC.FechaVcto").Result = Fec
        RPCB.AddDatePickerFilter("Fecha Vcto", SearchCondition.Equal, "RC.FechaVcto")

        ' DoSearch reads rows by position (date at 1, amount at 3, type at 4), which relies on
        ' this column order.
        RPCB.AddColumn("ID")
        RPCB.AddColumn("FechaVcto")
        RPCB.AddColumn("Deno")
        RPCB.AddColumn("Pendiente")
        RPCB.AddColumn("Tipo")

        ' The account must be read and the handler attached before the date is set, because
        ' setting it fires FechaChanged and runs the first search using Cuenta.ID.
        Cuenta.Read(idCuenta)
        TxtDescCuenta.Text = Cuenta.Nombre
        AddHandler Fecha.DateValueChanged, AddressOf FechaChanged
        Fecha.DateValue = Fec
    End Sub

    Private Sub DoSearch(ByRef dialogo As Boolean)
        Dim Dr As DataRow
        Dim SaldoAnterior As Decimal = 0
        Dim SaldoPagos As Decimal = 0
        Dim SaldoCobros As Decimal = 0
        Dim SaldoPagosDia As Decimal = 0
        Dim SaldoCobrosDia As Decimal = 0
        ' Calculamos el saldo anterior al dia indicado.
        CType(RPCB.Fields(0), SearchDateField).Result = Nothing
        CType(RPCB.Fields(1), SearchDateField).Result = Fecha.DateValue
        ' The starting balance is the account's balance for the year of the chosen date.
        SaldoAnterior = Cuenta.GetSaldo(Cuenta.ID, Fecha.DateValue.Value.Year)

        ' First pass: only the exact-date filter is active, so the list shows just the receipts
        ' due on the chosen day, grouped by type.
        Using DtLocal = RPCB.CreateDataTable(False, Nothing)

            ' Mono refuses Items.Clear on a list in virtual mode, which holds no items of its own.
            If Not LV.VirtualMode Then LV.Items.Clear()
            LV.SetVirtualData(DtLocal)
        End Using
        LV.EnableVirtualGroups("Tipo", "{4}", "Tipo")

        ' Second pass: only the on-or-before filter is active, which gives every pending receipt
        ' due up to the chosen day for the totals.
        CType(RPCB.Fields(0), SearchDateField).Result = Fecha.DateValue
        CType(RPCB.Fields(1), SearchDateField).Result = Nothing

        '   Mostramos el datalocal
        Using DtLocal = RPCB.CreateDataTable(False, Nothing)
            ' On a failed query the balance boxes keep their previous values.
            If DtLocal Is Nothing Then
                Tools.Tools.ShowDbErrorMessage()
                Exit Sub
            End If
            For i = 0 To DtLocal.Rows.Count - 1
                Dr = DtLocal.Rows(i)
                If Dr(4) = "COBROS" Then
                    SaldoCobros += Dr(3)
                    If Fecha.DateValue.Value = Dr(1) Then
                        SaldoCobrosDia += Dr(3)
                    End If
                Else
                    SaldoPagos += Dr(3)
                    If Fecha.DateValue.Value = Dr(1) Then
                        SaldoPagosDia += Dr(3)
                    End If
                End If
            Next
        End Using

        ' For example, with a starting balance of 1000, collections up to the day of 500 (200 of
        ' them that day) and payments of 300 (100 that day), the closing balance is 1200, the
        ' day's movement 100 and the opening balance 1100.
        TxtSaldoFinDia.Value = SaldoAnterior + SaldoCobros - SaldoPagos
        TxtSaldoDia.Value = SaldoCobrosDia - SaldoPagosDia
        TxtSaldoIniDia.Value = TxtSaldoFinDia.Value - TxtSaldoDia.Value

    End Sub

    Private Sub TsContabilizar_Click(sender As Object, e As EventArgs) Handles TsContabilizar.Click
        Dim ListaCobros As List(Of String)
        Dim ListaPagos As List(Of String)
        ' Checked rows are split by type into lists of receipt IDs. Each non-empty list opens its
        ' own posting dialog, and the view is searched again after each dialog the user accepts.
        If LV.VirtualCheckedIndices.Count Then
            ListaCobros = New List(Of String)
            ListaPagos = New List(Of String)
            For Each Indice As Integer In LV.VirtualCheckedIndices
                Dim lvitem = LV.GetVirtualItem(Indice)
                If CDec(lvitem.SubItems(ClImportePdte.Index).Text) <> 0 Then 'no deberia entrar nunca
                    Select Case lvitem.SubItems(ClTipo.Index).Text

                        Case "COBROS"
                            ListaCobros.Add(lvitem.SubItems(ClCodigo.Index).Text)

                        Case "PAGOS"
                            ListaPagos.Add(lvitem.SubItems(ClCodigo.Index).Text)

                    End Select
                End If
            Next
            If ListaCobros.Count > 0 Then
                Using Frm = Pribeza.Injection.Injection.Resolve(Of FrmContaRecibosCobro)()
                    Frm.AddRecibos(ListaCobros)
                    If Frm.ShowDialog(Me) = DialogResult.OK Then
                        DoSearch(False)
                    End If
                End Using
            End If
            If ListaPagos.Count > 0 Then
                Using Frm = Pribeza.Injection.Injection.Resolve(Of FrmContaRecibosPago)()
                    Frm.AddRecibos(ListaPagos)
                    If Frm.ShowDialog(Me) = DialogResult.OK Then
                        DoSearch(False)
                    End If
                End Using
            End If
        End If
    End Sub

    Private Sub FechaChanged(sender As Object, e As EventArgs)
        LblFecha.Text = Fecha.DateValue.Value.ToLongDateString
        DoSearch(False)
    End Sub

    Private Sub TsNext_Click(sender As Object, e As EventArgs) Handles TsNext.Click
        ' Assigning the date raises DateValueChanged, which updates the label and reruns the
        ' search.
        Fecha.DateValue = Fecha.DateValue.Value.AddDays(1)
    End Sub

    Private Sub TsPrevius_Click(sender As Object, e As EventArgs) Handles TsPrevius.Click
        Fecha.DateValue = Fecha.DateValue.Value.AddDays(-1)
    End Sub
End Class
End Namespace
