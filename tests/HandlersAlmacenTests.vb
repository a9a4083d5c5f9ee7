Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' Handlers in the stock, production and purchase-receiving windows (FrmTraspasosAlmacen,
''' FrmRegularizacionesAlmacen, FrmPartesProduccion, FrmPasaPedidoCompra, FrmPedidosAProveedores), raised through
''' their controls on the window the menu opens, against the SQL Server stand-in. Articles, warehouses and documents
''' of this file have codes starting "Q".
''' </summary>
Public Class HandlersAlmacenTests

#Region " Ayudas "

    Private Shared Maestros As Boolean

    ''' <summary>Articles Q0001..Q0004, supplier Q00001 and warehouses Q1, Q2 (Q0001: 7 units at 2 in Q1, Q0003: 4 at 2,5 in Q2, Q0004: 3 of lot QL0001 in Q2); once per run.</summary>
    Private Shared Sub CreaMaestros()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        If Maestros Then Return
        BaseDeDatos.EmpresaDePrueba()
        For Each Art In {"Q0001", "Q0002", "Q0003", "Q0004"}
            Using A As New Maestros.Articulos.Articulos
                If Not A.Read(Art) OrElse Not A.Found Then
                    A.Clear()
                    A.ID = Art
                    A.Item("Nombre") = "ARTICULO " & Art
                    A.Item("IVA") = "01"
                    A.Item("UndMedida") = "01"
                    A.Item("UndMedidaVenta") = "01"
                    A.Item("UndMedidaCompra") = "01"
                    Assert.True(A.Update(), A.ICONN.LastErrorMsg?.Message)
                End If
            End Using
        Next
        Using Prv As New Maestros.Clientes.Proveedores
            If Not Prv.Read("Q00001") OrElse Not Prv.Found Then
                Prv.Clear()
                Prv.ID = "Q00001"
                Prv.Item("Nombre") = "PROVEEDOR Q"
                Prv.Item("NombreFiscal") = "PROVEEDOR Q SL"
                Prv.Item("NombreComercial") = "PROVEEDOR Q"
                Prv.Item("NIF") = "B00000230"
                Prv.Item("FPago") = "001"
                Assert.True(Prv.Update(), Prv.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Sql("DELETE FROM {E}.Existencias WHERE Almacen IN (@p0, @p1)", "Q1", "Q2")
        Sql("DELETE FROM {E}.Almacenes WHERE ID IN (@p0, @p1)", "Q1", "Q2")
        Sql("INSERT INTO {E}.Almacenes (ID, Nombre) VALUES (@p0, @p1)", "Q1", "ALMACEN Q1")
        Sql("INSERT INTO {E}.Almacenes (ID, Nombre) VALUES (@p0, @p1)", "Q2", "ALMACEN Q2")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Stock, PMP) VALUES (@p0, @p1, 7, 2)", "Q0001", "Q1")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Stock, PMP) VALUES (@p0, @p1, 4, 2.5)", "Q0003", "Q2")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Lote, Stock, PMP) VALUES (@p0, @p1, @p2, 3, 1)", "Q0004", "Q2", "QL0001")
        Maestros = True
        VentanaPrincipal()
    End Sub

    Private Shared Function Ctl(Of T As Control)(F As Control, Nombre As String) As T
        Dim C = F.Controls.Find(Nombre, True)
        Assert.True(C.Length > 0, "No hay control " & Nombre)
        Return DirectCast(C(0), T)
    End Function

    ''' <summary>A designer field of the form (toolbar buttons and menu items, which Controls.Find can't reach).</summary>
    Private Shared Function Campo(Of T)(F As Object, Nombre As String) As T
        Dim P = F.GetType.GetProperty(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Assert.True(P IsNot Nothing, "No hay campo " & Nombre)
        Return DirectCast(P.GetValue(F), T)
    End Function

    ''' <summary>Raises a control's event as the user's action does (OnEnter, OnValidating...).</summary>
    Private Shared Sub Lanza(C As Control, Metodo As String, Args As EventArgs)
        GetType(Control).GetMethod(Metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, New Object() {Args})
        Application.DoEvents()
    End Sub

    ''' <summary>Types the text into the field and leaves it; gives whether its validation accepted it.</summary>
    Private Shared Function Acepta(F As Form, Nombre As String, Valor As String) As Boolean
        Dim C = Ctl(Of Control)(F, Nombre)
        C.Focus()
        ' A numeric box takes its figure through Value; a text box is typed over its selection, as the keyboard does (a
        ' code box's Text setter looks the code up first).
        If TypeOf C Is Pribeza.WinForms.NumericTextBox Then
            CType(C, Pribeza.WinForms.NumericTextBox).Value = CDec(Valor)
        ElseIf TypeOf C Is TextBoxBase Then
            DirectCast(C, TextBoxBase).SelectAll()
            DirectCast(C, TextBoxBase).SelectedText = Valor
        Else
            C.Text = Valor
        End If
        Dim Ce As New System.ComponentModel.CancelEventArgs
        Lanza(C, "OnValidating", Ce)
        If Ce.Cancel Then Return False
        Lanza(C, "OnValidated", EventArgs.Empty)
        Return True
    End Function

    Private Shared Sub Escribe(F As Form, Nombre As String, Valor As String)
        Assert.True(Acepta(F, Nombre, Valor), "No se aceptó " & Nombre & " = " & Valor)
    End Sub

    Private Shared Function Columna(G As DGV, Nombre As String) As Integer
        Return G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = Nombre).ColumnIndex
    End Function

    ''' <summary>Goes to the grid cell, types the value with the cell's editor and confirms it (the grid's own move and commit).</summary>
    Private Shared Function Celda(G As DGV, Fila As Integer, Nombre As String, Valor As Object) As Boolean
        Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        G.Focus()
        If Not CBool(GetType(DGV).GetMethod("MoveTo", Privado).Invoke(G, New Object() {Fila, Columna(G, Nombre)})) Then Return False
        G.EditorValue = Valor
        Dim Ok = CBool(GetType(DGV).GetMethod("CommitEdit", Privado).Invoke(G, Nothing))
        If Not Ok Then Console.WriteLine(Nombre & ": " & G.Rows(Fila).Cells(Columna(G, Nombre)).ErrorText)
        Application.DoEvents()
        Return Ok
    End Function

    ''' <summary>The index of a grid column held in a designer field of the form.</summary>
    Private Shared Function Col(F As Form, Nombre As String) As Integer
        Return Campo(Of DgvColumn)(F, Nombre).ColumnIndex
    End Function

    Private Shared Function Valor(G As DGV, Fila As Integer, Nombre As String) As Object
        Return G.Rows(Fila).Cells(Columna(G, Nombre)).Value
    End Function

    ''' <summary>
    ''' Runs an action that shows modal windows: message boxes are answered with their default button, any other
    ''' dialog is given to Responde (True when it closed it) or else closed. The action is posted from no timer tick,
    ''' so a box it opens is seen by the next tick. Gives the texts and dialog names seen.
    ''' </summary>
    Private Shared Function ConMensajes(Accion As Action, Optional Responde As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim Textos As New List(Of String)
        Dim T As New Timer With {.Interval = 300}
        Dim Vistos As New HashSet(Of Form)
        AddHandler T.Tick, Sub()
                               For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If Not Fo.Modal OrElse Not Fo.Visible OrElse Vistos.Contains(Fo) Then Continue For
                                   Vistos.Add(Fo)
                                   Dim Texto = Fo.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Fo)
                                   If Texto IsNot Nothing Then
                                       Textos.Add(Fo.Text & ": " & CStr(Texto))
                                       If Fo.AcceptButton IsNot Nothing Then Fo.AcceptButton.PerformClick() Else Fo.Close()
                                   Else
                                       Textos.Add(Fo.GetType.Name)
                                       ' The dialog's own buttons may open further boxes: posted, so this tick returns.
                                       Dim Fx = Fo
                                       Fo.BeginInvoke(Sub() If Responde Is Nothing OrElse Not Responde(Fx) Then Fx.Close())
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Accion()
        Finally
            T.Stop()
            T.Dispose()
        End Try
        Return Textos
    End Function

    Private Shared Sub Cerrar(F As Form)
        If TypeOf F Is DataForm Then DirectCast(F, DataForm).Modified = False
        ConMensajes(Sub() Cierra(F))
    End Sub

    Private Shared Function Sql(Texto As String, ParamArray Valores() As Object) As Object
        Dim Ps = Valores.Select(Function(v, i) New System.Data.SqlClient.SqlParameter("@p" & i, v)).ToArray
        Return GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(Texto.Replace("{E}", GlobalCompoments.Preferences.CurrentSchema), Ps)
    End Function

    Private Shared Function Aviso(F As Form, Nombre As String) As String
        Return Campo(Of ErrorProvider)(F, "ErrorProvider").GetError(Ctl(Of Control)(F, Nombre))
    End Function

#End Region

    ''' <summary>
    ''' FrmTraspasosAlmacen: origin and destination warehouse may not be the same (TxtAlmacenOrigen/Destino.Validating,
    ''' ValidationFails, Validated), TsbVaciarAlm turns the origin's stock into lines towards the destination, an article
    ''' typed in the grid gets its name (CellValidating), the summaries count the lines and show the stock
    ''' (UpdateSummaryCell, RowEnter), a line is removed (RowRemoved) and TsClonaTraspaso copies the saved transfer.
    ''' </summary>
    <Fact>
    Public Sub TraspasoValidaAlmacenesYVaciaElOrigen()
        CreaMaestros()
        Dim F = AbreVentana("MnuTraspasosAlmacen")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
                                         Escribe(F, "TxtFecha", "10/12/2026")
                                         Escribe(F, "TxtVendedor", "001")
                                         Escribe(F, "TxtAlmacenOrigen", "Q1")
                                         Escribe(F, "TxtAlmacenDestino", "Q2")
                                         Assert.False(Acepta(F, "TxtAlmacenOrigen", "Q2"))
                                         Assert.Equal("El almacén de origen debe ser distinto del almacén de destino.", Aviso(F, "TxtAlmacenOrigen"))
                                         Escribe(F, "TxtAlmacenOrigen", "Q1")
                                         Assert.Equal("", Aviso(F, "TxtAlmacenOrigen"))
                                         Assert.False(Acepta(F, "TxtAlmacenDestino", "Q1"))
                                         Assert.Equal("El almacén de destino debe ser distinto del almacén de origen.", Aviso(F, "TxtAlmacenDestino"))
                                         Assert.False(Acepta(F, "TxtAlmacenDestino", "Q9"))
                                         Assert.NotEqual("", Aviso(F, "TxtAlmacenDestino"))
                                         Escribe(F, "TxtAlmacenDestino", "Q2")
                                         Assert.Equal("", Aviso(F, "TxtAlmacenDestino"))
                                         Campo(Of ToolStripItem)(F, "TsbVaciarAlm").PerformClick()
                                     End Sub,
                                     Function(Dlg)
                                         ' The filter window of RD_VaciaAlmacen is accepted as it comes (its search button).
                                         If Dlg.GetType.Name <> "FindWindow" Then Return False
                                         Campo(Of Button)(Dlg, "CmdBuscar").PerformClick()
                                         Return True
                                     End Function)
            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
            Dim Lineas = G.Rows.Cast(Of DGVRow).Where(Function(R) Not R.IsNewRow).ToList
            Assert.True(Lineas.Count = 1, String.Join(" | ", Vistos))
            Assert.Equal("Q0001", CStr(Valor(G, 0, "ClArticulo")).Trim)
            Assert.Equal("Q2", CStr(Valor(G, 0, "ClAlmacenDestino")).Trim)
            Assert.Equal(7D, CDec(Valor(G, 0, "ClUds")))

            ' An article typed on the next line gets its name, and the summaries count the lines and show the
            ' origin's stock of the line entered.
            Assert.True(Celda(G, 1, "ClArticulo", "Q0002"))
            Assert.Equal("ARTICULO Q0002", CStr(Valor(G, 1, "ClNombreArticulo")).Trim)
            Assert.Equal("2 Lineas", CStr(G.Columns(Columna(G, "ClArticulo")).SummaryCell.Value))
            Assert.True(Celda(G, 0, "ClUds", 7D))
            Assert.StartsWith("7", CStr(G.Columns(Columna(G, "ClNombreArticulo")).SummaryCell.Value))

            ' The second line removed (Ctrl+Delete, RowRemoved), TsClonaTraspaso saves the transfer when asked and copies it
            ' under the code given in its input box, which the window then shows.
            Assert.True(Celda(G, 1, "ClArticulo", "Q0002"))
            Lanza(G, "OnKeyDown", New KeyEventArgs(Keys.Delete Or Keys.Control))
            Assert.Equal(1, G.Rows.Cast(Of DGVRow).Count(Function(R) Not R.IsNewRow))
            Dim Df = DirectCast(F, DataForm)
            Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "TsClonaTraspaso").PerformClick(),
                                 Function(Dlg)
                                     If Dlg.GetType.Name <> "FrmInput" Then Return False
                                     Campo(Of Control)(Dlg, "TextBox").Text = "QTRA000001"
                                     Campo(Of Button)(Dlg, "CmdOk").PerformClick()
                                     Return True
                                 End Function)
            Assert.True(Vistos.Any(Function(M) M.Contains("Proceso de copia completado")), String.Join(" | ", Vistos) & " / " & Df.Modified & " " & Df.DB.ICONN.LastErrorMsg?.Message)
            Assert.Equal("QTRA000001", Df.IDTextBox.Text.Trim)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.LineasTraspasosAlmacen WHERE Movimiento = @p0", "QTRA000001")))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmRegularizacionesAlmacen: a warehouse that doesn't exist is refused with its message (TxtAlmacen.ValidationFails),
    ''' an article typed in the grid takes the header's warehouse and its average price (CellValidating, CellValueChanged),
    ''' the counted units less its 4 in stock give the difference and amount, an unknown article is refused on its cell, a
    ''' new header warehouse moves the lines to it (TxtAlmacen.Validating) and a validity date before the document's is
    ''' refused (TxtFechaValidez).
    ''' </summary>
    <Fact>
    Public Sub RegularizacionValidaAlmacenFechaYLineas()
        CreaMaestros()
        Dim F = AbreVentana("MnuRegularizacionesAlmacén")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
                                         Escribe(F, "TxtFecha", "10/12/2026")
                                         Assert.False(Acepta(F, "TxtAlmacen", "Q9"))
                                         Assert.Equal("El Código de Almacén que ha indicado no existe en la base de datos.", Aviso(F, "TxtAlmacen"))
                                         Escribe(F, "TxtAlmacen", "Q2")
                                         Assert.Equal("", Aviso(F, "TxtAlmacen"))
                                         Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                         Assert.True(Celda(G, 0, "ClArticulo", "Q0003"))
                                         Assert.Equal("ARTICULO Q0003", CStr(Valor(G, 0, "ClNombreArticulo")).Trim)
                                         Assert.Equal("Q2", CStr(Valor(G, 0, "ClAlmacen")).Trim)
                                         Assert.Equal(2.5D, CDec(Valor(G, 0, "ClPrecio")))
                                         Assert.True(Celda(G, 0, "CLStockReal", 5D))
                                         Assert.Equal(1D, CDec(Valor(G, 0, "ClDiferencia")))
                                         Assert.Equal(2.5D, CDec(Valor(G, 0, "ClImporte")))
                                         Assert.Equal("1 Lineas", CStr(G.Columns(Columna(G, "ClArticulo")).SummaryCell.Value))
                                         Assert.False(Celda(G, 1, "ClArticulo", "Q9999"))
                                         Assert.Equal("El Código Artículo que ha indicado no existe en la base de datos.", G.Rows(1).Cells(Columna(G, "ClArticulo")).ErrorText)
                                         G.EditorValue = ""
                                         Escribe(F, "TxtAlmacen", "Q1")
                                         Assert.Equal("Q1", CStr(Valor(G, 0, "ClAlmacen")).Trim)
                                         Assert.Equal("ALMACEN Q1", CStr(Valor(G, 0, "ClNombreAlmacen")).Trim)
                                         Assert.False(Acepta(F, "TxtFechaValidez", "09/12/2026"))
                                         Assert.Equal("La fecha de validez no puede ser anterior a la fecha del documento.", Aviso(F, "TxtFechaValidez"))
                                         Escribe(F, "TxtFechaValidez", "11/12/2026")
                                         Assert.Equal("", Aviso(F, "TxtFechaValidez"))
                                     End Sub)
            Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmRegularizacionesAlmacen, the company managing lots: the lot button of a line typed (DgvArticulos.CellButtonClick)
    ''' lists the article's lots in the line's warehouse, and the lot chosen goes into the cell.
    ''' </summary>
    <Fact>
    Public Sub RegularizacionListaLosLotesDelArticulo()
        CreaMaestros()
        Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
        Dim Lotes = Empresa.GestionaLotes
        Empresa.GestionaLotes = True
        Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        Dim F As Form = Nothing
        Try
            F = AbreVentana("MnuRegularizacionesAlmacén")
            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
            Dim Listados As New List(Of String)
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
                                         Escribe(F, "TxtFecha", "10/12/2026")
                                         Escribe(F, "TxtAlmacen", "Q2")
                                         Assert.True(Celda(G, 0, "ClArticulo", "Q0004"))
                                         ' The lot cell entered, its button is clicked.
                                         Assert.True(CBool(GetType(DGV).GetMethod("MoveTo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, New Object() {0, Columna(G, "ClLote")})))
                                         Dim Boton = G.Controls.Cast(Of Control).SelectMany(Function(C) C.Controls.Cast(Of Control)).First(Function(C) C.GetType.Name = "DgvSearchButton")
                                         Lanza(Boton, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                     End Sub,
                                     Function(Dlg)
                                         If Dlg.GetType.Name <> "FrmSmallList" Then Return False
                                         Dim Lista = Dlg.Controls.OfType(Of System.Windows.Forms.ListView).First
                                         Listados.AddRange(Lista.Items.Cast(Of ListViewItem).Select(Function(I) I.Text.Trim & " " & I.SubItems(2).Text))
                                         Dim It = Lista.Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = "QL0001")
                                         If It Is Nothing Then Return False
                                         It.Selected = True
                                         Lanza(Dlg, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                         Return True
                                     End Function)
            Assert.Equal({"FrmSmallList"}, Vistos.ToArray)
            Assert.Equal({"QL0001 3,00"}, Listados.ToArray)
            Assert.Equal("QL0001", CStr(G.EditorValue))
            Assert.True(CBool(GetType(DGV).GetMethod("CommitEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, Nothing)))
            Assert.Equal("QL0001", CStr(Valor(G, 0, "ClLote")).Trim)
        Finally
            Empresa.GestionaLotes = Lotes
            Empresa.Update()
            If F IsNot Nothing Then Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmRegularizacionesAlmacen, the company managing lots: a line's recorded stock is what the article holds in its
    ''' warehouse and lot (50 without lot, 9 in lot QL0002), so the counts saved (25 and 7) replace the stock.
    ''' </summary>
    <Fact>
    Public Sub RegularizacionSustituyeElStockPorElContado()
        CreaMaestros()
        Sql("DELETE FROM {E}.Existencias WHERE Articulo = @p0", "Q0002")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Stock, PMP) VALUES (@p0, @p1, 50, 1)", "Q0002", "Q2")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Lote, Stock, PMP) VALUES (@p0, @p1, @p2, 9, 1)", "Q0002", "Q2", "QL0002")
        Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
        Dim Lotes = Empresa.GestionaLotes
        Empresa.GestionaLotes = True
        Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
        Dim F As Form = Nothing
        Try
            F = AbreVentana("MnuRegularizacionesAlmacén")
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "QREG01")
                                         Escribe(F, "TxtFecha", "10/12/2026")
                                         Escribe(F, "TxtAlmacen", "Q2")
                                         Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                         Assert.True(Celda(G, 0, "ClArticulo", "Q0002"))
                                         Assert.Equal(50D, CDec(Valor(G, 0, "ClStockOrd")))
                                         Assert.True(Celda(G, 0, "CLStockReal", 25D))
                                         Assert.True(Celda(G, 1, "ClArticulo", "Q0002"))
                                         Assert.True(Celda(G, 1, "ClLote", "QL0002"))
                                         Assert.Equal(9D, CDec(Valor(G, 1, "ClStockOrd")))
                                         Assert.True(Celda(G, 1, "CLStockReal", 7D))
                                         Assert.True(DirectCast(F, DataForm).Save(), DirectCast(F, DataForm).DB.ICONN.LastErrorMsg?.Message)
                                     End Sub)
            Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
            Assert.Equal(25D, CDec(Sql("SELECT Stock FROM {E}.Existencias WHERE Articulo = @p0 AND Almacen = @p1 AND Lote = @p2", "Q0002", "Q2", "")))
            Assert.Equal(7D, CDec(Sql("SELECT Stock FROM {E}.Existencias WHERE Articulo = @p0 AND Almacen = @p1 AND Lote = @p2", "Q0002", "Q2", "QL0002")))
        Finally
            Empresa.GestionaLotes = Lotes
            Empresa.Update()
            If F IsNot Nothing Then Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmRegularizacionesAlmacen, the company not keeping a warehouse per line: a line counted at 25 in the header's Q1
    ''' (50 in stock) follows a new header warehouse Q2 (10 in stock) without a question (TxtAlmacen.Validating) and takes
    ''' Q2's stock, so the count saved leaves Q2 with 25 and Q1 with its 50.
    ''' </summary>
    <Fact>
    Public Sub RegularizacionSigueAlNuevoAlmacenConSuStock()
        CreaMaestros()
        Sql("DELETE FROM {E}.Existencias WHERE Articulo = @p0", "Q0002")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Stock, PMP) VALUES (@p0, @p1, 50, 1)", "Q0002", "Q1")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Stock, PMP) VALUES (@p0, @p1, 10, 1)", "Q0002", "Q2")
        Dim F = AbreVentana("MnuRegularizacionesAlmacén")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "QREG02")
                                         Escribe(F, "TxtFecha", "10/12/2026")
                                         Escribe(F, "TxtAlmacen", "Q1")
                                         Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                         Assert.True(Celda(G, 0, "ClArticulo", "Q0002"))
                                         Assert.True(Celda(G, 0, "CLStockReal", 25D))
                                         Escribe(F, "TxtAlmacen", "Q2")
                                         Assert.Equal("Q2", CStr(Valor(G, 0, "ClAlmacen")).Trim)
                                         Assert.Equal(10D, CDec(Valor(G, 0, "ClStockOrd")))
                                         Assert.Equal(15D, CDec(Valor(G, 0, "ClDiferencia")))
                                         Assert.True(DirectCast(F, DataForm).Save(), DirectCast(F, DataForm).DB.ICONN.LastErrorMsg?.Message)
                                     End Sub)
            Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
            Assert.Equal(25D, CDec(Sql("SELECT Stock FROM {E}.Existencias WHERE Articulo = @p0 AND Almacen = @p1", "Q0002", "Q2")))
            Assert.Equal(50D, CDec(Sql("SELECT Stock FROM {E}.Existencias WHERE Articulo = @p0 AND Almacen = @p1", "Q0002", "Q1")))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmPartesProduccion: a warehouse that doesn't exist is refused with its message and a good one clears it
    ''' (ValidationFails, Validated); component lines typed in the grid get their name (CellValidating) and total, which
    ''' the net cost follows (CellValueChanged), a by-product's value is taken off it, and a removed component line
    ''' (Ctrl+Delete, RowRemoving) takes its total out of the net cost.
    ''' </summary>
    <Fact>
    Public Sub ParteDeProduccionSigueElCosteDeSusLineas()
        CreaMaestros()
        Dim F = AbreVentana("MnuPartesProduccion")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
                                         Assert.False(Acepta(F, "TxtAlmacen", "Q9"))
                                         Assert.Equal("El código proporcionado no existe en la base de datos", Aviso(F, "TxtAlmacen"))
                                         Escribe(F, "TxtAlmacen", "Q1")
                                         Assert.Equal("", Aviso(F, "TxtAlmacen"))
                                         Dim G = Ctl(Of DGV)(F, "DGVConsumos")
                                         Dim Neto = Ctl(Of FENLEREN.Windows.BaseControls.NumericTextBox)(F, "TxtCosteNeto")
                                         For Each L In {({"Q0001", 3D, 2D, 0}), ({"Q0002", 1D, 4D, 1})}
                                             Dim Fila = CInt(L(3))
                                             Assert.True(Celda(G, Fila, "ClCoArticulo", L(0)))
                                             G.Rows(Fila).Cells(Col(F, "ClCoAlmacen")).Value = "Q1"
                                             G.Rows(Fila).Cells(Col(F, "ClCoOrden")).Value = "Q"
                                             Assert.True(Celda(G, Fila, "ClCoUnidades", L(1)))
                                             Assert.True(Celda(G, Fila, "ClCoCoste", L(2)))
                                         Next
                                         Assert.Equal("ARTICULO Q0001", CStr(G.Rows(0).Cells(Col(F, "ClCoDescripcionArticulos")).Value).Trim)
                                         Assert.Equal(6D, CDec(G.Rows(0).Cells(Col(F, "ClCoTotal")).Value))
                                         Assert.Equal(10D, Neto.Value.GetValueOrDefault)
                                         Dim S = Ctl(Of DGV)(F, "DGVSubProductos")
                                         Assert.True(Celda(S, 0, "ClSuArticulos", "Q0002"))
                                         S.Rows(0).Cells(Col(F, "ClSuAlmacen")).Value = "Q1"
                                         Assert.True(Celda(S, 0, "ClSuUnidades", 1D))
                                         ' A by-product's cost is a hidden column the formula fills (LoadLineaSubProducto).
                                         S.Rows(0).Cells(Col(F, "ClSuCoste")).Value = 1D
                                         Assert.Equal(9D, Neto.Value.GetValueOrDefault)
                                         ' The first component line is removed as the user does, with Ctrl+Delete on it.
                                         Assert.True(Celda(G, 0, "ClCoUnidades", 3D))
                                         Lanza(G, "OnKeyDown", New KeyEventArgs(Keys.Delete Or Keys.Control))
                                         Assert.Equal("Q0002", CStr(G.Rows(0).Cells(Col(F, "ClCoArticulo")).Value).Trim)
                                         Assert.Equal(3D, Neto.Value.GetValueOrDefault)
                                     End Sub)
            Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmPasaPedidoCompra: the code box refuses a multiplier that is no number, an unknown code and an article in no
    ''' order loaded, each with its message (TxtCodBar.Validating); a multiplier given widens its box to show it
    ''' (TxtMultiplicador.ValueChanged).
    ''' </summary>
    <Fact>
    Public Sub RecibirPedidosRechazaCodigosQueNoSirvenYEnsanchaElMultiplicador()
        CreaMaestros()
        Dim F = AbreVentana("MnuRecibirPedidos")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Dim Ep = Campo(Of ErrorProvider)(F, "ErrorProvider")
                                         Dim Cb = Ctl(Of Control)(F, "TxtCodBar")
                                         Assert.False(Acepta(F, "TxtCodBar", "*x"))
                                         Assert.Equal("Multiplicador No valido. Revise", Ep.GetError(Cb))
                                         Assert.False(Acepta(F, "TxtCodBar", "Q9999"))
                                         Assert.Equal("No se ha encontrado ningún artículo relacionado. Revise", Ep.GetError(Cb))
                                         Assert.False(Acepta(F, "TxtCodBar", "Q0002"))
                                         Assert.StartsWith("No se ha encontrado el artículo en los pedidos:", Ep.GetError(Cb))
                                         Assert.Contains("Artículo Q0002", Ep.GetError(Cb))
                                         Dim Mult = Ctl(Of FENLEREN.Windows.BaseControls.NumericTextBox)(F, "TxtMultiplicador")
                                         Dim Ancho = Mult.Width
                                         Assert.False(Acepta(F, "TxtCodBar", "*999999"))
                                         Assert.Equal(999999D, Mult.Value.GetValueOrDefault)
                                         Assert.True(Mult.Width > System.Math.Max(Ancho, 50), Ancho & " -> " & Mult.Width)
                                     End Sub)
            Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>FrmPedidosAProveedores: MnuAlternarMarcas turns each line's cancelled mark over.</summary>
    <Fact>
    Public Sub PedidoAProveedorAlternaLasMarcasDeCancelado()
        CreaMaestros()
        Dim F = AbreVentana("MnuPedProveedor")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
                                         Escribe(F, "TxtAlmacen", "Q1")
                                         Escribe(F, "TxtProveedor", "Q00001")
                                         Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                         Assert.True(Celda(G, 0, "ClArticulo", "Q0001"))
                                         Assert.True(Celda(G, 1, "ClArticulo", "Q0002"))
                                         G.Rows(0).Cells(Col(F, "ClCancelado")).Value = True
                                         G.Rows(1).Cells(Col(F, "ClCancelado")).Value = False
                                         Campo(Of ToolStripItem)(F, "MnuAlternarMarcas").PerformClick()
                                         Application.DoEvents()
                                         Assert.False(CBool(G.Rows(0).Cells(Col(F, "ClCancelado")).Value))
                                         Assert.True(CBool(G.Rows(1).Cells(Col(F, "ClCancelado")).Value))
                                         Assert.Equal(2, G.Rows.Cast(Of DGVRow).Count(Function(R) Not R.IsNewRow))
                                     End Sub)
            Assert.True(Vistos.Count = 0, String.Join(" | ", Vistos))
        Finally
            Cerrar(F)
        End Try
    End Sub

End Class
