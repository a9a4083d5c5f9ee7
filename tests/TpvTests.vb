Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' The till (issue 18) through FrmInicio's menu and the forms' own actions, against the SQL Server stand-in. Customer and
''' articles of this file are made with the data classes, with codes starting "P".
''' </summary>
Public Class TpvTests

    #Region " Ayudas "

    Private Shared Maestros As Boolean

    ''' <summary>Customer P00001, articles P0001 (21% VAT) and P0002 (10% VAT), made once per run.</summary>
    Private Shared Sub CreaMaestros()
        ' The program runs in Spanish, and each test may run on another thread: its dates are typed and read in es-ES.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        If Maestros Then Return
        BaseDeDatos.EmpresaDePrueba()
        Using Cli As New Maestros.Clientes.Clientes
            If Not Cli.Read("P00001") OrElse Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "P00001"
                Cli.Item("Nombre") = "CLIENTE TPV"
                Cli.Item("NombreFiscal") = "CLIENTE TPV SL"
                Cli.Item("NIF") = "B00000018"
                Cli.Item("FPago") = "001"
                Cli.Item("Vendedor") = "001"
                Cli.Item("Tarifa") = "01"
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        For Each A In {({"P0001", "ARTICULO TPV 1", "01"}), ({"P0002", "ARTICULO TPV 2", "02"})}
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

    Private Shared Function Ctl(Of T As Control)(F As Control, Nombre As String) As T
        Dim C = F.Controls.Find(Nombre, True)
        Assert.True(C.Length > 0, "No hay control " & Nombre)
        Return DirectCast(C(0), T)
    End Function

    ''' <summary>A designer field of the form (toolbar buttons, columns: what Controls.Find can't reach).</summary>
    Private Shared Function Campo(Of T)(F As Object, Nombre As String) As T
        Dim P = F.GetType.GetProperty(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Assert.True(P IsNot Nothing, "No hay campo " & Nombre)
        Return DirectCast(P.GetValue(F), T)
    End Function

    ''' <summary>Clicks a button or toolbar button of the form.</summary>
    Private Shared Sub Pulsa(F As Object, Nombre As String)
        Dim B = Campo(Of Object)(F, Nombre)
        If TypeOf B Is ToolStripItem Then DirectCast(B, ToolStripItem).PerformClick() Else DirectCast(B, IButtonControl).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Types a value into a box and leaves it, as the user tabs out: its Validating and Validated run.</summary>
    Private Shared Sub Escribe(F As Form, Nombre As String, Valor As String)
        Assert.True(Valida(Ctl(Of Control)(F, Nombre), Valor), "No se aceptó " & Nombre & " = " & Valor)
    End Sub

    Private Shared Function Valida(C As Control, Optional Valor As String = Nothing) As Boolean
        Const Protegido = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        If Valor IsNot Nothing Then
            C.Focus()
            C.Text = Valor
        End If
        Dim Ce As New System.ComponentModel.CancelEventArgs
        GetType(Control).GetMethod("OnValidating", Protegido).Invoke(C, New Object() {Ce})
        If Ce.Cancel Then Return False
        GetType(Control).GetMethod("OnValidated", Protegido).Invoke(C, New Object() {EventArgs.Empty})
        Application.DoEvents()
        Return True
    End Function

    ''' <summary>Types a value into a grid cell through its editor and leaves it.</summary>
    Private Shared Function Celda(F As Form, G As DGV, Fila As Integer, Columna As String, Valor As Object, Optional Exige As Boolean = True) As Boolean
        G.Focus()
        G.CurrentCell = G.Rows(Fila).Cells(Col(G, Columna))
        G.BeginEdit()
        G.EditorValue = Valor
        Dim Ok = Valida(G)
        If Not Ok AndAlso Exige Then
            Dim Errores = G.Rows.Cast(Of DGVRow).SelectMany(Function(R) R.Cells.Cast(Of DGVCell)).Where(Function(C) Not String.IsNullOrEmpty(C.ErrorText)).Select(Function(C) C.RowIndex & "/" & C.ColumnIndex & ": " & C.ErrorText)
            Assert.True(Ok, Columna & " = " & CStr(Valor) & " -> " & String.Join("; ", Errores))
        End If
        Return Ok
    End Function

    Private Shared Function Col(G As DGV, Nombre As String) As Integer
        Return G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = Nombre).ColumnIndex
    End Function

    ''' <summary>
    ''' Runs an action that shows modal windows. Each message box is answered with its default button (Enter) and its
    ''' text kept in Textos; any other dialog is given to Responde (which fills and accepts it, True) or else closed.
    ''' </summary>
    Private Shared Function ConMensajes(Accion As Action, Optional Textos As List(Of String) = Nothing, Optional Responde As Func(Of Form, Boolean) = Nothing) As List(Of String)
        If Textos Is Nothing Then Textos = New List(Of String)
        Dim T As New Timer With {.Interval = 300}
        Dim Vistos As New HashSet(Of Form)
        AddHandler T.Tick, Sub()
                               For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If Not Fo.Modal OrElse Not Fo.Visible OrElse Vistos.Contains(Fo) OrElse Fo.GetType.Name.Contains("Progress") Then Continue For
                                   Vistos.Add(Fo)
                                   Dim Texto = Fo.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Fo)
                                   If Texto IsNot Nothing Then
                                       Textos.Add(Fo.Text & ": " & CStr(Texto))
                                       If Fo.AcceptButton IsNot Nothing Then Fo.AcceptButton.PerformClick() Else Fo.Close()
                                   Else
                                       Textos.Add(Fo.GetType.Name)
                                       If Responde Is Nothing OrElse Not Responde(Fo) Then Fo.Close()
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

    ''' <summary>Closes the window, its unsaved changes dropped (the save prompt is not what the tests look at).</summary>
    Private Shared Sub Cerrar(F As Form)
        If TypeOf F Is DataForm Then DirectCast(F, DataForm).Modified = False
        ConMensajes(Sub() Cierra(F))
    End Sub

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

    Private Shared Function Sql(Texto As String, ParamArray Valores() As Object) As Object
        Dim Ps = Valores.Select(Function(v, i) New System.Data.SqlClient.SqlParameter("@p" & i, v)).ToArray
        Return GlobalCompoments.Preferences.CurrentConection.ExecuteScalar(Texto.Replace("{E}", GlobalCompoments.Preferences.CurrentSchema), Ps)
    End Function

#End Region

    ''' <summary>
    ''' A ticket (2 x 10 + 5 = 25) saved from FrmTickets and paid wholly by card in DlgCobroTicket: the ticket keeps
    ''' the card amount, no cash and no change.
    ''' </summary>
    <Fact>
    Public Sub UnTicketSeCobraConTarjeta()
        CreaMaestros()
        Dim F = AbreVentana("MnuTickets")
        Dim Msgs As New List(Of String)
        Dim DF = DirectCast(F, DataForm)
        Try
            ConMensajes(Sub()
                            Escribe(F, DF.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "P00001")
                            Escribe(F, "TxtVendedor", "001")
                            Escribe(F, "TxtAlmacen", "01")
                            Escribe(F, "TxtCaja", "01")
                            Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                            Celda(F, G, 0, "ClArticulo", "P0001")
                            Celda(F, G, 0, "ClUnidades", 2D)
                            Celda(F, G, 0, "ClPrecio", 10D)
                            Celda(F, G, 1, "ClArticulo", "P0002")
                            Celda(F, G, 1, "ClUnidades", 1D)
                            Celda(F, G, 1, "ClPrecio", 5D)
                            If Not DF.Save() Then Throw New Exception("No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message & " " & Rechazos(F))
                        End Sub, Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                            Dim Caja = Function(N As String) DirectCast(Dlg.GetType.GetField(N, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dlg), NumericTextBox)
                            Caja("TxtEfectivo").Value = 0D
                            Caja("TxtTarjeta").Value = 25D
                            Dlg.AcceptButton.PerformClick()
                            Return True
                        End Function)
            Dim Id = DF.DB.ID
            Assert.Equal(25D, CDec(Sql("SELECT Total FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(25D, CDec(Sql("SELECT Tarjeta FROM {E}.Tickets WHERE ID = @p0", Id)))
            Assert.Equal(0D, CDec(Sql("SELECT ISNULL(Entrega, 0) + ISNULL(Cambio, 0) FROM {E}.Tickets WHERE ID = @p0", Id)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

End Class
