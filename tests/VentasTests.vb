Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' Sales and the till, through FrmInicio's menu and each form's own actions, against the SQL
''' Server stand-in. Customers and articles of this file are made with the data classes, with codes starting "V".
''' </summary>
Public Class VentasTests

#Region " Ayudas "

    Private Shared Maestros As Boolean

    ''' <summary>
    ''' Customer V00001 (account 430000091), articles V0001 (21% VAT) and V0002 (10% VAT), and the accounts the two VAT
    ''' codes post sales and VAT to (as NegocioTests sets them), made once per run.
    ''' </summary>
    Private Shared Sub CreaMaestros()
        ' The program runs in Spanish, and each test may run on another thread: its dates are typed and read in es-ES.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        If Maestros Then Return
        BaseDeDatos.EmpresaDePrueba()
        Using Cli As New Maestros.Clientes.Clientes
            If Not Cli.Read("V00001") OrElse Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "V00001"
                Cli.Item("Nombre") = "CLIENTE VENTAS"
                Cli.Item("NombreFiscal") = "CLIENTE VENTAS SL"
                Cli.Item("NIF") = "B00000001"
                Cli.Item("FPago") = "001"
                Cli.Item("Vendedor") = "001"
                Cli.Item("Tarifa") = "01"
                Cli.Item("CuentaCliente") = "430000091"
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        If CInt(Sql("SELECT COUNT(*) FROM {E}.Delegaciones WHERE Cliente = 'V00001'")) = 0 Then
            Using D As New Maestros.Clientes.Delegaciones
                D.Clear()
                D.Item("Cliente") = "V00001"
                D.ID = "V001"
                D.Item("Nombre") = "TIENDA VENTAS"
                Assert.True(D.Update(), D.ICONN.LastErrorMsg?.Message)
            End Using
        End If
        For Each C In {"430000091", "700000000", "477000021", "477000010"}
            Using Pgc As New Maestros.Contabilidad.PGC
                If Pgc.Read(C) AndAlso Pgc.Found Then Continue For
                Pgc.Clear()
                Pgc.ID = C
                Pgc.Item("Nombre") = "CUENTA " & C
                Assert.True(Pgc.Update(), Pgc.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        For Each Iva In {({"01", "477000021"}), ({"02", "477000010"})}
            Using Imp As New Maestros.Tesoreria.Impuestos
                Assert.True(Imp.Read(Iva(0)))
                Imp.Item("CtaVentas") = "700000000"
                Imp.Item("CtaIvaVentas") = Iva(1)
                Assert.True(Imp.Update(), Imp.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        For Each A In {({"V0001", "ARTICULO VENTAS 1", "01"}), ({"V0002", "ARTICULO VENTAS 2", "02"})}
            Using Art As New Maestros.Articulos.Articulos
                If Art.Read(A(0)) AndAlso Art.Found Then Continue For
                Art.Clear()
                Art.ID = A(0)
                Art.Item("Nombre") = A(1)
                Art.Item("IVA") = A(2)
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        Maestros = True
        ' The main window is opened first: AbreVentana gives the first window that was not open before the click.
        VentanaPrincipal()
    End Sub

    ''' <summary>
    ''' An order of customer V00001 with V0001 x 2 at 10 and V0002 x 3 at 5, made as the program makes it from a quote
    ''' (Presupuestos.CreatePedido), with no salesperson, and no branch unless given one (then with salesperson 001).
    ''' Returns the order's ID.
    ''' </summary>
    Private Shared Function PedidoDePrueba(Presupuesto As String, Optional Delegacion As String = Nothing) As String
        CreaMaestros()
        Using Pre As New Movimientos.Almacen.Presupuestos, Lin As New Movimientos.Almacen.LPresupuestos
            Pre.Clear()
            Pre.ID = Presupuesto
            Pre.Item("Fecha") = Today
            Pre.Item("Almacen") = "01"
            Pre.Item("Cliente") = "V00001"
            Pre.Item("ClNombre") = "CLIENTE VENTAS"
            Pre.Item("FPago") = "001"
            If Delegacion IsNot Nothing Then
                Pre.Item("Delegacion") = Delegacion
                Pre.Item("Vendedor") = "001"
            End If
            Pre.Item("DiaVcto1") = 20
            Assert.True(Pre.Update(), Pre.ICONN.LastErrorMsg?.Message)
            Dim N = 0
            For Each L In {({"V0001", 2D, 10D, "01"}), ({"V0002", 3D, 5D, "02"})}
                N += 1
                Lin.Clear()
                Lin.ID = Presupuesto.Substring(1) & N
                Lin.Item("Presupuesto") = Presupuesto
                Lin.Item("Articulo") = L(0)
                Lin.Item("Almacen") = "01"
                Lin.Item("UndMedida") = "01"
                Lin.Item("Unidades") = L(1)
                Lin.Item("Precio") = L(2)
                Lin.Item("IVA") = L(3)
                Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
            Next
            Assert.True(Pre.Read(Presupuesto))
            Assert.True(Pre.CreatePedido("", Today, Nothing), Pre.ICONN.LastErrorMsg?.Message)
            Return CStr(Sql("SELECT Pedido FROM {E}.Presupuestos WHERE ID = @p0", Presupuesto)).Trim
        End Using
    End Function

    Private Shared Function Rechazos(F As Control) As String
        Dim R As New List(Of String)
        For Each C As Control In F.Controls
            Dim Ce As New System.ComponentModel.CancelEventArgs
            GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, New Object() {Ce})
            If Ce.Cancel Then R.Add(C.Name & If(C.Enabled, "", "(off)"))
            Dim H = Rechazos(C)
            If H <> "" Then R.Add(H)
        Next
        Return String.Join(",", R)
    End Function

#End Region

    <Fact>
    Public Sub UnPresupuestoConDosLineasSeGrabaDesdeSuVentana()
        CreaMaestros()
        Dim F = AbreVentana("MnuPresupuestos")
        Dim Msgs As New List(Of String)
        Try
            Dim DF = DirectCast(F, DataForm)
            ConMensajes(Sub()
                                   Escribe(F, DF.IDTextBox.Name, "")
                                   Escribe(F, "TxtCliente", "V00001")
                                   Escribe(F, "TxtAlmacen", "01")
                                   Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                   Assert.True(Celda(G, 0, "ClArticulo", "V0001"))
                                   Assert.True(Celda(G, 0, "ClUds", 2D))
                                   Assert.True(Celda(G, 0, "ClPrecio", 10D))
                                   Assert.True(Celda(G, 1, "ClArticulo", "V0002"))
                                   Assert.True(Celda(G, 1, "ClUds", 3D))
                                   Assert.True(Celda(G, 1, "ClPrecio", 5D))
                                   If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " id=" & DF.IDTextBox.Text & " pedido=" & Ctl(Of Control)(F, "TxtPedido").Text & " save=" & Campo(Of ToolStripItem)(F, "CmdSave").Enabled & " lineas=" & G.Rows.Count & " " & Rechazos(F))
                               End Sub, Msgs)
            Dim Id = DF.DB.ID
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.LineasPresupuestos WHERE Presupuesto = @p0", Id)))

            ' To an order: the quote is accepted on the way (its question answered Yes), DlgDatosPedido takes the
            ' date, and the new order opens in its own window.
            Dim Antes = Application.OpenForms.Cast(Of Form).ToList
            ConMensajes(Sub() Pulsa(F, "TsPedido"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgDatosPedido" Then Return False
                            Ctl(Of Button)(Dlg, "CmdOK").PerformClick()
                            Return True
                        End Function)
            Dim Pedido = CStr(Sql("SELECT Pedido FROM {E}.Presupuestos WHERE ID = @p0", Id)).Trim
            Assert.NotEqual("", Pedido)
            Assert.Equal(1, CInt(Sql("SELECT Estado FROM {E}.Presupuestos WHERE ID = @p0", Id)))
            Assert.Equal(5D, CDec(Sql("SELECT SUM(Unidades) FROM {E}.LineasPedCli WHERE Pedido = @p0", Pedido)))
            Dim FP = Application.OpenForms.Cast(Of Form).Except(Antes).OfType(Of DataForm).Single
            Assert.Equal("FrmPedidosClientes", FP.GetType.Name)
            Assert.Equal(Pedido, FP.IDTextBox.Text.Trim)
            Cerrar(FP)
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' In a company that manages variants, a variant typed by its name on an order line (FrmPedidosClientes) is taken:
    ''' the cell keeps the variant's code and the line shows its name.
    ''' </summary>
    <Fact>
    Public Sub UnaVarianteEscritaPorSuNombreQuedaEnLaLineaDelPedido()
        CreaMaestros()
        Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
        Empresa.GestionaVariantes = True
        Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        Using Va As New Maestros.Articulos.Variantes
            Va.Clear()
            Va.ID = "V901"
            Va.Item("Articulo") = "V0001"
            Va.Item("Nombre") = "AZUL VENTAS"
            Assert.True(Va.Update(), Va.ICONN.LastErrorMsg?.Message)
        End Using
        Dim F As Form = Nothing
        Dim Msgs As New List(Of String)
        Try
            F = AbreVentana("MnuPedidosDeCliente")
            Dim DF = DirectCast(F, DataForm)
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "V00001")
                            Escribe(F, "TxtAlmacen", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Assert.True(Celda(G, 0, "ClArticulo", "V0001"))
                            Assert.True(Celda(G, 0, "ClVariante", "AZUL VENTAS"))
                            Assert.Equal("V901", CStr(G.Rows(0).Cells(Col(G, "ClVariante")).Value).Trim)
                            Assert.Equal("AZUL VENTAS", CStr(G.Rows(0).Cells(Col(G, "ClNombreVariante")).Value).Trim)
                        End Sub, Msgs)
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            If F IsNot Nothing Then Cerrar(F)
            Empresa.GestionaVariantes = False
            Empresa.Update()
            Sql("DELETE FROM {E}.Variantes WHERE Articulo = 'V0001' AND ID = 'V901'")
        End Try
    End Sub

    ''' <summary>
    ''' A delivery note typed in FrmAlbaranesVenta whose last typed cell is the second line's article code, still in edit
    ''' when Guardar is pressed, saves with "Cambios guardados" and both lines (the code's lookup ran inside the
    ''' save's transaction and failed, and nothing was saved).
    ''' </summary>
    <Fact>
    Public Sub UnAlbaranSeGuardaConElCodigoDeArticuloAunEnEdicion()
        CreaMaestros()
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Dim DF = DirectCast(F, DataForm)
        Dim Msgs As New List(Of String)
        Try
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "V00001")
                            Escribe(F, "TxtAlmacen", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "V0001")
                            Celda(G, 0, "ClUds", 2D)
                            G.CurrentCell = G.Rows(1).Cells(Col(G, "ClArticulo"))
                            G.BeginEdit()
                            G.EditorValue = "V0002"
                            Pulsa(F, "CmdSave")
                        End Sub, Msgs)
            Assert.Contains("Cambios guardados: Los cambios se han guardado con éxito.", Msgs)
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.LineasAlbaranesVenta WHERE Albaran = @p0 AND Articulo IN ('V0001', 'V0002')", DF.DB.ID)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Two IVA10 delivery notes of V00001 with a carriage charge of 5 of type "Pagados y Cargados" (a service): the one of
    ''' goods (V0001, stock-controlled) is refused as goods mixed with carriage; the one of a service (V0009, no stock
    ''' control) saves.
    ''' </summary>
    <Fact>
    Public Sub UnAlbaranIva10DeBienesConPortesSeRechazaYUnoDeServiciosSeGraba()
        CreaMaestros()
        Using Art As New Maestros.Articulos.Articulos
            If Not Art.Read("V0009") OrElse Not Art.Found Then
                Art.Clear()
                Art.ID = "V0009"
                Art.Item("Nombre") = "SERVICIO VENTAS"
                Art.Item("IVA") = "01"
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Art.Item("NoControlStock") = True
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        For Each Caso In {({"V0001", "No"}), ({"V0009", "Sí"})}
            Dim F = AbreVentana("MnuAlbaranesVenta")
            Dim DF = DirectCast(F, DataForm)
            Try
                Dim Msgs = ConMensajes(Sub()
                                           Escribe(F, DF.IDTextBox.Name, "")
                                           Escribe(F, "TxtCliente", "V00001")
                                           Escribe(F, "TxtAlmacen", "01")
                                           Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbRegimenIva").SelectedIndex = CInt(FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.IVA10)
                                           Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbTipoPortes").SelectedIndex = CInt(Movimientos.Almacen.TiposDePortes.Servicio)
                                           Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtPortes").Value = 5D
                                           Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                           Celda(G, 0, "ClArticulo", Caso(0))
                                           Celda(G, 0, "ClUds", 1D)
                                           Pulsa(F, "CmdSave")
                                       End Sub)
                Dim Rechazado = Msgs.Any(Function(M) M.Contains("mezclando bienes con portes"))
                Assert.True(Rechazado = (Caso(1) = "No"), Caso(0) & ": " & String.Join(" | ", Msgs))
                Assert.Equal(Caso(1) = "Sí", Msgs.Contains("Cambios guardados: Los cambios se han guardado con éxito."))
            Finally
                Cerrar(F)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Servir Pedidos opens listing the pending orders, the one with no branch nor salesperson among them; that
    ''' one, checked in the list (Siguiente), is served in part.
    ''' </summary>
    <Fact>
    Public Sub UnPedidoSeSirveEnAlbaranYLoPendienteQueda()
        Dim Pedido = PedidoDePrueba("0000090002")
        Dim ConDelegacion = PedidoDePrueba("0000090003", "V001")
        Dim F = AbreVentana("MnuServirPedidos")
        Dim Msgs As New List(Of String)
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Try
            ConMensajes(Sub()
                            Dim L = Campo(Of Pribeza.WinForms.ListView)(F, "LstPedidos")
                            Dim Ids = Enumerable.Range(0, L.VirtualListSize).Select(Function(i) L.GetVirtualItem(i).Text.Trim).ToList
                            Assert.Contains(Pedido, Ids)
                            Assert.Contains(ConDelegacion, Ids)
                            Assert.Equal("TIENDA VENTAS", CStr(L.GetVirtualValue(Ids.IndexOf(ConDelegacion), "NombreDelegacion")).Trim)
                            Assert.True(L.SetVirtualItemCheck(Ids.IndexOf(Pedido), True))
                            L.OnVirtualCheckChanged(EventArgs.Empty)
                            Pulsa(F, "CmdSiguiente")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Assert.Equal(2, G.Rows.Cast(Of DGVRow).Count(Function(R) Not R.IsNewRow))
                            ' The first line is served in part (1 of 2), the second in full.
                            Assert.True(Celda(G, 0, "CldUdsServir", 1D))
                            Assert.True(Celda(G, 1, "CldUdsServir", 3D))
                            Pulsa(F, "CmdFinalizar")
                        End Sub, Msgs)
            Dim Alb = CStr(Sql("SELECT MAX(Albaran) FROM {E}.LineasAlbaranesVenta WHERE NumPedido = @p0", Pedido))
            Assert.False(String.IsNullOrEmpty(Alb), String.Join(" | ", Msgs))
            Assert.Equal(4D, CDec(Sql("SELECT SUM(Unidades) FROM {E}.LineasAlbaranesVenta WHERE Albaran = @p0", Alb)))
            ' The order's paying day goes to the note (FrmPasaPedidoVenta reads it as a Byte).
            Assert.Equal(20, CInt(Sql("SELECT DiaVcto1 FROM {E}.AlbaranesVenta WHERE ID = @p0", Alb)))
            ' What is left of the first line stays pending on the order; stock leaves the warehouse.
            Assert.Equal(1D, CDec(Sql("SELECT SUM(Unidades - Servidas) FROM {E}.LineasPedCli WHERE Pedido = @p0", Pedido)))
            ' Served in part: the order is ParcialmenteServido (TR_LineasAlbaranesVenta_Servidas).
            Assert.Equal(1, CInt(Sql("SELECT Estado FROM {E}.PedidosCliente WHERE ID = @p0", Pedido)))
            Using Art As New Maestros.Articulos.Articulos
                Assert.True(Art.Read("V0002"))
                Assert.True(Art.GetStock("01") <= -3D)
            End Using
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Antes).ToList
                Cerrar(Fo)
            Next
            If Not F.IsDisposed Then Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' An order served in full (CmdAll) and then one more V0002 scanned in Servir Pedidos: the extra unit goes to the
    ''' V0002 line, the only line of that article, and the note holds V0001 x 2 and V0002 x 4.
    ''' </summary>
    <Fact>
    Public Sub UnaUnidadDeMasLeidaSeSumaASuArticulo()
        Dim Pedido = PedidoDePrueba("0000090006")
        Dim F = AbreVentana("MnuServirPedidos")
        Dim Msgs As New List(Of String)
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Try
            ConMensajes(Sub()
                            Dim L = Campo(Of Pribeza.WinForms.ListView)(F, "LstPedidos")
                            Dim Ids = Enumerable.Range(0, L.VirtualListSize).Select(Function(i) L.GetVirtualItem(i).Text.Trim).ToList
                            Assert.True(L.SetVirtualItemCheck(Ids.IndexOf(Pedido), True))
                            L.OnVirtualCheckChanged(EventArgs.Empty)
                            Pulsa(F, "CmdSiguiente")
                            Pulsa(F, "CmdAll")
                            ' The scan box keeps the focus for the next code: it always cancels its own validation.
                            Assert.False(Valida(Ctl(Of Control)(F, "TxtCodBar"), "V0002"))
                            Pulsa(F, "CmdFinalizar")
                        End Sub, Msgs)
            Dim Alb = CStr(Sql("SELECT MAX(Albaran) FROM {E}.LineasAlbaranesVenta WHERE NumPedido = @p0", Pedido))
            Assert.False(String.IsNullOrEmpty(Alb), String.Join(" | ", Msgs))
            Assert.Equal(2D, CDec(Sql("SELECT SUM(Unidades) FROM {E}.LineasAlbaranesVenta WHERE Albaran = @p0 AND Articulo = 'V0001'", Alb)))
            Assert.Equal(4D, CDec(Sql("SELECT SUM(Unidades) FROM {E}.LineasAlbaranesVenta WHERE Albaran = @p0 AND Articulo = 'V0002'", Alb)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Antes).ToList
                Cerrar(Fo)
            Next
            If Not F.IsDisposed Then Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Servir Pedidos shows in red a note whose advance is bigger than its amount, also when the amount is 0: an order
    ''' of goods at price 0 with an advance of 5, served in full, shows red in the notes' preview.
    ''' </summary>
    <Fact>
    Public Sub UnPedidoDeImporteCeroConAnticipoSeVeEnRojoAlServirlo()
        Dim Pedido = PedidoDePrueba("0000090011")
        Sql("UPDATE {E}.LineasPedCli SET Precio = 0, Neto = 0, Importe = 0 WHERE Pedido = @p0", Pedido)
        Sql("UPDATE {E}.PedidosCliente SET Anticipo = 5 WHERE ID = @p0", Pedido)
        Dim F = AbreVentana("MnuServirPedidos")
        Dim Msgs As New List(Of String)
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Try
            ConMensajes(Sub()
                            Dim L = Campo(Of Pribeza.WinForms.ListView)(F, "LstPedidos")
                            Dim Ids = Enumerable.Range(0, L.VirtualListSize).Select(Function(i) L.GetVirtualItem(i).Text.Trim).ToList
                            Assert.True(L.SetVirtualItemCheck(Ids.IndexOf(Pedido), True))
                            L.OnVirtualCheckChanged(EventArgs.Empty)
                            Pulsa(F, "CmdSiguiente")
                            Pulsa(F, "CmdAll")
                            Dim Fila = Ctl(Of System.Windows.Forms.ListView)(F, "LstPreview").Items.Cast(Of ListViewItem).Single
                            Assert.Equal({"0,00", "5,00"}, {Fila.SubItems(1).Text, Fila.SubItems(2).Text})
                            Assert.Equal(Drawing.Color.Red, Fila.ForeColor)
                        End Sub, Msgs)
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Antes).ToList
                Cerrar(Fo)
            Next
            If Not F.IsDisposed Then Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A delivery note typed in FrmAlbaranesVenta (V0001 x 2 at 10, 21% VAT; V0002 x 3 at 5, 10% VAT) and invoiced from
    ''' the form (TsFacturar, DlgDatosFactura): stock leaves the warehouse, the note is charged in cash (CmdCobrar), the invoice takes the note's totals
    ''' (35 + 4,20 + 1,50 = 40,70) and opens in FrmFacturasVenta. The invoice is in the issued-invoice register:
    ''' Contabilidad > Facturas Emitidas shows its bases, VAT and total and posts it, and FrmSII lists it.
    ''' </summary>
    <Fact>
    Public Sub UnAlbaranSeGrabaYSeFacturaDesdeSuVentana()
        CreaMaestros()
        Dim Stock = Function(A As String)
                        Using Art As New Maestros.Articulos.Articulos
                            Art.Read(A)
                            Return Art.GetStock("01")
                        End Using
                    End Function
        Dim Antes = Stock("V0001")
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "V00001")
                            Escribe(F, "TxtAlmacen", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "V0001")
                            Celda(G, 0, "ClUds", 2D)
                            Celda(G, 0, "ClPrecio", 10D)
                            Celda(G, 1, "ClArticulo", "V0002")
                            Celda(G, 1, "ClUds", 3D)
                            Celda(G, 1, "ClPrecio", 5D)
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs)
            Dim Id = DF.DB.ID
            Assert.Equal(Antes - 2D, Stock("V0001"))
            Assert.Equal(40.7D, CDec(Sql("SELECT Liquido FROM {E}.AlbaranesVenta WHERE ID = @p0", Id)))

            ' Charged in cash (CmdCobrar: DlgCobroAlbaran takes the till and seller, DlgCobroTicket the amounts).
            ConMensajes(Sub() Pulsa(F, "CmdCobrar"), Msgs,
                        Function(Dlg)
                            Select Case Dlg.GetType.Name
                                Case "DlgCobroAlbaran"
                                    Ctl(Of Control)(Dlg, "TxtCaja").Text = "01"
                                    Ctl(Of Control)(Dlg, "TxtVendedor").Text = "001"
                                    Ctl(Of Button)(Dlg, "CmdCobrar").PerformClick()
                                Case "DlgCobroTicket"
                                    Dlg.AcceptButton.PerformClick()
                                Case Else
                                    Return False
                            End Select
                            Return True
                        End Function)
            Assert.Contains(Msgs, Function(M) M.Contains("Pago de Albarán insertado correctamente"))
            Assert.Equal(40.7D, CDec(Sql("SELECT SUM(Importe) FROM {E}.DetalleEntregas WHERE Albaran = @p0", Id)))

            ConMensajes(Sub() Pulsa(F, "TsFacturar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgDatosFactura" Then Return False
                            Ctl(Of Button)(Dlg, "CmdOK").PerformClick()
                            Return True
                        End Function)
            Dim Factura = CStr(Sql("SELECT Factura FROM {E}.AlbaranesVenta WHERE ID = @p0", Id))
            Assert.False(String.IsNullOrWhiteSpace(Factura), String.Join(" | ", Msgs))
            Assert.Equal(40.7D, CDec(Sql("SELECT Liquido FROM {E}.FacturasVenta WHERE ID = @p0", Factura)))
            Assert.Equal(5.7D, CDec(Sql("SELECT Impuestos FROM {E}.FacturasVenta WHERE ID = @p0", Factura)))
            Dim FF = Application.OpenForms.Cast(Of Form).Except(Abiertas).OfType(Of DataForm).Single
            Assert.Equal("FrmFacturasVenta", FF.GetType.Name)
            Assert.Equal(Factura.Trim, FF.IDTextBox.Text.Trim)

            ' Its row in the issued-invoice register, shown in Contabilidad > Facturas Emitidas with its bases, VAT and total.
            Dim FE = DirectCast(AbreVentana("MnuFactEmi"), DataForm)
            Dim FactEmi = CStr(Sql("SELECT FactEmi FROM {E}.FacturasVenta WHERE ID = @p0", Factura))
            Escribe(FE, FE.IDTextBox.Name, FactEmi)
            Dim D = Ctl(Of DGV)(FE, "DgvDetalle")
            Dim Bases = D.Rows.Cast(Of DGVRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) (CStr(R.Cells(Col(D, "ClIVA")).Value).Trim, CDec(R.Cells(Col(D, "ClBase")).Value), CDec(R.Cells(Col(D, "ClImpIVA")).Value)))
            Assert.Equal({("01", 20D, 4.2D), ("02", 15D, 1.5D)}, Bases.OrderBy(Function(B) B.Item1))
            Assert.Equal(40.7D, CDec(Ctl(Of NumericTextBox)(FE, "TxtTotal").Value))
            ' Posted from there (TsContabilizar, its number of issue chosen in the filter window): the customer's account
            ' is charged with the total in an entry that balances.
            ConMensajes(Sub() Pulsa(FE, "TsContabilizar"), Msgs,
                        Function(Dlg)
                            Dim Filtros = TryCast(Dlg, Pribeza.Data.IFindWindow)
                            If Filtros Is Nothing Then Return False
                            For Each Fila As DGVRow In Filtros.DgvFiltros.Rows
                                If CStr(Fila.Cells(0).Value).EndsWith("Número de Emisión") Then Fila.Cells(2).Value = FactEmi
                            Next
                            Pulsa(Filtros, "CmdBuscar")
                            Return True
                        End Function)
            Dim Saldo = Function(Cuenta As String) Sql("SELECT SUM(D.Debe - D.Haber) FROM {E}.DetalleAsientos D JOIN {E}.FacturasEmitidas E ON E.NumeroAsiento = D.Asiento AND E.EjercicioAsiento = D.Ejercicio WHERE E.Factura = @p0 AND D.Cuenta LIKE @p1", Factura, Cuenta)
            Assert.True(TypeOf Saldo("%") Is Decimal, String.Join(" | ", Msgs))
            Assert.Equal(0D, CDec(Saldo("%")))
            Assert.Equal(40.7D, CDec(Saldo("430000091")))

            ' And listed in FrmSII, to be sent.
            Dim S = AbreVentana("MnuSII")
            S.GetType.GetMethod("DoSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(S, New Object() {False})
            Dim L = Ctl(Of Pribeza.WinForms.ListView)(S, "LstFacturasEmitidas")
            Assert.Contains(Factura.Trim, Enumerable.Range(0, L.VirtualListSize).Select(Function(I) CStr(L.GetVirtualValue(I, "NFra")).Trim))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A till ticket with two articles (prices with VAT: 2 x 10 + 5 = 25), saved from FrmTickets and charged in DlgCobroTicket with 50 in cash: the ticket
    ''' keeps the cash handed over and the change (cash less total), and its lines take the stock out.
    ''' </summary>
    <Fact>
    Public Sub UnTicketSeCobraEnEfectivoConCambio()
        CreaMaestros()
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "V00001")
                            Escribe(F, "TxtVendedor", "001")
                            Escribe(F, "TxtAlmacen", "01")
                            Escribe(F, "TxtCaja", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "V0001")
                            Celda(G, 0, "ClUnidades", 2D)
                            Celda(G, 0, "ClPrecio", 10D)
                            Celda(G, 1, "ClArticulo", "V0002")
                            Celda(G, 1, "ClUnidades", 1D)
                            Celda(G, 1, "ClPrecio", 5D)
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                            Dim Efectivo = DirectCast(Dlg.GetType.GetField("TxtEfectivo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dlg), NumericTextBox)
                            Efectivo.Value = 50D
                            Dlg.AcceptButton.PerformClick()
                            Return True
                        End Function)
            Dim Id = DF.DB.ID
            Dim Total = CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", Id))
            Assert.Equal(25D, Total)
            Assert.Equal(50D, CDec(Sql("SELECT Entrega FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(50D - Total, CDec(Sql("SELECT Cambio FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(3D, CDec(Sql("SELECT SUM(Unidades) FROM {E}.LineasTickets WHERE Ticket = @p0", Id)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' What the quote's own checks refuse: an article code that does not exist stays off the line with the grid's
    ''' message, and a quote with no lines is not saved ("debe contener alguna línea").
    ''' </summary>
    <Fact>
    Public Sub UnPresupuestoRechazaUnArticuloDesconocidoYNoSeGrabaSinLineas()
        CreaMaestros()
        Dim F = AbreVentana("MnuPresupuestos")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            Dim Grabado As Boolean = True
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "V00001")
                            Escribe(F, "TxtAlmacen", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Assert.False(Celda(G, 0, "ClArticulo", "VNOEXISTE", False))
                            Assert.Contains("rtículo", G.Rows(0).Cells(Col(G, "ClArticulo")).ErrorText)
                            Assert.NotEqual("VNOEXISTE", CStr(G.Rows(0).Cells(Col(G, "ClArticulo")).Value))
                            G.CancelEdit()
                            Grabado = DF.Save()
                        End Sub, Msgs)
            Assert.False(Grabado)
            Assert.Contains(Msgs, Function(M) M.Contains("debe contener alguna línea de detalle"))
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM {E}.Presupuestos WHERE Cliente = 'V00001' AND ID NOT IN (SELECT Presupuesto FROM {E}.LineasPresupuestos)")))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>An unknown code scanned on a till line is refused: the ticket opens its wrong-code dialog.</summary>
    <Fact>
    Public Sub UnCodigoDesconocidoEnElTicketSeRechaza()
        CreaMaestros()
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Assert.False(Celda(G, 0, "ClArticulo", "8400000000000", False))
                            Assert.NotEqual("8400000000000", CStr(G.Rows(0).Cells(Col(G, "ClArticulo")).Value))
                            G.CancelEdit()
                        End Sub, Msgs)
            Assert.Equal("DlgCodigoErroneo", String.Join(" | ", Msgs))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Delivery notes of customer V00001 (made with the data classes, as FacturacionTests makes one: one line of V0001 at
    ''' the price given, and its base at 21%) invoiced at once in FrmFacturacionMultiple with the grouping given
    ''' (RbgTipoGrupo), from the first number typed, if one is given: all are checked in its list and CmdFacturar makes
    ''' the invoices. Gives each note's invoice.
    ''' </summary>
    Private Shared Function FacturaAlbaranes(Grupo As Integer, Albaranes As String(), Precios As Decimal(), Optional Numero As String = Nothing) As List(Of String)
        CreaMaestros()
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            For I = 0 To Albaranes.Length - 1
                Dim A = Albaranes(I)
                Alb.Clear()
                Alb.ID = A
                Alb.Item("Fecha") = Today
                Alb.Item("Almacen") = "01"
                Alb.Item("Cliente") = "V00001"
                Alb.Item("ClNombre") = "CLIENTE VENTAS"
                Alb.Item("FPago") = "001"
                Alb.Item("Tarifa") = "01"
                Alb.Item("Vendedor") = "001"
                Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
                Lin.Clear()
                Lin.ID = "VL" & A.Substring(2)
                Lin.Item("Albaran") = A
                Lin.Item("Articulo") = "V0001"
                Lin.Item("Almacen") = "01"
                Lin.Item("UndMedida") = "01"
                Lin.Item("Unidades") = 1
                Lin.Item("Precio") = Precios(I)
                Lin.Item("IVA") = "01"
                Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
                Sql("INSERT INTO {E}.BasesAlbaranesVenta (Albaran, IDIVA, Bruto, Neto, Iva, ImpIva) VALUES (@p0, '01', @p1, @p1, 21, @p1 * 0.21)", A, Precios(I))
            Next
        End Using

        Dim F = AbreVentana("MnuGeneraFacturas")
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim Msgs As New List(Of String)
        Try
            ConMensajes(Sub()
                            Campo(Of RadioBoxGroup)(F, "RbgTipoGrupo").SelectedIndex = Grupo
                            If Numero IsNot Nothing Then Assert.True(Valida(Ctl(Of Control)(F, "TxtNumero"), Numero))
                            F.GetType.GetMethod("Busca", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, New Object() {False})
                            Dim L = Campo(Of Pribeza.WinForms.ListView)(F, "LstAlbaranes")
                            For I = 0 To L.VirtualListSize - 1
                                If Albaranes.Contains(CStr(L.GetVirtualValue(I, "ID")).Trim) Then L.SetVirtualItemCheck(I, True)
                            Next
                            Assert.Equal(Albaranes.Length, L.VirtualCheckedIndices.Count)
                            Pulsa(F, "CmdFacturar")
                        End Sub, Msgs)
            Dim Facturas = Albaranes.Select(Function(A) CStr(Sql("SELECT Factura FROM {E}.AlbaranesVenta WHERE ID = @p0", A))).ToList
            Assert.False(Facturas.Any(Function(Fa) String.IsNullOrWhiteSpace(Fa)), String.Join(" | ", Msgs))
            Return Facturas
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
            Cerrar(F)
        End Try
    End Function

    ''' <summary>Two notes of one customer invoiced in one go ("Por cliente y delegación") make one invoice of that customer.</summary>
    <Fact>
    Public Sub DosAlbaranesDeUnClienteSeFacturanJuntos()
        Dim Facturas = FacturaAlbaranes(0, {"VA00000201", "VA00000202"}, {10D, 10D})
        Assert.Equal(Facturas(0), Facturas(1))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.FacturasVenta WHERE ID = @p0 AND Cliente = 'V00001'", Facturas(0))))
    End Sub

    ''' <summary>
    ''' Two notes invoiced in one go with "Una factura por albarán": each invoice gets its own row in the
    ''' issued-invoice register (FacturasVenta.FactEmi), with its own total (10 and 20 plus 21% VAT).
    ''' </summary>
    <Fact>
    Public Sub DosAlbaranesFacturadosUnoAUnoTienenCadaUnoSuFacturaEmitida()
        ' Numbered below the other notes: the one typed in FrmAlbaranesVenta takes the number after the highest.
        Dim Facturas = FacturaAlbaranes(2, {"VA00000101", "VA00000102"}, {10D, 20D})
        Dim Registro = Facturas.Select(Function(Fa) CStr(Sql("SELECT E.ID FROM {E}.FacturasEmitidas E JOIN {E}.FacturasVenta F ON F.FactEmi = E.ID AND F.Ejercicio = E.Ejercicio WHERE F.ID = @p0 AND E.Factura = F.ID", Fa))).ToList
        Assert.DoesNotContain(Nothing, Registro)
        Assert.Equal(2, Registro.Distinct.Count)
        ' Each its own total: it needs the SQL Server stand-in to update only the invoice's row.
        Assert.Equal({12.1D, 24.2D}, Facturas.Select(Function(Fa) CDec(Sql("SELECT ImporteTotal FROM {E}.FacturasEmitidas WHERE Factura = @p0", Fa))))
    End Sub

    ''' <summary>Two notes invoiced one by one from a first number typed in TxtNumero take that number and the next.</summary>
    <Fact>
    Public Sub DosAlbaranesFacturadosDesdeUnNumeroDadoTomanNumerosSeguidos()
        Dim Facturas = FacturaAlbaranes(2, {"VA00000301", "VA00000302"}, {10D, 20D}, "FM00000701")
        ' The list orders the notes by customer only, so which of the two is invoiced first is not fixed.
        Assert.Equal({"FM00000701", "FM00000702"}, Facturas.Select(Function(Fa) Fa.Trim).OrderBy(Function(Fa) Fa))
    End Sub

End Class
