' Loads the customer form's document lists and manages its list of branches (Delegaciones).
' LoadDocuments checks which tab of MainTab is selected and queries only for that tab. Each query
' is filtered by the current customer's ID, and the results go into virtual list views. Selecting
' a quote, order or delivery note then loads its lines into the detail list for that tab. The
' branch list is read row by row from a data reader. The context menu, item activation and
' keyboard shortcuts all call PerformClick on the toolbar buttons, and every branch dialog opened
' gets a FormClosed handler that reloads the list.
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Tools
Imports Pribeza.Data
Imports FENLEREN.Data
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros
Imports FENLEREN.Windows.Documentos.Ventas
Imports FENLEREN.Windows.Documentos.Ventas.Facturas
Namespace Maestros.Clientes
Partial Public Class FrmClientes
	Inherits BaseWindow

	Protected Overridable Sub LoadDocuments()
		If MainTab.SelectedTab Is TbpGeneral Then
			' The General tab shows only the customer's branches, read by LoadDelegaciones.
			LoadDelegaciones()
		ElseIf MainTab.SelectedTab Is TbgPresuPed Then
			' The constant '' gives every quote row an empty Albaran column alongside the real
			' ones; rows come newest first.
			Dim SQL As String = String.Format("SELECT ID, Fecha, Neto, Impuestos, Liquido, Pedido, '' AS Albaran, Referencia 
                                            FROM {0}.Presupuestos 
                                            WHERE Cliente = @Cliente ORDER BY Fecha DESC", Preferences.CurrentSchema)
			' ESTADO 0 shows as Pendiente and 1 as Parcial; any other value, including NULL, falls
			' to ELSE, so ESTADO 2 shows as Finalizado.
			Dim SQL2 As String = String.Format("SELECT ID, Fecha, Neto, Impuestos, Liquido, CASE ESTADO WHEN 0 THEN 'Pendiente' WHEN 1 THEN 'Parcial' ELSE 'Finalizado' END AS Estado, Referencia 
                                            FROM {0}.PedidosCliente 
                                            WHERE Cliente = @Cliente ORDER BY Fecha DESC", Preferences.CurrentSchema)
			Dim P As New SqlClient.SqlParameter("@Cliente", TClientes.ID)

			' BeginUpdate on both lists holds repainting until both are filled and resized.
			LstPresupuestos.BeginUpdate()
			LstPedidos.BeginUpdate()
			LstPresupuestos.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL, {P}))
			LstPedidos.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL2, {P}))

			' Content sizing runs first and header sizing second, so the header pass sets the
			' final widths; the same pair is repeated for every list in this file.
			LstPresupuestos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LstPresupuestos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LstPedidos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

			LstPresupuestos.EndUpdate()
			LstPedidos.EndUpdate()

			'Refresh hijos vacios
			LstDetallePp.VirtualListSize = 0
		ElseIf MainTab.SelectedTab Is TbpAlbFact Then
			' Delivery notes carry the invoice number and invoice date (Factura, FechaFra) that
			' they were billed on, plus the pending amount.
			Dim SQL As String = String.Format("SELECT ID, Fecha, Neto, Impuestos, Liquido, Pendiente, Factura, FechaFra, Referencia 
                                            FROM {0}.AlbaranesVenta 
                                            WHERE Cliente = @Cliente ORDER BY Fecha DESC", Preferences.CurrentSchema)
			Dim SQL2 As String = String.Format("SELECT ID, Fecha, Neto, Impuestos, Liquido, Pendiente, Referencia 
                                            FROM {0}.FacturasVenta 
                                           WHERE Cliente = @Cliente ORDER BY Fecha DESC", Preferences.CurrentSchema)
			Dim P As New SqlClient.SqlParameter("@Cliente", TClientes.ID)
			LstAlbaranesVenta.BeginUpdate()
			LstFacturasVenta.BeginUpdate()
			LstAlbaranesVenta.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL, {P}))
			LstFacturasVenta.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL2, {P}))

			LstAlbaranesVenta.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LstAlbaranesVenta.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LstFacturasVenta.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LstFacturasVenta.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LstAlbaranesVenta.EndUpdate()
			LstFacturasVenta.EndUpdate()
			'Refresh hijos vacios
			LstDetalleAlbFact.VirtualListSize = 0
		ElseIf MainTab.SelectedTab Is TbHistVentas Then
			' The detail list is a plain ListView, cleared with Items.Clear rather than by setting
			' VirtualListSize, so no lines from an earlier selection remain.
			TClientes.FillHistVentas(LstHistoricoVentas)
			LstDetalleVentas.Items.Clear()
		ElseIf MainTab.SelectedTab Is TbDiagrama Then
			' Both fills use the same start year, number of years and grouping, which is
			' CmbAgrupar's index cast to the enum. Convert.ToByte throws OverflowException for a
			' year count above 255. The second call passes an extra empty string argument.
			TClientes.FillDiagVentas(LstDiagramaVentas, CType(TxtEjercicioInicial.Value.Value, Integer), Convert.ToByte(TxtEjerciciosAComparar.Value.Value), CType(CmbAgrupar.SelectedIndex, FENLEREN.Data.Maestros.Clientes.TipoDiagramaHistorico))
			TClientes.FillDiagVentas(LstVentasAnuales, CType(TxtEjercicioInicial.Value.Value, Integer), Convert.ToByte(TxtEjerciciosAComparar.Value.Value), String.Empty, CType(CmbAgrupar.SelectedIndex, FENLEREN.Data.Maestros.Clientes.TipoDiagramaHistorico))
			' The diagram is drawn only after both lists have been filled.
			DibujaDiagrama()
		ElseIf MainTab.SelectedTab Is TbpRecibosEntregas Then
			' This base query ends in its WHERE clause with no ORDER BY, so each caller appends
			' its own AND filters and sort. The LEFT JOIN leaves DevolucionesRecibosCobro.id NULL
			' for a receipt that has no return row.
			Dim SQL As String = String.Format("SELECT RecibosCobro.ID, Factura, FechaEmision, FechaVcto, NumeroVcto, Importe, Pagado, Pendiente, Concepto, Observaciones 
                                       FROM {0}.RecibosCobro
                                            LEFT JOIN {1}.DevolucionesRecibosCobro ON REcibosCobro.ID=DevolucionesRecibosCobro.ReciboSCobroDevuelto
                                       WHERE RecibosCobro.Cliente = @Cliente", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
			' TipoPago 1, 2 and 3 map to Efectivo, Tarjeta and Talón, and anything else maps to
			' Otros. The LEFT JOIN keeps entries that have no seller, showing a NULL name.
			Dim SQL2 As String = String.Format("SELECT Entregas.ID, Fecha, Vendedores.Nombre, Importe, CASE TipoPago WHEN 1 THEN 'Efectivo' WHEN 2 THEN 'Tarjeta' WHEN 3 THEN 'Talón' ELSE 'Otros' END AS TPago,comentario
                                            FROM {0}.Entregas
                                                LEFT JOIN {1}. Vendedores ON Entregas.Vendedor=Vendedores.ID
                                            WHERE Cliente = @Cliente ORDER BY Fecha DESC", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
			' Same receipt query as SQL but without the Pagado and Pendiente columns; it is used
			' for the paid list, where the balance is zero anyway.
			Dim SQL3 As String = String.Format("SELECT RecibosCobro.ID, Factura, FechaEmision, FechaVcto, NumeroVcto, Importe, Concepto, Observaciones
                                       FROM {0}.RecibosCobro
                                            LEFT JOIN {1}.DevolucionesRecibosCobro ON REcibosCobro.ID=DevolucionesRecibosCobro.ReciboSCobroDevuelto
                                       WHERE RecibosCobro.Cliente = @Cliente", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
			Dim P As New SqlClient.SqlParameter("@Cliente", TClientes.ID)
			LvRecibosPend.BeginUpdate()
			LvRecibosPag.BeginUpdate()
			LvRecibosDev.BeginUpdate()
			LvEntregas.BeginUpdate()

			' The three receipt lists split on balance and return status. Pending means
			' Pendiente>0 and not returned, paid means Pendiente=0 and not returned, and returned
			' means any receipt with a return row. A returned receipt with Pendiente 50 therefore
			' appears only in the returned list. A receipt with a negative or NULL Pendiente and
			' no return row appears in none.
			LvRecibosPend.SetVirtualData(GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL & " AND PENDIENTE>0 AND DevolucionesRecibosCobro.id is NULL ORDER BY FechaEmision DESC", {P}))
			LvRecibosPag.SetVirtualData(GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL3 & " AND PENDIENTE=0  AND DevolucionesRecibosCobro.id is NULL ORDER BY FechaEmision DESC", {P}))
			LvRecibosDev.SetVirtualData(GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL & " AND  DevolucionesRecibosCobro.id is not NULL  ORDER BY FechaEmision DESC", {P}))
			LvEntregas.SetVirtualData(GlobalCompoments.Preferences.CurrentConection.ExecuteReadToTable(SQL2, {P}))


			LvRecibosPend.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LvRecibosPend.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LvRecibosPag.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LvRecibosPag.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LvRecibosDev.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LvRecibosDev.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LvEntregas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LvEntregas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

			LvRecibosPend.EndUpdate()
			LvRecibosPag.EndUpdate()
			LvRecibosDev.EndUpdate()
			LvEntregas.EndUpdate()
		ElseIf MainTab.SelectedTab Is TbpReservas Then
			' Each reservation is joined to its tickets, so a reservation with two tickets gives
			' two rows, and one with no ticket shows NULL Ticket and ticket date. The result
			' carries two Fecha columns: the reservation's and the ticket's.
			Dim SQL As String = String.Format("SELECT R.ID, R.Fecha, V.Nombre, R.Total, R.Pagado, T.ID AS Ticket, T.Fecha, R.Referencia 
                                       FROM {0}.Reservas R
                                       LEFT JOIN {1}.Vendedores V ON V.ID = R.Vendedor
                                       LEFT JOIN {2}.Tickets T ON T.Reserva = R.ID
                                       WHERE R.Cliente = @Cliente ORDER BY R.Fecha DESC ", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)
			' The Reserva column links each ticket back to the reservation it came from, the
			' reverse of the join above.
			Dim SQL2 As String = String.Format("SELECT T.ID, T.Fecha, V.Nombre, T.Total, T.Pendiente, T.Reserva, T.Referencia
                                       FROM {0}.Tickets T
                                       LEFT JOIN {1}. Vendedores V ON V.ID = T.Vendedor
                                       WHERE T.Cliente =  @Cliente ORDER BY Fecha DESC ", Preferences.CurrentSchema, Preferences.CurrentSchema)
			Dim P As New SqlClient.SqlParameter("@Cliente", TClientes.ID)
			LvReservas.BeginUpdate()
			LvTickets.BeginUpdate()

			LvReservas.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL, {P}))
			LvTickets.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL2, {P}))

			LvReservas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LvReservas.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LvTickets.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LvTickets.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LvReservas.EndUpdate()
			LvTickets.EndUpdate()
		End If
	End Sub


	''' <summary>
	''' Context menu commands forward to the toolbar buttons, so the add, edit and delete logic
	''' lives only in the Ts*Obra handlers.
	''' </summary>
	Private Sub CtxNewObra_Click(sender As Object, e As System.EventArgs) Handles CtxNewObra.Click
		TsAddObra.PerformClick()
	End Sub

	Private Sub CtxEditObra_Click(sender As Object, e As System.EventArgs) Handles CtxEditObra.Click
		TsEditObra.PerformClick()
	End Sub

	Private Sub CtxRemoveObra_Click(sender As Object, e As System.EventArgs) Handles CtxRemoveObra.Click
		TsDeleteObra.PerformClick()
	End Sub

	''' <summary>
	''' Clearing the selection before the items lets the selection handler disable the edit and
	''' delete commands. This method uses IConn.DefaultConnection and IDTextBox.Text as the customer
	''' key, while LoadDocuments uses Preferences.CurrentConection and TClientes.ID.
	''' </summary>
	Private Sub LoadDelegaciones()
		LstObras.SelectedIndices.Clear()
		LstObras.Items.Clear()
		Using R As System.Data.Common.DbDataReader = IConn.DefaultConnection.ExecuteRead("Select ID, Nombre, Encargado, Tlf FROM " &
																		Preferences.CurrentSchema & ".Delegaciones WHERE Cliente=@Cliente", {New SqlClient.SqlParameter("@Cliente", IDTextBox.Text)})
			' A Nothing reader signals a failed read. The message comes from LastErrorMsg, and the
			' list stays empty because it was cleared above.
			If R Is Nothing Then
				MessageBox.Show("Error al leer la base de datos:" & vbNewLine & IConn.DefaultConnection.LastErrorMsg.Message, "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return
			End If
			LstObras.BeginUpdate()
			While R.Read()
				' The branch ID becomes the item text, which the edit and delete handlers read
				' back as the key.
				Dim Item As New ListViewItem(R("ID").ToString)
				Item.SubItems.Add(R("Nombre"))
				Item.SubItems.Add(R("Encargado"))
				Item.SubItems.Add(R("Tlf"))
				LstObras.Items.Add(Item)

			End While
			' Resizing runs inside BeginUpdate/EndUpdate once all rows are added.
			LstObras.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			LstObras.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			LstObras.EndUpdate()
		End Using
	End Sub

	''' <summary>
	''' Activating an item, for example by double-click or Enter, opens it for editing.
	''' </summary>
	Private Sub LstObras_ItemActivate(sender As Object, e As System.EventArgs) Handles LstObras.ItemActivate
		TsEditObra.PerformClick()
	End Sub

	Private Sub LstObras_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LstObras.KeyDown
		' Delete or Backspace removes the selected branch after confirmation, and Insert adds one.
		' Handled and SuppressKeyPress keep the key from reaching the list or the form.
		If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then
			e.Handled = True
			e.SuppressKeyPress = True
			TsDeleteObra.PerformClick()
		ElseIf e.KeyCode = Keys.Insert Then
			e.Handled = True
			e.SuppressKeyPress = True
			TsAddObra.PerformClick()
		End If
	End Sub

	Private Sub LstObras_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstObras.SelectedIndexChanged
		' Edit and remove are enabled only while an item is selected; the toolbar handlers also
		' check the count themselves for calls made while a button is still enabled.
		TsEditObra.Enabled = LstObras.SelectedItems.Count > 0
		TsDeleteObra.Enabled = LstObras.SelectedItems.Count > 0

		CtxEditObra.Enabled = LstObras.SelectedItems.Count > 0
		CtxRemoveObra.Enabled = LstObras.SelectedItems.Count > 0
	End Sub

	''' <summary>
	''' Edit works only on the first selected item. The dialog comes from ShowForm with IdTxt.Text,
	''' and a Nothing result ends the click.
	''' </summary>
	Private Sub TsEditObra_Click(sender As Object, e As System.EventArgs) Handles TsEditObra.Click
		If LstObras.SelectedItems.Count = 0 Then Return
		Dim Item As ListViewItem = LstObras.SelectedItems(0)
		Dim Dlg As DlgDelegaciones = CType(ShowForm(GetType(DlgDelegaciones), IdTxt.Text), DlgDelegaciones)
		If Dlg IsNot Nothing Then
			' Hooking FormClosed makes the branch list reload whenever the dialog closes.
			AddHandler Dlg.FormClosed, AddressOf OnDlgClose
			Dlg.IDTextBox.Select()
			' The branch ID is typed into the dialog's ID box. Modified is then reset so that
			' setting the ID is not counted as a user change before Validar runs.
			Dlg.IDTextBox.Text = Item.Text
			Dlg.Modified = False
			' If Validar returns False, the list is reloaded here, because the dialog is disposed
			' instead of being closed normally.
			If Not Dlg.IDTextBox.Validar() Then
				LoadDelegaciones()
				Dlg.Dispose()
			End If

		End If

	End Sub

	''' <summary>
	''' Removal asks for confirmation with No as the default button.
	''' </summary>
	Private Sub TsDeleteObra_Click(sender As Object, e As System.EventArgs) Handles TsDeleteObra.Click
		If LstObras.SelectedItems.Count = 0 Then Return
		Dim Item As ListViewItem = LstObras.SelectedItems(0)

		If MessageBox.Show("Se va a eliminar la delegación seleccionada" & vbNewLine & "¿Desea Continuar?", "¿Borrar delegación?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
			TDelegaciones.Cliente = IDTextBox.Text
			' TDelegaciones.Cliente must be set before Delete. The item is removed from the list
			' only when Delete returns True, and no full reload is done.
			If TDelegaciones.Delete(Item.Text) Then LstObras.Items.RemoveAt(LstObras.SelectedIndices(0))
		End If
	End Sub

	Private Sub TsAddObra_Click(sender As Object, e As System.EventArgs) Handles TsAddObra.Click
		' AskForSave with SaveReasons.SubDialog comes first, and adding stops if it returns False.
		' The dialog is then opened with [DB].ID rather than a text box value.
		If Not AskForSave(SaveReasons.SubDialog) Then Return
		Dim Dlg As DlgDelegaciones = CType(ShowForm(GetType(DlgDelegaciones), [DB].ID), DlgDelegaciones)
		If Dlg IsNot Nothing Then
			AddHandler Dlg.FormClosed, AddressOf OnDlgClose
			Dlg.IDTextBox.Select()
			' The ID box gets "." instead of an existing branch ID before validation, followed by
			' the same Modified reset and Validar check as in editing.
			Dlg.IDTextBox.Text = "."
			Dlg.Modified = False
			If Not Dlg.IDTextBox.Validar() Then
				LoadDelegaciones()
				Dlg.Dispose()
			End If
		End If
	End Sub

	''' <summary>
	''' The reload is skipped while the form is being disposed or already is, since a dialog closing
	''' during shutdown would otherwise touch disposed controls.
	''' </summary>
	Private Sub OnDlgClose(sender As Object, e As EventArgs)
		If Not Disposing AndAlso Not IsDisposed Then
			LoadDelegaciones()
		End If
	End Sub

	''' <summary>
	''' Selecting a quote loads its lines into LstDetallePp, and an empty selection empties it.
	''' Orders share this detail list, so the most recent selection in either list decides what it
	''' shows.
	''' </summary>
	Private Sub LstPresupuestos_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstPresupuestos.SelectedIndexChanged
		If LstPresupuestos.SelectedIndices.Count = 0 Then
			LstDetallePp.VirtualListSize = 0
			Return
		End If
		Dim SQL As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe
	                                FROM {0}.LineasPresupuestos A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Presupuesto = @Albaran ORDER BY SortIndex ASC", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)
		' One default format per column of the detail list means the Decimals settings below can
		' be indexed by each column's Index.
		Dim Formats As New List(Of SearchResult.ResultFormat)
		For I As Integer = 0 To LstDetallePp.Columns.Count - 1
			Formats.Add(New SearchResult.ResultFormat)
		Next
		' Units use the company's unit decimals and price uses its sales decimals; the other
		' columns keep the default format.
		Formats(ClPpUnidades.Index).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
		Formats(ClPpPrecio.Index).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

		' The key is the text of the first selected virtual row, which is its ID column. The
		' parameter is named @Albaran here even though it filters on Presupuesto.
		Dim P As New SqlClient.SqlParameter("@Albaran", LstPresupuestos.GetVirtualItem(LstPresupuestos.SelectedIndices(0)).Text)

		LstDetallePp.BeginUpdate()
		LstDetallePp.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL, {P}), Formats)
		LstDetallePp.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		LstDetallePp.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
		LstDetallePp.EndUpdate()
	End Sub

	''' <summary>
	''' Same as the quote handler, but the lines come from LineasPedCli filtered on Pedido, and they
	''' are ordered by SortIndex.
	''' </summary>
	Private Sub LstPedidos_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstPedidos.SelectedIndexChanged
		If LstPedidos.SelectedIndices.Count = 0 Then
			LstDetallePp.VirtualListSize = 0
			Return
		End If
		Dim SQL As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe
	                                FROM {0}.LineasPedCli A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Pedido = @Albaran ORDER BY SortIndex ASC", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)
		Dim Formats As New List(Of SearchResult.ResultFormat)
		For I As Integer = 0 To LstDetallePp.Columns.Count - 1
			Formats.Add(New SearchResult.ResultFormat)
		Next
		Formats(ClPpUnidades.Index).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
		Formats(ClPpPrecio.Index).Decimals = Preferences.CurrentEmpresa.DecimalesVenta

		Dim P As New SqlClient.SqlParameter("@Albaran", LstPedidos.GetVirtualItem(LstPedidos.SelectedIndices(0)).Text)

		LstDetallePp.BeginUpdate()
		LstDetallePp.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL, {P}), Formats)
		LstDetallePp.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		LstDetallePp.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
		LstDetallePp.EndUpdate()
	End Sub

	''' <summary>
	''' Delivery note lines also carry Lote and Caducidad and fill LstDetalleAlbFact, which has its
	''' own ClVtasUds2 and ClVtasPrecio2 columns for the units and price decimals.
	''' </summary>
	Private Sub LstAlbaranesVenta_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LstAlbaranesVenta.SelectedIndexChanged
		If LstAlbaranesVenta.SelectedIndices.Count = 0 Then
			LstDetalleAlbFact.VirtualListSize = 0
			Return
		End If
		Dim SQL As String = String.Format("SELECT A.Articulo, Descripcion, B.Nombre, C.Nombre, A.Unidades, A.Precio, A.Dto1, A.Dto2, A.Dto3, A.Importe, A.Lote, A.Caducidad
	                                FROM {0}.LineasAlbaranesVenta A
	                                LEFT JOIN {1}.Variantes B ON B.Articulo = A.Articulo AND B.ID = A.Variante
	                                LEFT JOIN {2}.UnidMedidas C ON C.ID = A.UndMedida
	                                WHERE Albaran = @Albaran ORDER BY SortIndex ASC", Preferences.CurrentSchema, Preferences.CurrentSchema, Preferences.CurrentSchema)
		Dim Formats As New List(Of SearchResult.ResultFormat)
		For I As Integer = 0 To LstDetalleAlbFact.Columns.Count - 1
			Formats.Add(New SearchResult.ResultFormat)
		Next
		Formats(ClVtasUds2.Index).Decimals = Preferences.CurrentEmpresa.DecimalesUnidades
		Formats(ClVtasPrecio2.Index).Decimals = Preferences.CurrentEmpresa.DecimalesVenta
		' As with quotes and orders, the first selected row's ID text is passed as @Albaran.
		Dim P As New SqlClient.SqlParameter("@Albaran", LstAlbaranesVenta.GetVirtualItem(LstAlbaranesVenta.SelectedIndices(0)).Text)

		LstDetalleAlbFact.BeginUpdate()
		LstDetalleAlbFact.SetVirtualData(Preferences.CurrentConection.ExecuteReadToTable(SQL, {P}), Formats)
		LstDetalleAlbFact.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		LstDetalleAlbFact.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
		LstDetalleAlbFact.EndUpdate()
	End Sub

End Class
End Namespace
