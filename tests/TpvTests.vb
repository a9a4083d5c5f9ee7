Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' The till through FrmInicio's menu and the forms' own actions, against the SQL Server stand-in. Customer and
''' articles of this file are made with the data classes, with codes starting "P".
''' </summary>
Public Class TpvTests

    #Region " Ayudas "

    ''' <summary>
    ''' Shared by every test of the class, so only the first CreaMaestros call does the database
    ''' work. It is set only after every Update assertion has passed. A failed assertion throws
    ''' before that point, so the flag stays False and the next test repeats the creation.
    ''' </summary>
    Private Shared Maestros As Boolean

    ''' <summary>Customer P00001, articles P0001 (21% VAT), P0002 (10% VAT) and P0003 (bar code 8412345000031), made once per run.</summary>
    Private Shared Sub CreaMaestros()
        ' The program runs in Spanish, and each test may run on another thread: its dates are typed and read in es-ES.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        ' This return comes after the culture line on purpose: culture belongs to the thread, so
        ' it is set on every call even when the records already exist. An early return also skips
        ' VentanaPrincipal.
        If Maestros Then Return
        ' Called only on the first pass, before any customer or article is read or written.
        BaseDeDatos.EmpresaDePrueba()
        Using Cli As New Maestros.Clientes.Clientes
            ' A failed read and a read that found nothing both lead to creating the customer. An
            ' existing P00001 is left as it is, so its fields are never rewritten on later runs.
            If Not Cli.Read("P00001") OrElse Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "P00001"
                Cli.Item("Nombre") = "CLIENTE TPV"
                Cli.Item("NombreFiscal") = "CLIENTE TPV SL"
                Cli.Item("NIF") = "B00000018"
                Cli.Item("FPago") = "001"
                Cli.Item("Vendedor") = "001"
                Cli.Item("Tarifa") = "01"
                ' The connection's last error message is the text shown if the assertion fails.
                ' The ?. operator gives Nothing when no error was recorded instead of throwing.
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        ' Each entry is {code, name, VAT code, Referencia}. Only P0003 has a non-empty Referencia,
        ' which the bar-code test types in place of the article code.
        For Each A In {({"P0001", "ARTICULO TPV 1", "01", ""}), ({"P0002", "ARTICULO TPV 2", "02", ""}), ({"P0003", "ARTICULO TPV 3", "01", "8412345000031"})}
            Using Art As New Maestros.Articulos.Articulos
                ' An article that already exists is skipped whole, so changing a VAT code in the
                ' array does not reach a record created on an earlier run.
                If Art.Read(A(0)) AndAlso Art.Found Then Continue For
                Art.Clear()
                Art.ID = A(0)
                Art.Item("Nombre") = A(1)
                Art.Item("IVA") = A(2)
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Art.Item("Referencia") = A(3)
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        ' Reached only when the customer and all three articles were found or saved.
        Maestros = True
        ' The main window is opened first: AbreVentana gives the first window that was not open before the click.
        VentanaPrincipal()
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, a parent before its children. It raises each control's
    ''' Validating handlers with a fresh CancelEventArgs and collects the names of those that
    ''' cancel, marking disabled ones "(off)". The result is an empty string when nothing refuses.
    ''' It only feeds the failure text after a Save returns False.
    ''' </summary>
    Private Shared Function Rechazos(F As Control) As String
        Dim R As New List(Of String)
        For Each C As Control In F.Controls
            Dim Ce As New System.ComponentModel.CancelEventArgs
            ' OnValidating is protected on Control, hence the lookup with NonPublic Or Instance.
            ' Invoking it runs that control's Validating handlers without moving the focus.
            GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, New Object() {Ce})
            If Ce.Cancel Then R.Add(C.Name & If(C.Enabled, "", "(off)"))
            ' A child's result arrives already comma-joined and is added as one entry, so the
            ' final string stays one flat comma list. Children with nothing to report add nothing.
            Dim H = Rechazos(C)
            If H <> "" Then R.Add(H)
        Next
        Return String.Join(",", R)
    End Function

    ''' <summary>A new ticket's header: customer P00001, seller 001, warehouse 01, till 01.</summary>
    Private Shared Sub Cabecera(F As Form)
        ' The ID box is found through the form's IDTextBox and emptied, so each call starts a new
        ' ticket rather than working on the one the window last showed. The traspaso test relies
        ' on this when it saves two tickets in one window.
        Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
        Escribe(F, "TxtCliente", "P00001")
        Escribe(F, "TxtVendedor", "001")
        Escribe(F, "TxtAlmacen", "01")
        ' The reservation tests type the same header by hand, without this till box.
        Escribe(F, "TxtCaja", "01")
    End Sub

    ''' <summary>
    ''' ConMensajes' Responde that keeps what fails in a dialog among the messages and closes it: a failure there, or
    ''' a dialog that refused what it was given, would leave it open and the test waiting.
    ''' </summary>
    Private Shared Function Atiende(Msgs As List(Of String), Responde As Func(Of Form, Boolean)) As Func(Of Form, Boolean)
        ' The wrapper keeps Responde's answer when it declines a dialog (False), with nothing
        ' logged. Once Responde has acted, a dialog still showing DialogResult None did not close:
        ' its type name and "no se aceptó" go to Msgs, and False is returned.
        Return Function(Dlg)
                   Try
                       If Not Responde(Dlg) Then Return False
                       ' For example, a DlgCobroTicket whose AcceptButton click is refused by its
                       ' own checks keeps DialogResult None and is reported here.
                       If Dlg.DialogResult = DialogResult.None Then Msgs.Add(Dlg.GetType.Name & " no se aceptó")
                       Return Dlg.DialogResult <> DialogResult.None
                   Catch ex As Exception
                       ' The full exception text, stack included, is kept. Each test's Catch joins
                       ' Msgs into the exception it throws, so a failure inside a dialog shows up
                       ' in the test result.
                       Msgs.Add(Dlg.GetType.Name & ": " & ex.ToString)
                       Return False
                   End Try
               End Function
    End Function

    ''' <summary>A private box of a dialog built in code (DlgCobroTicket): what the user types into.</summary>
    Private Shared Function Caja(Dlg As Form, Nombre As String) As NumericTextBox
        ' GetField with NonPublic Or Instance finds private fields declared on the dialog's own
        ' runtime type, not on its base classes. A wrong name makes GetField return Nothing and
        ' the GetValue call throw. A field of another type fails the DirectCast.
        Return DirectCast(Dlg.GetType.GetField(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dlg), NumericTextBox)
    End Function

#End Region

    ''' <summary>
    ''' A ticket (2 x 10 + 5 = 25) saved from FrmTickets and paid wholly by card in DlgCobroTicket: the ticket keeps
    ''' the card amount, no cash and no change.
    ''' </summary>
    <Fact>
    Public Sub UnTicketSeCobraConTarjeta()
        ' Also sets the es-ES culture on this test's thread before anything is typed.
        CreaMaestros()
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            ' Everything that can raise a dialog runs inside ConMensajes; Save is what brings up
            ' DlgCobroTicket here.
            ConMensajes(Sub()
                            Cabecera(F)
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "P0001")
                            Celda(G, 0, "ClUnidades", 2D)
                            Celda(G, 0, "ClPrecio", 10D)
                            Celda(G, 1, "ClArticulo", "P0002")
                            Celda(G, 1, "ClUnidades", 1D)
                            Celda(G, 1, "ClPrecio", 5D)
                            ' A False Save becomes an exception carrying the last database error
                            ' and the names of any controls whose validation refuses.
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs,
                        Atiende(Msgs, Function(Dlg)
                                          ' Only the collection dialog is answered; any other
                                          ' dialog is declined.
                                          If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                                          ' Cash is set to 0 before the card amount, so the whole
                                          ' 25 goes to the card, and Entrega and Cambio are
                                          ' expected empty or zero.
                                          Caja(Dlg, "TxtEfectivo").Value = 0D
                                          Caja(Dlg, "TxtTarjeta").Value = 25D
                                          Dlg.AcceptButton.PerformClick()
                                          Return True
                                      End Function))
            ' Read after ConMensajes returns, when the window holds the saved ticket.
            Dim Id = DF.DB.ID
            ' Values are read back from the database rather than from the form, so the assertions
            ' cover what Save actually wrote.
            Assert.Equal(25D, CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(25D, CDec(Sql("SELECT Tarjeta FROM {E}.Tickets WHERE ID = @p0", Id)))
            ' ISNULL on both columns lets NULL and 0 pass alike; a sum of 0 means neither cash
            ' handed over nor change.
            Assert.Equal(0D, CDec(Sql("SELECT ISNULL(Entrega, 0) + ISNULL(Cambio, 0) FROM {E}.Tickets WHERE ID = @p0", Id)))
        Catch ex As Exception
            ' The collected messages become the message, and the original failure is kept as the
            ' InnerException.
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            ' Closed whether the test passes or fails, so this test leaves no ticket window open.
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A ticket of two articles, P0003 scanned by its bar code (10,00) and P0002 (5,55), charged in cash: in
    ''' DlgCobroTicket's Descuentos (DlgDtoRedondeo) 0,55 is rounded off, and 20,00 handed over gives 5,00 of change.
    ''' The rounding discount falls on the lines, whose nets add up to the ticket's 15,00.
    ''' </summary>
    <Fact>
    Public Sub UnTicketConCodigoDeBarrasYRedondeoSeCobraEnEfectivo()
        CreaMaestros()
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        ' Filled inside the dialog lambda and checked after ConMensajes returns.
        Dim Cobro, Cambio As Decimal
        Try
            ConMensajes(Sub()
                            Cabecera(F)
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            ' The bar code is typed into the article column; the next line checks
                            ' that the grid replaced it with P0003, whose Referencia holds that
                            ' code.
                            Celda(G, 0, "ClArticulo", "8412345000031")
                            Assert.Equal("P0003", CStr(G.Rows(0).Cells(Col(G, "ClArticulo")).Value))
                            ' No units are typed, so both lines rely on the grid's default. The
                            ' sum before rounding is 10 + 5.55 = 15.55.
                            Celda(G, 0, "ClPrecio", 10D)
                            Celda(G, 1, "ClArticulo", "P0002")
                            Celda(G, 1, "ClPrecio", 5.55D)
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs,
                        Atiende(Msgs, Function(Dlg)
                            Select Case Dlg.GetType.Name
                                Case "DlgCobroTicket"
                                    ' Opens DlgDtoRedondeo, which the second Case of this same
                                    ' lambda answers before the total below is read.
                                    Pulsa(Dlg, "CmdDescuentos")
                                    ' After the rounding, 15.55 - 0.55 = 15.00. The second .Value
                                    ' throws if the box is empty.
                                    Cobro = Caja(Dlg, "TxtTotal").Value.Value
                                    ' 20 handed over against 15 gives 5 of change, read from
                                    ' TxtCambio before accepting.
                                    Caja(Dlg, "TxtEfectivo").Value = 20D
                                    Cambio = Caja(Dlg, "TxtCambio").Value.Value
                                    Dlg.AcceptButton.PerformClick()
                                Case "DlgDtoRedondeo"
                                    ' A NumericTextBox ignores Text: what is typed is its Value.
                                    Dim Redondeo = Campo(Of NumericTextBox)(Dlg, "TxtRedondeo")
                                    ' Focus first, then Value, then validation: the same sequence
                                    ' the discount-card test uses for its box.
                                    Redondeo.Focus()
                                    Redondeo.Value = 0.55D
                                    Assert.True(Valida(Redondeo))
                                    ' Closes the rounding dialog and returns control to the
                                    ' CmdDescuentos click above.
                                    Pulsa(Dlg, "CmdOk")
                                Case Else
                                    Return False
                            End Select
                            Return True
                        End Function))
            ' What the dialog showed; the rows below check what was stored.
            Assert.Equal(15D, Cobro)
            Assert.Equal(5D, Cambio)
            Dim Id = DF.DB.ID
            Assert.Equal(15D, CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(0.55D, CDec(Sql("SELECT DtoRedondeo FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(20D, CDec(Sql("SELECT Entrega FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(5D, CDec(Sql("SELECT Cambio FROM {E}.Tickets WHERE ID = @p0", Id)))
            ' The 0.55 is spread over the lines, so their nets sum to 15, not 15.55.
            Assert.Equal(15D, CDec(Sql("SELECT SUM(Neto) FROM {E}.LineasTickets WHERE Ticket = @p0", Id)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A discount card P01 of 10% made in FrmTarjetasDto and given on a ticket (TxtTjDto): its line of 2 x 10,00 takes
    ''' the 10% and the ticket, charged by card, comes to 18,00 with the card kept.
    ''' </summary>
    <Fact>
    Public Sub UnaTarjetaDeDescuentoSeAplicaEnElTicket()
        CreaMaestros()
        Dim Msgs As New List(Of String)
        ' Opens the discount-card window, where card P01 is created first.
        Dim T = AbreVentana("MnuTjDtos")
        Try
            ConMensajes(Sub()
                            Escribe(T, DirectCast(T, DataForm).IDTextBox.Name, "P01")
                            Escribe(T, "TxtNombre", "TARJETA TPV")
                            Dim Dto = Ctl(Of NumericTextBox)(T, "TxtDto")
                            ' The 10% goes into Value of the NumericTextBox, followed by the same
                            ' validation check used for the rounding box.
                            Dto.Focus()
                            Dto.Value = 10D
                            Assert.True(Valida(Dto))
                            If Not DirectCast(T, DataForm).Save() Then Throw New Exception("No se grabó la tarjeta: " & Rechazos(T))
                        End Sub, Msgs, Boton:="Sí|Yes")
        Finally
            ' The card window is closed before the ticket window opens.
            Cerrar(T)
        End Try
        Dim F = AbreVentana("MnuTickets")
        Dim DF = DirectCast(F, DataForm)
        Try
            ConMensajes(Sub()
                            Cabecera(F)
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "P0001")
                            Celda(G, 0, "ClUnidades", 2D)
                            Celda(G, 0, "ClPrecio", 10D)
                            ' The card is typed after the line exists; the line is expected to
                            ' take its 10%.
                            Escribe(F, "TxtTjDto", "P01")
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs,
                        Atiende(Msgs, Function(Dlg)
                                          If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                                          Caja(Dlg, "TxtEfectivo").Value = 0D
                                          ' The card amount is copied from the total, so whatever
                                          ' the discounted total is (18 here) is paid exactly.
                                          Caja(Dlg, "TxtTarjeta").Value = Caja(Dlg, "TxtTotal").Value
                                          Dlg.AcceptButton.PerformClick()
                                          Return True
                                      End Function))
            Dim Id = DF.DB.ID
            Assert.Equal("P01", CStr(Sql("SELECT TarjetaDto FROM {E}.Tickets WHERE ID = @p0", Id)))
            ' A single line makes these scalar queries: 2 x 10 = 20, minus 10% = 18, which is also
            ' the ticket total.
            Assert.Equal(10D, CDec(Sql("SELECT Dto FROM {E}.LineasTickets WHERE Ticket = @p0", Id)))
            Assert.Equal(18D, CDec(Sql("SELECT Importe FROM {E}.LineasTickets WHERE Ticket = @p0", Id)))
            Assert.Equal(18D, CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", Id)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A reservation of 30,00 made in FrmReservas is paid on account (CmdCobrar: 10,00 in cash) and then collected (the
    ''' 20,00 left): its Pagado follows each payment, and a third charge is refused as the reservation is paid.
    ''' </summary>
    <Fact>
    Public Sub UnaReservaSePagaACuentaYSeCobra()
        CreaMaestros()
        Dim F = AbreVentana("MnuReservas")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        ' Builds a fresh responder for each amount. DlgCobroAlbaran gets the till and seller typed
        ' as plain Text, and its CmdCobrar brings up DlgCobroTicket. The second Case pays that
        ' dialog with Importe in cash.
        Dim Cobra = Function(Importe As Decimal) Atiende(Msgs, Function(Dlg)
                                                                   Select Case Dlg.GetType.Name
                                                                       Case "DlgCobroAlbaran"
                                                                           Ctl(Of Control)(Dlg, "TxtCaja").Text = "01"
                                                                           Ctl(Of Control)(Dlg, "TxtVendedor").Text = "001"
                                                                           Ctl(Of Button)(Dlg, "CmdCobrar").PerformClick()
                                                                       Case "DlgCobroTicket"
                                                                           Caja(Dlg, "TxtEfectivo").Value = Importe
                                                                           Dlg.AcceptButton.PerformClick()
                                                                       Case Else
                                                                           Return False
                                                                   End Select
                                                                   Return True
                                                               End Function)
        Try
            ConMensajes(Sub()
                            ' The same header as Cabecera but without a till, which this form is
                            ' not given.
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "P00001")
                            Escribe(F, "TxtVendedor", "001")
                            Escribe(F, "TxtAlmacen", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "P0001")
                            Celda(G, 0, "ClPrecio", 30D)
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs)
            Dim Id = DF.DB.ID
            Assert.Equal(30D, CDec(Sql("SELECT Total FROM {E}.Reservas WHERE ID = @p0", Id)))

            ' A payment of 10 out of 30, with "No" as the answer to message boxes.
            ConMensajes(Sub() Pulsa(F, "CmdCobrar"), Msgs, Cobra(10D), Boton:="No")
            ' The success text comes from Msgs, where ConMensajes logged the message shown.
            Assert.Contains(Msgs, Function(M) M.Contains("Pago de Reserva insertado correctamente"))
            Assert.Equal(10D, CDec(Sql("SELECT Pagado FROM {E}.Reservas WHERE ID = @p0", Id)))

            ' A payment of 20 brings Pagado to 10 + 20 = 30, the total, with one DetalleEntregas
            ' row per payment.
            ConMensajes(Sub() Pulsa(F, "CmdCobrar"), Msgs, Cobra(20D), Boton:="No")
            Assert.Equal(30D, CDec(Sql("SELECT Pagado FROM {E}.Reservas WHERE ID = @p0", Id)))
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleEntregas WHERE Reserva = @p0", Id)))

            ' Only messages logged from here on are searched, so the refusal must come from the
            ' third charge.
            Dim Antes = Msgs.Count
            ConMensajes(Sub() Pulsa(F, "CmdCobrar"), Msgs, Cobra(1D), Boton:="No")
            Assert.Contains(Msgs.Skip(Antes), Function(M) M.Contains("ya se ha cobrado por completo"))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A ticket made from a reservation (FrmReservas, CmdGeneraTicket) whose reservation got another ticket meanwhile
    ''' fails when saved ("ya tiene asignado otro ticket"), and a later document still saves: a new ticket of 10,00 is
    ''' saved (the failed save left its transaction open and every later save was refused).
    ''' </summary>
    <Fact>
    Public Sub UnTicketQueFallaAlGuardarNoImpideGuardarDespues()
        CreaMaestros()
        ' A snapshot of the open windows, used to find the ticket window CmdGeneraTicket opens and
        ' to close every new window in Finally.
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuReservas")
        Dim DF = DirectCast(F, DataForm)
        Dim Msgs As New List(Of String)
        Dim Cobra = Function(Importe As Decimal) Atiende(Msgs, Function(Dlg)
                                                                   If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                                                                   Caja(Dlg, "TxtEfectivo").Value = Importe
                                                                   Dlg.AcceptButton.PerformClick()
                                                                   Return True
                                                               End Function)
        Try
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "P00001")
                            Escribe(F, "TxtVendedor", "001")
                            Escribe(F, "TxtAlmacen", "01")
                            Celda(Ctl(Of DGV)(F, "DgvArticulos"), 0, "ClArticulo", "P0001")
                            Celda(Ctl(Of DGV)(F, "DgvArticulos"), 0, "ClPrecio", 30D)
                            Assert.True(DF.Save(), DF.DB.ICONN.LastErrorMsg?.Message)
                            ' Opens a FrmTickets filled from the reservation just saved.
                            Pulsa(F, "CmdGeneraTicket")
                        End Sub, Msgs)
            ' Single requires exactly one new FrmTickets and throws otherwise.
            Dim T = Application.OpenForms.Cast(Of Form).Except(Antes).OfType(Of DataForm).Single(Function(X) X.GetType.Name = "FrmTickets")
            ' The reservation is linked to another ticket directly in the database after the
            ' ticket window is open, so that window's save meets the conflict.
            Sql("UPDATE {E}.Reservas SET Ticket = 'OTRO' WHERE ID = @p0", DF.DB.ID)
            ConMensajes(Sub()
                            Escribe(T, "TxtVendedor", "001")
                            Escribe(T, "TxtAlmacen", "01")
                            Escribe(T, "TxtCaja", "01")
                            ' CmdSave is pressed instead of calling Save, since this save is
                            ' expected to fail and report through a message.
                            Pulsa(T, "CmdSave")
                        End Sub, Msgs, Cobra(30D))
            Assert.Contains(Msgs, Function(M) M.Contains("ya tiene asignado otro ticket"))
            ' Closed before the second ticket so that only T2's save is checked next.
            Cerrar(T)
            Dim T2 = DirectCast(AbreVentana("MnuTickets"), DataForm)
            ConMensajes(Sub()
                            Cabecera(T2)
                            Celda(Ctl(Of DGV)(T2, "DgvArticulos"), 0, "ClArticulo", "P0001")
                            Celda(Ctl(Of DGV)(T2, "DgvArticulos"), 0, "ClPrecio", 10D)
                            Pulsa(T2, "CmdSave")
                        End Sub, Msgs, Cobra(10D))
            ' The total proves T2 was saved after the earlier failure.
            Assert.Equal(10D, CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", T2.DB.ID)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            ' ToList copies the list first: OpenForms changes as each form closes, and enumerating
            ' it while closing would throw.
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Antes).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Two tickets of 10,00, charged by card, passed to the issued invoices through FrmTraspasaTickets
    ''' (Contabilización de Tickets): its search lists the tickets not yet passed, all checked, and TsResumido makes an
    ''' invoice of each (their customer has a NIF) with the ticket's total, marking the ticket with it.
    ''' </summary>
    <Fact>
    Public Sub LosTicketsSeTraspasanAFacturasConFrmTraspasaTickets()
        CreaMaestros()
        Dim Msgs As New List(Of String)
        ' IDs of both saved tickets, checked one by one after the traspaso.
        Dim Tickets As New List(Of String)
        Dim F = AbreVentana("MnuTickets")
        Dim DF = DirectCast(F, DataForm)
        Try
            ' Each entry is {article, price}; one window is reused, with Cabecera emptying the ID
            ' before each ticket.
            For Each Linea In {({"P0001", 10D}), ({"P0002", 10D})}
                ConMensajes(Sub()
                                Cabecera(F)
                                Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                Celda(G, 0, "ClArticulo", Linea(0))
                                Celda(G, 0, "ClPrecio", Linea(1))
                                If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                            End Sub, Msgs,
                            Atiende(Msgs, Function(Dlg)
                                              If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                                              Caja(Dlg, "TxtEfectivo").Value = 0D
                                              Caja(Dlg, "TxtTarjeta").Value = Caja(Dlg, "TxtTotal").Value
                                              Dlg.AcceptButton.PerformClick()
                                              Return True
                                          End Function))
                ' Taken after each save, while the window still shows that ticket.
                Tickets.Add(DF.DB.ID)
            Next
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
        Dim T = AbreVentana("MnuContabilizarTickets")
        Try
            ' The search opens a FindWindow, whose CmdBuscar is clicked with the default criteria.
            ConMensajes(Sub() Pulsa(T, "CmdSearchTickets"), Msgs,
                        Atiende(Msgs, Function(Dlg)
                                          If Dlg.GetType.Name <> "FindWindow" Then Return False
                                          Campo(Of Button)(Dlg, "CmdBuscar").PerformClick()
                                          Return True
                                      End Function))
            Dim Lista = Ctl(Of Pribeza.WinForms.ListView)(T, "LstTickets")
            ' At least 2, because unpassed tickets from other tests or earlier runs may also be
            ' listed; VirtualListSize is the virtual list's row count.
            Assert.True(Lista.VirtualListSize >= 2, String.Join(" | ", Msgs))
            ConMensajes(Sub() Pulsa(T, "TsResumido"), Msgs, Boton:="Sí|Yes")
            Assert.Contains(Msgs, Function(M) M.Contains("Proceso completado con éxito"))
            For Each Id In Tickets
                ' A non-null FacturaEmitida means the ticket was passed to an invoice.
                Dim Factura = Sql("SELECT FacturaEmitida FROM {E}.Tickets WHERE ID = @p0", Id)
                Assert.False(IsDBNull(Factura), Id & ": " & String.Join(" | ", Msgs))
                ' The invoice is found by its ID together with the ticket's Ejercicio, and its
                ' ImporteTotal must equal the ticket's Total.
                Assert.Equal(CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", Id)),
                             CDec(Sql("SELECT ImporteTotal FROM {E}.FacturasEmitidas WHERE ID = @p0 AND Ejercicio = @p1", Factura, Sql("SELECT Ejercicio FROM {E}.Tickets WHERE ID = @p0", Id))))
            Next
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(T)
        End Try
    End Sub

    ''' <summary>
    ''' A return ticket (-1 x 10,00) is given back as a credit voucher (DlgCobroTicket's Vales): saving it issues a
    ''' voucher of 10,00 for its customer. The customer has 500 points at 100 a euro: Descuentos (DlgDtoRedondeo), accepted
    ''' as it opens, spends none of them, and -10,00 is still what is given back. A later ticket of 25,00 of that customer takes it in DlgCobroVales and the
    ''' rest, 15,00, in cash: the voucher is then spent (Pagado 10,00) and its use is kept with the ticket.
    ''' </summary>
    <Fact>
    Public Sub UnValeDeAbonoSeEmiteYSeCanjeaEnOtroTicket()
        CreaMaestros()
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Dim Vale As String = Nothing
        ' The company's points rate is changed for this test and restored in Finally.
        Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
        Dim Cambio = Empresa.CambioEuroPuntos
        Empresa.CambioEuroPuntos = 100
        Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        ' 500 points at 100 a euro is 5,00 available, so the test can check that Descuentos spends
        ' none of them.
        Sql("UPDATE {E}.Clientes SET PuntosAcumulados = 500, PuntosConsumidos = 0 WHERE ID = 'P00001'")
        Dim Devolver, Puntos As Decimal
        ' Saves a one-line ticket of the given article, units and price, answering its dialogs
        ' with Responde and message boxes with "No".
        Dim Ticket = Sub(Articulo As String, Unidades As Decimal, Precio As Decimal, Responde As Func(Of Form, Boolean))
                         ConMensajes(Sub()
                                         Cabecera(F)
                                         Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                         Celda(G, 0, "ClArticulo", Articulo)
                                         Celda(G, 0, "ClUnidades", Unidades)
                                         Celda(G, 0, "ClPrecio", Precio)
                                         If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                                     End Sub, Msgs, Atiende(Msgs, Responde), Boton:="No")
                     End Sub
        Try
            Ticket("P0001", -1D, 10D, Function(Dlg)
                                          Select Case Dlg.GetType.Name
                                              Case "DlgCobroTicket"
                                                  ' The order matters: cash is set to 0, Descuentos is
                                                  ' applied, the total is read (-10), and then Vales
                                                  ' turns the amount given back into a voucher before
                                                  ' accepting.
                                                  Caja(Dlg, "TxtEfectivo").Value = 0D
                                                  Pulsa(Dlg, "CmdDescuentos")
                                                  Devolver = Caja(Dlg, "TxtTotal").Value.GetValueOrDefault()
                                                  Pulsa(Dlg, "CmdVales")
                                                  Dlg.AcceptButton.PerformClick()
                                              Case "DlgDtoRedondeo"
                                                  ' GetValueOrDefault makes an empty box read as 0, so
                                                  ' empty and 0 both pass the check below.
                                                  Puntos = Campo(Of NumericTextBox)(Dlg, "TxtPuntosAConsumir").Value.GetValueOrDefault()
                                                  Pulsa(Dlg, "CmdOk")
                                              Case Else
                                                  Return False
                                          End Select
                                          Return True
                                      End Function)
            Dim Devolucion = DF.DB.ID
            Assert.Equal(0D, Puntos)
            Assert.Equal(-10D, Devolver)
            Assert.Equal(0D, CDec(Sql("SELECT ISNULL(PuntosConsumidos, 0) FROM {E}.Tickets WHERE ID = @p0", Devolucion)))
            Assert.Equal(-10D, CDec(Sql("SELECT Vales FROM {E}.Tickets WHERE ID = @p0", Devolucion)))
            ' The voucher is found through the return ticket it came from.
            Vale = CStr(Sql("SELECT ID FROM {E}.ValesAbono WHERE TicketOrigen = @p0", Devolucion))
            Assert.False(String.IsNullOrEmpty(Vale), String.Join(" | ", Msgs))
            Assert.Equal(10D, CDec(Sql("SELECT Importe FROM {E}.ValesAbono WHERE ID = @p0", Vale)))
            Assert.Equal("P00001", CStr(Sql("SELECT Cliente FROM {E}.ValesAbono WHERE ID = @p0", Vale)))
            Assert.Contains(Msgs, Function(M) M.Contains("El Ticket tiene un vale asignado"))

            Ticket("P0002", 1D, 25D, Function(Dlg)
                                         Select Case Dlg.GetType.Name
                                             Case "DlgCobroTicket"
                                                 ' Cash is set to 0 before Vales so the voucher
                                                 ' dialog sees the full 25. After the voucher's 10,
                                                 ' cash 15 covers the rest: 25 - 10 = 15.
                                                 Caja(Dlg, "TxtEfectivo").Value = 0D
                                                 Pulsa(Dlg, "CmdVales")
                                                 Caja(Dlg, "TxtEfectivo").Value = 15D
                                                 Dlg.AcceptButton.PerformClick()
                                             Case "DlgCobroVales"
                                                 ' The voucher ID goes into the first row of the
                                                 ' voucher grid.
                                                 Celda(Ctl(Of DGV)(Dlg, "DgvVales"), 0, "CLVale", Vale)
                                                 Pulsa(Dlg, "CmdAceptar")
                                             Case Else
                                                 Return False
                                         End Select
                                         Return True
                                     End Function)
            Dim Id = DF.DB.ID
            ' Both tickets are for P00001, so the voucher's customer check must not complain.
            Assert.DoesNotContain(Msgs, Function(M) M.Contains("Cliente incorrecto"))
            Assert.Equal(10D, CDec(Sql("SELECT Vales FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(15D, CDec(Sql("SELECT Entrega FROM {E}.Tickets WHERE ID = @p0", Id)))
            ' The ValesUso row links this ticket to the voucher it spent.
            Assert.Equal(10D, CDec(Sql("SELECT Importe FROM {E}.ValesUso WHERE Ticket = @p0 AND Vale = @p1", Id, Vale)))
            Assert.Equal(10D, CDec(Sql("SELECT Pagado FROM {E}.ValesAbono WHERE ID = @p0", Vale)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
            ' Restored even when the test fails. The Update result is not checked, so a failed
            ' restore raises nothing here.
            Empresa.CambioEuroPuntos = Cambio
            Empresa.Update()
        End Try
    End Sub

    ''' <summary>
    ''' A ticket of P0001 (21% VAT) and P0005 (10% VAT, special tax P1 of 0,50 a unit), paid by card, is turned into a
    ''' delivery note with TsAlbaranar (DlgDatosAlbaran, confirmed): the note's gross and special tax are the ticket's, each
    ''' counted once whatever the number of VAT bases.
    ''' </summary>
    <Fact>
    Public Sub UnTicketConImpuestoEspecialSePasaAAlbaranConSusTotales()
        CreaMaestros()
        ' P0005 (VAT code 02) is created only by this test.
        Using Art As New Maestros.Articulos.Articulos
            If Not Art.Read("P0005") OrElse Not Art.Found Then
                Art.Clear()
                Art.ID = "P0005"
                Art.Item("Nombre") = "ARTICULO TPV 5"
                Art.Item("IVA") = "02"
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
                ' Inserted only together with a new P0005, so an existing article keeps whatever
                ' special-tax rows it already has.
                Sql("INSERT INTO {E}.ImpuestosEspArt (ID, Articulo, SortIndex, Impuesto, Importe) VALUES ('P000000005', 'P0005', 0, 'P1', 0.5)")
            End If
        End Using
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            ConMensajes(Sub()
                            Cabecera(F)
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            ' 2 x 10 + 1 x 5 = 25, the amount put on the card below.
                            Celda(G, 0, "ClArticulo", "P0001")
                            Celda(G, 0, "ClUnidades", 2D)
                            Celda(G, 0, "ClPrecio", 10D)
                            Celda(G, 1, "ClArticulo", "P0005")
                            Celda(G, 1, "ClUnidades", 1D)
                            Celda(G, 1, "ClPrecio", 5D)
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs,
                        Atiende(Msgs, Function(Dlg)
                                          If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                                          Caja(Dlg, "TxtEfectivo").Value = 0D
                                          Caja(Dlg, "TxtTarjeta").Value = 25D
                                          Dlg.AcceptButton.PerformClick()
                                          Return True
                                      End Function))
            Dim Id = DF.DB.ID
            ' BasesTickets and ImpuestosEspTickets point to the ticket through their Albaran
            ' column. The sums are taken before the conversion, since the ticket is gone
            ' afterwards.
            Dim Bruto = CDec(Sql("SELECT SUM(Bruto) FROM {E}.BasesTickets WHERE Albaran = @p0", Id))
            Dim ImpEsp = CDec(Sql("SELECT SUM(Importe) FROM {E}.ImpuestosEspTickets WHERE Albaran = @p0", Id))
            ' Two bases, one for each VAT code on the ticket.
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.BasesTickets WHERE Albaran = @p0", Id)))
            ' 1 unit x 0,50 of P1.
            Assert.Equal(0.5D, ImpEsp)
            ' DlgDatosAlbaran is confirmed with CmdOK, and message boxes are answered with any of
            ' Sí, Si or Yes.
            ConMensajes(Sub() Pulsa(F, "TsAlbaranar"), Msgs,
                        Atiende(Msgs, Function(Dlg)
                                          If Dlg.GetType.Name <> "DlgDatosAlbaran" Then Return False
                                          Pulsa(Dlg, "CmdOK")
                                          Return True
                                      End Function), Boton:="Sí|Si|Yes")
            ' The delivery-note window opened by the conversion, found among the new windows; its
            ' ID box holds the new note.
            Dim A = Application.OpenForms.Cast(Of Form).Except(Antes).OfType(Of DataForm).Single(Function(X) X.GetType.Name = "FrmAlbaranesVenta")
            Dim Albaran = A.IDTextBox.Text
            ' After the conversion, the ticket row no longer exists.
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM {E}.Tickets WHERE ID = @p0", Id)))
            ' The note's gross and special tax must match the sums taken from the ticket.
            Assert.Equal(Bruto, CDec(Sql("SELECT Bruto FROM {E}.AlbaranesVenta WHERE ID = @p0", Albaran)))
            Assert.Equal(ImpEsp, CDec(Sql("SELECT ImpuestosEspeciales FROM {E}.AlbaranesVenta WHERE ID = @p0", Albaran)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Antes).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

End Class
