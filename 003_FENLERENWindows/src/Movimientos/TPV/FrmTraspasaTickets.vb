' Lets the user search point-of-sale tickets that have no issued invoice yet, tick them in a
' virtual list and post them to accounting as issued invoices, either one per ticket or grouped.
' OnLoad builds the report definition whose filters and columns feed DoSearch, which fills the
' list and checks every row. Contabilizar gathers the checked IDs with their row versions,
' confirms with the user and hands them to the shared Contabilizar overload under a
' ProgressDialog. That worker runs inside one transaction, building invoice headers from tickets
' and calling SaveFra for each finished group. SaveFra totals the VAT bases, writes the invoice
' and its lines, and stamps the tickets with the new invoice.
Imports FENLEREN.Data.Common
Imports FENLEREN.Data.GlobalCompoments.Preferences
Imports Pribeza.Data
Imports Pribeza.Threading

Namespace Movimientos.TPV
<FENLEREN.Windows.Components.BlockableForm("TPV", "Traspaso de Ticket a contabilidad")>
Public Class FrmTraspasaTickets

   ''' <summary>
   ''' Search definition used by every DoSearch call; created in OnLoad and released when the form
   ''' closes.
   ''' </summary>
   Private RP As Pribeza.Data.ReportDefinition

   Protected Overrides Sub OnFormClosed(e as System.Windows.Forms.FormClosedEventArgs)
      ' The guard lets closing succeed even if OnLoad never created the definition.
      If RP Is Nothing = False Then
         Rp.Dispose
         Rp = Nothing
      End If
      MyBase.OnFormClosed(e)
   End Sub

   Protected Overrides Sub OnLoad(e As EventArgs)
      ' Tickets is aliased T, and the filter and column expressions below refer to that alias.
      RP = New Pribeza.Data.ReportDefinition(Data.GlobalCompoments.Preferences.CurrentConection, "Tickets", Data.GlobalCompoments.Preferences.CurrentSchema, "T")
      RP.Title = "Buscar Tickets"
      ' Each Desde/Hasta pair bounds the same column, giving ranges on date, ticket number, till
      ' and warehouse; the till and warehouse filters are tied to their lookup tables.
      RP.AddDatePickerFilter("Desde Fecha", SearchCondition.Max, "T.Fecha")
      RP.AddDatePickerFilter("Hasta Fecha", SearchCondition.Min, "T.Fecha")
      RP.AddTextFilter("Desde Nº Ticket", SearchCondition.Max, True, 8, "T.ID")
      RP.AddTextFilter("Hasta Nº Ticket", SearchCondition.Min, True, 8, "T.ID")
      RP.AddTextFilter("Desde Nº Caja", SearchCondition.Max, True, 2, "T.Caja").RelatedTable = TCajas
      RP.AddTextFilter("Hasta Nº Caja", SearchCondition.Min, True, 2, "T.Caja").RelatedTable = TCajas
      RP.AddTextFilter("Desde Nº Almacén", SearchCondition.Max, True, 2, "T.Almacen").RelatedTable = TAlmacenes
      RP.AddTextFilter("Hasta Nº Almacén", SearchCondition.Min, True, 2, "T.Almacen").RelatedTable = TAlmacenes
      ' This hidden filter, fixed to NULL, limits results to tickets whose FacturaEmitida is
      ' empty. SaveFra fills that column, so posted tickets drop out of every later search.
      With RP.AddTextFilter("Sin traspasar", SearchCondition.IsNull, "T.FacturaEmitida")
         .Hidden = True
         .Result = "NULL"
      End With
      ' The left join keeps tickets that have no matching warehouse row.
      RP.AddRelation(Data.GlobalCompoments.Preferences.CurrentSchema, "Almacenes", "Almacen", "ID", RelationType.Left_Join, "A")
      ' ID and Version must stay among these columns, because Contabilizar reads both by name from
      ' the list rows and uses Version for the concurrency check.
      RP.AddColumn("T.ID")
      RP.AddColumn("CAST (T.Fecha AS Date)", "Fecha")
      RP.AddColumn("T.Cliente")
      RP.AddColumn("T.ClNombreFiscal")
      RP.AddColumn("T.ClNIF")
      RP.AddColumn("T.Almacen")
      RP.AddColumn("Nombre")
      RP.AddColumn("Total")
      RP.AddColumn("CierreCaja")
      RP.AddColumn("T.Version")
		MyBase.OnLoad(e)
	End Sub

	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		Dim keyEvent As New KeyEventArgs(keyData)
		' F3 runs the search from any control on the form; returning True stops the key from
		' reaching the focused control.
		If keyEvent.KeyCode = Keys.F3 Then
			CmdSearchTickets.PerformClick()
			Return True
		End If
		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function


	Private Sub CmdSearchTickets_Click(sender As Object, e As EventArgs) Handles CmdSearchTickets.Click
		DoSearch(True)
	End Sub

	Private Sub TsCheckAll_Click(sender As Object, e As EventArgs) Handles TsCheckAll.Click
		If LstTickets.VirtualListSize = 0 Then Return
		' The first row's state decides the toggle. If it is checked, everything is unchecked;
		' otherwise everything is checked, so a partial selection with row 0 unchecked becomes a
		' full one.
		If LstTickets.GetVirtualItem(0).Checked = True Then
			LstTickets.UncheckAllItems()
		Else
			LstTickets.CheckAllItems()
		End If
	End Sub

	Private Sub TsResumido_Click(sender As Object, e As EventArgs) Handles TsResumido.Click
      Contabilizar(True)
	End Sub

	Private Sub TsDetallado_Click(sender As Object, e As EventArgs) Handles TsDetallado.Click
      Contabilizar(False)
	End Sub

	Private Sub LstTickets_VirtualCheckChanged(Sender As Object, e As EventArgs) Handles LstTickets.VirtualCheckChanged
		' Keeps the toggle button's caption and image in step with the selection: only a full
		' selection offers cancelling.
		If Me.LstTickets.VirtualCheckedIndices.Count = Me.LstTickets.Items.Count Then
			Me.TsCheckAll.Text = "Cancelar selección"
			Me.TsCheckAll.Image = My.Resources.uncheck
		Else
			Me.TsCheckAll.Text = "Seleccionar Todo"
			Me.TsCheckAll.Image = My.Resources.CheckBoxes
		End If
	End Sub

   Private Sub DoSearch(ByVal ShowDialog As Boolean)
      LstTickets.BeginUpdate()
      ' The search button passes True here and the refresh after posting passes False.
      Dim DtTickets As System.Data.DataTable = RP.CreateDataTable(ShowDialog, Me)
      LstTickets.SetVirtualData(DtTickets)
      ' A Nothing table leaves the toggle button unchanged; otherwise every row starts checked, so
      ' the button offers cancelling.
      If DtTickets Is Nothing = False Then
         LstTickets.CheckAllItems
         TsCheckAll.Image = My.Resources.uncheck
         TsCheckAll.Text = "Cancelar selección"
      End If
      LstTickets.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
      LstTickets.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
      LstTickets.EndUpdate()
   End Sub

   Private Sub Contabilizar(ByVal Resumido As Boolean)
      ' The two sorts, number then date, set the row order that the loop below and the worker's
      ' grouping rely on.
      LstTickets.Sort(ClNumero.Index, SortOrder.Ascending)
      LstTickets.Sort(ClFecha.Index, SortOrder.Ascending)
      Dim ListaTickets As List(Of System.Tuple(Of String, Byte())) = New List(Of System.Tuple(Of String, Byte()))
      Dim NumeroSaltado As Boolean = False
      Dim UltimoNumero As String = Nothing
      ' Each checked row contributes its ID and the Version bytes read at search time. From the
      ' second row on, the previous ID is passed to BuscaProx. When that returns True and the
      ' previous ID, as it stands after the call, differs from this row's ID, the selection is
      ' flagged as out of sequence, which only raises a warning.
      For Each Indice As Integer In LstTickets.VirtualCheckedIndices
         ListaTickets.Add(New System.Tuple(Of String, Byte())(CStr(LstTickets.GetVirtualValue(Indice, "ID")), LstTickets.GetVirtualValue(Indice, "Version")))
         If UltimoNumero Is Nothing = False Then
            If Pribeza.Data.DataTable.BuscaProx(UltimoNumero) Then
               If UltimoNumero <> LstTickets.GetVirtualValue(Indice, "ID") Then NumeroSaltado = True
            End If
         End If
         UltimoNumero = CStr(LstTickets.GetVirtualValue(Indice, "ID"))
      Next

      If ListaTickets.Count = 0 Then
         MessageBox.Show("No ha seleccionado ningún Ticket para contabilizar!", "Sin selección", MessageBoxButtons.OK, MessageBoxIcon.Information)
         Exit Sub
      End If
      ' Both prompts default to No, so pressing Enter cancels.
      If MessageBox.Show(String.Format("Se va a proceder a contabilizar {0} Tickets. ¿Desea continuar?", ListaTickets.Count.ToString), "¿Contabilizar Tickets?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
      If NumeroSaltado AndAlso MessageBox.Show("ADVERTENCIA: Alguno de los tickets seleccionados parece no seguir la secuencia Número-Fecha." & vbCrLf & "¿Desea continuar de todos modos?", "Números no consecutivos", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
		' AddressOf resolves to the shared two-argument overload; Resumido and the list travel in
		' an object array that the worker unpacks by position.
		Dim Progreso As New ProgressDialog(AddressOf Contabilizar)
      ' The worker sets PA.Result only after committing. When Start returns a non-Nothing result,
      ' the list is searched again without the filter dialog, so posted tickets disappear.
      If Progreso.Start("Contabilizando Tickets", True, New Object() {Resumido, ListaTickets}) Is Nothing = False Then DoSearch(False)
	End Sub

	''' <summary>
	''' Every failure path leaves with Exit Sub before Commit, and disposing the transaction at the
	''' end of its Using block discards the uncommitted work. Fecha starts as the default Date, but
	''' the first ticket still opens a group because UltTicket is Nothing.
	''' </summary>
	Private Shared Sub Contabilizar(ByVal Parametros As Object, ByVal PA As ProgressArguments)
      Dim Resumido As Boolean = Parametros(0)
      Dim ListaTickets As List(Of System.Tuple(Of String, Byte()))  = Parametros(1)
      Dim UltNif As String = Nothing
      Dim UltTicket As String = Nothing

      PA.UpdateInfo("Inicializando las variables del proceso")
      Using DbOperation As SqlClient.SqlTransaction = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
      Dim Fecha As Date
      Using TFacturas As New Data.Movimientos.Contabilidad.FacturasEmitidas
         Using TTickets As New Data.Movimientos.Almacen.Tickets
            AuditTrail.AuditTrail.EnsureAuditID(DbOperation, "Contabilización de Tickets")
            Dim Cont As Integer = 0
            Dim Agrupados As Integer = 0
            Dim PrimerNumero As String = String.Empty
            Dim UltimoNumero As String = String.Empty
            PA.UpdateTitle("Contabilizando Tickets...")
            PA.UpdateProgress(0, ListaTickets.Count)
            For Each Ticket As System.Tuple(Of String, Byte()) In ListaTickets
               Cont += 1
               ' Cancelling exits before Commit, so nothing from this run is kept, including
               ' groups already saved.
               If PA.CancelPending Then Exit Sub
               ' Progress is reported only on every fifth ticket: 12 tickets report at 5 and 10.
               If Cont Mod 5 = 0 Then PA.UpdateProgress(cont)

               If TTickets.Read(Ticket.Item1, DbOperation) = False Then
						Tools.Tools.ShowDbErrorMessage
                  Exit Sub
               End If

               ' A ticket that was deleted, or whose version bytes changed since the search,
               ' aborts the whole run.
               If TTickets.Found = False OrElse TTickets.VersionEqual(Ticket.Item2) = False Then
                  DbOperation.Rollback()
                  MessageBox.Show(String.Format("El ticket número {0} ha sido modificado mientras se realizaba este proceso.", Ticket.Item1) & vbCrLf & "Vuelva a realizar la búsqueda e inténtelo de nuevo.", "Error al contabilizar", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                  Exit Sub
               End If

               ' A new invoice starts on the first ticket, on a break in numbering, on a change of
               ' NIF or date, for any ticket whose NIF is not empty, and on every ticket in
               ' detailed mode. In summary mode, only consecutive same-day tickets without an NIF
               ' are grouped. Example: if BuscaProx treats 102 as following 101, same-day tickets
               ' 101 and 102 without an NIF form one invoice from 101 to 102, and a ticket 103
               ' with an NIF gets its own.
               If UltTicket Is Nothing OrElse (Pribeza.Data.DataTable.BuscaProx(UltTicket) AndAlso UltTicket <> TTickets.ID) OrElse TTickets.ClNif <> UltNif OrElse TTickets.ClNif <> String.Empty OrElse TTickets.Fecha.Date <> Fecha OrElse Resumido = False Then
                  ' The pending group is saved before the header is rebuilt; SaveFra resets
                  ' Agrupados, PrimerNumero and UltimoNumero through its ByRef parameters.
                  If Agrupados > 0 AndAlso SaveFra(TFacturas, DbOperation, PrimerNumero, UltimoNumero, Agrupados) = False Then Exit Sub
                  PrimerNumero = TTickets.ID
                  TFacturas.Clear()
                  TFacturas.Cliente = TTickets.Cliente
                  TFacturas.ClNif = TTickets.ClNif
                  TFacturas.ClTipoNIF = TTickets.ClTipoNIF
                  TFacturas.ClNombre = TTickets.ClNombre
                  TFacturas.ClApellido1 = TTickets.ClApellido1
                  TFacturas.ClApellido2 = TTickets.ClApellido2
                  TFacturas.ClNombreFiscal = TTickets.ClNombreFiscal
                  TFacturas.ClNombreComercial = TTickets.ClNombreComercial
                  TFacturas.ClDomicilio = TTickets.ClDomicilio
                  TFacturas.ClCp = TTickets.ClCp
                  TFacturas.ClPoblacion = TTickets.ClPoblacion
                  TFacturas.ClProvincia = TTickets.ClProvincia
                  TFacturas.Pais = TTickets.Pais
                  TFacturas.ClTelefonos = TTickets.ClTelefonos
                  TFacturas.Contabilizable = True
                  ' The invoice number, fiscal year and dates come from the group's first ticket.
                  TFacturas.Nfra = TTickets.ID
                  TFacturas.Ejercicio = TTickets.Fecha.Year
                  TFacturas.Fecha = TTickets.Fecha.Date
                  TFacturas.FechaOperacion = TTickets.Fecha.Date
               End If

               ' Remembered for the next ticket's grouping test.
               Fecha = TTickets.Fecha.Date
               UltNif = TTickets.ClNif
               UltTicket = TTickets.ID

               Agrupados += 1
               UltimoNumero = TTickets.ID
            Next

            ' Saves the last open group; the caller refuses an empty list, so Agrupados is at
            ' least 1 here.
            If SaveFra(TFacturas, DbOperation, PrimerNumero, UltimoNumero, Agrupados) = False Then Exit Sub

            DbOperation.Commit()
            PA.Result="OK"
            MessageBox.Show("Proceso completado con éxito", "Contabilizar Tickets", MessageBoxButtons.OK, MessageBoxIcon.Information)
         End Using
      End Using
      End Using
   End Sub

   ''' <summary>
   ''' Totals the bases of tickets from Primera to Ultima inclusive, fills and saves the invoice
   ''' header, adds one detail line per VAT rate and marks those tickets with the invoice. Every
   ''' range query uses BETWEEN, so a group must be a contiguous run of IDs. On failure it shows the
   ''' database error and returns False. On success it clears the three ByRef values so the caller
   ''' starts the next group from zero.
   ''' </summary>
   Private Shared Function SaveFra(ByVal TFacturas As Data.Movimientos.Contabilidad.FacturasEmitidas, ByVal TRS As SqlClient.SqlTransaction, ByRef Primera As String, ByRef Ultima As String, ByRef Count As Integer) As Boolean
      ' Two result sets: grand totals first, then the same sums split by IDIVA.
      Dim SQL As String = $"SELECT SUM(Neto) AS Neto, SUM(ImpIva) AS ImpIva, SUM(ImpReq) as ImpReq
	                                 FROM {FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema}.BasesTickets 
	                                 WHERE Albaran BETWEEN @First AND @Last

                                 SELECT IDIVA, SUM(Neto) AS Neto, SUM(ImpIva) AS ImpIva, SUM(ImpReq) as ImpReq
	                                 FROM {FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema}.BasesTickets 
	                                 WHERE Albaran BETWEEN @First AND @Last
	                                 GROUP BY IDIVA"
		Dim PrimeroPar As New SqlClient.SqlParameter("@First", Primera)
		Dim UltimoPar As New SqlClient.SqlParameter("@Last", Ultima)
      Using DtBases As New System.Data.DataTable
         Using Detalle As New Data.Movimientos.Contabilidad.DetalleFactEmi
            Using DR As SqlClient.SqlDataReader = FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL, TRS, PrimeroPar, UltimoPar)
					If DR Is Nothing Then
						Tools.Tools.ShowDbErrorMessage
                  Return False
               End If
               DR.Read()
               ' Only grouped invoices get the range, the ticket count and the tickets type; a
               ' single ticket stays an ordinary invoice.
               If Count > 1 Then
                  TFacturas.DesdeFra = Primera
                  TFacturas.HastaFra = Ultima
                  TFacturas.NumeroFras = Count
                  TFacturas.Tipo340 = Data.Movimientos.Contabilidad.TiposFacturasEmitidas.Tickets
               End If
               ' Any nonzero ImpReq switches TipoIva to the Recargo regime.
               If DR("ImpReq") <> 0 Then
                  TFacturas.TipoIva = Data.Maestros.Clientes.RegimenesDeIva.Recargo
               End If
               TFacturas.ImporteBase = DR("Neto")
               TFacturas.ImporteIVA = DR("ImpIva")
               TFacturas.ImporteReq = DR("ImpReq")
               TFacturas.ImporteTotal = DR("Neto") + DR("ImpIva") + DR("ImpReq")
               ' Moves to the per-rate result set, which DtBases loads before the reader is
               ' closed.
               DR.NextResult()
               DtBases.Load(DR)
            End Using
            ' The header is saved first because the detail lines and the ticket update both use
            ' TFacturas.ID.
            If TFacturas.Update(TRS) = False Then
					Tools.Tools.ShowDbErrorMessage
               Return False
            End If
            For Each Rw As DataRow In DtBases.Rows
               Detalle.Clear()
					Detalle.Ejercicio = TFacturas.Ejercicio
               Detalle.FacturaEmitida = TFacturas.ID
               Detalle.IDIva = Rw("IDIVA")
               Detalle.BaseImponible = Rw("Neto")
               Detalle.ImporteIVA = Rw("ImpIva")
               Detalle.ImporteRecargo = Rw("ImpReq")
               If Detalle.Update(TRS) = False Then
						Tools.Tools.ShowDbErrorMessage
                  Return False
               End If
            Next

            ' Setting FacturaEmitida is what excludes these tickets from the hidden filter in
            ' later searches; the same range parameters select them.
            SQL = $"UPDATE {FENLEREN.Data.GlobalCompoments.Preferences.CurrentSchema}.Tickets SET Ejercicio = {TFacturas.Ejercicio}, FacturaEmitida = @Factura WHERE ID BETWEEN @First AND @Last"
            Dim Par As New SqlClient.SqlParameter("@Factura", TFacturas.ID)
            If FENLEREN.Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(SQL, TRS, Par, PrimeroPar, UltimoPar) = False Then
					Tools.Tools.ShowDbErrorMessage
               Return False
            End If
         End Using
      End Using
      Primera = String.Empty
      Ultima = String.Empty
      Count = 0
      Return True
   End Function

End Class
End Namespace
