Imports System.Windows.Forms
Imports Xunit
Imports Pribeza.WinForms
Imports FENLEREN.Data

''' <summary>
''' Handlers joined in FrmAlbaranesVenta, FrmTraspasosAlmacen and FrmConciliacionBancaria, raised through their controls on the window the menu opens,
''' against the SQL Server stand-in. Customer, article, carrier and template of this file have codes starting "J".
''' </summary>
Public Class HandlersTests

#Region " Ayudas "

    Private Shared Maestros As Boolean

    ''' <summary>Customer J00001, article J0001, carriers J00001 (plate J-1234, CONDUCTOR J) and J00002 (none); once per run.</summary>
    Private Shared Sub CreaMaestros()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        If Maestros Then Return
        BaseDeDatos.EmpresaDePrueba()
        Using Cli As New Maestros.Clientes.Clientes
            If Not Cli.Read("J00001") OrElse Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "J00001"
                Cli.Item("Nombre") = "CLIENTE HANDLERS"
                Cli.Item("NombreFiscal") = "CLIENTE HANDLERS SL"
                Cli.Item("NIF") = "B00000023"
                Cli.Item("FPago") = "001"
                Cli.Item("Vendedor") = "001"
                Cli.Item("Tarifa") = "01"
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Using Art As New Maestros.Articulos.Articulos
            If Not Art.Read("J0001") OrElse Not Art.Found Then
                Art.Clear()
                Art.ID = "J0001"
                Art.Item("Nombre") = "ARTICULO HANDLERS"
                Art.Item("IVA") = "01"
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Sql("DELETE FROM {E}.Matriculas WHERE ID = @p0", "J00001")
        Sql("DELETE FROM {E}.Transportistas WHERE ID IN (@p0, @p1)", "J00001", "J00002")
        Sql("INSERT INTO {E}.Transportistas (ID, Nombre) VALUES (@p0, @p1)", "J00001", "TRANSPORTES J")
        Sql("INSERT INTO {E}.Transportistas (ID, Nombre) VALUES (@p0, @p1)", "J00002", "TRANSPORTES J SIN MATRICULAS")
        Sql("INSERT INTO {E}.Matriculas (ID, Transporte, Conductor, Matricula) VALUES (@p0, @p0, @p1, @p2)", "J00001", "CONDUCTOR J", "J-1234")
        Maestros = True
        VentanaPrincipal()
    End Sub

    ''' <summary>Raises a control's event as the user's action does (OnEnter, OnValidating...).</summary>
    Private Shared Sub Lanza(C As Control, Metodo As String, Args As EventArgs)
        GetType(Control).GetMethod(Metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, New Object() {Args})
        Application.DoEvents()
    End Sub

    Private Shared Sub Escribe(F As Form, Nombre As String, Valor As String)
        Dim C = Ctl(Of Control)(F, Nombre)
        C.Focus()
        C.Text = Valor
        Dim Ce As New System.ComponentModel.CancelEventArgs
        Lanza(C, "OnValidating", Ce)
        Assert.False(Ce.Cancel, "No se aceptó " & Nombre & " = " & Valor)
        Lanza(C, "OnValidated", EventArgs.Empty)
    End Sub

    ''' <summary>Types Valor into the cell and leaves the grid; Acepta False: the grid must keep it back.</summary>
    Private Shared Sub Celda(G As DGV, Fila As Integer, Columna As String, Valor As Object, Optional Acepta As Boolean = True)
        G.Focus()
        G.CurrentCell = G.Rows(Fila).Cells(Col(G, Columna))
        G.BeginEdit()
        G.EditorValue = Valor
        Dim Ce As New System.ComponentModel.CancelEventArgs
        Lanza(G, "OnValidating", Ce)
        Assert.True(Ce.Cancel = Not Acepta, Columna & " = " & CStr(Valor) & If(Acepta, " no se aceptó", " se aceptó"))
        ' Kept back, it is left as the user leaves it (Escape) to go on with another cell.
        If Acepta Then Lanza(G, "OnValidated", EventArgs.Empty) Else G.CancelEdit()
    End Sub

    ''' <summary>Brings forward the tab pages that hold the control, as the user does before typing in it.</summary>
    Private Shared Sub Muestra(C As Control)
        Dim P = C.Parent
        While P IsNot Nothing
            If TypeOf P Is TabPage AndAlso TypeOf P.Parent Is TabControl Then DirectCast(P.Parent, TabControl).SelectedTab = DirectCast(P, TabPage)
            P = P.Parent
        End While
        Application.DoEvents()
    End Sub

    ''' <summary>Types Valor into a box and leaves it; gives whether the box let it go (its Validating not cancelled).</summary>
    Private Shared Function Deja(F As Form, Nombre As String, Valor As String) As Boolean
        Dim C = Ctl(Of Control)(F, Nombre)
        Muestra(C)
        C.Focus()
        ' Typed: a code box's Text setter looks the code up and keeps back one it doesn't find, as typing doesn't.
        If TypeOf C Is TextBoxBase Then
            DirectCast(C, TextBoxBase).SelectAll()
            DirectCast(C, TextBoxBase).SelectedText = Valor
        Else
            C.Text = Valor
        End If
        Dim Ce As New System.ComponentModel.CancelEventArgs
        Lanza(C, "OnValidating", Ce)
        If Not Ce.Cancel Then Lanza(C, "OnValidated", EventArgs.Empty)
        Return Not Ce.Cancel
    End Function

    ''' <summary>Towns J23001 and J23002 under postal code J2301, in one province.</summary>
    Private Shared Sub CreaPoblaciones()
        Sql("DELETE FROM Main.Poblaciones WHERE ID IN (@p0, @p1)", "J23001", "J23002")
        Sql("INSERT INTO Main.Poblaciones (ID, CP, Poblacion, Provincia, Pais) VALUES (@p0, @p1, @p2, @p3, @p4)", "J23001", "J2301", "VILLA J UNO", "PROVINCIA J", "ES")
        Sql("INSERT INTO Main.Poblaciones (ID, CP, Poblacion, Provincia, Pais) VALUES (@p0, @p1, @p2, @p3, @p4)", "J23002", "J2301", "VILLA J DOS", "PROVINCIA J", "ES")
    End Sub

    ''' <summary>The ledger account Prefijo and Numero, zero-padded to the company's length, made when missing.</summary>
    Private Shared Function Cuenta(Prefijo As String, Numero As String, Nombre As String) As String
        Dim Id = Prefijo & Numero.PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - Prefijo.Length, "0"c)
        Using T As New Maestros.Contabilidad.PGC
            If Not T.Read(Id) OrElse Not T.Found Then
                T.Clear()
                T.ID = Id
                T.Nombre = Nombre
                Dim Tr = T.ICONN.NewTransaction
                Assert.True(T.Update(Tr), T.ICONN.LastErrorMsg?.Message)
                Tr.Commit()
            End If
        End Using
        Return Id
    End Function

    ''' <summary>
    ''' An answer to the program's search window (SearchWindow): the filter named Filtro gets Valor, the search runs
    ''' and the row whose first column is Clave is chosen.
    ''' </summary>
    Private Shared Function EligeEnBusqueda(Filtro As String, Valor As String, Clave As String) As Func(Of Form, Boolean)
        Return Function(Fo)
                   If Fo.GetType.Name <> "SearchWindow" Then Return False
                   Dim Todos = Descendientes(Fo).ToList
                   Todos.OfType(Of Button).First(Function(B) B.Name = "CmdClear").PerformClick()
                   Dim Filtros = Todos.OfType(Of DGV).First
                   Filtros.Rows.Cast(Of DGVRow).First(Function(R) CStr(R.Cells(0).Value) = Filtro).Cells(2).Value = Valor
                   Todos.OfType(Of Button).First(Function(B) B.Name = "CmdBuscar").PerformClick()
                   Dim It = Todos.OfType(Of System.Windows.Forms.ListView).First.Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = Clave)
                   If It Is Nothing Then Return False
                   It.Selected = True
                   Todos.OfType(Of Button).First(Function(B) B.Name = "CmdOk").PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>An answer to DlgCuentaBanco: the bank, branch and account typed, the check digits left to it, accepted.</summary>
    Private Shared Function CuentaBancaria(Fo As Form) As Boolean
        If Fo.GetType.Name <> "DlgCuentaBanco" Then Return False
        Ctl(Of Control)(Fo, "TxtBanco").Text = "2100"
        Ctl(Of Control)(Fo, "TxtSucursal").Text = "0418"
        Ctl(Of Control)(Fo, "TxtDC").Text = ""
        Ctl(Of Control)(Fo, "TxtCuenta").Text = "0200051332"
        Ctl(Of Button)(Fo, "CmdAceptar").PerformClick()
        Return Fo.DialogResult = DialogResult.OK
    End Function

    ''' <summary>A new delivery note of J00001 with J0001 x 3, saved from its window. Gives its ID.</summary>
    Private Shared Function AlbaranGrabado(F As Form) As String
        Dim DF = DirectCast(F, DataForm)
        Dim Msgs = ConMensajes(Sub()
                                   Escribe(F, DF.IDTextBox.Name, "")
                                   Escribe(F, "TxtCliente", "J00001")
                                   Escribe(F, "TxtAlmacen", "01")
                                   Dim G = Ctl(Of DGV)(F, "DgvArticulos")
                                   Celda(G, 0, "ClArticulo", "J0001")
                                   Celda(G, 0, "ClUds", 3D)
                                   Celda(G, 0, "ClPrecio", 10D)
                                   Assert.True(DF.Save(), "No se grabó: " & DF.DB.ICONN.LastErrorMsg?.Message)
                               End Sub)
        Return DF.DB.ID
    End Function

#End Region

    <Fact>
    Public Sub AlEntrarEnMatriculaYRetiradoPorSeOfrecenLosDelTransportista()
        CreaMaestros()
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Try
            Ctl(Of Control)(F, "TxtTransportista").Text = "J00001"
            Dim Matricula = Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbMatricula")
            Dim Retirado = Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbRetiradoPor")
            Lanza(Matricula, "OnEnter", EventArgs.Empty)
            Lanza(Retirado, "OnEnter", EventArgs.Empty)
            Assert.Equal({"J-1234"}, Matricula.Items.Cast(Of Object).Select(Function(I) CStr(I).Trim).ToArray)
            Assert.Equal({"CONDUCTOR J"}, Retirado.Items.Cast(Of Object).Select(Function(I) CStr(I).Trim).ToArray)

            ' A carrier without plates: the other carrier's are not left on offer.
            Ctl(Of Control)(F, "TxtTransportista").Text = "J00002"
            Lanza(Matricula, "OnEnter", EventArgs.Empty)
            Assert.Empty(Matricula.Items)
        Finally
            Cerrar(F)
        End Try
    End Sub

    <Fact>
    Public Sub UnaFechaDeEnvioAnteriorAlAlbaranSeAvisaYLaPosteriorNo()
        CreaMaestros()
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Try
            Dim Aviso = Campo(Of ErrorProvider)(F, "WarningProvider")
            Dim Envio As Object = Ctl(Of Control)(F, "TxtFechaEnvio")
            Dim Hora = Ctl(Of Control)(F, "TxtHoraEnvio")
            Dim Fecha As Object = Ctl(Of Control)(F, "TxtFecha")
            Fecha.DateValue = Today
            Envio.DateValue = Today.AddDays(-1)
            Lanza(Envio, "OnValidating", New System.ComponentModel.CancelEventArgs)
            Assert.Contains("anterior a la fecha del albarán", Aviso.GetError(Envio))

            ' The hour box checks the same date, and a later shipment clears the warning.
            Envio.DateValue = Today.AddDays(1)
            Lanza(Hora, "OnValidating", New System.ComponentModel.CancelEventArgs)
            Assert.Equal("", Aviso.GetError(Envio))
        Finally
            Cerrar(F)
        End Try
    End Sub

    <Fact>
    Public Sub UnAlbaranGrabadoDaSusLineasAEtiquetasYSeFirma()
        CreaMaestros()
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Try
            Dim Id = AlbaranGrabado(F)

            ' CmdPrintEtiquetas: DlgImprimirEtiquetasArt gets one row per line, with its units.
            Dim Filas As New List(Of String)
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "CmdPrintEtiquetas").PerformClick(), Responde:=
                                     Function(Dlg)
                                         If Dlg.GetType.Name <> "DlgImprimirEtiquetasArt" Then Return False
                                         For Each R As DGVRow In Ctl(Of DGV)(Dlg, "DgvArticulos").Rows
                                             If Not R.IsNewRow Then Filas.Add(CStr(R.Cells(0).Value).Trim)
                                         Next
                                         Return False
                                     End Function)
            Assert.Contains("DlgImprimirEtiquetasArt", Vistos)
            Assert.Equal({"J0001"}, Filas.ToArray)

            ' TsbFirma: FrmSignForm stores the signer and the signature against this note.
            Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "TsbFirma").PerformClick(), Responde:=
                                 Function(Dlg)
                                     If Dlg.GetType.Name <> "FrmSignForm" Then Return False
                                     Ctl(Of Control)(Dlg, "TxtNombre").Text = "FIRMANTE J"
                                     Ctl(Of Control)(Dlg, "TxtDni").Text = "00000023T"
                                     Ctl(Of PictureBox)(Dlg, "TxtFirma").Image = New Drawing.Bitmap(20, 10)
                                     Campo(Of ToolStripItem)(Dlg, "TsAceptar").PerformClick()
                                     Return True
                                 End Function)
            Assert.Contains("FrmSignForm", Vistos)
            Assert.Equal("FIRMANTE J", CStr(Sql("SELECT Nombre FROM {E}.FirmaDigital WHERE Albaran = @p0", Id)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    <Fact>
    Public Sub LasEtiquetasDeEnvioOfrecenSusPlantillas()
        CreaMaestros()
        Sql("DELETE FROM {E}.Plantillas WHERE ID = @p0", "J01")
        Sql("INSERT INTO {E}.Plantillas (ID, Nombre, Tipo) VALUES (@p0, @p1, 101)", "J01", "ETIQUETA ENVIO J")
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Try
            AlbaranGrabado(F)
            Dim Plantillas As New List(Of String)
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "tsbPrintLabel").PerformClick(), Responde:=
                                     Function(Dlg)
                                         If Dlg.GetType.Name <> "DlgImprimirEtiquetaEnvio" Then Return False
                                         Plantillas.AddRange(Ctl(Of System.Windows.Forms.ComboBox)(Dlg, "CmbPlantilla").Items.Cast(Of Object).Select(Function(I) I.ToString))
                                         Return False
                                     End Function)
            ' Cancelled: nothing is printed and no message follows.
            Assert.Equal({"DlgImprimirEtiquetaEnvio"}, Vistos.ToArray)
            Assert.Contains(Plantillas, Function(P) P.Contains("ETIQUETA ENVIO J"))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' ChkNoFacturable.CheckedChanged: a note ticked not invoiceable can't be linked to an invoice (CmdVincular off), nor
    ''' invoiced (TsFacturar says why); saved and read again it stays so, and unticked it can be linked again.
    ''' </summary>
    <Fact>
    Public Sub UnAlbaranNoFacturableNoSeVinculaNiSeFactura()
        CreaMaestros()
        Dim F = AbreVentana("MnuAlbaranesVenta")
        Try
            Dim DF = DirectCast(F, DataForm)
            Dim Id = AlbaranGrabado(F)
            Dim Chk = Ctl(Of System.Windows.Forms.CheckBox)(F, "ChkNoFacturable")
            Dim Vincular = Campo(Of ToolStripItem)(F, "CmdVincular")
            Assert.True(Vincular.Enabled)
            Muestra(Chk)
            Lanza(Chk, "OnClick", EventArgs.Empty)
            Assert.True(Chk.Checked)
            Assert.False(Vincular.Enabled)
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "TsFacturar").PerformClick())
            Assert.True(Vistos.Count = 1 AndAlso Vistos(0).Contains("El albarán está marcado como no facturable."), String.Join(" | ", Vistos))
            Vistos = ConMensajes(Sub() Assert.True(DF.Save(), DF.DB.ICONN.LastErrorMsg?.Message))
            Assert.Empty(Vistos)
            Assert.True(CBool(Sql("SELECT NoFacturable FROM {E}.AlbaranesVenta WHERE ID = @p0", Id)))
            Assert.True(IsDBNull(Sql("SELECT Factura FROM {E}.AlbaranesVenta WHERE ID = @p0", Id)))

            Assert.Empty(ConMensajes(Sub() Escribe(F, DF.IDTextBox.Name, "")))
            Assert.True(Vincular.Enabled)
            Assert.Empty(ConMensajes(Sub() Escribe(F, DF.IDTextBox.Name, Id)))
            Assert.True(Chk.Checked)
            Assert.False(Vincular.Enabled)
            Lanza(Chk, "OnClick", EventArgs.Empty)
            Assert.True(Vincular.Enabled)
        Finally
            Cerrar(F)
        End Try
    End Sub

    <Fact>
    Public Sub UnExtractoCSB43SeCargaYSePunteaContraElMayor()
        CreaMaestros()
        ' Bank account J: a collection of 250,50 on 5 January and a payment of 100 on the 10th, in the ledger and in the
        ' statement, and a ledger line of 99 the bank doesn't have.
        Dim Ejercicio = GlobalCompoments.Preferences.CurrentEjercicio
        Dim Cta = "572" & "23".PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
        Using T As New Maestros.Contabilidad.PGC
            If Not T.Read(Cta) OrElse Not T.Found Then
                T.Clear()
                T.ID = Cta
                T.Nombre = "BANCO J"
                Dim Tr = T.ICONN.NewTransaction
                Assert.True(T.Update(Tr), T.ICONN.LastErrorMsg?.Message)
                Tr.Commit()
            End If
        End Using
        Sql("DELETE FROM {E}.DetalleAsientos WHERE Asiento IN (@p0, @p1)", "J00001", "J00002")
        Sql("DELETE FROM {E}.Asientos WHERE ID IN (@p0, @p1)", "J00001", "J00002")
        For Each A In {({"J00001", 5}), ({"J00002", 10})}
            Sql("INSERT INTO {E}.Asientos (ID, Ejercicio, Fecha, FechaValor) VALUES (@p0, @p1, @p2, @p2)", A(0), Ejercicio, New Date(Ejercicio, 1, CInt(A(1))))
        Next
        For Each L In {({"J000000001", "J00001", 5, 250.5D, 0D}), ({"J000000002", "J00002", 10, 0D, 100D}), ({"J000000003", "J00001", 5, 99D, 0D})}
            Sql("INSERT INTO {E}.DetalleAsientos (ID, Ejercicio, Asiento, Fecha, Cuenta, Comentario, Debe, Haber) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                L(0), Ejercicio, L(1), New Date(Ejercicio, 1, CInt(L(2))), Cta, "APUNTE J", L(3), L(4))
        Next
        Dim Aa = (Ejercicio Mod 100).ToString("00")
        Dim Archivo = IO.Path.Combine(IO.Path.GetTempPath(), "J-extracto.n43")
        IO.File.WriteAllLines(Archivo, {
            "11" & "0049" & "1500" & "0000000023" & Aa & "0101" & Aa & "0131" & "2" & "00000000100000" & "978" & "3" & "TITULAR J".PadRight(26) & "   ",
            "22    1500" & Aa & "0105" & Aa & "0106" & "02000" & "2" & "00000000025050" & "0000000001" & "REF1".PadRight(12) & "TRANSF CLIENTE J",
            "2301" & "CONCEPTO J".PadRight(76),
            "22    1500" & Aa & "0110" & Aa & "0110" & "03000" & "1" & "00000000010000" & "0000000002" & "REF2".PadRight(12) & "RECIBO J".PadRight(16)})
        Dim F = AbreVentana("MnuConciliaciónBancaria")
        Try
            ' The file is chosen in the open dialog (its file name box and its open button).
            Dim Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "TsbCargarFichero").PerformClick(), Responde:=
                                     Function(Dlg)
                                         Dim Todos = Descendientes(Dlg).ToList
                                         Dim Nombre = Todos.OfType(Of System.Windows.Forms.ComboBox).FirstOrDefault(Function(C) C.DropDownStyle <> ComboBoxStyle.DropDownList)
                                         Dim Abrir = Todos.OfType(Of Button).FirstOrDefault(Function(B) B.Text.Replace("&", "") = "Open")
                                         If Nombre Is Nothing OrElse Abrir Is Nothing Then
                                             IO.File.WriteAllText("/tmp/h23-dlg.txt", Dlg.GetType.FullName & ": " & String.Join(", ", Todos.Select(Function(C) C.GetType.Name & "=" & C.Name & "/" & C.Text)))
                                             Return False
                                         End If
                                         Nombre.Text = Archivo
                                         Abrir.PerformClick()
                                         Return True
                                     End Function)
            Dim G = Ctl(Of DGV)(F, "DgvBanco")
            Dim Cl = Function(N As String) G.Columns.Cast(Of DgvColumn).First(Function(C) C.Name = N).ColumnIndex
            Assert.True(G.Rows.Count = 2, String.Join(" | ", Vistos))
            Assert.Equal(New Date(Ejercicio, 1, 5), CDate(G.Rows(0).Cells(Cl("ClFechaB")).Value))
            Assert.Equal(250.5D, CDec(G.Rows(0).Cells(Cl("ClDebeB")).Value))
            Assert.Equal(1250.5D, CDec(G.Rows(0).Cells(Cl("ClSaldoB")).Value))
            Assert.Equal("TRANSF CLIENTE J CONCEPTO J", CStr(G.Rows(0).Cells(Cl("ClComentarioB")).Value))
            Assert.Equal(100D, CDec(G.Rows(1).Cells(Cl("ClHaberB")).Value))
            Assert.Equal(1150.5D, CDec(G.Rows(1).Cells(Cl("ClSaldoB")).Value))

            ' The account's ledger lines, then the automatic punching: each bank movement ticks one equal line.
            Escribe(F, "TxtCuenta", Cta)
            Campo(Of ToolStripItem)(F, "TsbActualizar").PerformClick()
            Assert.Equal(3, Ctl(Of DGV)(F, "DgvDetalles").Rows.Count)
            Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "tsbPuntearAutomatico").PerformClick())
            Assert.Contains(Vistos, Function(M) M.Contains("Se han punteado 2 movimientos"))
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleAsientos WHERE Asiento IN (@p0, @p1) AND Punteado = 1", "J00001", "J00002")))
            Assert.False(CBool(Sql("SELECT Punteado FROM {E}.DetalleAsientos WHERE ID = @p0", "J000000003")))
            Assert.True(G.Rows.Cast(Of DGVRow).All(Function(R) CBool(R.Cells(Cl("ClRevisaB")).Value)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmConciliacionBancaria: F6 on the coloured ledger line ticks it, stored as the punching stores it, and a second F6
    ''' unticks it; each state is read back when the lists are refreshed.
    ''' </summary>
    <Fact>
    Public Sub F6MarcaYDesmarcaElApunteConciliado()
        CreaMaestros()
        Dim Ejercicio = GlobalCompoments.Preferences.CurrentEjercicio
        Dim Cta = "572" & "30".PadLeft(GlobalCompoments.Preferences.CurrentEmpresa.PgcChars - 3, "0"c)
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.PGC WHERE ID = @p0) INSERT INTO {E}.PGC (ID, Nombre) VALUES (@p0, N'BANCO J30')", Cta)
        Sql("DELETE FROM {E}.DetalleAsientos WHERE Asiento = @p0; DELETE FROM {E}.Asientos WHERE ID = @p0;" &
            " INSERT INTO {E}.Asientos (ID, Ejercicio, Fecha, FechaValor) VALUES (@p0, @p1, @p2, @p2);" &
            " INSERT INTO {E}.DetalleAsientos (ID, Ejercicio, Asiento, Fecha, Cuenta, Comentario, Debe, Haber) VALUES (@p3, @p1, @p0, @p2, @p4, N'APUNTE J30', 75, 0)",
            "J00030", Ejercicio, New Date(Ejercicio, 1, 20), "J000000030", Cta)
        Dim F = AbreVentana("MnuConciliaciónBancaria")
        Try
            Escribe(F, "TxtCuenta", Cta)
            Dim G = Ctl(Of DGV)(F, "DgvDetalles")
            For Each Marcado In {True, False}
                Lanza(G, "OnKeyDown", New KeyEventArgs(Keys.Down))
                Lanza(G, "OnKeyDown", New KeyEventArgs(Keys.F6))
                Assert.Equal(Marcado, CBool(G.Rows(0).Cells(Col(G, "ClRevisado")).Value))
                Assert.Equal(Marcado, CBool(Sql("SELECT Punteado FROM {E}.DetalleAsientos WHERE ID = @p0", "J000000030")))
                Campo(Of ToolStripItem)(F, "TsbActualizar").PerformClick()
                Assert.Equal(Marcado, CBool(G.Rows(0).Cells(Col(G, "ClRevisado")).Value))
            Next
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmNuestrosBancos: the postal code gives the town (txtCP.TextChanged) and its towns on entry (cmbPoblacion.Enter);
    ''' the town search (CmdSearchPobla, TPoblaciones.SearchEnded); a bank or an account that doesn't exist is shown
    ''' (ValidationFails) and cleared when mended (Validated); F2 on the IBAN edits it in DlgCuentaBanco (PreviewEditValue).
    ''' Saved, the bank's contact belongs to it and is read back with it.
    ''' </summary>
    <Fact>
    Public Sub NuestrosBancosPoblacionBancoCuentasEIban()
        CreaMaestros()
        CreaPoblaciones()
        Sql("DELETE FROM Main.Bancos WHERE ID = @p0", "J023")
        Sql("INSERT INTO Main.Bancos (ID, Nombre) VALUES (@p0, @p1)", "J023", "BANCO J")
        Dim Tesoreria = Cuenta("572", "923", "TESORERIA J")
        Sql("DELETE FROM {E}.Contactos WHERE NuestroBanco = @p0", "J023")
        Sql("DELETE FROM {E}.Bancos WHERE ID = @p0", "J023")
        Dim F = AbreVentana("MnuNuestrosBancos")
        Try
            Dim DF = DirectCast(F, DataForm)
            DF.IDTextBox.Text = "J023"
            Assert.True(DF.IDTextBox.Validar())
            Dim Errores = Campo(Of ErrorProvider)(F, "ErrorProvider")
            Dim Cp = Ctl(Of Control)(F, "txtCP")
            Dim Poblacion = Ctl(Of System.Windows.Forms.ComboBox)(F, "cmbPoblacion")
            Cp.Focus()
            Cp.Text = "J2301"
            Assert.Contains(Poblacion.Text, {"VILLA J UNO", "VILLA J DOS"})
            Assert.Equal("PROVINCIA J", Ctl(Of Control)(F, "cmbProvincia").Text)
            Lanza(Poblacion, "OnEnter", EventArgs.Empty)
            Assert.Equal({"VILLA J DOS", "VILLA J UNO"}, Poblacion.Items.Cast(Of Object).Select(Function(I) CStr(I).Trim).OrderBy(Function(I) I).ToArray)

            Cp.Text = ""
            Poblacion.Text = ""
            Dim Vistos = ConMensajes(Sub() Lanza(Ctl(Of Control)(F, "CmdSearchPobla"), "OnClick", EventArgs.Empty), Responde:=
                                     EligeEnBusqueda("Código Postal", "J2301", "J23002"))
            Assert.Equal({"SearchWindow"}, Vistos.ToArray)
            Assert.Equal("J2301", Cp.Text)
            Assert.Equal("VILLA J DOS", Poblacion.Text)

            Assert.False(Deja(F, "txtCodBanco", "J999"))
            Assert.Equal("El código de banco que ha indicado no existe en la base de datos.", Errores.GetError(Ctl(Of Control)(F, "txtCodBanco")))
            Assert.True(Deja(F, "txtCodBanco", "J023"))
            Assert.Equal("", Errores.GetError(Ctl(Of Control)(F, "txtCodBanco")))

            Sql("DELETE FROM {E}.PGC WHERE ID = @p0", Tesoreria.Substring(0, Tesoreria.Length - 3) & "999")
            Assert.False(Deja(F, "TxtCtaTesoreria", Tesoreria.Substring(0, Tesoreria.Length - 3) & "999"))
            Assert.Equal("El Código de cuenta que ha indicado no existe en la base de datos.", Errores.GetError(Ctl(Of Control)(F, "TxtCtaTesoreria")))
            Assert.True(Deja(F, "TxtCtaTesoreria", Tesoreria))
            Assert.Equal("", Errores.GetError(Ctl(Of Control)(F, "TxtCtaTesoreria")))

            Dim Iban = Ctl(Of Control)(F, "txtIBAN")
            Muestra(Iban)
            Iban.Focus()
            Vistos = ConMensajes(Sub() Lanza(Iban, "OnKeyDown", New KeyEventArgs(Keys.F2)), Responde:=AddressOf CuentaBancaria)
            Assert.Equal({"DlgCuentaBanco"}, Vistos.ToArray)
            Assert.Equal("ES9121000418450200051332", Iban.Text)

            ' The bank saved with a contact: the contact belongs to it and is read back with it.
            Dim Contactos = Ctl(Of DGV)(F, "DGVContactos")
            Muestra(Contactos)
            Celda(Contactos, 0, "CLContactosNombre", "CONTACTO BANCO J")
            ' The country goes to its own column and leaves the province as the postal code gave it.
            Ctl(Of Control)(F, "CmbPais").Text = "ES"
            Vistos = ConMensajes(Sub() Assert.True(DF.Save(), DF.DB.ICONN.LastErrorMsg?.Message))
            Assert.Empty(Vistos)
            Assert.Equal("ES9121000418450200051332", CStr(Sql("SELECT IBAN FROM {E}.Bancos WHERE ID = @p0", "J023")))
            Assert.Equal("CONTACTO BANCO J", CStr(Sql("SELECT Nombre FROM {E}.Contactos WHERE NuestroBanco = @p0", "J023")))
            Assert.Equal({"PROVINCIA J", "ES"}, {"Provincia", "Pais"}.Select(Function(C) Convert.ToString(Sql("SELECT " & C & " FROM {E}.Bancos WHERE ID = @p0", "J023")).Trim).ToArray)
            ' Another record and back, as the user moves between them (no message may come up).
            Assert.Empty(ConMensajes(Sub()
                                         Escribe(F, DF.IDTextBox.Name, "")
                                         Escribe(F, DF.IDTextBox.Name, "J023")
                                     End Sub))
            Assert.Equal({"CONTACTO BANCO J"}, Contactos.Rows.Cast(Of DGVRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells(Col(Contactos, "CLContactosNombre")).Value)).ToArray)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmEmpleados: a DNI left empty is shown (TxtDNI.ValidationFails), typed it gets its letter (Validating) and the
    ''' mark goes (Validated); the postal code gives the town (TextChanged, CmdSearchCodPostal, SearchEnded); the account
    ''' button edits the IBAN (CmdCuentaIBAN); the birth date gives the age and the pay amounts the net pay; saved, the
    ''' absences tab brought forward reads the absences again (MainTabControl.SelectedIndexChanged). A contact's bad e-mail
    ''' is kept back (DGVContactos.CellValidating) and the contact is saved and read back with the employee; a licence
    ''' with no type is shown (DgvCarnets.CellValidationFails).
    ''' </summary>
    <Fact>
    Public Sub UnEmpleadoMuestraSuDniYTomaPoblacionIbanEdadYLiquido()
        CreaMaestros()
        CreaPoblaciones()
        Sql("DELETE FROM {E}.Empleados_Ausencias WHERE Empleado = @p0", "J23001")
        Sql("DELETE FROM {E}.Contactos WHERE Empleado = @p0", "J23001")
        Sql("DELETE FROM {E}.Empleados WHERE ID = @p0", "J23001")
        Dim F = AbreVentana("MnuEmpleados")
        Try
            Dim DF = DirectCast(F, DataForm)
            DF.IDTextBox.Text = "J23001"
            Assert.True(DF.IDTextBox.Validar())
            Dim Errores = Campo(Of ErrorProvider)(F, "ErrorProvider")
            Dim Dni = Ctl(Of Control)(F, "TxtDNI")
            Muestra(Dni)
            Ctl(Of Control)(F, "TxtNombre").Focus()
            Dim Ce As New System.ComponentModel.CancelEventArgs
            Lanza(Dni, "OnValidating", Ce)
            Assert.True(Ce.Cancel)
            Assert.Equal("Debe indicar el NIF/DNI del Empleado.", Errores.GetError(Dni))
            Assert.True(Deja(F, "TxtDNI", "22222223"))
            Assert.Equal("22222223Z", Dni.Text)
            Assert.Equal("", Errores.GetError(Dni))

            Dim Poblacion = Ctl(Of Control)(F, "CmbPoblacion")
            Assert.True(Deja(F, "TxtCodPostal", "J2301"))
            Assert.Contains(Poblacion.Text, {"VILLA J UNO", "VILLA J DOS"})
            Assert.Equal("PROVINCIA J", Ctl(Of Control)(F, "CmbProvincia").Text)
            Dim Vistos = ConMensajes(Sub() Lanza(Ctl(Of Control)(F, "CmdSearchCodPostal"), "OnClick", EventArgs.Empty), Responde:=
                                     EligeEnBusqueda("Código Postal", "J2301", "J23002"))
            Assert.Equal({"SearchWindow"}, Vistos.ToArray)
            Assert.Equal("VILLA J DOS", Poblacion.Text)
            Lanza(Poblacion, "OnEnter", EventArgs.Empty)
            Assert.Equal({"VILLA J DOS", "VILLA J UNO"}, DirectCast(Poblacion, System.Windows.Forms.ComboBox).Items.Cast(Of Object).Select(Function(I) CStr(I).Trim).OrderBy(Function(I) I).ToArray)

            ' A contact's e-mail that is not one is kept back with its reason; a good one clears it.
            Dim Contactos = Ctl(Of DGV)(F, "DGVContactos")
            Muestra(Contactos)
            Celda(Contactos, 0, "CLContactosNombre", "CONTACTO J")
            Celda(Contactos, 0, "ClContactoMail", "no es correo", Acepta:=False)
            Assert.StartsWith("El Formato del Correo electrónico no parece correcto", Contactos.Rows(0).Cells(Col(Contactos, "ClContactoMail")).ErrorText)
            Celda(Contactos, 0, "ClContactoMail", "empleado.j@ejemplo.es")
            Assert.True(String.IsNullOrEmpty(Contactos.Rows(0).Cells(Col(Contactos, "ClContactoMail")).ErrorText))

            Dim Iban = Ctl(Of Control)(F, "TxtCuentaIBAN")
            Muestra(Iban)
            Vistos = ConMensajes(Sub() Lanza(Ctl(Of Control)(F, "CmdCuentaIBAN"), "OnClick", EventArgs.Empty), Responde:=AddressOf CuentaBancaria)
            Assert.Equal({"DlgCuentaBanco"}, Vistos.ToArray)
            Assert.Equal("ES9121000418450200051332", Iban.Text)

            Dim Nacimiento As Object = Ctl(Of Control)(F, "TxtFechaNacimiento")
            Nacimiento.DateValue = Today.AddYears(-30).AddDays(1)
            Assert.Equal(29D, CDec(CObj(Ctl(Of Control)(F, "TxtEdad")).Value))
            Dim Nomina As Object = Ctl(Of Control)(F, "TxtImporteNomina")
            Dim Complementos As Object = Ctl(Of Control)(F, "TxtImporteComplementos")
            Nomina.Value = 1000D
            Complementos.Value = 250.5D
            Assert.Equal(1250.5D, CDec(CObj(Ctl(Of Control)(F, "TxtImporteLiquido")).Value))

            ' Saved, an absence recorded elsewhere shows when the absences tab is brought forward.
            Ctl(Of Control)(F, "TxtNombre").Text = "EMPLEADO J"
            Assert.Empty(ConMensajes(Sub() Assert.True(DF.Save(), DF.DB.ICONN.LastErrorMsg?.Message)))
            Assert.Equal("22222223Z", CStr(Sql("SELECT DNI FROM {E}.Empleados WHERE ID = @p0", "J23001")).Trim)
            Sql("INSERT INTO {E}.Empleados_Ausencias (ID, Empleado, Tipo, Ejercicio, DesdeFecha, HastaFecha, ComputoDias, Notas) VALUES (@p0, @p0, 0, @p1, @p2, @p2, 1, @p3)",
                "J23001", "2026", New Date(2026, 5, 4), "AUSENCIA J")
            Dim Lista = Ctl(Of System.Windows.Forms.ListView)(F, "LstAusencias")
            Assert.Equal(0, Lista.Items.Count)
            Muestra(Lista)
            Assert.Equal({"AUSENCIA J"}, Lista.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(3).Text).ToArray)
            Assert.Equal("CONTACTO J", CStr(Sql("SELECT Nombre FROM {E}.Contactos WHERE Empleado = @p0", "J23001")))
            ' Another record and back, as the user moves between them (no message may come up).
            Assert.Empty(ConMensajes(Sub()
                                         Escribe(F, DF.IDTextBox.Name, "")
                                         Escribe(F, DF.IDTextBox.Name, "J23001")
                                     End Sub))
            Assert.Equal({"CONTACTO J"}, Contactos.Rows.Cast(Of DGVRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) CStr(R.Cells(Col(Contactos, "CLContactosNombre")).Value)).ToArray)

            ' A licence with no type is shown on its type (DgvCarnets.CellValidationFails).
            Dim Carnets = Ctl(Of DGV)(F, "DgvCarnets")
            Muestra(Carnets)
            Celda(Carnets, 0, "ClValidezCarnet", Today.AddYears(5), Acepta:=False)
            Assert.Equal("Este campo no puede quedar en blanco. Proporcione un valor o elimine la fila.", Carnets.Rows(0).Cells(Col(Carnets, "ClTipoCarnet")).ErrorText)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmImpuestos: F3 on an account box lists only the accounts of its group (Searching) and the one chosen is taken;
    ''' an account that doesn't exist is shown (ValidationFails) and the mark goes when mended (Validated); a rate
    ''' typed without its date is shown on the date (DgvImpuestos.CellValidationFails) until the date is given
    ''' (CellValidated); an empty name is shown.
    ''' </summary>
    <Fact>
    Public Sub TiposDeIvaBuscanSusCuentasYMuestranLoQueFalta()
        CreaMaestros()
        Dim Repercutido = Cuenta("477", "0923", "IVA REPERCUTIDO J")
        Dim Otra = Cuenta("700", "0923", "VENTAS J")
        Dim Falta = "477" & "9923".PadLeft(Repercutido.Length - 3, "0"c)
        Sql("DELETE FROM {E}.PGC WHERE ID = @p0", Falta)
        Dim F = AbreVentana("MnuTiposIva")
        Try
            Dim Errores = Campo(Of ErrorProvider)(F, "ErrorProvider")
            Dim Caja = Ctl(Of Control)(F, "TxtCtaIvaVentas")
            Muestra(Caja)
            Caja.Focus()
            Dim Listadas As New List(Of String)
            Dim Vistos = ConMensajes(Sub() Lanza(Caja, "OnKeyDown", New KeyEventArgs(Keys.F3)), Responde:=
                                     Function(Fo)
                                         If Fo.GetType.Name <> "FrmSmallList" Then Return False
                                         Dim Lista = Descendientes(Fo).OfType(Of System.Windows.Forms.ListView).First
                                         Listadas.AddRange(Lista.Items.Cast(Of ListViewItem).Select(Function(I) I.Text.Trim))
                                         Dim It = Lista.Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = Repercutido)
                                         If It Is Nothing Then Return False
                                         It.Selected = True
                                         Fo.DialogResult = DialogResult.OK
                                         Return True
                                     End Function)
            Assert.Equal({"FrmSmallList"}, Vistos.ToArray)
            Assert.Contains(Repercutido, Listadas)
            Assert.DoesNotContain(Otra, Listadas)
            Assert.True(Listadas.All(Function(C) C.StartsWith("477")), String.Join(", ", Listadas))
            Assert.Equal(Repercutido, Caja.Text)

            Assert.False(Deja(F, "TxtCtaIvaVentas", Falta))
            Assert.Equal("La cuenta contable proporcionada no existe en la base de datos.", Errores.GetError(Caja))
            Assert.True(Deja(F, "TxtCtaIvaVentas", Repercutido))
            Assert.Equal("", Errores.GetError(Caja))

            Dim G = Ctl(Of DGV)(F, "DgvImpuestos")
            Muestra(G)
            Celda(G, 0, "ClIVA", 21D, Acepta:=False)
            Assert.Equal("Debe indicar la fecha desde la que se aplican los porcentajes o eliminar la fila.", G.Rows(0).Cells(Col(G, "ClFecha")).ErrorText)
            Celda(G, 0, "ClFecha", Today)
            Assert.True(String.IsNullOrEmpty(G.Rows(0).Cells(Col(G, "ClFecha")).ErrorText))

            Dim Nombre = Ctl(Of Control)(F, "TxtNombre")
            Muestra(Nombre)
            Caja.Focus()
            Dim Ce As New System.ComponentModel.CancelEventArgs
            Lanza(Nombre, "OnValidating", Ce)
            Assert.True(Ce.Cancel)
            Assert.Equal("Debe indicar un nombre para el tipo de IVA.", Errores.GetError(Nombre))
            Assert.True(Deja(F, "TxtNombre", "IVA J"))
            Assert.Equal("", Errores.GetError(Nombre))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmFacturasRecibidas: the postal code typed gives the town (TxtCodPostal.TextChanged), the town search fills it
    ''' (CmdSearchPobla, SearchEnded); a line's base gives its VAT and total and the invoice's total (DgvDetalle
    ''' CellValueChanged), a surcharge the regime doesn't allow is kept back with its reason (CellValidating), and an
    ''' unknown VAT code is shown (CellValidationFails).
    ''' </summary>
    <Fact>
    Public Sub UnaFacturaRecibidaTomaPoblacionYCalculaSusLineas()
        CreaMaestros()
        CreaPoblaciones()
        Dim F = AbreVentana("MnuFactRecb")
        Try
            Dim Poblacion = Ctl(Of Control)(F, "CmbPoblacion")
            Assert.True(Deja(F, "TxtCodPostal", "J2301"))
            Assert.Contains(Poblacion.Text, {"VILLA J UNO", "VILLA J DOS"})
            Assert.Equal("PROVINCIA J", Ctl(Of Control)(F, "CmbProvincia").Text)
            Dim Vistos = ConMensajes(Sub() Lanza(Ctl(Of Control)(F, "CmdSearchPobla"), "OnClick", EventArgs.Empty), Responde:=
                                     EligeEnBusqueda("Código Postal", "J2301", "J23002"))
            Assert.Equal({"SearchWindow"}, Vistos.ToArray)
            Assert.Equal("VILLA J DOS", Poblacion.Text)
            Lanza(Poblacion, "OnEnter", EventArgs.Empty)
            Assert.Equal({"VILLA J DOS", "VILLA J UNO"}, DirectCast(Poblacion, System.Windows.Forms.ComboBox).Items.Cast(Of Object).Select(Function(I) CStr(I).Trim).OrderBy(Function(I) I).ToArray)

            Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbRegimenIva").SelectedIndex = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.RegimenGeneral
            Dim G = Ctl(Of DGV)(F, "DgvDetalle")
            Muestra(G)
            Celda(G, 0, "ClIVA", "01")
            Celda(G, 0, "ClBase", 100D)
            Assert.Equal(21D, CDec(G.Rows(0).Cells(Col(G, "ClImpIVA")).Value))
            Assert.Equal(0D, CDec(G.Rows(0).Cells(Col(G, "ClImpReq")).Value))
            Assert.Equal(121D, CDec(G.Rows(0).Cells(Col(G, "ClImpTotal")).Value))
            Assert.Equal(121D, CDec(CObj(Ctl(Of Control)(F, "TxtTotal")).Value))
            Celda(G, 0, "ClRetencion", 15D)
            Assert.Equal(106D, CDec(G.Rows(0).Cells(Col(G, "ClImpTotal")).Value))
            Assert.Equal(106D, CDec(CObj(Ctl(Of Control)(F, "TxtTotal")).Value))

            Celda(G, 0, "ClImpReq", 5.2D, Acepta:=False)
            Assert.StartsWith("No se puede indicar un importe para el recargo de equivalencia", G.Rows(0).Cells(Col(G, "ClImpReq")).ErrorText)
            Celda(G, 0, "ClIVA", "J9", Acepta:=False)
            Assert.Equal("No se ha encontrado el código de IVA proporcionado.", G.Rows(0).Cells(Col(G, "ClIVA")).ErrorText)
            Celda(G, 0, "ClIVA", "02")
            Assert.True(String.IsNullOrEmpty(G.Rows(0).Cells(Col(G, "ClIVA")).ErrorText))
        Finally
            Cerrar(F)
        End Try
    End Sub

    Private Shared Iterator Function Descendientes(C As Control) As IEnumerable(Of Control)
        For Each H As Control In C.Controls
            Yield H
            For Each N In Descendientes(H)
                Yield N
            Next
        Next
    End Function

End Class
