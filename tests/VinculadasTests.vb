Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' Linked invoices: FrmFacturasVinculadas through FrmInicio's menu, against the SQL Server stand-in. Its
''' customer and article are made with the data classes, with codes starting "K".
''' </summary>
Public Class VinculadasTests

    ''' <summary>
    ''' Yields the control itself first and then, depth first, every descendant in Controls order:
    ''' for a form holding a panel with one button, the sequence is form, panel, button. Each caller
    ''' searches this flattened tree by type or by name, so only the first match of a type is ever
    ''' used.
    ''' </summary>
    Private Shared Function Todos(C As Control) As IEnumerable(Of Control)
        Return {C}.Concat(C.Controls.Cast(Of Control).SelectMany(Function(x) Todos(x)))
    End Function

    ''' <summary>Customer K00001 and article K0001 of these tests, made with the data classes.</summary>
    Private Shared Sub ClienteYArticulo()
        BaseDeDatos.EmpresaDePrueba()
        Using Cli As New Maestros.Clientes.Clientes
            ' The record is created only when the read fails or finds nothing. An existing K00001
            ' is reused as it stands, so repeated runs share the same customer and any fields it
            ' already has stay unchanged.
            If Not Cli.Read("K00001") OrElse Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "K00001"
                Cli.Item("Nombre") = "CLIENTE VINCULADAS"
                Cli.Item("NombreFiscal") = "CLIENTE VINCULADAS SL"
                Cli.Item("NIF") = "B00000016"
                Cli.Item("FPago") = "001"
                Cli.Item("Vendedor") = "001"
                Cli.Item("Tarifa") = "01"
                ' The null-conditional gives the assertion a Nothing message when no last error is
                ' recorded, rather than throwing a NullReferenceException while the failure
                ' message is built.
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        ' Same create-if-missing pattern as the customer. The tax and unit-of-measure codes set
        ' below are the ones the form's lines later use.
        Using Art As New Maestros.Articulos.Articulos
            If Not Art.Read("K0001") OrElse Not Art.Found Then
                Art.Clear()
                Art.ID = "K0001"
                Art.Item("Nombre") = "ARTICULO VINCULADAS"
                Art.Item("IVA") = "01"
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' A linked invoice typed in FrmFacturasVinculadas for customer K00001 (K0001 x 2 at 10, 21% VAT) and saved with
    ''' the form's own Save: the invoice keeps its line and totals (20 + 4,20 = 24,20).
    ''' </summary>
    <Fact>
    Public Sub UnaFacturaVinculadaSeGrabaDesdeSuVentana()
        ' Set before any window opens, so numbers the forms parse or show use Spanish conventions,
        ' with a comma decimal separator as in 24,20.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        ClienteYArticulo()
        VentanaPrincipal()
        Dim F = AbreVentana("MnuFacturasVinculadas")
        Dim DF = DirectCast(F, DataForm)
        Dim Msgs As New List(Of String)
        Try
            ' Msgs is replaced only when ConMensajes returns. If anything throws first, the Catch
            ' below joins the empty list it was given here.
            Msgs = ConMensajes(Sub()
                                   Assert.True(Valida(DF.IDTextBox, ""))
                                   Assert.True(Valida(Ctl(Of Control)(F, "TxtCliente"), "K00001"))
                                   Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                   Celda(G, 0, "ClArticulo", "K0001")
                                   Celda(G, 0, "ClUds", 2D)
                                   Celda(G, 0, "ClPrecio", 10D)
                                   ' Throws rather than asserting so the failure carries the
                                   ' connection's last error message.
                                   If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message)
                               End Sub)
            ' The ID assigned by the form's Save is the key for every SQL check and for the
            ' linking search below.
            Dim Id = DF.DB.ID
            Assert.Equal("K00001", CStr(Sql("SELECT Cliente FROM {E}.FacturasVenta WHERE ID = @p0", Id)).Trim)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.LineasFacturasVenta WHERE Factura = @p0", Id)))
            ' 2 units x 10 = 20, and 21% of 20 = 4,20, so the stored net total must be 24,20.
            Assert.Equal(24.2D, CDec(Sql("SELECT Liquido FROM {E}.FacturasVenta WHERE ID = @p0", Id)))
            ' Compared as integers because the column holds the enum's numeric value.
            Assert.Equal(CInt(Movimientos.Almacen.TiposFactura.FacturaVinculada), CInt(Sql("SELECT Tipo FROM {E}.FacturasVenta WHERE ID = @p0", Id)))

            ' An order of the customer is linked to it from FrmPedidosClientes (CmdVincular: the search of linked
            ' invoices, filtered by number, gives it), and the invoice then shows the order's amount.
            Using Ped As New Movimientos.Almacen.PedidosCliente
                Ped.Clear()
                Ped.ID = "K000000001"
                Ped.Fecha = Today
                Ped.Almacen = "01"
                Ped.Cliente = "K00001"
                Ped.Liquido = 12.5D
                ' Starting with no linked invoice means any link found later can only come from
                ' the CmdVincular step.
                Ped.FacturaVinculada = Nothing
                Assert.True(Ped.Update(), Ped.ICONN.LastErrorMsg?.Message)
            End Using
            Dim FP = DirectCast(AbreVentana("MnuPedidosDeCliente"), DataForm)
            Try
                Assert.True(Valida(FP.IDTextBox, "K000000001"))
                ' A WinForms Timer ticks on the UI thread. While CmdVincular_Click blocks inside
                ' the modal search window, its ticks still run in that window's message loop, and
                ' they drive the search from there.
                Dim T As New Timer With {.Interval = 300}
                ' Shared between ticks to make the work two-phase: the first matching tick fills
                ' the filters and searches, and a later tick picks the result and confirms.
                Dim Buscado = False
                AddHandler T.Tick, Sub()
                                       ' ToList takes a snapshot first, because clicking OK or
                                       ' closing a form changes Application.OpenForms during the
                                       ' loop.
                                       For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                           ' Only a visible modal form whose type is named
                                           ' SearchWindow is handled. Every other open form,
                                           ' including the two data windows, is skipped.
                                           If Not Fo.Modal OrElse Not Fo.Visible OrElse Fo.GetType.Name <> "SearchWindow" Then Continue For
                                           Dim Filtros = Todos(Fo).OfType(Of DGV).First
                                           Dim Lista = Todos(Fo).OfType(Of System.Windows.Forms.ListView).First
                                           If Not Buscado Then
                                               ' The invoice ID goes into the third cell of the
                                               ' first two filter rows. Search is clicked only
                                               ' after both are set.
                                               Filtros.Rows(0).Cells(2).Value = Id
                                               Filtros.Rows(1).Cells(2).Value = Id
                                               Todos(Fo).OfType(Of Button).First(Function(b) b.Name = "CmdBuscar").PerformClick()
                                               Buscado = True
                                           Else
                                               ' Both sides are trimmed, so padding in the listed
                                               ' ID or the stored ID does not stop the match.
                                               Dim It = Lista.Items.Cast(Of ListViewItem).FirstOrDefault(Function(x) x.Text.Trim = Id.Trim)
                                               ' If no row matches, OK is still clicked with
                                               ' nothing newly selected, and the assertions after
                                               ' the call then fail.
                                               If It IsNot Nothing Then It.Selected = True
                                               Todos(Fo).OfType(Of Button).First(Function(b) b.Name = "CmdOk").PerformClick()
                                               ' Closing an OK that left the window open ends the
                                               ' modal loop, so the reflective call below can
                                               ' return.
                                               If Fo.Visible Then Fo.Close()
                                           End If
                                       Next
                                   End Sub
                T.Start()
                Try
                    ' The private click handler is invoked by reflection with a Nothing sender. An
                    ' exception inside it surfaces wrapped in a TargetInvocationException.
                    FP.GetType.GetMethod("CmdVincular_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(FP, New Object() {Nothing, EventArgs.Empty})
                Finally
                    ' Stopped in Finally so the timer cannot act on search windows opened later in
                    ' the test.
                    T.Stop()
                    T.Dispose()
                End Try
            Finally
                ' Cleared before closing, so the close sees no pending changes on the orders
                ' window.
                FP.Modified = False
                ConMensajes(Sub() Cierra(FP))
            End Try
            ' Convert.ToString turns a DBNull link into an empty string. A missing link then fails
            ' on the comparison rather than on a cast.
            Assert.Equal(Id.Trim, Convert.ToString(Sql("SELECT FacturaVinculada FROM {E}.PedidosCliente WHERE ID = @p0", "K000000001")).Trim)
            ' Sums every order linked to this invoice. Only K000000001 is linked, so the sum is
            ' its 12,5.
            Dim Ligado = CDec(Sql("SELECT SUM(Liquido) FROM {E}.PedidosCliente WHERE FacturaVinculada = @p0", Id))
            Assert.Equal(12.5D, Ligado)
            ConMensajes(Sub() Assert.True(Valida(DF.IDTextBox, Id)))
            ' The control is typed only as Control here, so its Value property is read through
            ' reflection.
            Assert.Equal(Ligado, CDec(Ctl(Of Control)(F, "TxtPedVinculado").GetType.GetProperty("Value").GetValue(Ctl(Of Control)(F, "TxtPedVinculado"))))
            ' Saved again and reopened, the invoice still shows no linked delivery notes: the orders' amount is not
            ' written into them.
            ConMensajes(Sub()
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message)
                        End Sub, Msgs)
            ' Moving through an empty ID and then back to Id reloads the invoice from the
            ' database. The fields checked next therefore reflect what was stored, not what stayed
            ' on screen.
            ConMensajes(Sub()
                            Assert.True(Valida(DF.IDTextBox, ""))
                            Assert.True(Valida(DF.IDTextBox, Id))
                        End Sub)
            ' After the save and reload, the delivery-note amount is still 0 while the order
            ' amount keeps 12,5.
            Assert.Equal(0D, CDec(Ctl(Of Control)(F, "TxtVinculado").GetType.GetProperty("Value").GetValue(Ctl(Of Control)(F, "TxtVinculado"))))
            Assert.Equal(Ligado, CDec(Ctl(Of Control)(F, "TxtPedVinculado").GetType.GetProperty("Value").GetValue(Ctl(Of Control)(F, "TxtPedVinculado"))))
        Catch ex As Exception
            ' The gathered messages are joined into the new exception's text, and the original
            ' failure is kept as its inner exception.
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            ' The flag is reset before closing whether the test passed or failed, so closing sees
            ' no pending changes.
            DF.Modified = False
            ConMensajes(Sub() Cierra(F))
        End Try
    End Sub

    ''' <summary>
    ''' Two linked invoices saved one after the other in FrmFacturasVinculadas (K0001 x 2 and x 3 at 10, 21% VAT): each
    ''' keeps its own total in the issued-invoice register (24,20 and 36,30); the second's save leaves the first's row.
    ''' </summary>
    <Fact>
    Public Sub DosFacturasVinculadasGuardanCadaUnaSuTotalEnElRegistroDeEmitidas()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        ClienteYArticulo()
        Dim F = AbreVentana("MnuFacturasVinculadas")
        Dim DF = DirectCast(F, DataForm)
        Dim Msgs As New List(Of String)
        Try
            ' Select is lazy, so ToList forces both saves to run in order, 2 units and then 3,
            ' before any assertion reads the register. Each pass starts a new invoice and returns
            ' the ID that its Save assigned.
            Dim Ids = {2D, 3D}.Select(Function(Uds)
                                          ConMensajes(Sub()
                                                          Assert.True(Valida(DF.IDTextBox, ""))
                                                          Assert.True(Valida(Ctl(Of Control)(F, "TxtCliente"), "K00001"))
                                                          Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                                          Celda(G, 0, "ClArticulo", "K0001")
                                                          Celda(G, 0, "ClUds", Uds)
                                                          Celda(G, 0, "ClPrecio", 10D)
                                                          If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message)
                                                      End Sub, Msgs)
                                          Return DF.DB.ID
                                      End Function).ToList
            ' 2 x 10 + 21% = 24,20 and 3 x 10 + 21% = 36,30. The sequences are compared element by
            ' element, so each total must sit on its own invoice's row.
            Assert.Equal({24.2D, 36.3D}, Ids.Select(Function(Id) CDec(Sql("SELECT ImporteTotal FROM {E}.FacturasEmitidas WHERE Factura = @p0", Id))))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            DF.Modified = False
            ConMensajes(Sub() Cierra(F))
        End Try
    End Sub

    ''' <summary>
    ''' A delivery note of K00001 (K0001 x 2 at 10) imported into a new linked invoice (TsImportFromAlbaran, its search,
    ''' header kept): the imported line's units then typed as 3 give the line an amount of 30.
    ''' </summary>
    <Fact>
    Public Sub UnaLineaImportadaDeUnAlbaranSeRecalculaAlCambiarSusUnidades()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        ClienteYArticulo()
        VentanaPrincipal()
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            ' Header and line are created together only when the header is missing. An existing
            ' KA00000001 is used with whatever lines it already has.
            If Not Alb.Read("KA00000001") OrElse Not Alb.Found Then
                Alb.Clear()
                Alb.ID = "KA00000001"
                Alb.Item("Fecha") = Today
                Alb.Item("Almacen") = "01"
                Alb.Item("Cliente") = "K00001"
                Alb.Item("ClNombre") = "CLIENTE VINCULADAS"
                Alb.Item("FPago") = "001"
                Alb.Item("Tarifa") = "01"
                Alb.Item("Vendedor") = "001"
                Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
                Lin.Clear()
                Lin.ID = "KL00000001"
                Lin.Item("Albaran") = "KA00000001"
                Lin.Item("Articulo") = "K0001"
                Lin.Item("Almacen") = "01"
                Lin.Item("UndMedida") = "01"
                Lin.Item("Unidades") = 2
                Lin.Item("Precio") = 10
                ' The stored amount is 2 x 10 = 20, consistent with the line's units and price.
                Lin.Item("Importe") = 20
                Lin.Item("IVA") = "01"
                Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Dim F = AbreVentana("MnuFacturasVinculadas")
        Dim DF = DirectCast(F, DataForm)
        Dim Msgs As New List(Of String)
        Try
            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
            ConMensajes(Sub()
                            Assert.True(Valida(DF.IDTextBox, ""))
                            Assert.True(Valida(Ctl(Of Control)(F, "TxtCliente"), "K00001"))
                            Pulsa(F, "TsImportFromAlbaran")
                        End Sub, Msgs, AddressOf AlbaranK, "No")
            Assert.Equal("K0001", CStr(G.Rows(0).Cells(Col(G, "ClArticulo")).Value).Trim)
            ConMensajes(Sub() Celda(G, 0, "ClUds", 3D), Msgs)
            ' Changing the imported line from 2 to 3 units at a price of 10 must recompute its
            ' amount to 3 x 10 = 30.
            Assert.Equal(30D, CDec(G.Rows(0).Cells(Col(G, "ClImporte")).Value))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            DF.Modified = False
            ConMensajes(Sub() Cierra(F))
        End Try
    End Sub

    ''' <summary>Answers the search of delivery notes: searches and chooses KA00000001.</summary>
    Private Shared Function AlbaranK(Fo As Form) As Boolean
        ' Returns True only after choosing KA00000001 and confirming. It returns False for any
        ' other form, and also when the search lists no such row.
        If Fo.GetType.Name <> "SearchWindow" Then Return False
        ' CmdClear is clicked before CmdBuscar, in that order.
        Todos(Fo).OfType(Of Button).First(Function(b) b.Name = "CmdClear").PerformClick()
        Todos(Fo).OfType(Of Button).First(Function(b) b.Name = "CmdBuscar").PerformClick()
        Dim Lista = Todos(Fo).OfType(Of System.Windows.Forms.ListView).First
        Dim It = Lista.Items.Cast(Of ListViewItem).FirstOrDefault(Function(x) x.Text.Trim = "KA00000001")
        If It Is Nothing Then Return False
        ' The window is kept between searches: a row chosen before stays selected unless cleared.
        Lista.SelectedItems.Clear()
        It.Selected = True
        Todos(Fo).OfType(Of Button).First(Function(b) b.Name = "CmdOk").PerformClick()
        Return True
    End Function

End Class
