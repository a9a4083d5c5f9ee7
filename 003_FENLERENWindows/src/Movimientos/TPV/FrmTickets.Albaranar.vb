' Converts the ticket loaded in the TPV form into a sales delivery note (albarán) and then deletes
' the ticket, all inside one database transaction. The click handler first rejects tickets whose
' state cannot carry over and asks the user for the delivery note's number and date. It then
' re-reads the ticket to check it is unchanged. Next it writes the header from the ticket and
' customer data, one line per grid row, the copied VAT bases and special taxes, and one advance
' payment per payment method used. Only when every step succeeds is the ticket deleted, the
' transaction committed and the new delivery note opened in its own form.
Imports System.Data.Common
Imports FENLEREN.Windows.Tools
Imports FENLEREN.Windows.Movimientos.Ventas
Imports FENLEREN.Windows.Movimientos.Ventas.Dialogos
Imports FENLEREN.Windows.BaseControls
Imports Pribeza.WinForms
Imports Pribeza.Injection
Imports FENLEREN.Windows.Components
Imports FENLEREN.Data.Movimientos.Tesoreria

Namespace Movimientos.TPV
Partial Public Class FrmTickets
	Inherits BaseWindow

#Region " Event Handlers "

	Private Sub TsAlbaranar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TsAlbaranar.Click

		' Every check below reads the loaded TTickets record, so the conversion only goes on when
		' AskForSave returns True.
		If AskForSave(BaseWindow.SaveReasons.SubDialog) Then
			If TTickets.Found() Then
				' These guards run in order and each one stops at its first failure: a closed cash
				' register, a linked reservation, amounts paid on account, payment by vouchers,
				' and then a rounding discount.
				If TTickets.CierreCaja <> String.Empty Then
					MessageBox.Show("El ticket no puede ser modificado, puesto que la caja ya ha sido cerrada.", "Estado incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If
				If TTickets.Reserva <> String.Empty Then
					MessageBox.Show("Un ticket vinculado con una reserva no puede ser convertido en albarán de venta.", "Estado incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If
				If TTickets.Pagado <> 0 Then
					MessageBox.Show("Un ticket con entregas a cuenta no puede ser convertido en un albarán de venta.", "Estado incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If
				If TTickets.Vales <> 0 Then
					MessageBox.Show("La información de pago con Vales no puede ser transferida al Albarán." & vbNewLine & _
					  "Cambie los datos de pago e inténtelo de nuevo.", "Medio de pago incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If
				If TxtDtoRedondeo.Value Then
					MessageBox.Show("La información de Descuento Redondeo no puede ser transferida al Albarán." & vbNewLine & _
					  "Cambie los datos de Descuento e inténtelo de nuevo.", "Descuento incorrecto", MessageBoxButtons.OK, MessageBoxIcon.Information)
					Exit Sub
				End If
				' The dialog supplies the new delivery note's number and date, and the date starts
				' out as the ticket's date. Cancel leaves everything untouched.
				Using DlgAlbaran As DlgDatosAlbaran = Injection.Resolve(Of DlgDatosAlbaran)()
					DlgAlbaran.TxtFecha.DateValue = Me.TxtFecha.DateValue
					If DlgAlbaran.ShowDialog() = DialogResult.Cancel Then Exit Sub
					' The default button is No, so pressing Enter on this warning cancels the
					' conversion, which deletes the ticket.
					If MessageBox.Show("¡ATENCION!" & vbNewLine &
					  "Convertir un Ticket en Albarán implica que el Ticket será borrado!" & vbNewLine &
					  "¿Esta usted seguro de que desea convertirlo en un albarán de venta?",
					  "Advertencia", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
					' Nothing is committed until the final Commit, so every Exit Sub inside this
					' block leaves the transaction disposed without being committed.
					Using Trans As DbTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
						Using tl_Tickets As New Data.Movimientos.Almacen.Tickets(), _
									tl_Albaran As New Data.Movimientos.Almacen.AlbaranesVenta(), _
									tl_Lineas As New Data.Movimientos.Almacen.LineasAlbaranesVenta(), _
									tl_Entregas As New Data.Movimientos.Tesoreria.Entregas()

							' The audit ID is registered on the transaction before any write, so
							' the inserts and the delete below are audited under this conversion.
							Data.Common.AuditTrail.AuditTrail.EnsureAuditID(Trans, "Conversión de Ticket en Albarán de Venta")

							If Not tl_Tickets.Read(TTickets.ID, Trans) Then
								Tools.ShowDbErrorMessage()
								Exit Sub
							End If
							If Not tl_Tickets.Found Then
								MessageBox.Show("No se ha encontrado el Ticket seleccionado!", "El ticket ya no existe", MessageBoxButtons.OK, MessageBoxIcon.Warning)
								Exit Sub
							End If
							' This is an optimistic concurrency check. If the ticket was saved
							' elsewhere after this form loaded it, the row versions differ and the
							' conversion stops, so the form's data is never written.
							If (Not TTickets.VersionEqual(tl_Tickets.RowVersion)) Then
								MessageBox.Show("El ticket seleccionado ha sido modificado. Vuelva a cargar los datos e inténtelo de nuevo.", "Ticket modificado", MessageBoxButtons.OK, MessageBoxIcon.Warning)
								Exit Sub
							End If

							'Asign the header

							tl_Albaran.Clear()

							tl_Albaran.ID = DlgAlbaran.TxtNumero.Text
							tl_Albaran.Fecha = DlgAlbaran.TxtFecha.DateValue.Value

							tl_Albaran.Almacen = TTickets.Almacen

							TClientes.GetDefaultBank(tl_Albaran.IBAN, tl_Albaran.Banco)

							' Each BasesTickets row repeats the same OUTER APPLY total of special
							' taxes, so MAX takes that value once instead of summing it per VAT
							' base. For example, with two base rows and special taxes of 3, SUM
							' would give 6 while MAX gives 3.
							Dim Sql As String = String.Format("SELECT SUM(Bruto) AS Bruto, SUM(Neto) AS neto, SUM(ImpIVA + ImpReq) AS Impuestos, ISNULL(MAX(B.Importe), 0) AS ImpEsp
	                                        FROM {0}.BasesTickets A
	                                        OUTER APPLY (SELECT ISNULL(SUM(Importe), 0) AS Importe FROM {1}.ImpuestosEspTickets WHERE Albaran = A.Albaran) AS B
	                                        WHERE A.Albaran = @Ticket", Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

							Using dr As SqlClient.SqlDataReader = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(Sql, Trans,
								New SqlClient.SqlParameter("@Ticket", TTickets.ID))
								If dr Is Nothing Then
									Tools.ShowDbErrorMessage()
									Exit Sub
								End If
								If Not dr.Read() Then
									Trans.Rollback()
									MessageBox.Show("No se ha encontrado el Ticket seleccionado!", "El ticket ya no existe", MessageBoxButtons.OK, MessageBoxIcon.Warning)
									Exit Sub
								End If
								tl_Albaran.Bruto = CType(dr.Item("Bruto"), Decimal)
								tl_Albaran.Neto = CType(dr.Item("Neto"), Decimal)
								tl_Albaran.Impuestos = CType(dr.Item("Impuestos"), Decimal)
								tl_Albaran.ImpuestosEspeciales = CType(dr.Item("ImpEsp"), Decimal)
							End Using

							' The delivery note's total and cost are copied from the ticket rather
							' than recalculated from the lines.
							tl_Albaran.Liquido = TTickets.Total

							tl_Albaran.Coste = TTickets.Coste

							' Ticket prices include VAT, so the header is marked VAT-included and
							' each line stores both the gross price and the net price.
							tl_Albaran.IvaIncluido = True
							tl_Albaran.RegimenIVA = TTickets.RegimenIVA
							tl_Albaran.Periodo = TClientes.Periodo

							tl_Albaran.IvaPortes = Data.GlobalCompoments.Preferences.CurrentEmpresa.IvaPortes

							tl_Albaran.ObsImprimir = TTickets.ObsImprimir
							tl_Albaran.ObsPantalla = TTickets.ObsPantalla

							tl_Albaran.Referencia = TTickets.Referencia

							tl_Albaran.Vendedor = TTickets.Vendedor

							tl_Albaran.Cliente = TTickets.Cliente
							tl_Albaran.ClNif = TTickets.ClNif
							tl_Albaran.ClTipoNIF = TTickets.ClTipoNIF
							tl_Albaran.ClNombre = TTickets.ClNombre
							tl_Albaran.ClApellido1 = TTickets.ClApellido1
							tl_Albaran.ClApellido2 = TTickets.ClApellido2
							tl_Albaran.ClNombreComercial = TTickets.ClNombreComercial
							tl_Albaran.ClNombreFiscal = TTickets.ClNombreFiscal
							tl_Albaran.ClTelefonos = TTickets.ClTelefonos
							tl_Albaran.ClCp = TTickets.ClCp
							tl_Albaran.ClDomicilio = TTickets.ClDomicilio
							tl_Albaran.ClPoblacion = TTickets.ClPoblacion
							tl_Albaran.ClProvincia = TTickets.ClProvincia
							tl_Albaran.Pais = TTickets.Pais

							' The shipping address has no separate source on the ticket, so it is
							' filled from the customer address printed on the ticket.
							tl_Albaran.DomicilioEnvio = TTickets.ClDomicilio
							tl_Albaran.PaisEnvio = TTickets.Pais
							tl_Albaran.CPEnvio = TTickets.ClCp
							tl_Albaran.PoblacionEnvio = TTickets.ClPoblacion
							tl_Albaran.ProvinciaEnvio = TTickets.ClProvincia

							tl_Albaran.Tarifa = TTickets.Tarifa

							' The payment method and due days come from the customer record, not
							' from the ticket.
							tl_Albaran.FPago = TClientes.ComputedFPago

							tl_Albaran.DiaVcto1 = TClientes.DiaPago1
							tl_Albaran.DiaVcto2 = TClientes.DiaPago2
							tl_Albaran.DiaVcto3 = TClientes.DiaPago3

							' This overrides the tariff set above only when the ticket has none,
							' falling back to the company default.
							If String.IsNullOrEmpty(TTickets.Tarifa) Then
								tl_Albaran.Tarifa = Data.GlobalCompoments.Preferences.CurrentEmpresa.Tarifa
							End If

							' The header is saved before the lines because each line is keyed by
							' tl_Albaran.ID.
							If Not tl_Albaran.Update(Trans) Then
								Tools.ShowDbErrorMessage()
								Exit Sub
							End If

							'Asign the detail

							For Each Fila As DGVRow In Me.DgvArticulos.Rows
								' The grid's placeholder row for new entries has no data and must
								' not become a line.
								If Fila.IsNewRow Then Continue For

								' One LineasAlbaranesVenta object is reused for every row, so
								' Clear prevents values from the previous row leaking into this
								' one.
								tl_Lineas.Clear()

								tl_Lineas.Albaran = tl_Albaran.ID

								tl_Lineas.Almacen = Fila.Cells(ClAlmacen).DataValue
								tl_Lineas.Articulo = Fila.Cells(ClArticulo).DataValue

								tl_Lineas.Variante = Fila.Cells(ClVariante).DataValue
								tl_Lineas.Descripcion = Fila.Cells(ClDescripcion).DataValue

								' The grid position becomes the line order, so the delivery note
								' lists items in the same order as the ticket.
								tl_Lineas.SortIndex = Fila.RowIndex

								tl_Lineas.Ubicacion = Fila.Cells(ClUbicacion).DataValue
								tl_Lineas.UndMedida = Fila.Cells(ClUndMedida).DataValue

								tl_Lineas.Lote = Fila.Cells(ClLote).DataValue
								tl_Lineas.FechaCaducidad = Fila.Cells(ClCaducidad).DataValue

								tl_Lineas.Unidades = Fila.Cells(ClUnidades).DataValue

								tl_Lineas.PrecioConIVA = Fila.Cells(ClPrecio).DataValue

								tl_Lineas.Dto1 = Fila.Cells(ClDto).DataValue

								tl_Lineas.ImporteConIva = Fila.Cells(ClImporte).DataValue

								' The grid price includes VAT, and this removes it using the VAT
								' percentage in force on the ticket date. For example, a price of
								' 12.10 at 21% gives 12.10 × 100 / 121 = 10.00, which is then
								' rounded away from zero to the company's sale decimals.
								Dim Precio As Decimal = (Fila.Cells(ClPrecio).DataValue * 100) / (100 + Data.Cache.Cache.IVA.GetIva(Fila.Cells(ClIVA).DataValue, TTickets.Fecha, Trans))
								Precio = Math.Round(Precio, Data.GlobalCompoments.Preferences.CurrentEmpresa.DecimalesVenta, MidpointRounding.AwayFromZero)

								tl_Lineas.Precio = Precio
								' The net line amount is calculated from units, net price and
								' discount, while ImporteConIva is copied as it stands from the
								' grid.
								tl_Lineas.Importe = Data.Math.Math.GetImporteLinea(Fila.Cells(ClUnidades).DataValue, Precio, Fila.Cells(ClDto).DataValue)

								tl_Lineas.Coste = Fila.Cells(ClCoste).DataValue
								tl_Lineas.CodIVA = Fila.Cells(ClIVA).DataValue
								tl_Lineas.Neto = Fila.Cells(ClNeto).DataValue

								If Not tl_Lineas.Update(Trans) Then
									Tools.ShowDbErrorMessage()
									Exit Sub
								End If
							Next

							'Vamos a insertar los datos de IVA del albarán
							Dim Param As New SqlClient.SqlParameter("@Albaran", tl_Albaran.ID)
							Dim ParamTicket As New SqlClient.SqlParameter("@Ticket", TTickets.ID)
							' The ticket's VAT bases are copied row for row and only the key
							' changes to the new delivery note. Both schema placeholders take the
							' current schema.
							Sql = String.Format("INSERT INTO {0}.BasesAlbaranesVenta (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, 
                                            GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
                            SELECT @Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, ImpEsp, Porte, Centimo, Neto, Iva, 
                                   ImpIva, Req, ImpReq, IRPF, ImpIRPF FROM {1}.BasesTickets WHERE Albaran = @Ticket",
							   Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

							If Not Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, Trans, Param, ParamTicket) Then
								Tools.ShowDbErrorMessage()
								Exit Sub
							End If

							' Special taxes are copied the same way, using the same two parameter
							' objects as the VAT base insert.
							Sql = String.Format("INSERT INTO {0}.ImpuestosEspAlbVenta (Albaran, Impuesto, Importe)
                            SELECT @Albaran, Impuesto, Importe FROM {1}.ImpuestosEspTickets WHERE Albaran = @Ticket",
							   Data.GlobalCompoments.Preferences.CurrentSchema, Data.GlobalCompoments.Preferences.CurrentSchema)

							If Not Data.GlobalCompoments.Preferences.CurrentConection.ExecuteNonQuery(Sql, Trans, Param, ParamTicket) Then
								Tools.ShowDbErrorMessage()
								Exit Sub
							End If

							'Asignamos las entregas a cuenta que pueda tener el ticket al nuevo albarán
							If TTickets.Efectivo <> 0 Then
								' Each payment method with a non-zero amount becomes its own
								' advance payment (Entrega) linked to the delivery note, dated
								' with the delivery note's date. Pagado and Vales were required to
								' be zero earlier, so only cash, card, cheque and other amounts
								' reach this point.
								tl_Entregas.Clear()
								tl_Entregas.Anticipo = True
								tl_Entregas.Caja = TTickets.Caja
								tl_Entregas.Cliente = TTickets.Cliente
								tl_Entregas.Comentario = "Conversión de Ticket en Albarán"
								tl_Entregas.Fecha = tl_Albaran.Fecha
								tl_Entregas.Importe = TTickets.Efectivo
								tl_Entregas.TipoPago = EnumTiposPago.Efectivo
								tl_Entregas.Vendedor = TTickets.Vendedor
								' A False result ends the conversion here, before the ticket is
								' deleted and before the commit.
								If Not tl_Entregas.UpdateWithAlbaran(tl_Albaran.ID, Nothing, Trans) Then
									Exit Sub
								End If
							End If

							' Card amount, handled the same way as cash.
							If TTickets.Tarjeta <> 0 Then
								tl_Entregas.Clear()
								tl_Entregas.Anticipo = True
								tl_Entregas.Caja = TTickets.Caja
								tl_Entregas.Cliente = TTickets.Cliente
								tl_Entregas.Comentario = "Conversión de Ticket en Albarán"
								tl_Entregas.Fecha = tl_Albaran.Fecha
								tl_Entregas.Importe = TTickets.Tarjeta
								tl_Entregas.TipoPago = EnumTiposPago.Tarjeta
								tl_Entregas.Vendedor = TTickets.Vendedor
								If Not tl_Entregas.UpdateWithAlbaran(tl_Albaran.ID, Nothing, Trans) Then
									Exit Sub
								End If
							End If

							' Cheque amount, handled the same way as cash.
							If TTickets.Talon <> 0 Then
								tl_Entregas.Clear()
								tl_Entregas.Anticipo = True
								tl_Entregas.Caja = TTickets.Caja
								tl_Entregas.Cliente = TTickets.Cliente
								tl_Entregas.Comentario = "Conversión de Ticket en Albarán"
								tl_Entregas.Fecha = tl_Albaran.Fecha
								tl_Entregas.Importe = TTickets.Talon
								tl_Entregas.TipoPago = EnumTiposPago.Talon
								tl_Entregas.Vendedor = TTickets.Vendedor
								If Not tl_Entregas.UpdateWithAlbaran(tl_Albaran.ID, Nothing, Trans) Then
									Exit Sub
								End If
							End If

							' Amount for any other payment method, handled the same way as cash.
							If TTickets.Otros <> 0 Then
								tl_Entregas.Clear()
								tl_Entregas.Anticipo = True
								tl_Entregas.Caja = TTickets.Caja
								tl_Entregas.Cliente = TTickets.Cliente
								tl_Entregas.Comentario = "Conversión de Ticket en Albarán"
								tl_Entregas.Fecha = tl_Albaran.Fecha
								tl_Entregas.Importe = TTickets.Otros
								tl_Entregas.TipoPago = EnumTiposPago.Otros
								tl_Entregas.Vendedor = TTickets.Vendedor
								If Not tl_Entregas.UpdateWithAlbaran(tl_Albaran.ID, Nothing, Trans) Then
									Exit Sub
								End If
							End If

							' The ticket is deleted inside the same transaction, so a failure here
							' keeps the ticket, and the delivery note is not committed.
							If Not TTickets.Delete(Trans) Then
								Tools.ShowDbErrorMessage()
								Exit Sub
							End If

							' This is the only commit, reached only after the header, lines,
							' bases, taxes, payments and delete have all succeeded.
							Trans.Commit()

							' The ticket no longer exists, so the form is emptied.
							Me.ClearForm()

							' ShowForm can return Nothing, in which case the new delivery note is
							' saved but not loaded on screen. Otherwise, setting the ID and
							' calling Validar loads it.
							Dim Frm As FrmAlbaranesVenta = Tools.ShowForm(GetType(FrmAlbaranesVenta))

							If Frm IsNot Nothing Then
								Frm.IDTextBox.Text = tl_Albaran.ID
								Frm.IDTextBox.Validar()
							End If
						End Using
					End Using
				End Using
			End If
		End If

	End Sub

#End Region

End Class
End Namespace
