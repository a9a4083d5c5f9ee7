' Keeps a sales ticket form's list of payments and list of parked tickets, restores a parked
' ticket into the editing grid, fills postal data from lookups, and records payments against a
' saved ticket. LoadCobros and LoadParking each run one SQL read against the current schema and
' rebuild a ListView, showing the connection's last error and leaving the list untouched when the
' read fails. ReadParkingTicket takes its ID from the Tag that LoadParking stores on each parked
' row. CobraTicket runs two dialogs and then writes every payment line inside one transaction,
' after re-checking the ticket's row version.
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.Ordinals
Imports FENLEREN.Data
Imports FENLEREN.Data.Maestros.Clientes
Imports FENLEREN.Data.Maestros.Articulos
Imports FENLEREN.Data.Maestros.Otros
Imports FENLEREN.Data.Movimientos.Almacen
Imports FENLEREN.Data.Movimientos.Tesoreria
Imports FENLEREN.Windows.Cache.Plantillas
Imports System.Data.SqlClient
Imports FENLEREN.Data.Math
Imports FENLEREN.Data.Common

Namespace Movimientos.TPV
Partial Public Class FrmTickets
	Inherits FENLEREN.Windows.Components.BaseWindow

	''' <summary>
	''' Fills LstPagos with one row per payment detail linked to the ticket in IDTextBox, joined to
	''' its payment header, seller and till. The delete-payment button is disabled on each reload,
	''' so it stays off until something else enables it.
	''' </summary>
	Private Sub LoadCobros()
		' Nothing is loaded, and the list keeps its old rows, when the ID box holds exactly ".".
		If Me.idtextbox.Text <> "." Then
			Dim SQL As String = "SELECT E.ID, E.Fecha, D.Importe, E.TipoPago, C.Nombre AS NombreCaja, V.Nombre AS NombreVendedor, E.Comentario, E.CierreCaja FROM {0}.DetalleEntregas D
                                    LEFT JOIN {0}.Entregas E ON E.ID = D.Entrega
                                    LEFT JOIN {0}.Vendedores V ON V.ID = E.Vendedor
                                    LEFT JOIN {0}.Cajas C ON C.ID = E.Caja
                                WHERE D.Ticket = {1}"
			' The ticket ID goes through ToSqlString before being placed in the WHERE clause, and
			' {0} is replaced by the current schema in all four table names.
			SQL = String.Format(SQL, GlobalCompoments.Preferences.CurrentSchema, Pribeza.Data.DbFieldText.ToSqlString(Me.IDTextBox.Text))

			Using Dr As System.Data.Common.DbDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL)
				If Dr Is Nothing Then
					MessageBox.Show("Ha ocurrido un error recuperando los datos de pagos realizados." & ControlChars.NewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error al leer en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
					' Leaving here happens before BeginUpdate, so no EndUpdate is owed on this
					' path.
					Exit Sub
				Else
					Me.CmdBorrarPago.Enabled = False
					Me.LstPagos.BeginUpdate()
					Me.LstPagos.Items.Clear()
					While Dr.Read
						Dim Item As New ListViewItem
						Item.Tag = Dr("ID")
						Item.Text = FormatDateTime(Dr("Fecha"), DateFormat.ShortDate)
						Item.SubItems.Add(Dr("NombreCaja").ToString())
						Item.SubItems.Add(Dr("NombreVendedor").ToString())
						' The stored integer is cast to EnumTiposPago, so the column shows the
						' enum member's name rather than the number.
						Item.SubItems.Add(CType(Dr("TipoPago"), EnumTiposPago).ToString)
						Item.SubItems.Add(Dr("Comentario").ToString())
						' Empty placeholder at subitem index 5 (the item text is index 0), so the
						' amount lands at index 6 and the till closure can be written into slot 5
						' below.
						Item.SubItems.Add("")
						' Two decimals, a leading zero, no parentheses for negatives, and digit
						' grouping, using the current culture's separators; 1234.5 shows as
						' 1,234.50 under an English culture.
						Item.subitems.add(FormatNumber(Dr("Importe"), 2, TriState.True, TriState.False, TriState.True))
						' A payment that has not been included in a till closure keeps the blank
						' placeholder.
						If Not IsDBNull(Dr("CierreCaja")) Then
							Item.subitems(5).text = Dr("CierreCaja")
						End If
						Me.LstPagos.items.Add(Item)
					End While
				End If
			End Using

			' Both resize passes run while updates are still suspended, and EndUpdate then
			' repaints once.
			Me.lstPagos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
			Me.lstpagos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
			Me.lstpagos.EndUpdate()
		End If
	End Sub

	''' <summary>
	''' Rebuilds LstParking with every parked ticket in the current schema, with no filter, each row
	''' tagged with the parked ticket's ID.
	''' </summary>
	Private Sub LoadParking()
		' The seller name is wrapped in ISNULL so that a ticket with no matching seller shows an
		' empty cell.
		Dim SQL As String = String.Format("SELECT A.ID, A.Fecha, A.Almacen, A.Importe, A.Vendedor, A.Cliente, A.ClNombreFiscal AS NombreFiscal,
				                  A.ClNombreComercial AS NombreComercial, ISNULL(C.Nombre,'') AS NombreVendedor
			                      FROM {0}.ParkingTickets A
                                  LEFT JOIN {1}.Vendedores C ON A.Vendedor = C.ID", GlobalCompoments.Preferences.CurrentSchema, GlobalCompoments.Preferences.CurrentSchema)
		Using Dr As System.Data.Common.DbDataReader = GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL)
			If Dr Is Nothing Then
				MessageBox.Show("Ha ocurrido un error recuperando los datos de tickets aparcados." & ControlChars.NewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error al leer en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			Else
				Me.LstParking.BeginUpdate()
				Me.LstParking.Items.Clear()
				While Dr.Read
					Dim Item As New ListViewItem
					Item.Tag = Dr("ID")
					' The date column shows the time as well, as day/month/year and 24-hour hours
					' and minutes.
					Item.Text = Format(Dr("Fecha"), "dd/MM/yyyy HH:mm")
					Item.SubItems.Add(Dr("NombreVendedor"))
					Item.SubItems.Add(Dr("NombreFiscal"))
					Item.SubItems.Add(Dr("NombreComercial"))
					Item.SubItems.Add(FormatNumber(Dr("Importe"), 2, TriState.True, TriState.False, TriState.True))
					Me.LstParking.Items.Add(Item)
				End While
			End If
		End Using

		Me.lstParking.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
		Me.lstParking.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
		Me.lstparking.EndUpdate()
	End Sub

	''' <summary>
	''' Moves the selected parked ticket into the form. It reads the header and its lines, asks
	''' about unsaved work, loads the data, and only then deletes the parked copy. Every failure
	''' before the form is cleared leaves the current form unchanged.
	''' </summary>
	Private Sub ReadParkingTicket()
		' A nonzero selection count converts to True, so the method does nothing when no row is
		' selected.
		If Me.lstParking.SelectedItems.Count Then
			Dim IDTicket As String = CType(Me.LstParking.SelectedItems(0).Tag, String)

			Using Parkings As New FENLEREN.Data.Movimientos.Almacen.ParkingTickets
				Using Lineas As New FENLEREN.Data.Movimientos.Almacen.LParkingTickets
					If Not Parkings.Read(IDTicket) Then
						MessageBox.Show("No se ha podido recuperar el ticket aparcado" & ControlChars.NewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
						Exit Sub
					End If

					If Not Parkings.Found Then
						MessageBox.Show("El ticket aparcado ya no existe.", "Ticket eliminado", MessageBoxButtons.OK, MessageBoxIcon.Warning)
						' The list is reloaded so that the ticket which no longer exists
						' disappears from it.
						Me.LoadParking()
						Exit Sub
					End If

					Using Dt As New System.Data.DataTable
						If Not Lineas.GetLineasParkingTicket(Dt, IDTicket) Then
							MessageBox.Show("No se ha podido recuperar las lineas del ticket aparcado" & ControlChars.NewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
							Exit Sub
						End If

						' The save prompt only appears when the grid has more than one row, and
						' declining it abandons the whole load.
						If Me.DgvArticulos.Rows.Count > 1 Then
							If Not Me.AskForSave(SaveReasons.Parking) Then
								Exit Sub
							End If
						End If

						' Modified is reset before ClearForm, and the ID box is validated again,
						' so the form starts empty before the parked data is copied in.
						Me.Modified = False
						Me.ClearForm()
						Me.IDTextBox.Validar()

						Me.TxtVendedor.Text = Parkings.Vendedor
						Me.TxtCliente.Text = Parkings.Cliente
						' ResetLastValue is called right after the client code is set, so the
						' value is not compared against whatever the client box held before.
						Me.TxtCliente.ResetLastValue()
						Me.TxtNif.Text = Parkings.ClNif
						Me.CmbTipoNif.SelectedIndex = CInt(Parkings.ClTipoNIF.Value)
						Me.TxtNombre.Text = Parkings.ClNombre
						Me.TxtApellido1.Text = Parkings.ClApellido1
						Me.TxtApellido2.Text = Parkings.ClApellido2
						Me.TxtNombreCliente.Text = Parkings.ClNombreFiscal
						Me.TxtNombreComercial.Text = Parkings.ClNombreComercial
						Me.TxtDomicilio.Text = Parkings.ClDomicilio
						Me.CmbPoblacion.Text = Parkings.ClPoblacion
						Me.TxtCodPostal.Text = Parkings.ClCp
						Me.CmbProvincia.Text = Parkings.ClProvincia
						Me.TxtTelefonos.Text = Parkings.ClTelefonos
						Me.CmbPais.IdValue = Parkings.Pais
						Me.CmbRegimenIVA.SelectedIndex = Parkings.RegimenIVA

						' All the rows are added in one call, so row R lines up with the R-th row
						' of the DataTable as the loop walks them in order.
						Me.DgvArticulos.Rows.Add(Dt.Rows.Count)

						Dim R As Integer = -1
						' The flag stays raised while the cells are filled and is lowered after
						' the loop. Totals are then computed once by CalculaTotales, not line by
						' line.
						Me.DisableAutoRecal = True
						For Each dRow As DataRow In Dt.Rows
							R += 1
							Me.DgvArticulos.Rows(R).Cells(Me.ClArticulo.ColumnIndex).Value = dRow("Articulo")
							Me.DgvArticulos.Rows(R).Cells(Me.ClDescripcion.ColumnIndex).Value = dRow("Descripcion")
							Me.DgvArticulos.Rows(R).Cells(Me.ClUnidades.ColumnIndex).Value = dRow("Cantidad")
							Me.DgvArticulos.Rows(R).Cells(Me.ClUndMedida.ColumnIndex).DataValue = dRow("UndMedida").Trim
							' A null variant becomes an empty string before Trim. The other text
							' columns are trimmed directly and must not be null.
							Me.DgvArticulos.Rows(R).Cells(Me.ClVariante.ColumnIndex).Value = If(IsDBNull(dRow("Variante")), String.Empty, dRow("Variante").Trim)
							Me.DgvArticulos.Rows(R).Cells(Me.ClAlmacen.ColumnIndex).Value = dRow("Almacen").Trim
							Me.DgvArticulos.Rows(R).Cells(Me.ClUbicacion.ColumnIndex).Value = dRow("Ubicacion").Trim
							Me.DgvArticulos.Rows(R).Cells(Me.ClLote.ColumnIndex).Value = dRow("Lote").Trim
							Me.DgvArticulos.Rows(R).Cells(Me.ClCaducidad.ColumnIndex).Value = dRow("Caducidad")
							Me.DgvArticulos.Rows(R).Cells(Me.ClPrecio.ColumnIndex).Value = dRow("Precio")
							Me.DgvArticulos.Rows(R).Cells(Me.ClDto.ColumnIndex).Value = dRow("Dto")
							Me.DgvArticulos.Rows(R).Cells(Me.ClIVA.ColumnIndex).Value = dRow("IVA")

							' The cost is looked up with the article, warehouse, variant, location
							' and lot that were just written to the row, so it must come after
							' those cells are set.
							Me.DgvArticulos.Rows(R).Cells(Me.ClCoste).Value = Me.TArticulos.GetPMP(CStr(Me.DgvArticulos.Rows(R).Cells(Me.ClArticulo).Value),
																									CStr(Me.DgvArticulos.Rows(R).Cells(Me.ClAlmacen).Value),
																									CStr(Me.DgvArticulos.Rows(R).Cells(Me.ClVariante).Value),
																									CStr(Me.DgvArticulos.Rows(R).Cells(Me.ClUbicacion).Value),
																									CStr(Me.DgvArticulos.Rows(R).Cells(Me.ClLote).Value),
																									Nothing, Nothing)
							' The line amount comes from units, price and discount, with the last
							' two arguments passed as zero.
							Me.DgvArticulos.Rows(R).Cells(Me.ClImporte.ColumnIndex).Value =
								GetImporteLinea(Me.DgvArticulos.Rows(R).Cells(Me.ClUnidades.ColumnIndex).Value,
												Me.DgvArticulos.Rows(R).Cells(Me.ClPrecio.ColumnIndex).Value,
												Me.DgvArticulos.Rows(R).Cells(Me.ClDto.ColumnIndex).Value, 0, 0)
						Next
						Me.DisableAutoRecal = False
					End Using

					Me.CalculaTotales()

					' The parked ticket is deleted only after its data is in the form. If deletion
					' fails the form is cleared again, so the parked ticket remains the only copy.
					If Not Parkings.Delete() Then
						MessageBox.Show("No se ha podido eliminar el ticket aparcado" & ControlChars.NewLine & GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
						Me.Modified = False
						Me.ClearForm()
						Me.IDTextBox.Validar()
						Exit Sub
					End If

					' The cursor is placed on the last grid row, in the first column, with editing
					' started, ready for new input.
					Me.DgvArticulos.Row = Me.DgvArticulos.Rows.Count - 1
					Me.DgvArticulos.Column = 0
					Me.DgvArticulos.Select()
					Me.DgvArticulos.BeginEdit()
				End Using
			End Using
		End If
	End Sub

	''' <summary>
	''' Starts a population search only if the form validates. The button's Tag is set to "Normal"
	''' and the focus moves to the postal code box before the search opens.
	''' </summary>
	Private Sub CmdSearchPobla_Click(sender As Object, e As System.EventArgs) Handles CmdSearchPobla.Click
		If Me.Validate Then
			CmdSearchPobla.Tag = "Normal"
			Me.TxtCodPostal.Select()
			Me.TPoblaciones.Search()
		End If
	End Sub

	Private Sub SearchPoblacion(sender As Object, e As Pribeza.Data.SearchEndedEventArgs) Handles TPoblaciones.SearchEnded
		' The event is always marked handled, even when the search is cancelled and no item is
		' returned.
		e.Handled = True
		If e.Item IsNot Nothing Then
			' Subitems 1, 2 and 3 of the chosen result fill the postal code, population and
			' province.
			Me.TxtCodPostal.Text = e.Item.SubItems(1).Text
			Me.CmbPoblacion.Text = e.Item.SubItems(2).Text
			Me.cmbProvincia.Text = e.Item.SubItems(3).Text
		End If
	End Sub

	Private Sub TxtCodPostal_TextChanged(sender As Object, e As System.EventArgs) Handles TxtCodPostal.TextChanged
		' The lookup runs only while the form is not loading and the box has focus. A code written
		' by code, for example from a parked ticket, triggers no lookup.
		If Not Me.IsLoading Then
			If Me.TxtCodPostal.Focused Then
				TPoblaciones.GetPoblacion(TxtCodPostal.Text,
										  CmbPoblacion.Text, CmbProvincia.Text, CmbPais.IdValue)
			End If
			' The Tag keeps the last postal code text, even when no lookup was done.
			Me.TxtCodPostal.Tag = Me.TxtCodPostal.Text
		End If
	End Sub

	Private Sub CmbPoblacion_Enter(sender As Object, e As System.EventArgs) Handles CmbPoblacion.Enter
		' The population combo is refilled from the current postal code each time it gains focus.
		Me.TPoblaciones.LoadPoblaciones(Me.TxtCodPostal.Text, Me.CmbPoblacion)
	End Sub
    ''' <summary>
    ''' Records the payment of a saved ticket and returns True only after the transaction has
    ''' committed. An empty ID raises ArgumentException and a failed read throws the connection's
    ''' last error. A missing ticket, an already paid ticket, a cancelled dialog or a concurrent
    ''' change returns False.
    ''' </summary>
    Public Shared Function CobraTicket(ID As String, AskForPrint As Boolean) As Boolean
        Using Tickets As New FENLEREN.Data.Movimientos.Almacen.Tickets
            If ID = String.Empty Then
                Throw New ArgumentException("No se ha proporcionado un número de Ticket Válido!")
            End If

            If Not Tickets.Read(ID) Then
                Throw Tickets.ICONN.LastErrorMsg
            Else
                If Not Tickets.Found Then
                    MessageBox.Show("No se ha encontrado el ticket seleccionado!", "No encontrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            ' A ticket counts as fully paid when either Credito or PdteCobro is zero.
            If Tickets.Credito = 0 OrElse Tickets.PdteCobro = 0 Then
                MessageBox.Show("El Ticket ya se ha cobrado por completo." & ControlChars.NewLine & "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Ticket cobrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Using Dlg As FENLEREN.Windows.Movimientos.Ventas.Dialogos.DlgCobroAlbaran = Pribeza.Injection.Injection.Resolve(Of FENLEREN.Windows.Movimientos.Ventas.Dialogos.DlgCobroAlbaran)()
                If Dlg.ShowDialog = DialogResult.OK Then
                    ' The second dialog gets the ticket ID, the pending amount and the client, and
                    ' is enumerated below as a set of payment lines. For example, 50 pending split
                    ' into 30 cash and 20 card gives two lines.
                    Using DlgInfoCobros As DlgCobroTicket = Pribeza.Injection.Injection.Resolve(Of DlgCobroTicket)(ID, True, Tickets.PdteCobro, Tickets.Cliente)
                        If DlgInfoCobros.ShowDialog = DialogResult.OK Then
                            Using T As System.Data.Common.DbTransaction = GlobalCompoments.Preferences.CurrentConection.NewTransaction
                                Using Tk2 As New FENLEREN.Data.Movimientos.Almacen.Tickets
                                    Using Entregas As New FENLEREN.Data.Movimientos.Tesoreria.Entregas
                                        ' The transaction must be a SqlTransaction for this cast
                                        ' and the later ones to succeed.
                                        AuditTrail.AuditTrail.EnsureAuditID(DirectCast(T, SqlTransaction), "Cobro a cliente desde Ticket")
                                        ' The ticket is read again inside the transaction and its
                                        ' row version compared with the first read. A change made
                                        ' while the dialogs were open aborts the payment.
                                        If Not Tk2.Read(Tickets.ID, T) Then
                                            Throw Tk2.ICONN.LastErrorMsg
                                        ElseIf Not Tk2.Found Then
                                            T.Rollback()
                                            MessageBox.Show("No se ha podido leer el Ticket solicitado", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Return False
                                        ElseIf Not Tk2.VersionEqual(Tickets.RowVersion) Then
                                            T.Rollback()
                                            MessageBox.Show("El Ticket ha sido modificado mientras rellenaba los datos del cobro." & ControlChars.NewLine &
                                                            "Vuelva a cargar el Ticket e intente la operación de nuevo.", "Error al procesar el cobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            Return False
                                        Else
                                            Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                                            For Each i As DlgCobroTicket.InformacionPago In DlgInfoCobros
                                                ' The same Entregas object is reused for every line,
                                                ' and Clear resets it before each line's fields are
                                                ' set. The common fields come from the first dialog
                                                ' and the amount and type from the line.
                                                Entregas.Clear()
                                                Entregas.Comentario = Dlg.TxtComentario.Text
                                                Entregas.Fecha = Dlg.TxtFecha.DateValue
                                                Entregas.Caja = Dlg.TxtCaja.Text
                                                Entregas.Vendedor = Dlg.TxtVendedor.Text
                                                Entregas.Cliente = Tickets.Cliente
                                                Entregas.Importe = i.Importe
                                                Entregas.TipoPago = i.TipoPago

                                                If Not Entregas.UpdateWithTicket(Tickets.ID, DirectCast(T, SqlTransaction)) Then
                                                    Tools.Tools.ShowDbErrorMessage(Entregas.ICONN.LastErrorMsg)
                                                    ' Returning here skips Commit. Disposing an
                                                    ' uncommitted SqlTransaction rolls it back, so
                                                    ' payment lines already written in earlier passes
                                                    ' are undone too.
                                                    Return False
                                                End If
                                                ' Each new payment ID is collected so that one
                                                ' receipt can list every line.
                                                EntregaIDs.Add(Entregas.ID)
                                            Next

                                            T.Commit()

                                            ' The cash drawer is opened only after a successful
                                            ' commit, whatever the payment types were.
                                            BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()

                                            If AskForPrint Then
                                                If MessageBox.Show("¿Desea imprimir un resguardo?", "¿Imprimir Resguardo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                                    Dim Pr As System.Drawing.Printing.PrinterSettings = CachePlantillas.GetPrinter(Tickets.ID, TipoPlantillas.Ticket)
                                                    If Pr IsNot Nothing Then
                                                        ' The receipt covers every entry written in the loop.
                                                        ' Nothing is printed when no printer is configured
                                                        ' for the template.
                                                        FENLEREN.Windows.Movimientos.Tesoreria.FrmEntregas.PrintPayReceipt(Pr, EntregaIDs.ToArray())
                                                    End If
                                                End If
                                            End If

                                            MessageBox.Show("Pago de Ticket insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                            Return True
                                        End If
                                    End Using
                                End Using
                            End Using
                        End If
                    End Using
                End If
            End Using
        End Using

        ' Reached when either dialog is closed without OK.
        Return False
    End Function
End Class
End Namespace
