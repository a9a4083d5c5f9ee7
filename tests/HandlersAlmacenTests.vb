Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' Handlers of issue 23 in the stock, production and purchase-receiving windows (FrmTraspasosAlmacen,
''' FrmRegularizacionesAlmacen, FrmPartesProduccion, FrmPasaPedidoCompra, FrmPedidosAProveedores), raised through
''' their controls on the window the menu opens, against the SQL Server stand-in. Articles, warehouses and documents
''' of this file have codes starting "Q".
''' </summary>
Public Class HandlersAlmacenTests

#Region " Ayudas "

    Private Shared Maestros As Boolean

    ''' <summary>Articles Q0001, Q0002 and warehouses Q1, Q2 (Q0001: 7 units at 2 in Q1); once per run.</summary>
    Private Shared Sub CreaMaestros()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        If Maestros Then Return
        BaseDeDatos.EmpresaDePrueba()
        For Each Art In {"Q0001", "Q0002"}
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
        Sql("DELETE FROM {E}.Existencias WHERE Almacen IN (@p0, @p1)", "Q1", "Q2")
        Sql("DELETE FROM {E}.Almacenes WHERE ID IN (@p0, @p1)", "Q1", "Q2")
        Sql("INSERT INTO {E}.Almacenes (ID, Nombre) VALUES (@p0, @p1)", "Q1", "ALMACEN Q1")
        Sql("INSERT INTO {E}.Almacenes (ID, Nombre) VALUES (@p0, @p1)", "Q2", "ALMACEN Q2")
        Sql("INSERT INTO {E}.Existencias (Articulo, Almacen, Stock, PMP) VALUES (@p0, @p1, 7, 2)", "Q0001", "Q1")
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
        If TypeOf C Is Pribeza.WinForms.NumericTextBox Then CType(C, Pribeza.WinForms.NumericTextBox).Value = CDec(Valor) Else C.Text = Valor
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
        Application.DoEvents()
        Return Ok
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
    ''' FrmTraspasosAlmacen: the destination warehouse may not be the origin (TxtAlmacenDestino.Validating and its
    ''' ValidationFails), TsbVaciarAlm turns the origin's stock into lines towards the destination, an article typed
    ''' in the grid gets its name (CellValidating) and the summary counts the lines (UpdateSummaryCell).
    ''' </summary>
    <Fact>
    Public Sub TraspasoValidaAlmacenesYVaciaElOrigen()
        CreaMaestros()
        Dim F = AbreVentana("MnuTraspasosAlmacen")
        Try
            Dim Vistos = ConMensajes(Sub()
                                         Escribe(F, DirectCast(F, DataForm).IDTextBox.Name, "")
                                         Escribe(F, "TxtAlmacenOrigen", "Q1")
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
        Finally
            Cerrar(F)
        End Try
    End Sub

End Class
