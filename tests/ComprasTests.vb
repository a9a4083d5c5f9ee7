Imports Xunit
Imports System.Windows.Forms
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' Compras, Almacén and Producción from FrmInicio's menu, behind the licence, against the SQL Server stand-in: each
''' document is filled in its window as the user fills it and saved with the window's own Save; stock is read back
''' with Articulos.GetStock. Suppliers, articles and warehouses of these tests have codes starting with "C".
''' </summary>
Public Class ComprasTests
    Implements IDisposable

    ''' <summary>The modal windows of the other test classes are theirs to see: the closer stops after each test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Cerrador IsNot Nothing Then Cerrador.Dispose() : Cerrador = Nothing
    End Sub

    Private Shared Preparado As Boolean

    ''' <summary>Supplier C00001, articles C0001..C0003 and warehouses C1, C2, made with the program's data classes.</summary>
    Private Shared Sub Datos()
        Programa.VentanaPrincipal()
        ' The program runs in Spanish; each test may run on another thread of the runner.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        CierraModales()
        Avisos.Clear()
        If Preparado Then Return
        Using Prv As New Maestros.Clientes.Proveedores
            Prv.Clear()
            Prv.ID = "C00001"
            Prv.Item("Nombre") = "PROVEEDOR C"
            Prv.Item("NombreFiscal") = "PROVEEDOR C SL"
            Prv.Item("FPago") = "001"
            ' Its purchases are posted to 600000001 (the invoice matching posts the received invoice).
            Prv.Item("CuentaContrapartida") = "600000001"
            Prv.Item("NombreComercial") = "PROVEEDOR C"
            Prv.Item("NIF") = "B87654321"
            Assert.True(Prv.Update(), Prv.ICONN.LastErrorMsg?.Message)
        End Using
        For Each Alm In {"C1", "C2"}
            Using A As New Maestros.Articulos.Almacenes
                A.Clear()
                A.ID = Alm
                A.Item("Nombre") = "ALMACÉN " & Alm
                Assert.True(A.Update(), A.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        For Each Art In {"C0001", "C0002", "C0003", "C0004", "C0005"}
            Using A As New Maestros.Articulos.Articulos
                A.Clear()
                A.ID = Art
                A.Item("Nombre") = "ARTÍCULO " & Art
                A.Item("UndMedida") = "01"
                A.Item("UndMedidaCompra") = "01"
                A.Item("UndMedidaVenta") = "01"
                A.Item("IVA") = "01"
                Assert.True(A.Update(), A.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        ' Work centre CC01 takes materials from C1 and leaves product and by-product in C2; formula CF0001 makes
        ' C0004 from 1 C0001 and 2 C0002 per unit, with 1 C0005 as by-product.
        Using C As New Maestros.Produccion.CentrosTrabajo
            C.Clear()
            C.ID = "CC01"
            C.Item("Nombre") = "CENTRO C"
            For Each Alm In {"AlmacenMatPrima", "AlmacenConsumibles", "AlmacenReciclaje"}
                C.Item(Alm) = "C1"
            Next
            C.Item("AlmacenResultado") = "C2"
            C.Item("AlmacenSubProd") = "C2"
            Assert.True(C.Update(), C.ICONN.LastErrorMsg?.Message)
        End Using
        Using Fo As New Maestros.Produccion.FormulasEscandallo, M As New Maestros.Produccion.MateriasEscandallo, S As New Maestros.Produccion.SubProductoEscandallo
            Fo.Clear()
            Fo.ID = "CF0001"
            Fo.Item("Articulo") = "C0004"
            Fo.Item("UndMedida") = "01"
            Fo.Item("Nombre") = "FÓRMULA C0004"
            Assert.True(Fo.Update(), Fo.ICONN.LastErrorMsg?.Message)
            For Each Materia In {({"C00001", "C0001", "1"}), ({"C00002", "C0002", "2"})}
                M.Clear()
                M.ID = Materia(0)
                M.Item("Formula") = "CF0001"
                M.Item("Articulo") = Materia(1)
                M.Item("UndMedida") = "01"
                M.Item("Unidades") = CDec(Materia(2))
                Assert.True(M.Update(), M.ICONN.LastErrorMsg?.Message)
            Next
            S.Clear()
            S.ID = "C00001"
            S.Item("Formula") = "CF0001"
            S.Item("Articulo") = "C0005"
            S.Item("UndMedida") = "01"
            S.Item("Unidades") = 1D
            Assert.True(S.Update(), S.ICONN.LastErrorMsg?.Message)
        End Using
        Using Iva As New Maestros.Tesoreria.Impuestos
            Assert.True(Iva.Read("01"))
            Iva.Item("CtaIvaCompras") = "472000001"
            Assert.True(Iva.Update(), Iva.ICONN.LastErrorMsg?.Message)
        End Using
        Preparado = True
    End Sub

    ''' <summary>Captions of the modal windows (message boxes, dialogs) the program showed, closed as they open.</summary>
    Private Shared ReadOnly Avisos As New List(Of String)
    Private Shared Cerrador As Timer
    ''' <summary>Captions of the questions answered Yes (the others are closed unanswered).</summary>
    Private Shared ReadOnly Sies As New List(Of String)

    Private Shared Sub CierraModales()
        If Cerrador IsNot Nothing Then Return
        Cerrador = New Timer With {.Interval = 300}
        AddHandler Cerrador.Tick, Sub()
                                      For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                          If Fo.Modal AndAlso Not Fo.GetType.Name.StartsWith("DlgProgress") AndAlso Not Fo.GetType.Name.StartsWith("Progress") Then
                                              Dim Mb = Fo.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                              Avisos.Add(Fo.Text & ": " & If(Mb IsNot Nothing, CStr(Mb.GetValue(Fo)), Fo.GetType.Name))
                                              Dim Si = Todos(Fo).OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = "Sí" OrElse B.Text.Replace("&", "") = "Yes")
                                              If Si IsNot Nothing AndAlso Sies.Contains(Fo.Text) Then Si.PerformClick() Else Fo.Close()
                                          End If
                                      Next
                                  End Sub
        Cerrador.Start()
    End Sub

    ''' <summary>A value read from the company's tables ({0} is its schema).</summary>
    Private Shared Function Valor(Sql As String) As Object
        Return GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(String.Format(Sql, GlobalCompoments.Preferences.CurrentSchema))
    End Function

    Private Shared Function Stock(Articulo As String, Almacen As String) As Decimal
        Using A As New Maestros.Articulos.Articulos
            Return A.GetStock(Articulo, Almacen)
        End Using
    End Function

    Private Shared Function Campo(Of T As Control)(F As Form, Nombre As String) As T
        Dim C = F.Controls.Find(Nombre, True)
        Assert.True(C.Length > 0, "No hay control " & Nombre)
        Return DirectCast(C(0), T)
    End Function

    ''' <summary>Types the text into the field and leaves it, as the user does: its validation runs once the focus is gone.</summary>
    Private Shared Sub Escribe(F As Form, Nombre As String, Texto As String)
        Dim C = Campo(Of Control)(F, Nombre)
        ' A numeric box takes its figure through Value (its Text is only typed in).
        If TypeOf C Is Pribeza.WinForms.NumericTextBox Then CType(C, Pribeza.WinForms.NumericTextBox).Value = CDec(Texto) Else C.Text = Texto
        Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Ev As New System.ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", Privado).Invoke(C, New Object() {Ev})
        Assert.False(Ev.Cancel, Nombre & " no admite " & Texto)
        GetType(Control).GetMethod("OnValidated", Privado).Invoke(C, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Types the text into the field and leaves it; gives whether the field accepted it.</summary>
    Private Shared Function Acepta(F As Form, Nombre As String, Texto As String) As Boolean
        Dim C = Campo(Of Control)(F, Nombre)
        C.Focus()
        ' Typed over the selection, as the keyboard does (a code box's Text setter looks the code up first).
        Dim Caja = DirectCast(C, TextBoxBase)
        Caja.SelectAll()
        Caja.SelectedText = Texto
        Dim Ev As New System.ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, New Object() {Ev})
        Application.DoEvents()
        Return Not Ev.Cancel
    End Function

    ''' <summary>Goes to the grid cell, types the value with the cell's editor and confirms it (the grid's own move and commit).</summary>
    Private Shared Function Celda(F As Form, G As DGV, Fila As Integer, Columna As String, Valor As Object) As Boolean
        Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Col = G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = Columna).ColumnIndex
        G.Focus()
        If Not CBool(GetType(DGV).GetMethod("MoveTo", Privado).Invoke(G, New Object() {Fila, Col})) Then Return False
        G.EditorValue = Valor
        Dim Ok = CBool(GetType(DGV).GetMethod("CommitEdit", Privado).Invoke(G, Nothing))
        If Not Ok Then Console.WriteLine(Columna & ": " & G.Rows(Fila).Cells(Col).ErrorText & " / " & String.Join(" | ", Avisos))
        Application.DoEvents()
        Return Ok
    End Function

    Private Shared Iterator Function Todos(C As Control) As IEnumerable(Of Control)
        For Each H As Control In C.Controls
            Yield H
            For Each N In Todos(H)
                Yield N
            Next
        Next
    End Function

    ''' <summary>A toolbar button of the window (designer fields are Friend).</summary>
    Private Shared Function Boton(F As Form, Nombre As String) As ToolStripItem
        Return DirectCast(F.GetType.GetProperty(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(F), ToolStripItem)
    End Function

    Private Shared Function Rejilla(F As Form, Nombre As String) As DGV
        Return Campo(Of DGV)(F, Nombre)
    End Function

    <Fact>
    Public Sub UnPedidoAProveedorConDosLineasSeGuarda()
        Pedido("CPED000001")
        ' The order and its two lines, with the line amounts the window computed.
        Assert.Equal("C00001", CStr(Valor("SELECT Proveedor FROM {0}.PedidosAProveedor WHERE ID = 'CPED000001'")).Trim)
        Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM {0}.LineasPedidosAProveedor WHERE Pedido = 'CPED000001'")))
        Assert.Equal(10D, CDec(Valor("SELECT Importe FROM {0}.LineasPedidosAProveedor WHERE Pedido = 'CPED000001' AND Articulo = 'C0001'")))
    End Sub

    ''' <summary>An order of 5 C0001 at 2 and 3 C0002 for supplier C00001 into C1, filled and saved in its window.</summary>
    Private Shared Sub Pedido(Id As String)
        Datos()
        Dim F = DirectCast(Programa.AbreVentana("MnuPedProveedor"), FENLEREN.Windows.Components.BaseWindow)
            Escribe(F, "IdTxt", Id)
            Escribe(F, "TxtFecha", "01/12/2026")
            Escribe(F, "TxtAlmacen", "C1")
            Escribe(F, "TxtProveedor", "C00001")
            Escribe(F, "TxtVendedor", "001")
            Dim G = Rejilla(F, "DgvArticulos")
            Assert.True(Celda(F, G, 0, "ClArticulo", "C0001"))
            Assert.True(Celda(F, G, 0, "ClUds", 5D))
            Assert.True(Celda(F, G, 0, "ClPrecio", 2D))
            Assert.True(Celda(F, G, 1, "ClArticulo", "C0002"))
            Assert.True(Celda(F, G, 1, "ClUds", 3D))
            Dim Ok = F.Save()
            Assert.True(Ok, F.DB?.ICONN?.LastErrorMsg?.Message)
            Programa.Cierra(F)
    End Sub

    ''' <summary>
    ''' The order received in FrmPasaPedidoCompra: "*2" sets the multiplier, each scanned code serves its units times
    ''' it on the order's line; Finalizar makes the purchase delivery note, which puts the units into the warehouse.
    ''' </summary>
    <Fact>
    Public Sub UnPedidoSeRecibeEnAlbaranPorCodigoYMultiplicador()
        Pedido("CPED000002")
        Avisos.Clear()
        Dim Antes1 = Stock("C0001", "C1"), Antes2 = Stock("C0002", "C1")
        Dim F = Programa.AbreVentana("MnuRecibirPedidos")
        Assert.True(CBool(F.GetType.GetMethod("LoadPedidos").Invoke(F, New Object() {New String() {"CPED000002"}})), String.Join(" | ", Avisos))
        Dim G = Rejilla(F, "DgvArticulos")
        Assert.Equal(2, G.Rows.Cast(Of DGVRow).Count(Function(R) Not R.IsNewRow))
        Assert.False(Acepta(F, "TxtCodBar", "*2"))
        Assert.Equal(2D, CDec(Campo(Of FENLEREN.Windows.BaseControls.NumericTextBox)(F, "TxtMultiplicador").Value))
        ' A scan keeps the focus in the box for the next one (the box always cancels its own validation).
        Acepta(F, "TxtCodBar", "C0001")
        Assert.Equal(1D, CDec(Campo(Of FENLEREN.Windows.BaseControls.NumericTextBox)(F, "TxtMultiplicador").Value))
        Acepta(F, "TxtCodBar", "C0002")
        Acepta(F, "TxtCodBar", "C0002")
        Dim Servir = Function(Art As String) CDec(G.Rows.Cast(Of DGVRow).First(Function(R) Not R.IsNewRow AndAlso CStr(R.Cells(G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = "CldArticulo").ColumnIndex).Value) = Art).Cells(G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = "CldUdsServir").ColumnIndex).Value)
        Assert.Equal(2D, Servir("C0001"))
        Assert.Equal(2D, Servir("C0002"))
        Boton(F, "CmdFinalizar").PerformClick()
        Application.DoEvents()
        Assert.True(Avisos.Count = 0, String.Join(" | ", Avisos))
        Dim Albaran = Application.OpenForms.OfType(Of FENLEREN.Windows.Movimientos.Compras.FrmAlbaranesCompra).LastOrDefault
        Assert.NotNull(Albaran)
        Dim Id = Albaran.IDTextBox.Text
        Programa.Cierra(Albaran)
        Assert.Equal(Antes1 + 2D, Stock("C0001", "C1"))
        Assert.Equal(Antes2 + 2D, Stock("C0002", "C1"))
        Assert.Equal(4D, CDec(Valor("SELECT SUM(Unidades) FROM {0}.LineasAlbaranesCompra WHERE Albaran = '" & Id & "'")))
        ' The order's lines are served by what was received (TR_LineasAlbaranesCompra_Servidas).
        Assert.Equal(4D, CDec(Valor("SELECT SUM(Servidas) FROM {0}.LineasPedidosAProveedor WHERE Pedido = 'CPED000002'")))
    End Sub

    ''' <summary>
    ''' Two orders received from Recibir Pedidos (FrmPasaPedidoCompra): the one received in full (CmdAll) is Servido and no
    ''' longer offered as pending; the one of which a single C0001 came is ParcialmenteServido and still offered.
    ''' </summary>
    <Fact>
    Public Sub UnPedidoRecibidoPasaAServidoOParcialmenteServido()
        Pedido("CPED000003")
        Pedido("CPED000004")
        Dim Ofrecidos = Function()
                            Dim V = Programa.AbreVentana("MnuRecibirPedidos")
                            Dim L = Campo(Of Pribeza.WinForms.ListView)(V, "LstPedidos")
                            Dim Ids = Enumerable.Range(0, L.VirtualListSize).Select(Function(i) L.GetVirtualItem(i).Text.Trim).ToList
                            Programa.Cierra(V)
                            Return Ids
                        End Function
        Dim Antes = Ofrecidos()
        Assert.Contains("CPED000003", Antes)
        Assert.Contains("CPED000004", Antes)
        For Each Id In {"CPED000003", "CPED000004"}
            Avisos.Clear()
            Dim F = Programa.AbreVentana("MnuRecibirPedidos")
            Assert.True(CBool(F.GetType.GetMethod("LoadPedidos").Invoke(F, New Object() {New String() {Id}})), String.Join(" | ", Avisos))
            If Id = "CPED000003" Then Boton(F, "CmdAll").PerformClick() Else Acepta(F, "TxtCodBar", "C0001")
            Boton(F, "CmdFinalizar").PerformClick()
            Application.DoEvents()
            Assert.True(Avisos.Count = 0, String.Join(" | ", Avisos))
            Programa.Cierra(Application.OpenForms.OfType(Of FENLEREN.Windows.Movimientos.Compras.FrmAlbaranesCompra).Last)
        Next
        Dim Estado = Function(Id As String) CType(CInt(Valor("SELECT Estado FROM {0}.PedidosAProveedor WHERE ID = '" & Id & "'")), Movimientos.Almacen.EstadoPedidos)
        Assert.Equal(Movimientos.Almacen.EstadoPedidos.Servido, Estado("CPED000003"))
        Assert.Equal(Movimientos.Almacen.EstadoPedidos.ParcialmenteServido, Estado("CPED000004"))
        Dim Despues = Ofrecidos()
        Assert.DoesNotContain("CPED000003", Despues)
        Assert.Contains("CPED000004", Despues)
    End Sub

    ''' <summary>
    ''' Two orders of one supplier received together (LoadPedidos with both, CmdAll) go into one purchase delivery note
    ''' that holds the lines of both.
    ''' </summary>
    <Fact>
    Public Sub DosPedidosDeUnProveedorSeRecibenEnUnAlbaran()
        Pedido("CPED000005")
        Pedido("CPED000006")
        Avisos.Clear()
        Dim F = Programa.AbreVentana("MnuRecibirPedidos")
        Assert.True(CBool(F.GetType.GetMethod("LoadPedidos").Invoke(F, New Object() {New String() {"CPED000005", "CPED000006"}})), String.Join(" | ", Avisos))
        Boton(F, "CmdAll").PerformClick()
        Boton(F, "CmdFinalizar").PerformClick()
        Application.DoEvents()
        Assert.True(Avisos.Count = 0, String.Join(" | ", Avisos))
        Programa.Cierra(Application.OpenForms.OfType(Of FENLEREN.Windows.Movimientos.Compras.FrmAlbaranesCompra).Last)
        Dim Albaran = Function(Id As String) CStr(Valor("SELECT MAX(Albaran) FROM {0}.LineasAlbaranesCompra WHERE NumPedido = '" & Id & "'"))
        Assert.False(String.IsNullOrEmpty(Albaran("CPED000005")))
        Assert.Equal(Albaran("CPED000005"), Albaran("CPED000006"))
    End Sub

    ''' <summary>
    ''' A document filled in the window the menu item opens: its code, the header fields in order, then each line's
    ''' cells; saved with the window's Save. Gives the program's messages shown on the way.
    ''' </summary>
    Private Shared Function Documento(Menu As String, Id As String, Cabecera As String(,), Lineas As Object()()) As Boolean
        Datos()
        Dim F = DirectCast(Programa.AbreVentana(Menu), FENLEREN.Windows.Components.BaseWindow)
        Escribe(F, F.IDTextBox.Name, Id)
        For i = 0 To Cabecera.GetLength(0) - 1
            Escribe(F, Cabecera(i, 0), Cabecera(i, 1))
        Next
        Dim G = Rejilla(F, "DgvArticulos")
        For Fila = 0 To Lineas.Length - 1
            For c = 0 To Lineas(Fila).Length - 1 Step 2
                Assert.True(Celda(F, G, Fila, CStr(Lineas(Fila)(c)), Lineas(Fila)(c + 1)), CStr(Lineas(Fila)(c)) & " " & String.Join(" | ", Avisos))
            Next
        Next
        Dim Ok = F.Save()
        Programa.Cierra(F)
        Return Ok
    End Function

    ''' <summary>A return of one unit of C0003 to supplier C00001 from C1 takes it out of the warehouse.</summary>
    <Fact>
    Public Sub UnaDevolucionACompraSacaLaUnidadDelAlmacen()
        Datos()
        Dim Antes = Stock("C0003", "C1")
        Assert.True(Documento("MnuDevolucionesCompra", "CDEV000001",
                              {{"TxtFecha", "02/12/2026"}, {"TxtAlmacen", "C1"}, {"TxtProveedor", "C00001"}, {"TxtVendedor", "001"}},
                              {New Object() {"ClArticulo", "C0003", "ClUds", 1D, "ClPrecio", 2D}}), String.Join(" | ", Avisos))
        Assert.Equal(Antes - 1D, Stock("C0003", "C1"))
        Assert.Equal(1D, CDec(Valor("SELECT SUM(Unidades) FROM {0}.LineasDevolucionesCompra WHERE Devolucion = 'CDEV000001'")))
    End Sub

    ''' <summary>A transfer of two articles from C1 to C2 moves their units from one warehouse to the other.</summary>
    <Fact>
    Public Sub UnTraspasoMueveElStockEntreAlmacenes()
        Datos()
        Dim A1 = Stock("C0001", "C1"), A2 = Stock("C0001", "C2"), B1 = Stock("C0002", "C1"), B2 = Stock("C0002", "C2")
        Assert.True(Documento("MnuTraspasosAlmacen", "CTRA000001",
                              {{"TxtFecha", "03/12/2026"}, {"TxtAlmacenOrigen", "C1"}, {"TxtAlmacenDestino", "C2"}, {"TxtVendedor", "001"}},
                              {New Object() {"ClArticulo", "C0001", "ClUds", 1D}, New Object() {"ClArticulo", "C0002", "ClUds", 2D}}), String.Join(" | ", Avisos))
        Assert.Equal(A1 - 1D, Stock("C0001", "C1"))
        Assert.Equal(A2 + 1D, Stock("C0001", "C2"))
        Assert.Equal(B1 - 2D, Stock("C0002", "C1"))
        Assert.Equal(B2 + 2D, Stock("C0002", "C2"))
    End Sub

    ''' <summary>A regularization counts 7 units of C0003 in C2: the warehouse's stock becomes 7.</summary>
    <Fact>
    Public Sub UnaRegularizacionFijaElStockContado()
        Datos()
        Assert.True(Documento("MnuRegularizacionesAlmacén", "CREG01",
                              {{"TxtFecha", "04/12/2026"}, {"TxtAlmacen", "C2"}},
                              {New Object() {"ClArticulo", "C0003", "CLStockReal", 7D}}), String.Join(" | ", Avisos))
        Assert.Equal(7D, Stock("C0003", "C2"))
    End Sub

    ''' <summary>A stock movement of the entry type 01 puts its units into the warehouse.</summary>
    <Fact>
    Public Sub UnMovimientoDeEntradaSumaAlStock()
        Datos()
        Dim Antes = Stock("C0003", "C1")
        Assert.True(Documento("MnuMovimientosAlmacen", "CMOV000001",
                              {{"TxtFecha", "05/12/2026"}, {"TxtAlmacen", "C1"}, {"TxtTipoMov", "01"}, {"TxtVendedor", "001"}},
                              {New Object() {"ClArticulo", "C0003", "ClUds", 2D}}), String.Join(" | ", Avisos))
        Assert.Equal(Antes + 2D, Stock("C0003", "C1"))
        Assert.Equal("01", CStr(Valor("SELECT TipoMovimiento FROM {0}.MovimientosAlmacen WHERE ID = 'CMOV000001'")).Trim)
    End Sub

    ''' <summary>
    ''' A production order of 3 C0004 with formula CF0001 in centre CC01: the window estimates the consumption from the
    ''' formula (3 C0001 and 6 C0002 from the centre's material warehouse) and saves it with the order.
    ''' </summary>
    <Fact>
    Public Sub UnaOrdenDeProduccionEstimaSusConsumosDeLaFormula()
        OrdenDeProduccion("CORD000001")
        Assert.Equal(3D, CDec(Valor("SELECT Unidades FROM {0}.ConsumosEstimadosProduccion WHERE Orden = 'CORD000001' AND Articulo = 'C0001'")))
        Assert.Equal(6D, CDec(Valor("SELECT Unidades FROM {0}.ConsumosEstimadosProduccion WHERE Orden = 'CORD000001' AND Articulo = 'C0002'")))
        Assert.Equal("C1", CStr(Valor("SELECT Almacen FROM {0}.ConsumosEstimadosProduccion WHERE Orden = 'CORD000001' AND Articulo = 'C0002'")).Trim)
    End Sub

    Private Shared Sub OrdenDeProduccion(Id As String)
        Datos()
        Dim F = DirectCast(Programa.AbreVentana("MnuOrdenesDeProduccion"), FENLEREN.Windows.Components.BaseWindow)
        Escribe(F, F.IDTextBox.Name, Id)
        Escribe(F, "TxtFechaAlta", "07/12/2026")
        Escribe(F, "TxtArticulo", "C0004")
        Escribe(F, "TxtCentro", "CC01")
        Escribe(F, "TxtFormula", "CF0001")
        Escribe(F, "TxtUnidades", "3")
        Dim G = Rejilla(F, "DGVConsumosEstimados")
        Dim Ok = F.Save()
        Programa.Cierra(F)
        Assert.True(Ok, String.Join(" | ", Avisos))
    End Sub

    ''' <summary>
    ''' A production part of 2 C0004 for an order of formula CF0001: the window works out the consumption (2 C0001 and
    ''' 4 C0002 from C1) and the by-product (2 C0005); saved, the components leave C1 and product and by-product enter C2.
    ''' </summary>
    <Fact>
    Public Sub UnParteDeProduccionConsumeLosComponentesYDaElProducto()
        OrdenDeProduccion("CORD000002")
        Dim A = Stock("C0001", "C1"), B = Stock("C0002", "C1"), P = Stock("C0004", "C2"), S = Stock("C0005", "C2")
        Dim F = DirectCast(Programa.AbreVentana("MnuPartesProduccion"), FENLEREN.Windows.Components.BaseWindow)
        Escribe(F, F.IDTextBox.Name, "CPAR000001")
        Escribe(F, "TxtFecha", "08/12/2026")
        Escribe(F, "TxtOrdenProduccion", "CORD000002")
        Escribe(F, "TxtArticulo", "C0004")
        Escribe(F, "TxtCentro", "CC01")
        Escribe(F, "TxtAlmacen", "C2")
        Escribe(F, "TxtUnidades", "2")
        Dim Ok = F.Save()
        Programa.Cierra(F)
        Assert.True(Ok, String.Join(" | ", Avisos))
        Assert.Equal(A - 2D, Stock("C0001", "C1"))
        Assert.Equal(B - 4D, Stock("C0002", "C1"))
        Assert.Equal(P + 2D, Stock("C0004", "C2"))
        Assert.Equal(S + 2D, Stock("C0005", "C2"))
    End Sub

    Private Shared Function Aviso(F As Form, Nombre As String) As String
        Dim Ep = DirectCast(F.GetType.GetProperty("ErrorProvider", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(F), ErrorProvider)
        Return Ep.GetError(Campo(Of Control)(F, Nombre))
    End Function

    ''' <summary>
    ''' What the windows' own checks refuse: the order window a supplier and an article that are not in the database,
    ''' each with its message; the delivery note window a supplier not in the database and an empty one, each with its
    ''' message; the transfer window the origin warehouse as destination.
    ''' </summary>
    <Fact>
    Public Sub UnProveedorOArticuloInexistenteOUnTraspasoAlMismoAlmacenSeRechazan()
        Datos()
        Dim F = Programa.AbreVentana("MnuPedProveedor")
        Escribe(F, "IdTxt", "CPED000099")
        Assert.False(Acepta(F, "TxtProveedor", "C99999"))
        Assert.Equal("El Código de Proveedor que ha indicado no existe en la base de datos.", Aviso(F, "TxtProveedor"))
        Escribe(F, "TxtAlmacen", "C1")
        Dim G = Rejilla(F, "DgvArticulos")
        Assert.False(Celda(F, G, 0, "ClArticulo", "C9999"))
        Assert.False(String.IsNullOrEmpty(G.Rows(0).Cells(0).ErrorText))
        Assert.NotEqual("C9999", CStr(G.Rows(0).Cells(0).Value))
        DirectCast(F, FENLEREN.Windows.Components.BaseWindow).Modified = False
        Programa.Cierra(F)

        Dim A = Programa.AbreVentana("MnuAlbcompra")
        Escribe(A, "IdTxt", "CALB000099")
        Assert.False(Acepta(A, "TxtProveedor", "C99999"))
        Assert.Equal("El Código de Proveedor que ha indicado no existe en la base de datos.", Aviso(A, "TxtProveedor"))
        ' Emptied and left for the warehouse box: the focus stays on it.
        Campo(Of Control)(A, "TxtProveedor").Text = ""
        Campo(Of Control)(A, "TxtAlmacen").Focus()
        Assert.Equal("TxtProveedor", A.ActiveControl.Name)
        Assert.Equal("El Código de Proveedor es un campo obligatorio.", Aviso(A, "TxtProveedor"))
        DirectCast(A, FENLEREN.Windows.Components.BaseWindow).Modified = False
        Programa.Cierra(A)

        Dim T = Programa.AbreVentana("MnuTraspasosAlmacen")
        Escribe(T, "IdTxt", "CTRA000099")
        Escribe(T, "TxtAlmacenOrigen", "C1")
        Assert.False(Acepta(T, "TxtAlmacenDestino", "C1"))
        Assert.Equal("El almacén de destino debe ser distinto del almacén de origen.", Aviso(T, "TxtAlmacenDestino"))
        DirectCast(T, FENLEREN.Windows.Components.BaseWindow).Modified = False
        Programa.Cierra(T)
    End Sub

    ''' <summary>
    ''' A purchase delivery note saved in its window (2 C0003 at 5 into C1) is matched into a received invoice in
    ''' FrmConformaCompras: checked in the list, invoice number, dates, amount and payment method given, executed and
    ''' confirmed; the invoice is made with the note's base and the note is marked as matched.
    ''' </summary>
    <Fact>
    Public Sub UnAlbaranDeCompraSeConformaEnFacturaRecibida()
        Datos()
        Dim Antes = Stock("C0003", "C1")
        Assert.True(Documento("MnuAlbcompra", "CALB000001",
                              {{"TxtFecha", "09/12/2026"}, {"TxtAlmacen", "C1"}, {"TxtProveedor", "C00001"}, {"TxtVendedor", "001"}, {"TxtVto1", "5"}},
                              {New Object() {"ClArticulo", "C0003", "ClUds", 2D, "ClPrecio", 5D}}), String.Join(" | ", Avisos))
        Assert.Equal(Antes + 2D, Stock("C0003", "C1"))
        ' The first due day is stored as the note's first due day.
        Assert.Equal(5, CInt(Valor("SELECT DiaVcto1 FROM {0}.AlbaranesCompra WHERE ID = 'CALB000001'")))
        Dim Total = CDec(Valor("SELECT Liquido FROM {0}.AlbaranesCompra WHERE ID = 'CALB000001'"))

        Dim F = Programa.AbreVentana("MnuConformacion")
        Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' The supplier filters the list of notes to match; then its note is checked.
        Escribe(F, "TxtProveedor", "C00001")
        Dim Lista = Campo(Of Pribeza.WinForms.ListView)(F, "LstAlbaranes")
        Dim Indice = Enumerable.Range(0, Lista.VirtualListSize).First(Function(i) CStr(Lista.GetVirtualValue(i, "ID")).Trim = "CALB000001")
        ' The user's double click on the row: the list checks it and tells the window.
        Assert.True(Lista.SetVirtualItemCheck(Indice, True), String.Join(" | ", Avisos))
        Lista.OnVirtualCheckChanged(EventArgs.Empty)
        Application.DoEvents()
        Escribe(F, "TxtFactura", "CFRA-1")
        Escribe(F, "TxtFechaFra", "10/12/2026")
        Escribe(F, "TxtFechaOperacion", "10/12/2026")
        Escribe(F, "TxtFechaContable", "10/12/2026")
        Escribe(F, "TxtFormaPago", "001")
        Escribe(F, "TxtImporte", CStr(Total))
        ' The due date comes from Main.GetVcto, which the stand-in can't resolve for a datetime argument (reported):
        ' it is typed in the due-date grid, as the user may.
        Assert.True(Celda(F, Rejilla(F, "DgvVencimientos"), 0, "ClFechaVto", New Date(2026, 12, 10)), String.Join(" | ", Avisos))
        Sies.Add("¿Realizar factura?")
        Boton(F, "TsExecute").PerformClick()
        Application.DoEvents()
        ' The window opens the new invoice in FrmFacturasRecibidas.
        For Each Abierta In Application.OpenForms.OfType(Of FENLEREN.Windows.Movimientos.Contabilidad.FrmFacturasRecibidas).ToList
            Abierta.Modified = False
            Programa.Cierra(Abierta)
        Next
        Programa.Cierra(F)
        Assert.Equal(12.1D, CDec(Valor("SELECT ImporteTotal FROM {0}.FacturasRecibidas WHERE NFra = 'CFRA-1' AND Proveedor = 'C00001'")))
        Assert.Equal(10D, CDec(Valor("SELECT ImporteBase FROM {0}.FacturasRecibidas WHERE NFra = 'CFRA-1' AND Proveedor = 'C00001'")))
        Assert.True(CBool(Valor("SELECT Conformado FROM {0}.AlbaranesCompra WHERE ID = 'CALB000001'")))
    End Sub

End Class
