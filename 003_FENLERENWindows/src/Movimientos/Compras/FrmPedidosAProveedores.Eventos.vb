' Event handlers for the supplier purchase order form. Edits in the lines grid drive a fixed
' chain: a supplier price lookup, then the line amount and the order totals, then stock info, then
' pending units and the order status shown in CmbEstado. The AvoidCallStack flag stops the cell
' writes made during that chain from starting it again. Printing, PDF export and email all call
' AskForSave before PrintHelper. A dropdown item uses the template stored in its Tag instead of
' the default one. Other handlers fill postcode and town fields, clone the order, pass it to a
' delivery note, load lines from wizards or a customer order, and bulk-mark lines as cancelled.
#Region " Imports "

Imports Pribeza.Data
Imports Pribeza.Extensions
Imports Pribeza.IO
Imports Pribeza.WinForms
Imports FENLEREN.Data.Extensions
Imports FENLEREN.Data.GlobalCompoments
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Math.Math
Imports FENLEREN.Data.Movimientos
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Windows.BaseControls
Imports FENLEREN.Windows.Cache.Plantillas
Imports FENLEREN.Windows.CommonDialogs
Imports FENLEREN.Windows.Components
Imports FENLEREN.Windows.Components.BaseComponents
Imports FENLEREN.Windows.Extensions
Imports FENLEREN.Windows.Maestros.Clientes
Imports FENLEREN.Windows.Movimientos.Common
Imports FENLEREN.Windows.Movimientos.Common.Bases
Imports FENLEREN.Windows.Movimientos.CommonDialogs
Imports FENLEREN.Windows.Movimientos.Compras.ReportFunctions
Imports FENLEREN.Windows.Movimientos.Contabilidad
Imports FENLEREN.Windows.Tools

#End Region

Namespace Movimientos.Compras
Partial Public Class FrmPedidosAProveedores
	Inherits BaseWindow

#Region " Controles del Formulario "

	''' <summary>
	''' Runs its steps in order: price, then amount and totals, then stock, then pending units and
	''' status. The amount must be computed after the price lookup so it uses the new price. The
	''' guard flag is raised for the whole body, so the cell writes below do not re-run this chain
	''' if the grid raises this event again.
	''' </summary>
	Private Sub DgvArticulos_CellValueChanged( _
		ByVal sender As Object, _
		ByVal e As DGVCellEventArgs) _
		Handles DgvArticulos.CellValueChanged

		If Not Me.AvoidCallStack Then
			Me.AvoidCallStack = True

			Dim cells As DGVCellCollection = DgvArticulos.Rows(e.RowIndex).Cells
			Dim Estado As EstadoPedidos?

			' The price only depends on article, variant and unit. Units are also included when
			' the company prices by quantity.
			If e.ColumnIndex.IsOneOf( _
				ClArticulo.ColumnIndex, ClVariante.ColumnIndex, ClUndMedida.ColumnIndex) _
				OrElse (Preferences.CurrentEmpresa.PrecioPorCantidad AndAlso _
				e.ColumnIndex = ClUds.ColumnIndex) Then

				' The article is re-read only when the row's article differs from the one already
				' loaded in TArticulos, so editing units or discounts does not hit the database.
				If Me.TArticulos.ID <> cells(ClArticulo).DataValue Then _
						Me.TArticulos.Read(CStr(cells(ClArticulo).Value))

				' An empty tariff box clears TTarifas, so the lookup below does not work from a
				' tariff loaded for an earlier order.
				If String.IsNullOrEmpty(TxtTarifa.Text) Then Me.TTarifas.Clear()
				' Looks up the supplier price for the order date and supplier, using the line's
				' VAT, article, variant, unit and units. The current price and discount cells are
				' passed as well.
				GetPrecioPrv(Me.TxtFecha.DateValue.Value, Me.TxtProveedor.Text, Me.TTarifas, _
							 cells(ClIVA).DataValue, Me.TArticulos.ID, cells(ClVariante).DataValue, _
							 cells(ClUndMedida).DataValue, CDec(cells(ClUds).Value), _
							 cells(ClPrecio).Value, cells(ClDto1).Value, cells(ClDto2).Value, cells(ClDto3).Value)
			End If

			If e.ColumnIndex.IsOneOf( _
					ClArticulo.ColumnIndex, ClUds.ColumnIndex, ClVariante.ColumnIndex, _
					ClUndMedida.ColumnIndex, ClPrecio.ColumnIndex, ClDto1.ColumnIndex, _
					ClDto2.ColumnIndex, ClDto3.ColumnIndex) Then

				' Any column that affects the amount recalculates this line first and then the
				' order totals.
				cells(ClImporte).Value = Me.CalculaImporteLinea(cells)
				Me.CalculaTotales()
			End If

			If e.ColumnIndex.IsOneOf(ClArticulo.ColumnIndex, ClAlmacen.ColumnIndex, ClVariante.ColumnIndex) Then
				' The stock panel depends on article, warehouse and variant, so only those columns
				' refresh it.
				Me.UdpateStockInfo(e.RowIndex)
			End If

			If e.ColumnIndex.IsOneOf(ClUds.ColumnIndex, ClCancelado.ColumnIndex) Then
				' Pending units: a cancelled line has 0. For positive units the result is max(0,
				' units - served), e.g. 10 ordered and 4 served gives 6, while 10 ordered and 12
				' served gives 0. For negative units the result is min(0, units - served), e.g. -5
				' and -2 served gives -3.
				If cells(ClCancelado).Value = True Then
					cells(ClUdsPdtes).Value = 0
				ElseIf cells(ClUds).Value >= 0 Then
					cells(ClUdsPdtes).Value = Math.Max(0, cells(ClUds).Value - cells(ClUdsServidas).Value)
				Else
					cells(ClUdsPdtes).Value = Math.Min(0, cells(ClUds).Value - cells(ClUdsServidas).Value)
				End If

				' Derives the order status from every line except the new-row placeholder. All
				' lines with 0 pending gives Servido. All lines with pending equal to units gives
				' Pendiente. Any mix, or any partly served line, gives ParcialmenteServido and
				' stops the scan. For example, pending 0 and 0 gives Servido, but pending 0 on one
				' line and the full units on another gives ParcialmenteServido.
				For Each row As DGVRow In DgvArticulos.Rows
					If Not row.IsNewRow Then
						If row.Cells(ClUdsPdtes).Value = 0 Then
							' A line with 0 units and 0 pending lands in this first branch, so it
							' counts as served.
							If Estado.HasValue AndAlso Estado.Value <> EstadoPedidos.Servido Then
								Estado = EstadoPedidos.ParcialmenteServido
								Exit For
							Else
								Estado = EstadoPedidos.Servido
							End If
						ElseIf row.Cells(ClUdsPdtes).Value = row.Cells(ClUds).Value Then
							If Estado.HasValue AndAlso Estado.Value <> EstadoPedidos.Pendiente Then
								Estado = EstadoPedidos.ParcialmenteServido
								Exit For
							Else
								Estado = EstadoPedidos.Pendiente
							End If
						Else
							Estado = EstadoPedidos.ParcialmenteServido
							Exit For
						End If
					End If
				Next

				' With no real lines the loop leaves the status unset, so the order defaults to
				' Pendiente.
				If Not Estado.HasValue Then
					Estado = EstadoPedidos.Pendiente
				End If

				' The enum value is used directly as the combo index, so the combo items must
				' follow the numeric order of EstadoPedidos.
				Me.CmbEstado.SelectedIndex = Estado
			End If

			' The flag is cleared only at the end, after all derived cells have been written.
			Me.AvoidCallStack = False
		End If
	End Sub

	''' <summary>
	''' When the grid gets focus, the variant lookup is pointed at the current row's article and its
	''' stock is shown. RowEnter does the same for each row entered.
	''' </summary>
	Private Sub DgvArticulos_Enter( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles DgvArticulos.Enter

		Me.TVariantes.Articulo = _
			CStr(Me.DgvArticulos.Rows(Me.DgvArticulos.Row).Cells(ClArticulo).Value)

		Me.UdpateStockInfo(Me.DgvArticulos.Row)
	End Sub

	Private Sub DgvArticulos_RowEnter( _
		ByVal sender As Object, ByVal e As DGVCellEventArgs) _
		Handles DgvArticulos.RowEnter

		Me.TVariantes.Articulo = _
			CStr(Me.DgvArticulos.Rows(e.RowIndex).Cells(ClArticulo).Value)

		Me.UdpateStockInfo(e.RowIndex)
	End Sub

	Private Sub DgvArticulos_RowRemoved( _
		ByVal sender As Object, ByVal e As DgvRowRemovedEventArgs) _
		Handles DgvArticulos.RowRemoved

		Me.CalculaTotales()
	End Sub

	Private Sub DgvArticulos_UpdateSummaryCell( _
		ByVal sender As Object, ByVal e As UpdateSummaryEventArgs) _
		Handles DgvArticulos.UpdateSummaryCell

		' Subtracts one for the new-row placeholder, e.g. 3 entered lines plus the placeholder
		' shows "3 Lineas".
		If e.ColumnIndex = Me.ClArticulo.ColumnIndex Then _
			Me.DgvArticulos.Columns(Me.ClArticulo.ColumnIndex).SummaryCell.Value = (Me.DgvArticulos.Rows.Count - 1).ToString & " Lineas"
	End Sub

	Private Sub CmdSearchPobla_Click( _
		ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSearchPobla.Click

		' Validate commits the pending edit first. The search opens only if validation succeeds.
		If Me.Validate Then
			Me.TxtCodPostal.Select()
			Me.TPoblaciones.Search()
		End If
	End Sub

	Private Sub SearchPoblacion( _
		ByVal sender As Object, ByVal e As SearchEndedEventArgs) Handles TPoblaciones.SearchEnded

		' The event is marked handled even when the search was cancelled. Fields change only when
		' an item was picked, taking postcode, town and province from sub-items 1 to 3.
		e.Handled = True
		If e.Item IsNot Nothing Then
			With e.Item
				Me.TxtCodPostal.Text = .SubItems(1).Text
				Me.CmbPoblacion.Text = .SubItems(2).Text
				Me.CmbProvincia.Text = .SubItems(3).Text
			End With
		End If
	End Sub

	Private Sub TxtCodPostal_TextChanged( _
		ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles TxtCodPostal.TextChanged

		' Skipped while a record is loading, so filling the postcode from stored data does not
		' start a town lookup.
		If Not Me.IsLoading Then _
			Me.TPoblaciones.GetPoblacion(Me.TxtCodPostal.Text, _
					Me.CmbPoblacion.Text, Me.CmbProvincia.Text, _
					Me.CmbPais.IdValue)
	End Sub

	Private Sub CmbPoblacion_Enter( _
		ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles CmbPoblacion.Enter

		' The town list is rebuilt for the current postcode each time the combo is entered.
		Me.TPoblaciones.LoadPoblaciones(Me.TxtCodPostal.Text, Me.CmbPoblacion)
	End Sub

	Private Sub TsbExtracto_Click( _
		 ByVal sender As Object, ByVal e As System.EventArgs) _
		 Handles TsbExtracto.Click

		' Needs a selected supplier. ShowForm may return Nothing, in which case nothing else
		' happens.
		If TProveedores.ID <> String.Empty Then
			Dim frm As FrmExtracto = CType( _
				ShowForm(GetType(FrmExtracto)), _
				FrmExtracto)
			If frm IsNot Nothing Then
				' Without a stored supplier account, one is built as "400" plus the ID zero-padded
				' to PgcChars - 3. For example, PgcChars 10 and ID "25" give "4000000025". PadLeft
				' does not shorten a longer ID.
				If Me.TProveedores.CuentaProveedor = String.Empty Then
					frm.TxtCuenta.Text = "400" & Me.TProveedores.ID.PadLeft( _
						Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
				Else
					frm.TxtCuenta.Text = Me.TProveedores.CuentaProveedor
				End If
				' Validates the account as if it had been typed, then moves focus to the start
				' date.
				frm.TxtCuenta.Validar()
				frm.TxtDesdeFecha.Focus()
			End If
		End If
	End Sub

	Private Sub CmdExportPDF_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles CmdExportPDF.ButtonClick

		' Exports with the default template, only after AskForSave agrees. The success message
		' appears only when ExportToDisk returns True.
		If Me.AskForSave(SaveReasons.ExportPDF) AndAlso _
				PrintHelper.ExportToDisk(Me.TPedidosAProveedores.ID, _
					CrystalDecisions.Shared.ExportFormatType.PortableDocFormat) _
				Then _
				MessageBox.Show("El documento se ha exportado correctamente", _
				   "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	Private Sub CmdExportPDF_DropDownItemClicked( _
		ByVal sender As System.Object, _
		ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
		Handles CmdExportPDF.DropDownItemClicked

		' The dropdown is closed first so it does not stay open behind the save prompt. The
		' template comes from the clicked item's Tag.
		Me.CmdExportPDF.DropDown.Close()
		If Me.AskForSave(SaveReasons.ExportPDF) AndAlso _
				PrintHelper.ExportToDisk(Me.TPedidosAProveedores.ID, _
					CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, _
					CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag))) _
				Then _
				MessageBox.Show("El documento se ha exportado correctamente", _
				   "Documento exportado", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

	Private Sub CmdPrint_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles CmdPrint.ButtonClick

		' The main button prints with the default template. The dropdown variant below passes the
		' template from the item Tag.
		If Me.AskForSave(SaveReasons.Print) Then _
			PrintHelper.Print(Me.TPedidosAProveedores.ID)
	End Sub

	Private Sub CmdPrint_DropDownItemClicked( _
		ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) _
		Handles CmdPrint.DropDownItemClicked

		Me.CmdPrint.DropDown.Close()
		If Me.AskForSave(SaveReasons.Print) Then _
			PrintHelper.Print(Me.TPedidosAProveedores.ID, _
						   CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
	End Sub

	Private Sub CmdPrintPreview_Click( _
		ByVal sender As Object, ByVal e As EventArgs) Handles CmdPrintPreview.ButtonClick

		' Same save check as printing, but opens a preview instead.
		If Me.AskForSave(SaveReasons.PrintPreview) Then _
			PrintHelper.PrintPreview(Me.TPedidosAProveedores.ID)
	End Sub

	Private Sub CmdPrintPreview_DropDownItemClicked( _
		ByVal sender As System.Object, _
		ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
		Handles CmdPrintPreview.DropDownItemClicked

		Me.CmdPrintPreview.DropDown.Close()
		If Me.AskForSave(SaveReasons.PrintPreview) Then _
			PrintHelper.PrintPreview(Me.TPedidosAProveedores.ID, _
						   CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)))
	End Sub

	Private Sub CmdSendMail_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles CmdSendMail.ButtonClick

		If Me.AskForSave(SaveReasons.SendEmail) Then
			Using dlg As New DlgSelectEMail
				' The recipients are chosen from the supplier's addresses. Nothing means the
				' dialog was cancelled, so no mail is sent.
				Dim results As MAPI.Recipient() = dlg.ShowProveedores(Me.TProveedores.ID)
				If results Is Nothing Then Return
				PrintHelper.SendByEmail(Me.TPedidosAProveedores.ID, _
						CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, results)
			End Using
		End If
	End Sub

	Private Sub CmdSendMail_DropDownItemClicked( _
		ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) _
		Handles CmdSendMail.DropDownItemClicked

		Me.CmdSendMail.DropDown.Close()
		If Me.AskForSave(SaveReasons.SendEmail) Then
			Using dlg As New DlgSelectEMail
				Dim results As MAPI.Recipient() = dlg.ShowProveedores(Me.TProveedores.ID)
				If results Is Nothing Then Return
				PrintHelper.SendByEmail(Me.TPedidosAProveedores.ID, _
						CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, _
						CachePlantillas.GetPlantilla(CStr(e.ClickedItem.Tag)), results)
			End Using
		End If
	End Sub

	Private Sub TsClonaPedido_Click( _
		ByVal sender As Object, ByVal e As EventArgs) Handles TsClonaPedido.Click

		Dim newID As String = String.Empty
		' An unmodified order goes straight on. A modified one asks first, and only an explicit No
		' stops the copy.
		If Not Me.Modified OrElse MessageBox.Show( _
			"Debe guardar los cambios pendientes antes de duplicar el Pedido. ¿Desea guardarlos ahora?", _
			"¿Guardar cambios?", MessageBoxButtons.YesNo, _
			MessageBoxIcon.Question, MessageBoxDefaultButton.Button1 _
				) <> System.Windows.Forms.DialogResult.No Then

			' Save must succeed, and the form must hold a stored order, before a copy is made.
			If Me.Save Then
				If Not Me.DB.Found Then
					MessageBox.Show("Debe seleccionar el Pedido que desea copiar.", _
						"Seleccione un Pedido", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Return
				End If

				If InputBox.ShowDialog("Copiar Pedido", _
					"Indique el Código o Serie que desea para el nuevo Pedido.", _
					newID, 10) <> System.Windows.Forms.DialogResult.Cancel _
				Then
					' The new ID is upper-cased and trimmed, and an empty entry becomes ".".
					' Values not ending in "." are zero-padded to 10, e.g. "123" becomes
					' "0000000123". Values ending in "." are left as typed.
					newID = newID.ToUpper.Trim
					If newID = String.Empty Then newID = "."
					If Not newID.EndsWith(".") Then newID = newID.PadLeft(10, "0"c)

					' The success message is shown only when CopyTo reports success.
					If Me.CopyTo(newID) Then
						MessageBox.Show("Proceso de copia completado. El nuevo registro " & _
										"cargado en pantalla.", _
										"Copia completada", _
										MessageBoxButtons.OK, MessageBoxIcon.Information)
					End If
				End If
			End If
		End If
	End Sub

	Private Sub TsPrintMany_Click( _
		ByVal sender As Object, ByVal e As EventArgs) Handles TsPrintMany.Click

		' Unlike the single-order actions, this prints without asking to save.
		PrintHelper.PrintMany()
	End Sub

	Private Sub TsAlbaran_Click( _
		ByVal sender As Object, ByVal e As EventArgs) Handles TsAlbaran.Click

		If Me.AskForSave(SaveReasons.SubDialog) Then
			' Serving an order already marked Servido needs confirmation, and the default answer
			' is No.
			If Me.TPedidosAProveedores.Estado = EstadoPedidos.Servido AndAlso _
					MessageBox.Show("El pedido ya ha sido finalizado. ¿Desea servir " & _
									"unidades igualmente?", "¿Servir pedido finalizado?", _
									MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
									MessageBoxDefaultButton.Button2 _
					) = System.Windows.Forms.DialogResult.No Then Exit Sub

			' The ID is captured before the other form opens. That form receives it as its Tag and
			' loads it. PedidoFinalizado runs when it closes, and its back button is disabled.
			Dim id As String = Me.IDTextBox.Text
			Dim frm As FrmPasaPedidoCompra = CType( _
							ShowForm(GetType(FrmPasaPedidoCompra)), _
							FrmPasaPedidoCompra)

			If frm IsNot Nothing Then
				AddHandler frm.FormClosed, AddressOf Me.PedidoFinalizado
				frm.Tag = id
				frm.LoadPedidos(id)
				frm.CmdVolver.Enabled = False
			End If
		End If
	End Sub

	Private Sub TsRellenaMinimos_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles TsRellenaMinimos.Click

		' Each wizard option calls LoadFromWizard with a different fill kind.
		Me.LoadFromWizard(Reports.WizardKind.Minimo)
	End Sub

	Private Sub TsRellenaMaximos_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles TsRellenaMaximos.Click

		Me.LoadFromWizard(Reports.WizardKind.Maximo)
	End Sub

	Private Sub TsRellenaEstimacion_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles TsRellenaEstimacion.Click

		Me.LoadFromWizard(Reports.WizardKind.Estimacion)
	End Sub

	Private Sub TsRellenaPedCli_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles TsRellenaPedCli.Click
		' A date means a record has been started. Without per-line warehouses, the header
		' warehouse is also needed, because loaded lines copy it. The chosen order arrives in
		' LoadFromPedidoCliente.
		If Not Me.TxtFecha.DateValue.HasValue Then
			MessageBox.Show("Por favor, inicie un nuevo registro de pedido antes de usar " & _
							"esta herramienta.", "Imposible continuar", _
							MessageBoxButtons.OK, MessageBoxIcon.Information)
			Return
		End If
		If Not Preferences.CurrentEmpresa.AlmacenPorLinea AndAlso Me.TxtAlmacen.Text = String.Empty Then
			MessageBox.Show("Debe indicar el almacén antes de continuar", _
							"Imposible continuar", _
							MessageBoxButtons.OK, MessageBoxIcon.Information)
			Return
		End If
		Me.TPedidosCliente.Search()
	End Sub

	Protected Overridable Sub LoadFromPedidoCliente( _
		ByVal sender As Object, ByVal e As SearchEndedEventArgs) _
		Handles TPedidosCliente.SearchEnded

		If e.Item IsNot Nothing Then
			e.Handled = True
			' Adds up the units of the customer order's lines, grouped by article, description,
			' warehouse, unit and VAT. The schema comes from Preferences and the order ID is
			' passed as a parameter.
			Dim SQL As String = String.Format("SELECT Articulo, Descripcion, Almacen, B.Nombre AS NombreAlmacen, " & _
												"UndMedida, SUM(Unidades) AS Unidades, IVA" & _
											  vbNewLine & vbTab & _
											  "                                FROM {0}.LineasPedCli A " & _
											  "LEFT JOIN {1}.Almacenes B ON B.ID = A.Almacen" & _
											  vbNewLine & vbTab & _
											  "                                WHERE Pedido = @ID " & _
											  "GROUP BY Articulo, Descripcion, Almacen, UndMedida, " & _
											  "B.Nombre, IVA", _
											  Preferences.CurrentSchema, Preferences.CurrentSchema _
											  )
			Dim IDParameter As New SqlClient.SqlParameter("@ID", e.Item.Text)
			' The placeholder row's index is recorded before loading. The first added line takes
			' that position, and the index is passed to RecalculaPrecios afterwards.
			Dim LastRow As Integer = Me.DgvArticulos.Rows.Count - 1
			Using reader As SqlClient.SqlDataReader = _
					CType(Preferences.CurrentConection.ExecuteRead(SQL, IDParameter),  _
						  SqlClient.SqlDataReader)
				' A failed query shows the database error and adds no lines. This return happens
				' before BeginUpdate.
				If reader Is Nothing Then
					ShowDbErrorMessage()
					Return
				End If

				Me.DgvArticulos.BeginUpdate()
				While reader.Read
					With Me.DgvArticulos.Rows.Add()
						.Cells(ClArticulo).DataValue = reader("Articulo")
						.Cells(ClNombreArticulo).DataValue = reader("Descripcion")
						' Uses the warehouse from the customer line when warehouses are per line,
						' and otherwise the header warehouse.
						If Preferences.CurrentEmpresa.AlmacenPorLinea Then
							.Cells(ClAlmacen).DataValue = reader("Almacen")
							.Cells(ClNombreAlmacen).DataValue = reader("NombreAlmacen")
						Else
							.Cells(ClAlmacen).DataValue = Me.TxtAlmacen.Text
							.Cells(ClNombreAlmacen).DataValue = Me.TxtAlmacenNombre.Text
						End If
						.Cells(ClUndMedida).DataValue = reader("UndMedida")
						.Cells(ClUds).DataValue = reader("Unidades")
						' Nothing has been served on new lines, so pending starts equal to units.
						' Prices are not read here; they are set by the recalculation after
						' loading.
						.Cells(ClUdsPdtes).DataValue = reader("Unidades")
						.Cells(ClIVA).DataValue = reader("IVA")
					End With
				End While
			End Using
			Me.DgvArticulos.EndUpdate()
			Me.RecalculaPrecios(Nothing, LastRow)

			MessageBox.Show("Proceso de carga finalizado.", "Proceso finalizado", _
							MessageBoxButtons.OK, MessageBoxIcon.Information)
		End If
	End Sub

	Private Sub TsVerRelaciones_Click( _
		ByVal sender As Object, ByVal e As EventArgs) Handles TsVerRelaciones.Click

		' Relations can only be shown for an order that exists in the database.
		If Not Me.TPedidosAProveedores.Found Then
			MessageBox.Show("Debe seleccionar un pedido que ya esté terminado.", _
							"Pedido no válido", MessageBoxButtons.OK, _
							MessageBoxIcon.Information)
		Else
			Using dlg As New DlgRelacionesPedido(Me.TPedidosAProveedores.ID, _
												 DlgRelacionesPedido.TipoRelacion.Compras)
				dlg.ShowDialog()
			End Using
		End If
	End Sub

	Private Sub MnuMarcarIncompletas_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles MnuMarcarIncompletas.Click

		For Each Row As DGVRow In Me.DgvArticulos.Rows
			If Not Row.IsNewRow Then
				' Together with the inner test, this marks lines not fully served. Positive units
				' are marked when served < units, e.g. 10 ordered and 6 served. Negative units are
				' marked when served > units, e.g. -5 ordered and -3 served. Lines that are
				' already complete are left as they are.
				If Not Row.Cells(ClUds).Value >= 0 OrElse _
					   Not Row.Cells(ClUdsServidas).Value >= _
							Row.Cells(ClUds).Value Then

					If Not Row.Cells(ClUds).Value < 0 OrElse _
						   Not Row.Cells(ClUdsServidas).Value <= _
								Row.Cells(ClUds).Value Then

						' A change to the cancelled cell can trigger the cell-change handler,
						' which then recomputes pending units and the order status.
						Row.Cells(ClCancelado).Value = True
					End If
				End If
			End If
		Next
	End Sub

	Private Sub MnuMarcarTodo_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles MnuMarcarTodo.Click

		For Each Row As DGVRow In Me.DgvArticulos.Rows
			If Not Row.IsNewRow Then
				' Marks every real line as cancelled, skipping the new-row placeholder.
				Row.Cells(ClCancelado).Value = True
			End If
		Next
	End Sub

	Private Sub MnuDescarmarTodo_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles MnuDescarmarTodo.Click

		For Each Row As DGVRow In Me.DgvArticulos.Rows
			If Not Row.IsNewRow Then
				' Clears the cancelled mark on every real line.
				Row.Cells(ClCancelado).Value = False
			End If
		Next
	End Sub

	Private Sub MnuAlternarMarcas_Click( _
		ByVal sender As Object, ByVal e As EventArgs) _
		Handles MnuAlternarMarcas.Click

		For Each Row As DGVRow In Me.DgvArticulos.Rows
			If Not Row.IsNewRow Then
				' Inverts each real line's cancelled mark independently.
				Row.Cells(ClCancelado).Value = Not Row.Cells(ClCancelado).Value
			End If
		Next
	End Sub

#End Region

End Class
End Namespace
