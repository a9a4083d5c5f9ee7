' Lists the payments recorded against a reservation and records new payments for one, both going
' through the shared connection in Data.GlobalCompoments.Preferences. LoadCobros fills LstPagos
' from the payment detail rows linked to the reservation ID in IDTextBox. CobraReserva runs a
' fixed sequence: it reads and checks the reservation, then shows a dialog for the general payment
' data and a dialog for the payment lines. It then re-reads the reservation inside a transaction,
' writes one Entregas record per line and commits. After the commit it opens the cash drawer and
' can print a receipt.
Imports System.Data.Common
Imports INJ = Pribeza.Injection.Injection

Namespace Movimientos.TPV
Partial Public Class FrmReservas
    Inherits Components.BaseWindow

    ''' <summary>
    ''' Only runs when IDTextBox holds something other than a single dot; otherwise the list keeps
    ''' its current rows.
    ''' </summary>
    Private Sub LoadCobros()
        If IDTextBox.Text <> "." Then
            ' Starts from DetalleEntregas so each row is one detail line linked to the
            ' reservation. The left joins keep such rows even without a matching caja or vendedor,
            ' and those names then come back as DBNull, which ToString turns into empty text.
            Dim SQL As String = "SELECT E.ID, E.Fecha, D.Importe, E.TipoPago, C.Nombre AS NombreCaja, V.Nombre AS NombreVendedor, E.Comentario, E.CierreCaja FROM {0}.DetalleEntregas D" & vbCrLf &
                                "                                    LEFT JOIN {0}.Entregas E ON E.ID = D.Entrega" & vbCrLf &
                                "                                    LEFT JOIN {0}.Vendedores V ON V.ID = E.Vendedor" & vbCrLf &
                                "                                    LEFT JOIN {0}.Cajas C ON C.ID = E.Caja" & vbCrLf &
                                "                                WHERE D.Reserva = @Reserva"
            ' The {0} placeholder is replaced with the current schema in all four table names.
            SQL = String.Format(SQL, Data.GlobalCompoments.Preferences.CurrentSchema)

            Using Reader As DbDataReader = Data.GlobalCompoments.Preferences.CurrentConection.ExecuteRead(SQL, New System.Data.SqlClient.SqlParameter("@Reserva", IDTextBox.Text))
                ' A null reader means the query failed; the message adds the connection's last
                ' error and the list is left as it was.
                If Reader Is Nothing Then
                    MessageBox.Show("Ha ocurrido un error recuperando los datos de pagos realizados." & vbCrLf & Data.GlobalCompoments.Preferences.CurrentConection.LastErrorMsg.Message, "Error al leer en la base de datos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

                ' The list is about to be rebuilt, so no row stays selected for deletion.
                CmdBorrarPago.Enabled = False
                ' Paired with EndUpdate below so the control repaints once rather than once per
                ' row.
                LstPagos.BeginUpdate()
                LstPagos.Items.Clear()

                While Reader.Read()
                    Dim Item As New ListViewItem()
                    ' The Tag holds the Entregas ID, not the detail row, so other code working
                    ' from the list acts on the whole payment.
                    Item.Tag = Reader("ID")
                    Item.Text = FormatDateTime(CDate(Reader("Fecha")), DateFormat.ShortDate)
                    Item.SubItems.Add(Reader("NombreCaja").ToString())
                    Item.SubItems.Add(Reader("NombreVendedor").ToString())
                    ' The stored value goes through CByte and is shown by enum name; a value with
                    ' no matching member shows as its number.
                    Item.SubItems.Add(CType(CByte(Reader("TipoPago")), Data.Movimientos.Tesoreria.EnumTiposPago).ToString())
                    Item.SubItems.Add(Reader("Comentario").ToString())
                    ' This empty cell is SubItems(5), because index 0 is the item text. It is
                    ' filled with CierreCaja just below when that value is not null.
                    Item.SubItems.Add(String.Empty)
                    ' Two decimals with leading zero and digit grouping, no parentheses for
                    ' negatives; 1234.5 shows as 1,234.50 under a culture using those separators.
                    Item.SubItems.Add(FormatNumber(Reader("Importe"), 2, TriState.True, TriState.False, TriState.True))
                    If Not IsDBNull(Reader("CierreCaja")) Then
                        Item.SubItems(5).Text = CStr(Reader("CierreCaja"))
                    End If
                    LstPagos.Items.Add(Item)
                End While
            End Using

            ' Runs after the reader is disposed, while updates are still suspended.
            LstPagos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            LstPagos.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            LstPagos.EndUpdate()
        End If
    End Sub

#Region "   Métodos Públicos"

    ''' <summary>
    ''' Returns True only after the payments are committed. It returns False when a check fails, a
    ''' dialog is cancelled or a write fails, and throws on an empty ID or a read error.
    ''' </summary>
    Public Shared Function CobraReserva(ByVal ID As String, ByVal AskForPrint As Boolean) As Boolean
        Using Reserva As New Data.Movimientos.Almacen.Reservas
            If ID = String.Empty Then
                Throw New ArgumentException("No se ha proporcionado un número de Reserva Válido!")
            End If


            ' A read error throws the connection's last error; a missing row is reported
            ' separately through Found.
            If Not Reserva.Read(ID) Then Throw Reserva.ICONN.LastErrorMsg
            If Not Reserva.Found Then
                MessageBox.Show("No se ha encontrado la reserva seleccionada!", "No encontrado", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Nothing pending means there is nothing left to charge.
            If Reserva.PdteCobro = 0 Then
                MessageBox.Show("La reserva ya se ha cobrado por completo." & vbCrLf &
                                "Si desea modificar un cobro primero elimine el cobro correspondiente en la pestaña de cobros.", "Reserva cobrada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Once the reservation is attached to a ticket, no further payments are accepted.
            If Not String.IsNullOrEmpty(Reserva.Ticket) Then
                MessageBox.Show("La reserva ya se ha entregado en un ticket, por lo que no se pueden agregar más cobros.", "Imposible continuar", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' The comment, date, caja and vendedor entered here are copied onto every Entregas
            ' record created below.
            Using Cobros As Windows.Movimientos.Ventas.Dialogos.DlgCobroAlbaran = INJ.Resolve(Of Windows.Movimientos.Ventas.Dialogos.DlgCobroAlbaran)()

                'No ha seleccionado el tipo de caja o se ha cancelado
                If Cobros.ShowDialog() <> DialogResult.OK Then Return False

                ' The outstanding amount passed in is Total minus Pagado; for example, Total 100
                ' and Pagado 40 give 60. Enumerating the dialog afterwards yields one entry per
                ' payment line.
                Using Payment As DlgCobroTicket = INJ.Resolve(Of DlgCobroTicket)(ID, True, Reserva.Total - Reserva.Pagado, Reserva.Cliente)
                    If Payment.ShowDialog <> DialogResult.OK Then Return False

                    Using Trans As DbTransaction = Data.GlobalCompoments.Preferences.CurrentConection.NewTransaction
                        Using NewReserva As New Data.Movimientos.Almacen.Reservas
                            Using NewEntrega As New Data.Movimientos.Tesoreria.Entregas
                                ' The audit ID is set on the transaction before any write.
                                Data.Common.AuditTrail.AuditTrail.EnsureAuditID(Trans, "Cobro a cliente desde Reservas")

                                'Leemos el registro que tenemos que modificar
                                If Not NewReserva.Read(Reserva.ID, Trans) Then Throw NewReserva.ICONN.LastErrorMsg
                                'Si no lo ha encontrado salimos
                                If Not NewReserva.Found() Then
                                    ' The reservation vanished between the first read and this
                                    ' one, so the transaction is rolled back before returning.
                                    Trans.Rollback()
                                    MessageBox.Show("No se ha podido leer la Reserva solicitada", "Error de lectura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                                'Comprobamos que el modificado no ha cambiado, es decir, está intacto
                                If Not NewReserva.VersionEqual(Reserva.RowVersion) Then
                                    ' The row version from the first read must match the current
                                    ' one; any change made while the dialogs were open aborts the
                                    ' charge, so payments are not based on stale totals.
                                    Trans.Rollback()
                                    MessageBox.Show("La Reserva ha sido modificado mientras rellenaba los datos del cobro." & vbCrLf &
                                        "Vuelva a cargar la Reserva e intente la operación de nuevo.", "Error al procesar el cobro", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If

                                ' Collects the ID of every Entregas written so one receipt can
                                ' cover them all.
                                Dim EntregaIDs As New System.Collections.Generic.List(Of String)
                                For Each PaymentData As DlgCobroTicket.InformacionPago In Payment
                                    ' One Entregas object is reused, so Clear resets it before
                                    ' each payment line is written as a new record.
                                    NewEntrega.Clear()

                                    NewEntrega.Comentario = Cobros.TxtComentario.Text
                                    NewEntrega.Fecha = Cobros.TxtFecha.DateValue.Value
                                    NewEntrega.Caja = Cobros.TxtCaja.Text
                                    NewEntrega.Vendedor = Cobros.TxtVendedor.Text
                                    NewEntrega.Cliente = Reserva.Cliente
                                    NewEntrega.Importe = PaymentData.Importe
                                    NewEntrega.TipoPago = PaymentData.TipoPago

                                    ' Writes the payment and links it to the reservation inside
                                    ' Trans.
                                    If Not NewEntrega.UpdateWithReserva(Reserva.ID, Trans) Then
                                        Windows.Tools.Tools.ShowDbErrorMessage(NewEntrega.ICONN.LastErrorMsg)
                                        Return False
                                    End If
                                    EntregaIDs.Add(NewEntrega.ID)
                                Next

                                ' Commit happens only after every payment line has been written.
                                Trans.Commit()

                                ' The drawer opens after the commit whether or not a receipt is
                                ' printed.
                                BaseControls.RawPrinter.RawPrinter.OpenCashDrawer()

                                If AskForPrint Then
                                    If System.Windows.Forms.MessageBox.Show("¿Desea imprimir un resguardo?", "¿Imprimir Resguardo?", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                                        ' When no printer is found for the reservation template,
                                        ' printing is skipped without a message.
                                        Dim Printer As Drawing.Printing.PrinterSettings = Cache.Plantillas.CachePlantillas.GetPrinter(Reserva.ID, FENLEREN.Data.Maestros.Otros.TipoPlantillas.Reserva)
                                        If Not Printer Is Nothing Then
                                            Tesoreria.FrmEntregas.PrintPayReceipt(Printer, EntregaIDs.ToArray())
                                        End If
                                    End If
                                End If

                                ' Reached only when every payment line was committed.
                                MessageBox.Show("Pago de Reserva insertado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                Return True
                            End Using
                        End Using
                    End Using

                End Using
            End Using

        End Using
    End Function

#End Region


End Class
End Namespace
