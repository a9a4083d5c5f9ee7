Imports Xunit
Imports System.Windows.Forms
Imports Pribeza.WinForms
Imports FENLEREN.Data.GlobalCompoments

''' <summary>
''' The Contabilidad and Tesorería menus of the main window: each job through its menu item, its form and the
''' form's own actions, behind the licence against the SQL Server stand-in. Accounts and codes of this file end
''' in 99xx or begin with T, so they meet no other test's.
''' </summary>
Public Class ContabilidadTests

    Private Const CtaCaja As String = "570009901"
    Private Const CtaCliente As String = "430009901"

    ''' <summary>A control of the form by its designer name.</summary>
    Private Shared Function Control(Of T As System.Windows.Forms.Control)(F As Form, Nombre As String) As T
        Dim Hallados = F.Controls.Find(Nombre, True)
        Assert.True(Hallados.Length > 0, "No hay control " & Nombre)
        Return CType(CObj(Hallados(0)), T)
    End Function

    ''' <summary>The main window, on this test's thread in the program's culture (its dates are day-first).</summary>
    Private Shared Sub Inicio()
        VentanaPrincipal()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
    End Sub

    Private Shared Function Escalar(Sql As String) As Object
        Return Preferences.CurrentConection.ExecuteScalar(String.Format(Sql, Preferences.CurrentSchema))
    End Function

    ''' <summary>
    ''' Answers the next message box with the button of that text, as the user does, and gives back what it said.
    ''' </summary>
    Private NotInheritable Class Respuesta
        Implements IDisposable
        Private ReadOnly Reloj As New Timer With {.Interval = 200}
        Friend Texto As String
        Friend ReadOnly Todos As New List(Of String)
        Friend Sub New(Boton As String)
            AddHandler Reloj.Tick, Sub()
                                       For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                           If Fo.GetType.Name <> "MessageBoxForm" Then Continue For
                                           Texto = Fo.Text & ": " & String.Join("|", Fo.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                               Where(Function(Fi) Fi.FieldType Is GetType(String)).Select(Function(Fi) CStr(Fi.GetValue(Fo))))
                                           Todos.Add(Texto)
                                           Dim B = Fo.Controls.OfType(Of Button).FirstOrDefault(Function(X) Boton.Split("|"c).Contains(X.Text.Replace("&", "")))
                                           If B IsNot Nothing Then B.PerformClick() Else Fo.Close()
                                       Next
                                   End Sub
            Reloj.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Reloj.Dispose()
        End Sub
    End Class

    Private Shared Sub Cuenta(ID As String, Nombre As String)
        Using T As New FENLEREN.Data.Maestros.Contabilidad.PGC
            If T.Read(ID) AndAlso T.Found Then Return
            T.Clear()
            T.ID = ID
            T.Nombre = Nombre
            Dim Tr = T.ICONN.NewTransaction
            Assert.True(T.Update(Tr), T.ICONN.LastErrorMsg?.Message)
            Tr.Commit()
        End Using
        Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM {0}.PGC WHERE ID = '" & ID & "'")))
    End Sub

    ''' <summary>A line of the entry grid as the user types it: account, comment, debit, credit (and cost centre).</summary>
    Private Shared Sub Apunte(G As DGV, Cta As String, Comentario As String, Debe As Decimal, Haber As Decimal, Optional CCoste As String = Nothing)
        Dim Fila As Integer = G.Rows.Count - 1
        Dim Fallos As New List(Of String)
        AddHandler G.CellValidationFails, Sub(s, e) Fallos.Add(e.FailReason.ToString)
        For Each Par In {New KeyValuePair(Of String, Object)("ClCuenta", Cta), New KeyValuePair(Of String, Object)("ClComentario", Comentario),
                         New KeyValuePair(Of String, Object)("ClDebe", Debe), New KeyValuePair(Of String, Object)("ClHaber", Haber)}.
                         Concat(If(CCoste Is Nothing, New KeyValuePair(Of String, Object)() {}, {New KeyValuePair(Of String, Object)("ClCCoste", CCoste)}))
            G.CurrentCell = G.Rows(Fila).Cells(G.Columns.OfType(Of DgvColumn).First(Function(C) C.Name = Par.Key).ColumnIndex)
            G.BeginEdit()
            G.EditorValue = Par.Value
            Assert.True(G.FindForm.ValidateChildren(), Par.Key & ": " & G.CurrentCell?.ErrorText & " " & String.Join(",", Fallos))
        Next
    End Sub

    <Fact>
    Public Sub UnAsientoCuadradoSeGuardaYUnoDescuadradoSeRechazaConElMensajeDelPrograma()
        Inicio()
        Cuenta(CtaCaja, "CAJA T")
        Cuenta(CtaCliente, "CLIENTE T")
        Dim F As DataForm = CType(AbreVentana("MnuAsientosContables"), DataForm)
        Dim R As New Respuesta("No")
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            ' The entry's date, in the year the form works in.
            Dim Fecha = Control(Of Pribeza.WinForms.DatePicker)(F, "TxtFecha")
            Fecha.DateValue = New Date(Preferences.CurrentEjercicio, 6, 30)
            Dim G = Control(Of DGV)(F, "DgvDetalle")
            Apunte(G, CtaCaja, "Cobro T", 100D, 0D)
            Apunte(G, CtaCliente, "Cobro T", 0D, 100D)
            Assert.True(F.Save(), String.Join(" / ", R.Todos) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Assert.Equal(2, CInt(Escalar("SELECT COUNT(*) FROM {0}.DetalleAsientos WHERE Comentario = 'Cobro T'")))
            Assert.Equal(100D, CDec(Escalar("SELECT SUM(Debe) - SUM(Haber) + 100 FROM {0}.DetalleAsientos WHERE Comentario = 'Cobro T'")))

            ' A new entry whose debit and credit differ: the program asks, the user answers No, nothing is stored.
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Fecha.DateValue = New Date(Preferences.CurrentEjercicio, 6, 30)
            Apunte(G, CtaCaja, "Descuadre T", 50D, 0D)
            Apunte(G, CtaCliente, "Descuadre T", 0D, 40D)
            Assert.False(F.Save())
            Assert.Contains("El asiento está descuadrado", R.Texto)
            Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM {0}.DetalleAsientos WHERE Comentario = 'Descuadre T'")))
        Finally
            Cierra(F)
            R.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The account search of the chart of accounts (MnuPgc, its window's search) opens with its digits filter at the
    ''' company's account length, so an account of that length is found by its name and chosen.
    ''' </summary>
    <Fact>
    Public Sub LaBusquedaDeCuentasEncuentraUnaCuentaDeLaLongitudDeLaEmpresa()
        Inicio()
        Cuenta(CtaCaja, "CAJA T")
        Dim F As DataForm = CType(AbreVentana("MnuPgc"), DataForm)
        Try
            Dim Vistos = ConMensajes(Sub() F.Search(), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "SearchWindow" Then Return False
                    Ctl(Of DGV)(Dlg, "GrFiltros").Rows.Cast(Of DGVRow).First(Function(R) CStr(R.Cells(0).Value) = "Nombre").Cells(2).Value = "CAJA T"
                    Pulsa(Dlg, "CmdBuscar")
                    Dim Fila = Ctl(Of System.Windows.Forms.ListView)(Dlg, "Lista").Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = CtaCaja)
                    If Fila Is Nothing Then Return False
                    Fila.Selected = True
                    Pulsa(Dlg, "CmdOk")
                    Return True
                End Function)
            Assert.Equal({"SearchWindow"}, Vistos.ToArray)
            Assert.Equal(CtaCaja, F.IDTextBox.Text.Trim)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>An issued invoice of the accounting book with one VAT line at 21%.</summary>
    Private Shared Sub FacturaEmitida(ID As String, Nfra As String, Nif As String, Nombre As String, Comentario As String)
        Dim Sql As String = String.Format("INSERT INTO {0}.FacturasEmitidas (ID, Ejercicio, Fecha, FechaOperacion, Nfra, Comentario, ImporteTotal, ImporteBase, ImporteIVA, ClNif, ClNombreFiscal, Contabilizable)" &
                                          " VALUES (@ID, @Ej, @Fecha, @Fecha, @Nfra, @Com, 121, 100, 21, @Nif, @Nombre, 1);" &
                                          " INSERT INTO {0}.DetalleFacturasEmitidas (ID, Ejercicio, FacturaEmitida, IDIva, BaseImponible, ImpIVA) VALUES (@ID, @Ej, @ID, '01', 100, 21)", Preferences.CurrentSchema)
        Assert.True(Preferences.CurrentConection.ExecuteNonQuery(Sql, New SqlClient.SqlParameter("@ID", ID), New SqlClient.SqlParameter("@Ej", Preferences.CurrentEjercicio),
                                                                 New SqlClient.SqlParameter("@Fecha", Today), New SqlClient.SqlParameter("@Nfra", Nfra), New SqlClient.SqlParameter("@Com", Comentario),
                                                                 New SqlClient.SqlParameter("@Nif", Nif), New SqlClient.SqlParameter("@Nombre", Nombre)), Preferences.CurrentConection.LastErrorMsg?.Message)
    End Sub

    ''' <summary>The company's certificate (tests/run sets SII_CERTIFICADO), stored without a password as the company record keeps it.</summary>
    Private Shared Sub CertificadoDeLaEmpresa()
        Using Cert As New Security.Cryptography.X509Certificates.X509Certificate2(Environment.GetEnvironmentVariable("SII_CERTIFICADO"), "x", Security.Cryptography.X509Certificates.X509KeyStorageFlags.Exportable)
            Preferences.CurrentEmpresa.Certificado = Cert.Export(Security.Cryptography.X509Certificates.X509ContentType.Pkcs12, "")
        End Using
        Dim Tr = Preferences.CurrentConection.NewTransaction
        Assert.True(Preferences.CurrentEmpresa.Update(Tr), Preferences.CurrentConection.LastErrorMsg?.Message)
        Tr.Commit()
    End Sub

    ''' <summary>
    ''' FrmSII sends the checked issued invoices to the agency's stand-in (tests/run starts it and sets SII_SERVIDOR
    ''' and SII_CERTIFICADO) with the company's certificate, and stores the state each record gets back.
    ''' </summary>
    <Fact>
    Public Sub FrmSIIEnviaLasFacturasEmitidasYGuardaElEstadoDeCadaUna()
        Inicio()
        CertificadoDeLaEmpresa()
        Dim Serie As String = ""
        Dim F As Form = AbreVentana("MnuSII")
        Dim R As New Respuesta("Aceptar")
        Dim Buscar = Sub() F.GetType.GetMethod("DoSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, New Object() {False})
        Dim Estado = Function(N As String) Escalar("SELECT Estado FROM {0}.SII WHERE TipoRegistro = 0 AND Nfra = '" & N & "'")
        Try
            Dim L = Control(Of Pribeza.WinForms.ListView)(F, "LstFacturasEmitidas")
            ' Mono's TLS client now and then loses a send in a full run (the stand-in sees the handshake cut, or
            ' answers and the client waits till its time-out): the program then stores and shows nothing, and the
            ' user sends again. Sent again as two new invoices, as the agency may have taken the first two.
            For Intento As Integer = 1 To 2
                Serie = "TS" & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
                FacturaEmitida("T9910" & (2 * Intento - 1), Serie & "-1", "A87654321", "CLIENTE T SA", "Venta T")
                ' No description of the operation: the agency refuses the record.
                FacturaEmitida("T9910" & (2 * Intento), Serie & "-2", "A87654321", "CLIENTE T SA", "")
                Buscar()
                For i As Integer = 0 To L.VirtualListSize - 1
                    If CStr(L.GetVirtualValue(i, "NFra")).StartsWith(Serie) Then L.SetVirtualItemCheck(i, True)
                Next
                Assert.Equal(2, L.VirtualCheckedIndices.Count)
                ' What earlier sends left behind is finalized first: Mono's finalizers may abort connections, and with
                ' them one a send is using (seen at the stand-in as a reset or an end of stream).
                GC.Collect() : GC.WaitForPendingFinalizers()
                Control(Of ToolStrip)(F, "MainToolStrip").Items.Find("TsEnviarDatos", True).First.PerformClick()
                Application.DoEvents()
                If Estado(Serie & "-1") IsNot Nothing Then Exit For
            Next

            Assert.True(Estado(Serie & "-1") IsNot Nothing, String.Join(" / ", R.Todos))
            Assert.Equal(CInt(FENLEREN.Data.Movimientos.Contabilidad.EstadosSII.Aceptada), CInt(Estado(Serie & "-1")))
            Assert.Equal(CInt(FENLEREN.Data.Movimientos.Contabilidad.EstadosSII.Rechazada), CInt(Estado(Serie & "-2")))
            ' The agency's answer is kept with the record: the refusal names the missing field.
            Assert.Contains("DescripcionOperacion", CStr(Escalar("SELECT TOP(1) D.Mensaje FROM {0}.DetalleSII D JOIN {0}.SII S ON S.ID = D.SII WHERE S.Nfra = '" & Serie & "-2'")))
            ' Listed again, the accepted one shows as sent and the refused one is still to be sent (alta).
            Buscar()
            Dim Envios = Enumerable.Range(0, L.VirtualListSize).Where(Function(i) CStr(L.GetVirtualValue(i, "NFra")).StartsWith(Serie)).
                OrderBy(Function(i) CStr(L.GetVirtualValue(i, "NFra"))).Select(Function(i) CStr(L.GetVirtualValue(i, "Envio"))).ToArray
            Assert.Equal({"OK", "ALTA"}, Envios)
        Finally
            Cierra(F)
            R.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The received invoices' tab of FrmSII: a posted supplier's invoice is sent with its deductible VAT and shows as sent.
    ''' Saved again unchanged it is offered again (MOD); sent, it is found as the agency has it (the same hash), so
    ''' nothing goes out and the row shows as sent again, on the supplier's one SII record.
    ''' </summary>
    <Fact>
    Public Sub FrmSIIEnviaLasFacturasRecibidasYUnaGuardadaSinCambiosQuedaEnviada()
        Inicio()
        CertificadoDeLaEmpresa()
        Dim Nfra As String = ""
        Dim F As Form = AbreVentana("MnuSII")
        Dim R As New Respuesta("Aceptar")
        Dim Registros = Function() CInt(Escalar("SELECT COUNT(*) FROM {0}.SII WHERE TipoRegistro = 1 AND Nfra = '" & Nfra & "'"))
        Try
            Control(Of TabControl)(F, "MainTabControl").SelectedTab = Control(Of TabPage)(F, "TbpRecibidas")
            Dim L = Control(Of Pribeza.WinForms.ListView)(F, "LstFacturasRecibidas")
            Dim Fila = Function() Enumerable.Range(0, L.VirtualListSize).Single(Function(i) CStr(L.GetVirtualValue(i, "NFra")) = Nfra)
            Dim Enviar = Sub()
                             F.GetType.GetMethod("DoSearch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, New Object() {False})
                             L.SetVirtualItemCheck(Fila(), True)
                             Assert.Equal(1, L.VirtualCheckedIndices.Count)
                             GC.Collect() : GC.WaitForPendingFinalizers()
                             Control(Of ToolStrip)(F, "MainToolStrip").Items.Find("TsEnviarDatos", True).First.PerformClick()
                             Application.DoEvents()
                         End Sub
            ' A send lost by Mono's TLS client stores nothing: sent again as a new invoice (see the issued invoices' test).
            For Intento As Integer = 1 To 2
                Nfra = "TR" & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
                Assert.True(Preferences.CurrentConection.ExecuteNonQuery(String.Format("INSERT INTO {0}.FacturasRecibidas (ID, Ejercicio, FechaFactura, FechaValor, FechaContable, Nfra, Comentario, ImporteTotal, ImporteBase, ImporteIVA, PrNif, PrNombreFiscal, Contabilizable)" &
                    " VALUES (@ID, @Ej, @Fecha, @Fecha, @Fecha, @Nfra, 'Compra T', 121, 100, 21, 'B87654321', 'PROVEEDOR T SL', 1);" &
                    " INSERT INTO {0}.DetalleFacturasRecibidas (ID, Ejercicio, FacturaRecibida, IDIva, BaseImponible, ImpIVA) VALUES (@ID, @Ej, @ID, '01', 100, 21)", Preferences.CurrentSchema),
                    New SqlClient.SqlParameter("@ID", "T9920" & Intento), New SqlClient.SqlParameter("@Ej", Preferences.CurrentEjercicio),
                    New SqlClient.SqlParameter("@Fecha", Today), New SqlClient.SqlParameter("@Nfra", Nfra)), Preferences.CurrentConection.LastErrorMsg?.Message)
                Enviar()
                If Registros() > 0 Then Exit For
            Next
            Assert.True(Registros() > 0, String.Join(" / ", R.Todos))
            Assert.Equal(CInt(FENLEREN.Data.Movimientos.Contabilidad.EstadosSII.Aceptada), CInt(Escalar("SELECT Estado FROM {0}.SII WHERE TipoRegistro = 1 AND NIF = 'B87654321' AND Nfra = '" & Nfra & "'")))
            Assert.Equal("OK", CStr(L.GetVirtualValue(Fila(), "Envio")))

            ' Saved again with nothing changed: a new version of the invoice, so the list offers it again.
            Assert.True(Preferences.CurrentConection.ExecuteNonQuery(String.Format("UPDATE {0}.FacturasRecibidas SET Comentario = Comentario WHERE Nfra = @Nfra", Preferences.CurrentSchema), New SqlClient.SqlParameter("@Nfra", Nfra)))
            Enviar()
            Assert.Equal("OK", CStr(L.GetVirtualValue(Fila(), "Envio")))
            Assert.Equal(1, Registros())
        Finally
            Cierra(F)
            R.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A cash expense entered in FrmMovCaja (Tesorería > Movimientos de caja) and the register's closing in FrmCierreCaja:
    ''' the closing lists the movement, computes the cash expected and the difference counted, and claims the movement.
    ''' </summary>
    <Fact>
    Public Sub UnMovimientoDeCajaSeGuardaYElCierreDeCajaLoCuentaYLoCierra()
        Inicio()
        Preferences.CurrentConection.ExecuteNonQuery(String.Format("IF NOT EXISTS (SELECT 1 FROM {0}.Cajas WHERE ID = 'T9') INSERT INTO {0}.Cajas (ID, Nombre) VALUES ('T9', 'CAJA T')", Preferences.CurrentSchema))
        Preferences.CurrentConection.ExecuteNonQuery("IF NOT EXISTS (SELECT 1 FROM Main.Conceptos WHERE ID = 'T9') INSERT INTO Main.Conceptos (ID, Descripcion) VALUES ('T9', 'GASTOS T')")
        Dim Vendedor As String = CStr(Escalar("SELECT MIN(ID) FROM {0}.Vendedores"))

        Dim F As DataForm = CType(AbreVentana("MnuMovCaja"), DataForm)
        Dim R As New Respuesta("Yes|Sí")
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Control(Of Pribeza.WinForms.ComboBox)(F, "CmbCaja").DataBaseValue = "T9"
            Control(Of Pribeza.WinForms.ComboBox)(F, "CmbConcepto").DataBaseValue = "T9"
            Control(Of Pribeza.WinForms.ComboBox)(F, "CmbTipo").DataBaseValue = CInt(FENLEREN.Data.Movimientos.Tesoreria.MovsCaja.TiposDeMovimiento.Gasto)
            Control(Of Pribeza.WinForms.NumericTextBox)(F, "TxtImporte").Value = 25D
            Control(Of Pribeza.WinForms.TextBox)(F, "TxtObservaciones").Text = "Taxi T"
            Dim TxtVendedor = Control(Of Pribeza.WinForms.TextBox)(F, "TxtVendedor")
            TxtVendedor.Text = Vendedor
            Assert.True(F.Save(), String.Join(" / ", R.Todos) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Assert.Equal(1, CInt(Escalar("SELECT COUNT(*) FROM {0}.MovsCaja WHERE Caja = 'T9' AND Concepto = 'T9' AND TipoMovimiento = 1 AND Importe = 25 AND CierreCaja IS NULL")))
        Finally
            Cierra(F)
        End Try

        Dim C As Form = AbreVentana("MnuCierreCaja")
        Try
            Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim Campo = Function(Nombre As String) If(C.GetType.GetField(Nombre, Privado), C.GetType.GetField("_" & Nombre, Privado)).GetValue(C)
            CType(Campo("TxtCaja"), System.Windows.Forms.TextBox).Text = "T9"
            CType(Campo("CmdCargar"), System.Windows.Forms.Button).PerformClick()
            Assert.Equal(-25D, CDec(CType(Campo("TxtMovimientos"), Pribeza.WinForms.NumericTextBox).Value))
            CType(Campo("TxtArqueo"), Pribeza.WinForms.NumericTextBox).Value = 100D
            CType(Campo("TxtRecuento"), Pribeza.WinForms.NumericTextBox).Value = 70D
            ' Opening float 100 less the expense of 25 leaves 75 expected; 70 counted is 5 short.
            Assert.Equal(75D, CDec(CType(Campo("TxtTotalEfectivo"), Pribeza.WinForms.NumericTextBox).Value))
            Assert.Equal(-5D, CDec(CType(Campo("TxtDescuadre"), Pribeza.WinForms.NumericTextBox).Value))
            CType(Campo("CmdCerrar"), System.Windows.Forms.Button).PerformClick()
            Assert.Equal(0, CInt(Escalar("SELECT COUNT(*) FROM {0}.MovsCaja WHERE Caja = 'T9' AND CierreCaja IS NULL")))
            Assert.Equal(-5D, CDec(Escalar("SELECT Recuento - TotalEfectivo FROM {0}.CierresCaja WHERE Caja = 'T9'")))
        Finally
            Cierra(C)
            R.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' FrmFacturasRecibidas: the receipts list's menu opens the due-date dialog of the invoice (DlgModificaPagos) and the
    ''' strip's payments button opens the window that posts payment receipts.
    ''' </summary>
    <Fact>
    Public Sub FrmFacturasRecibidasAbreSusVencimientosYLaContabilizacionDePagos()
        Inicio()
        Dim F As Form = AbreVentana("MnuFactRecb")
        Dim Vistos As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick, Sub()
                                   For Each Fo As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If Fo.Modal Then Vistos.Add(Fo.GetType.Name) : Fo.Close()
                                   Next
                               End Sub
        Reloj.Start()
        Dim Abierta As Form = Nothing
        Try
            Dim Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
            CType(F.GetType.GetProperty("MnuModificaVctos", Privado).GetValue(F), ToolStripItem).PerformClick()
            Assert.Contains("DlgModificaPagos", Vistos)

            Dim Antes = Application.OpenForms.Cast(Of Form).ToList
            CType(F.GetType.GetProperty("TsContabilizarPagos", Privado).GetValue(F), ToolStripItem).PerformClick()
            Application.DoEvents()
            Abierta = Application.OpenForms.Cast(Of Form).Except(Antes).FirstOrDefault
            Assert.Equal("FrmContaRecibosPago", Abierta?.GetType.Name)
        Finally
            If Abierta IsNot Nothing Then Cierra(Abierta)
            Cierra(F)
            Reloj.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' FrmMod303 (Contabilidad > Modelo 303): the VAT charged and the VAT deducted, typed in their boxes, carry through
    ''' the return's totals to the result (27 - 45 = 46, the attributable share in 66, the result in 71).
    ''' </summary>
    <Fact>
    Public Sub ElModelo303CalculaElResultadoDesdeLasCuotas()
        Inicio()
        Dim F As DataForm = CType(AbreVentana("MnuMod303Actual"), DataForm)
        Dim R As New Respuesta("No")
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Dim Casilla = Function(N As String) Control(Of Pribeza.WinForms.NumericTextBox)(F, "TxtCasilla" & N)
            For Each N In {"03", "06", "09", "11", "13", "15", "18", "21", "24", "26", "29", "31", "33", "35", "37", "39", "41", "42", "43", "44", "68", "70", "76", "77", "78"}
                Casilla(N).Value = 0D
            Next
            Casilla("65").Value = 100D
            Casilla("03").Value = 210D    ' 21% of 1.000
            Casilla("06").Value = 10D     ' 10% of 100
            Casilla("29").Value = 42D     ' 21% of 200 deducted
            Assert.Equal(220D, CDec(Casilla("27").Value))
            Assert.Equal(42D, CDec(Casilla("45").Value))
            Assert.Equal(178D, CDec(Casilla("46").Value))
            ' Half the result attributable to the State: 89.00.
            Casilla("65").Value = 50D
            Assert.Equal(89D, CDec(Casilla("66").Value))
            Casilla("70").Value = 9D
            Assert.Equal(80D, CDec(Casilla("71").Value))
        Finally
            Cierra(F)
            R.Dispose()
        End Try
    End Sub

    ''' <summary>A journal entry of one line on the account, stored as the journal keeps it, if it isn't there yet.</summary>
    Private Shared Sub ApunteGuardado(Asiento As String, Fecha As Date, Cta As String, Comentario As String, Debe As Decimal, Haber As Decimal)
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.Asientos WHERE Ejercicio = @p0 AND ID = @p1)" &
            " BEGIN INSERT INTO {E}.Asientos (ID, Ejercicio, Fecha, FechaValor, Debe, Haber) VALUES (@p1, @p0, @p2, @p2, @p4, @p5);" &
            " INSERT INTO {E}.DetalleAsientos (ID, Ejercicio, Asiento, Fecha, Cuenta, Comentario, Debe, Haber) VALUES (@p1 + '0001', @p0, @p1, @p2, @p3, @p6, @p4, @p5) END",
            Preferences.CurrentEjercicio, Asiento, Fecha, Cta, Debe, Haber, Comentario)
    End Sub

    ''' <summary>
    ''' FrmExtracto (Contabilidad > Extracto): the account typed in lists its entries in date order, each with the
    ''' balance carried to that line.
    ''' </summary>
    <Fact>
    Public Sub ElExtractoMuestraLosApuntesDeLaCuentaConSuSaldo()
        Inicio()
        Const CtaBanco As String = "572009901"
        Cuenta(CtaBanco, "BANCO T")
        Dim Ej = Preferences.CurrentEjercicio
        ApunteGuardado("TX9902", New Date(Ej, 2, 15), CtaBanco, "Pago T", 0D, 30D)
        ApunteGuardado("TX9901", New Date(Ej, 1, 15), CtaBanco, "Ingreso T", 100D, 0D)
        Dim F As Form = AbreVentana("MnuExtracto")
        Try
            Escribe(F, "TxtCuenta", CtaBanco)
            Dim G = Ctl(Of DGV)(F, "DgvApuntes")
            Dim Filas = G.Rows.Cast(Of DGVRow).Select(Function(R) (CStr(R.Cells(Col(G, "ClComentario")).Value), CDec(R.Cells(Col(G, "ClSaldo")).Value))).ToArray
            Assert.Equal({("Ingreso T", 100D), ("Pago T", 70D)}, Filas)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>Our bank T901 (its BIC bank TB99), with the IBAN and SWIFT a tax return's payment names.</summary>
    Private Shared Sub BancoT()
        Cuenta("572009901", "BANCO T")
        Using Bic As New FENLEREN.Data.Maestros.Tesoreria.Bancos
            If Not Bic.Read("TB99") OrElse Not Bic.Found Then
                Bic.Clear()
                Bic.ID = "TB99"
                Bic.Item("Nombre") = "BANCO BIC T"
                Bic.Item("SWIFT") = "CAIXESBBXXX"
                Assert.True(Bic.Update(), Bic.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Using B As New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
            If B.Read("T901") AndAlso B.Found Then Return
            B.Clear()
            B.ID = "T901"
            B.Item("Nombre") = "BANCO T"
            B.Item("IBAN") = "ES7921000813610123456789"
            B.Item("Banco") = "TB99"
            B.Item("Sufijo") = "1"
            B.Item("CuentaTesoreria") = "572009901"
            Assert.True(B.Update(), B.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>A private field of a window or dialog built in code (its controls have no names).</summary>
    Private Shared Function Miembro(Of T)(F As Object, Nombre As String) As T
        Dim Fi = F.GetType.GetField(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If Fi Is Nothing Then Fi = F.GetType.GetField("_" & Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.True(Fi IsNot Nothing, "No hay campo " & Nombre)
        Return DirectCast(Fi.GetValue(F), T)
    End Function

    ''' <summary>Answers Mono's file dialog: the file name typed in its box, then its Save/Open button.</summary>
    Friend Shared Function Fichero(Dlg As Form, Ruta As String) As Boolean
        Const Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Dueño = Dlg.GetType.GetField("owner", Privado)?.GetValue(Dlg)
        If TypeOf Dueño IsNot FileDialog Then Return False
        DirectCast(GetType(FileDialog).GetField("fileNameComboBox", Privado).GetValue(Dueño), System.Windows.Forms.ComboBox).Text = Ruta
        DirectCast(GetType(FileDialog).GetField("openSaveButton", Privado).GetValue(Dueño), Button).PerformClick()
        ' A dialog that didn't take the name is closed, so the test fails instead of waiting.
        If Dlg.Visible Then Dlg.Close()
        Return True
    End Function

    ''' <summary>
    ''' FrmMod303's "Exportar fichero para AEAT": the return of the first quarter is saved, its declaration data asked
    ''' (DlgDatos303, with the bank) and the AEAT file written where the user says, with the result of box 71.
    ''' </summary>
    <Fact>
    Public Sub ElModelo303EscribeSuFicheroParaLaAEAT()
        Inicio()
        ' A year no other test uses (the working date in the status bar): no invoice fills the boxes typed here.
        Dim FechaTrabajo = Campo(Of FENLEREN.Windows.Components.NumericTextBoxMenuItem)(VentanaPrincipal(), "TxtFechaTrabajo")
        FechaTrabajo.DateValue = New Date(2023, 2, 10)
        Try
            BancoT()
            ' A folder of its own: the file dialog lists it, and later dialogs start there.
            Dim Carpeta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "T303-" & Guid.NewGuid.ToString("N"))).FullName
            Dim Ruta = IO.Path.Combine(Carpeta, "modelo303.txt")
            ' The folder the program offers for tax files (its setting): the dialog opens there, an existing folder.
            FENLEREN.Windows.Config.Config.PathExportacionModelosFiscales = Carpeta
            Dim F As DataForm = CType(AbreVentana("MnuMod303Actual"), DataForm)
            Try
                F.IDTextBox.Text = ""
                Assert.True(F.IDTextBox.Validar())
                Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbPeriodo").SelectedIndex = 0
                Dim Casilla = Function(N As String) Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtCasilla" & N)
                For Each N In {"03", "06", "09", "11", "13", "15", "18", "21", "24", "26", "29", "31", "33", "35", "37", "39", "41", "42", "43", "44", "68", "70", "76", "77", "78"}
                    Casilla(N).Value = 0D
                Next
                Casilla("65").Value = 100D
                Casilla("03").Value = 210D
                Casilla("29").Value = 42D
                Assert.Equal(168D, CDec(Casilla("71").Value))
                Dim Exportar = Campo(Of ToolStrip)(F, "MainStrip").Items.OfType(Of ToolStripButton).First(Function(B) B.Text = "Exportar fichero para AEAT")
                Dim Vistos = ConMensajes(Sub() Exportar.PerformClick(), Boton:="Sí|Yes", Responde:=
                    Function(Dlg)
                        If TypeOf Dlg Is FENLEREN.Windows.Movimientos.Contabilidad.DlgDatos303 Then
                            Miembro(Of System.Windows.Forms.TextBox)(Dlg, "TxtBanco").Text = "T901"
                            Miembro(Of Button)(Dlg, "CmdAceptar").PerformClick()
                            Return True
                        End If
                        Return Fichero(Dlg, Ruta)
                    End Function)
                Assert.True(IO.File.Exists(Ruta), String.Join(" / ", Vistos))
                Dim Texto = IO.File.ReadAllText(Ruta)
                Dim Ej = Preferences.CurrentEjercicio
                Assert.StartsWith("<T3030" & Ej & "1T0000>", Texto)
                Assert.EndsWith("</T3030" & Ej & "1T0000>", Texto)
                ' The result, 168.00, in box 71 of the last page (15 integer digits and 2 decimals).
                Assert.Contains("000000000000168" & "00 ", Texto.Substring(Texto.IndexOf("<T30303000>")))
            Finally
                Cerrar(F)
                IO.Directory.Delete(Carpeta, True)
            End Try
        Finally
            FechaTrabajo.DateValue = Today
        End Try
    End Sub

    ''' <summary>
    ''' FrmMod303: a return with box 78 above box 110 is refused with its message and not stored.
    ''' </summary>
    <Fact>
    Public Sub ElModelo303NoGuardaLaCasilla78SuperiorALa110()
        Inicio()
        Dim FechaTrabajo = Campo(Of FENLEREN.Windows.Components.NumericTextBoxMenuItem)(VentanaPrincipal(), "TxtFechaTrabajo")
        FechaTrabajo.DateValue = New Date(2022, 2, 10)
        Try
            Dim F As DataForm = CType(AbreVentana("MnuMod303Actual"), DataForm)
            Try
                F.IDTextBox.Text = ""
                Assert.True(F.IDTextBox.Validar())
                Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbPeriodo").SelectedIndex = 0
                Dim Casilla = Function(N As String) Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtCasilla" & N)
                For Each N In {"03", "06", "09", "11", "13", "15", "18", "21", "24", "26", "29", "31", "33", "35", "37", "39", "41", "42", "43", "44", "65", "68", "70", "76", "77", "78", "110"}
                    Casilla(N).Value = 0D
                Next
                Casilla("110").Value = 100D
                Casilla("78").Value = 200D
                Dim Ok As Boolean
                Dim Vistos = ConMensajes(Sub() Ok = F.Save())
                Assert.False(Ok, String.Join(" / ", Vistos))
                Assert.Contains(Vistos, Function(V) V.Contains("casilla 78 no puede ser superior"))
                Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM {E}.Modelo303 WHERE Ejercicio = 2022")))
            Finally
                Cerrar(F)
            End Try
        Finally
            FechaTrabajo.DateValue = Today
        End Try
    End Sub

    ''' <summary>
    ''' FrmMod303_Junio2021 (Contabilidad > Modelo 303, the June 2021 form): a new return of the second quarter is saved
    ''' with that period.
    ''' </summary>
    <Fact>
    Public Sub ElModelo303DeJunio2021GuardaSuPeriodo()
        Inicio()
        Dim FechaTrabajo = Campo(Of FENLEREN.Windows.Components.NumericTextBoxMenuItem)(VentanaPrincipal(), "TxtFechaTrabajo")
        FechaTrabajo.DateValue = New Date(2021, 8, 10)
        Try
            Dim F As DataForm = CType(AbreVentana("MnuMod303_Jun21"), DataForm)
            Try
                F.IDTextBox.Text = ""
                Assert.True(F.IDTextBox.Validar())
                Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbPeriodo").SelectedIndex = 1
                Dim Pendientes As New Stack(Of Control)({F})
                While Pendientes.Count > 0
                    Dim C = Pendientes.Pop()
                    For Each Hijo As Control In C.Controls
                        Pendientes.Push(Hijo)
                    Next
                    Dim Casilla = TryCast(C, Pribeza.WinForms.NumericTextBox)
                    If Casilla IsNot Nothing AndAlso C.Name.StartsWith("TxtCasilla") AndAlso Casilla.Value Is Nothing Then Casilla.Value = 0D
                End While
                Dim Ok As Boolean
                Dim Vistos = ConMensajes(Sub() Ok = F.Save())
                Assert.True(Ok, String.Join(" / ", Vistos))
                Assert.Equal(1, CInt(Sql("SELECT Periodo FROM {E}.Modelo303 WHERE Ejercicio = 2021")))
            Finally
                Cerrar(F)
            End Try
        Finally
            FechaTrabajo.DateValue = Today
        End Try
    End Sub

    ''' <summary>
    ''' FrmLiquidaIVA (Contabilidad > Liquidación de IVA): the period's balances of output VAT (477) and input VAT (472)
    ''' are listed with the result, and the settlement entry posted cancels them against Hacienda acreedora (4750).
    ''' </summary>
    <Fact>
    Public Sub LaLiquidacionDeIVAContabilizaElResultadoDelPeriodo()
        Inicio()
        Dim Dia As New Date(Preferences.CurrentEjercicio, 11, 29)
        Dim Hacienda = "4750".PadRight(Preferences.CurrentEmpresa.PgcChars, "0"c)
        Cuenta("477009901", "IVA REPERCUTIDO T")
        Cuenta("472009901", "IVA SOPORTADO T")
        Cuenta(Hacienda, "HP ACREEDORA POR IVA")
        ' The settlement of an earlier run goes, so the period's VAT is to settle again.
        Dim Comentario = String.Format("Liquidación IVA {0:dd/MM/yyyy} - {0:dd/MM/yyyy}", Dia)
        Sql("DELETE FROM {E}.Asientos WHERE Ejercicio = @p0 AND ID IN (SELECT Asiento FROM {E}.DetalleAsientos WHERE Ejercicio = @p0 AND Comentario = @p1);" &
            " DELETE FROM {E}.DetalleAsientos WHERE Ejercicio = @p0 AND Comentario = @p1", Preferences.CurrentEjercicio, Comentario)
        ApunteGuardado("TL9901", Dia, "477009901", "IVA T", 0D, 210D)
        ApunteGuardado("TL9902", Dia, "472009901", "IVA T", 42D, 0D)

        Dim F As Form = AbreVentana("MnuLiquidacionIVA")
        Try
            Miembro(Of Pribeza.WinForms.DatePicker)(F, "TxtDesde").DateValue = Dia
            Miembro(Of Pribeza.WinForms.DatePicker)(F, "TxtHasta").DateValue = Dia
            Miembro(Of Button)(F, "CmdCalcular").PerformClick()
            Assert.Equal(2, Miembro(Of System.Windows.Forms.ListView)(F, "LstCuentas").Items.Count)
            Assert.Equal(210D, CDec(Miembro(Of Pribeza.WinForms.NumericTextBox)(F, "TxtRepercutido").Value))
            Assert.Equal(42D, CDec(Miembro(Of Pribeza.WinForms.NumericTextBox)(F, "TxtSoportado").Value))
            Assert.Equal(168D, CDec(Miembro(Of Pribeza.WinForms.NumericTextBox)(F, "TxtResultado").Value))

            Dim Vistos = ConMensajes(Sub() Miembro(Of Button)(F, "CmdContabilizar").PerformClick())
            Assert.Contains(Vistos, Function(V) V.Contains("Se ha generado el asiento"))
            Dim Linea = Function(Cta As String) CDec(Sql("SELECT SUM(Debe - Haber) FROM {E}.DetalleAsientos WHERE Ejercicio = @p0 AND Comentario = @p1 AND Cuenta = @p2", Preferences.CurrentEjercicio, Comentario, Cta))
            Assert.Equal(210D, Linea("477009901"))
            Assert.Equal(-42D, Linea("472009901"))
            Assert.Equal(-168D, Linea(Hacienda))
            ' Settled, the period has no VAT balance left to list.
            Assert.Equal(0, Miembro(Of System.Windows.Forms.ListView)(F, "LstCuentas").Items.Count)
        Finally
            Cierra(F)
        End Try
    End Sub

    ''' <summary>An issued invoice of the accounting book of that total (its base and 21% VAT), if it isn't there yet.</summary>
    Private Shared Sub FacturaEmitidaDe(ID As String, Fecha As Date, Nif As String, Nombre As String, Total As Decimal, Optional TipoIva As Integer = 0, Optional Pais As String = "ES")
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.FacturasEmitidas WHERE ID = @p0)" &
            " BEGIN INSERT INTO {E}.FacturasEmitidas (ID, Ejercicio, Fecha, FechaOperacion, Nfra, Comentario, ImporteTotal, ImporteBase, ImporteIVA, ClNif, ClNombreFiscal, TipoIva, Pais, Contabilizable)" &
            " VALUES (@p0, @p1, @p2, @p2, @p0, N'Venta T', @p5, @p6, @p5 - @p6, @p3, @p4, @p7, @p8, 1);" &
            " INSERT INTO {E}.DetalleFacturasEmitidas (ID, Ejercicio, FacturaEmitida, IDIva, BaseImponible, ImpIVA) VALUES (@p0, @p1, @p0, '01', @p6, @p5 - @p6) END",
            ID, Fecha.Year, Fecha, Nif, Nombre, Total, Math.Round(Total / 1.21D, 2), TipoIva, Pais)
    End Sub

    ''' <summary>
    ''' FrmMod347 (Contabilidad > Modelo 347): a new declaration searches the year's invoices and lists each operator
    ''' over 3.005,06 with its yearly amount; one below the threshold is left out.
    ''' </summary>
    <Fact>
    Public Sub ElModelo347ListaSusOperadores()
        Inicio()
        Dim Ej = Preferences.CurrentEjercicio
        FacturaEmitidaDe("T99347", New Date(Ej, 5, 10), "B99347001", "OPERADOR 347 T", 5000D)
        FacturaEmitidaDe("T99348", New Date(Ej, 5, 10), "B99347002", "MENOR 347 T", 300D)
        ' The year's declaration of an earlier run goes: a normal one is refused while another exists.
        Sql("DELETE FROM {E}.DetalleOperadores347 WHERE Ejercicio = @p0; DELETE FROM {E}.Modelo347 WHERE Ejercicio = @p0", Ej)
        Dim F As Form = AbreVentana("MnuMod347")
        Try
            Dim Vistos = ConMensajes(Sub() Pulsa(F, "BtnNuevoModelo"), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "FindWindow" Then Return False
                    Pulsa(Dlg, "CmdBuscar")
                    Return True
                End Function)
            Dim G = Ctl(Of DGV)(F, "DgvOperadores")
            Dim Nifs = G.Rows.Cast(Of DGVRow).Select(Function(R) CStr(R.Cells(Col(G, "ClNumero")).Value)).ToList
            Assert.True(Nifs.Contains("B99347001"), String.Join(" / ", Vistos) & " | " & String.Join(", ", Nifs))
            Assert.DoesNotContain("B99347002", Nifs)
            Dim Fila = G.Rows.Cast(Of DGVRow).First(Function(R) CStr(R.Cells(Col(G, "ClNumero")).Value) = "B99347001")
            Assert.Equal(5000D, CDec(Fila.Cells(Col(G, "ClImporte")).Value))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleOperadores347 WHERE Ejercicio = @p0 AND Numero = 'B99347001'", Ej)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmMod349 (Contabilidad > Modelo 349): a new declaration of the first quarter searches the intra-community
    ''' invoices (VAT regime 3) and lists each operator with its country and taxable base.
    ''' </summary>
    <Fact>
    Public Sub ElModelo349ListaSusOperadores()
        Inicio()
        Dim Ej = Preferences.CurrentEjercicio
        FacturaEmitidaDe("T99390", New Date(Ej, 2, 10), "FR12345678901", "OPERADOR 349 T", 1210D, 3, "FR")
        ' The quarter's declaration of an earlier run goes: a normal one is refused while another exists.
        Sql("DELETE FROM {E}.DetalleOperadores349 WHERE Ejercicio = @p0; DELETE FROM {E}.Modelo349 WHERE Ejercicio = @p0 AND Periodo = 0", Ej)
        Dim F As Form = AbreVentana("MnuMod349")
        Try
            Dim Nuevo = Campo(Of ToolStrip)(F, "MainStrip").Items.Find("BtnNuevoModelo", False).First
            Dim Vistos = ConMensajes(Sub() Nuevo.PerformClick(), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "FindWindow" Then Return False
                    Pulsa(Dlg, "CmdBuscar")
                    Return True
                End Function)
            Dim G = Ctl(Of DGV)(F, "DgvOperadores")
            Dim Fila = G.Rows.Cast(Of DGVRow).FirstOrDefault(Function(R) CStr(R.Cells(Col(G, "ClNumero")).Value) = "FR12345678901")
            Assert.True(Fila IsNot Nothing, String.Join(" / ", Vistos) & " | " & String.Join(", ", G.Rows.Cast(Of DGVRow).Select(Function(R) CStr(R.Cells(Col(G, "ClNumero")).Value))))
            Assert.Equal("FR", CStr(Fila.Cells(Col(G, "ClCdPais")).Value))
            Assert.Equal(1000D, CDec(Fila.Cells(Col(G, "ClImporte")).Value))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleOperadores349 WHERE Ejercicio = @p0 AND Numero = 'FR12345678901'", Ej)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>A payment receipt issued that day, paid in full by a journal entry of the other date.</summary>
    Private Shared Sub ReciboPagado(ID As String, Emision As Date, Pago As Date, Importe As Decimal)
        Dim Asiento = "TP" & ID.Substring(ID.Length - 4)
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.RecibosPago WHERE ID = @p0)" &
            " BEGIN INSERT INTO {E}.RecibosPago (ID, Ejercicio, FechaEmision, FechaVcto, NumeroVcto, Proveedor, Importe) VALUES (@p0, @p4, @p1, @p1, 1, N'T99001', @p3);" &
            " INSERT INTO {E}.Asientos (ID, Ejercicio, Fecha, FechaValor, Debe, Haber) VALUES (@p5, @p4, @p2, @p2, @p3, @p3);" &
            " INSERT INTO {E}.DetallePagos (ID, Recibo, Importe, Ejercicio, Asiento) VALUES (@p0, @p0, @p3, @p4, @p5) END",
            ID, Emision, Pago, Importe, Pago.Year, Asiento)
    End Sub

    ''' <summary>
    ''' DlgPeriodoMedioPago (Contabilidad > Periodo Medio de Pago Proveedores): for the year typed in, the payments made
    ''' are listed with their days from issue to payment, and the average payment period is the mean of those days
    ''' weighted by amount. The year 2001 holds only this test's receipts.
    ''' </summary>
    <Fact>
    Public Sub ElPeriodoMedioDePagoSeCalculaDeLosPagosDelEjercicio()
        Inicio()
        ReciboPagado("T990000001", New Date(2001, 3, 1), New Date(2001, 4, 30), 1000D)
        ReciboPagado("T990000002", New Date(2001, 6, 1), New Date(2001, 6, 16), 500D)
        Dim F As Form = AbreVentana("MnuPeriodoMedioPagoProv")
        Try
            Ctl(Of Control)(F, "TxtEjercicio").Text = "2001"
            Pulsa(F, "CmdGenerar")
            Dim G = Ctl(Of DGV)(F, "DgvPagadoAct")
            Dim Dias = G.Rows.Cast(Of DGVRow).Select(Function(R) (CStr(R.Cells(0).Value).Trim, CDec(R.Cells(1).Value))).ToArray
            Assert.Equal({("T990000001", 60D), ("T990000002", 15D)}, Dias)
            ' (1.000 × 60 + 500 × 15) / 1.500 = 45 days.
            Assert.Equal("45,00", Ctl(Of Control)(F, "LblRatioAAct").Text)
            Assert.Equal("45,00 Días", Ctl(Of Control)(F, "LblPeriodoAct").Text)
            ' Both receipts are paid in full within 2001, so neither is listed as pending.
            Assert.Empty(Ctl(Of DGV)(F, "DgvPendAct").Rows.Cast(Of DGVRow).Where(Function(R) Not R.IsNewRow))
        Finally
            Cierra(F)
        End Try
    End Sub

    ''' <summary>A new record typed into a master window and saved; gives its code.</summary>
    Private Shared Function NuevoRegistro(Menu As String, Campos As Action(Of DataForm)) As String
        Dim F As DataForm = CType(AbreVentana(Menu), DataForm)
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Campos(F)
            Dim Vistos As New List(Of String)
            Dim Ok As Boolean
            ConMensajes(Sub() Ok = F.Save(), Vistos)
            Assert.True(Ok, Menu & ": " & String.Join(" / ", Vistos) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Return F.IDTextBox.Text
        Finally
            Cerrar(F)
        End Try
    End Function

    ''' <summary>
    ''' Inmovilizado: a group (FrmGruposInmovilizado) and a depreciation table of 10% (FrmTablasAmortizacion) are
    ''' created, and a fixed asset recorded with them (FrmFichaInmovilizado) takes the table's coefficient and shows
    ''' its depreciation: the yearly charge on the base, what is depreciated from its month of entry to the year's
    ''' close, and the net book value.
    ''' </summary>
    <Fact>
    Public Sub UnInmovilizadoSeRegistraYSeCalculaSuAmortizacion()
        Inicio()
        Dim Grupo = NuevoRegistro("MnuGruposInmovilizado", Sub(F) Escribe(F, "TxtNombre", "GRUPO T"))
        Dim Tabla = NuevoRegistro("MnuTablasAmortizacion", Sub(F)
                                                                Escribe(F, "TxtNombre", "TABLA T")
                                                                Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtCoeficiente").Value = 10D
                                                                Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtPeriodoMax").Value = 20D
                                                            End Sub)
        Dim Ej = Preferences.CurrentEjercicio
        Dim F2 As DataForm = CType(AbreVentana("MnuInmovilizado"), DataForm)
        Try
            F2.IDTextBox.Text = ""
            Assert.True(F2.IDTextBox.Validar())
            Escribe(F2, "TxtNombre", "FURGONETA T")
            Escribe(F2, "TxtGrupo", Grupo)
            Escribe(F2, "TxtTablaAmortizacion", Tabla)
            Dim Importe = Function(N As String) Ctl(Of Pribeza.WinForms.NumericTextBox)(F2, N)
            Assert.Equal(10D, CDec(Importe("TxtCoeficiente").Value))
            Ctl(Of Pribeza.WinForms.DatePicker)(F2, "TxtFechaAlta").DateValue = New Date(Ej - 1, 7, 1)
            Importe("TxtValorAdquisicion").Value = 12000D
            Importe("TxtValorResidual").Value = 2000D
            ' 10% of 10.000 a year; July of last year to December of this one is 18 months: 1.500.
            Assert.Equal(1000D, CDec(Importe("TxtAmortizacionAnual").Value))
            Assert.Equal(1500D, CDec(Importe("TxtAmortizacionAcumulada").Value))
            Assert.Equal(10500D, CDec(Importe("TxtValorNeto").Value))
            Dim Vistos As New List(Of String)
            Dim Ok As Boolean
            ConMensajes(Sub() Ok = F2.Save(), Vistos)
            Assert.True(Ok, String.Join(" / ", Vistos) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.Inmovilizado WHERE ID = @p0 AND Grupo = @p1 AND TablaAmortizacion = @p2 AND Coeficiente = 10 AND ImporteCompra = 12000", F2.IDTextBox.Text, Grupo, Tabla)))
        Finally
            Cerrar(F2)
        End Try
    End Sub

    ''' <summary>
    ''' FrmFacturasEmitidas (Contabilidad > Facturas emitidas): an issued invoice typed in with one line of base 100
    ''' at VAT code 01 (21%) for a customer gets its VAT and total worked out and is saved in the issued-invoice book
    ''' with them and the customer's tax data.
    ''' </summary>
    <Fact>
    Public Sub UnaFacturaEmitidaSeRegistraConSuIVA()
        Inicio()
        Dim Nfra = "TE" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Cuenta("430T99E01", "CLIENTE EMITIDA T")
        Using Cli As New FENLEREN.Data.Maestros.Clientes.Clientes
            If Not Cli.Read("T99E01") OrElse Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "T99E01"
                Cli.Item("Nombre") = "CLIENTE EMITIDA T"
                Cli.Item("NombreFiscal") = "CLIENTE EMITIDA T SL"
                Cli.Item("NIF") = "B99000001"
                Cli.Item("FPago") = "001"
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Dim F As DataForm = CType(AbreVentana("MnuFactEmi"), DataForm)
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Escribe(F, "TxtFactura", Nfra)
            Escribe(F, "TxtFecha", New Date(Preferences.CurrentEjercicio, 5, 20).ToString("dd/MM/yyyy"))
            ' The customer's code brings its tax data.
            Escribe(F, "TxtCliente", "T99E01")
            Assert.Equal("B99000001", Ctl(Of Control)(F, "TxtNif").Text)
            Dim G = Ctl(Of DGV)(F, "DgvDetalle")
            Celda(G, 0, "ClIVA", "01")
            Celda(G, 0, "ClBase", 100D)
            Assert.Equal(21D, CDec(G.Rows(0).Cells(Col(G, "ClImpIVA")).Value))
            Assert.Equal(121D, CDec(G.Rows(0).Cells(Col(G, "ClImpTotal")).Value))
            Assert.Equal(121D, CDec(Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtTotal").Value))
            Dim Vistos As New List(Of String)
            Dim Ok As Boolean
            ConMensajes(Sub() Ok = F.Save(), Vistos)
            Assert.True(Ok, String.Join(" / ", Vistos) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.FacturasEmitidas WHERE Nfra = @p0 AND ImporteBase = 100 AND ImporteIVA = 21 AND ImporteTotal = 121 AND ClNif = 'B99000001'", Nfra)))
            Assert.Equal(21D, CDec(Sql("SELECT SUM(D.ImpIVA) FROM {E}.DetalleFacturasEmitidas D JOIN {E}.FacturasEmitidas E ON E.ID = D.FacturaEmitida AND E.Ejercicio = D.Ejercicio WHERE E.Nfra = @p0 AND D.IDIva = '01'", Nfra)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' FrmFacturasRecibidas (Contabilidad > Facturas recibidas): a supplier's invoice with a line of base 200 at VAT code
    ''' 01 gets its VAT (42) and total (242) and is saved with them; its due dates, typed in the receipts dialog that the
    ''' list's menu opens (DlgModificaPagos), are saved as two payment receipts of 121.
    ''' </summary>
    <Fact>
    Public Sub UnaFacturaRecibidaSeRegistraConSuIVAYSusVencimientos()
        Inicio()
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.Proveedores WHERE ID = @p0) INSERT INTO {E}.Proveedores (ID, EsAcreedor, Nombre, NombreFiscal, NIF, FPago) VALUES (@p0, 0, N'PROVEEDOR T', N'PROVEEDOR T SL', N'B99000002', N'001')", "T99R01")
        Dim Nfra = "TR" & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        Dim Fecha As New Date(Preferences.CurrentEjercicio, 4, 10)
        Dim F As DataForm = CType(AbreVentana("MnuFactRecb"), DataForm)
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Escribe(F, "TxtFactura", Nfra)
            For Each N In {"TxtFechaFactura", "TxtFechaValor", "TxtFechaContable"}
                Escribe(F, N, Fecha.ToString("dd/MM/yyyy"))
            Next
            ' Not posted here: the invoice's entry is the posting's own job.
            Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbContabilizar").SelectedIndex = 0
            Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbRegimenIva").SelectedIndex = FENLEREN.Data.Maestros.Clientes.RegimenesDeIva.RegimenGeneral
            Dim G = Ctl(Of DGV)(F, "DgvDetalle")
            Celda(G, 0, "ClIVA", "01")
            Celda(G, 0, "ClBase", 200D)
            Assert.Equal(42D, CDec(G.Rows(0).Cells(Col(G, "ClImpIVA")).Value))
            Assert.Equal(242D, CDec(G.Rows(0).Cells(Col(G, "ClImpTotal")).Value))
            Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbTipoTercero").SelectedIndex = 0
            Escribe(F, "TxtProveedor", "T99R01")
            Assert.Equal("T99R01", Ctl(Of Control)(F, "TxtProveedor").Text)
            Dim Vistos As New List(Of String)
            Dim Ok As Boolean
            ConMensajes(Sub() Ok = F.Save(), Vistos)
            Assert.True(Ok, String.Join(" / ", Vistos) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Dim Id = CStr(Sql("SELECT ID FROM {E}.FacturasRecibidas WHERE Nfra = @p0 AND Proveedor = 'T99R01' AND ImporteBase = 200 AND ImporteIVA = 42 AND ImporteTotal = 242", Nfra))
            Assert.False(String.IsNullOrEmpty(Id))
            Assert.Equal(42D, CDec(Sql("SELECT SUM(ImpIVA) FROM {E}.DetalleFacturasRecibidas WHERE FacturaRecibida = @p0 AND Ejercicio = @p1 AND IDIva = '01'", Id, Preferences.CurrentEjercicio)))

            Vistos = ConMensajes(Sub() Campo(Of ToolStripItem)(F, "MnuModificaVctos").PerformClick(), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "DlgModificaPagos" Then Return False
                    Dim P = Ctl(Of DGV)(Dlg, "DgvPagos")
                    For Each Vto In {(0, Fecha.AddDays(30)), (1, Fecha.AddDays(60))}
                        Celda(P, Vto.Item1, "ClFechaVcto", Vto.Item2)
                        Celda(P, Vto.Item1, "ClImporte", 121D)
                        Celda(P, Vto.Item1, "ClFPago", "001")
                    Next
                    Ctl(Of Button)(Dlg, "CmdAccept").PerformClick()
                    Return True
                End Function)
            Assert.Contains("DlgModificaPagos", Vistos)
            Dim Recibos = Enumerable.Range(0, 2).Select(Function(i) CDate(Sql("SELECT FechaVcto FROM {E}.RecibosPago WHERE Factura = @p0 AND Ejercicio = @p1 AND NumeroVcto = @p2 AND Importe = 121 AND Proveedor = 'T99R01'", Id, Preferences.CurrentEjercicio, i))).ToArray
            Assert.Equal({Fecha.AddDays(30), Fecha.AddDays(60)}, Recibos)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' The received invoices' search (FrmFacturasRecibidas, its window's search) with "¿Ha sido conformada?" NO and the
    ''' regime "Extranjero, Importación" lists the unconformed import invoice (VAT regime 4) once, though it has two
    ''' lines, and not the unconformed one of the general regime.
    ''' </summary>
    <Fact>
    Public Sub LaBusquedaDeFacturasRecibidasListaLasNoConformadasDeSuRegimen()
        Inicio()
        For Each Fra In {("T99F41", 4), ("T99F40", 0)}
            Sql("IF NOT EXISTS (SELECT 1 FROM {E}.FacturasRecibidas WHERE Ejercicio = @p1 AND ID = @p0)" &
                " BEGIN INSERT INTO {E}.FacturasRecibidas (ID, Ejercicio, FechaFactura, FechaValor, FechaContable, Nfra, TipoIva, ImporteBase, ImporteIVA, ImporteTotal) VALUES (@p0, @p1, @p2, @p2, @p2, @p0, @p3, 100, 21, 121);" &
                " INSERT INTO {E}.DetalleFacturasRecibidas (ID, Ejercicio, FacturaRecibida, IDIva, BaseImponible, ImpIVA) VALUES (@p4, @p1, @p0, '01', 60, 12.6);" &
                " INSERT INTO {E}.DetalleFacturasRecibidas (ID, Ejercicio, FacturaRecibida, IDIva, BaseImponible, ImpIVA) VALUES (@p5, @p1, @p0, '01', 40, 8.4) END",
                Fra.Item1, Preferences.CurrentEjercicio, New Date(Preferences.CurrentEjercicio, 4, 20), Fra.Item2, Fra.Item1 & "A", Fra.Item1 & "B")
        Next
        Dim F As DataForm = CType(AbreVentana("MnuFactRecb"), DataForm)
        Dim Hallados As New List(Of String)
        Try
            Dim Vistos = ConMensajes(Sub() F.Search(), Responde:=
                Function(Dlg)
                    If Dlg.GetType.Name <> "SearchWindow" Then Return False
                    Dim Filtros = Ctl(Of DGV)(Dlg, "GrFiltros").Rows.Cast(Of DGVRow).ToList
                    For Each Eleccion In {("¿Ha sido conformada?", 1), ("Régimen de IVA", 4)}
                        Dim Lista = CType(Filtros.First(Function(R) CStr(R.Cells(0).Value) = Eleccion.Item1).Cells(2), DGVComboBoxCell)
                        Lista.Value = Lista.Items(Eleccion.Item2)
                    Next
                    Pulsa(Dlg, "CmdBuscar")
                    Hallados.AddRange(Ctl(Of System.Windows.Forms.ListView)(Dlg, "Lista").Items.Cast(Of ListViewItem).Select(Function(I) I.Text.Trim))
                    Return False
                End Function)
            Assert.True(Hallados.Contains("T99F41"), String.Join(" / ", Vistos) & " | " & String.Join(", ", Hallados))
            Assert.Equal(1, Hallados.Where(Function(H) H = "T99F41").Count)
            Assert.DoesNotContain("T99F40", Hallados)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' The year-end closing and opening (FrmAsientos, Herramientas > Crear asientos cierre/apertura) of the working year
    ''' 2011, set in the main window's status bar, with two entries posted in the form: cash 570 +1.300, supplier 400 -300
    ''' and sales 700 -1.000. The closing entry of 31/12 cancels the balances of groups 1 to 5 (570 credit 1.300, 400 debit
    ''' 300; 700 left out) and the opening entry of 01/01/2012 brings them back, the supplier's in its cost centre T991.
    ''' </summary>
    <Fact>
    Public Sub ElCierreYAperturaDelEjercicioLlevaLosSaldosDeLasCuentas()
        Inicio()
        Cuenta(CtaCaja, "CAJA T")
        Cuenta("400009901", "PROVEEDOR T")
        Cuenta("700009901", "VENTAS T")
        Sql("IF NOT EXISTS (SELECT 1 FROM {E}.CCoste WHERE ID = N'T991') INSERT INTO {E}.CCoste (ID, Nombre) VALUES (N'T991', N'CENTRO T')")
        Dim FechaTrabajo = Campo(Of FENLEREN.Windows.Components.NumericTextBoxMenuItem)(VentanaPrincipal(), "TxtFechaTrabajo")
        FechaTrabajo.DateValue = New Date(2011, 6, 30)
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList
        Dim F As DataForm = CType(AbreVentana("MnuAsientosContables"), DataForm)
        Dim Vistos As New List(Of String)
        Try
            For Each Par In {("700009901", 1000D), ("400009901", 300D)}
                F.IDTextBox.Text = ""
                Assert.True(F.IDTextBox.Validar())
                Control(Of Pribeza.WinForms.DatePicker)(F, "TxtFecha").DateValue = New Date(2011, 6, 30)
                Apunte(Control(Of DGV)(F, "DgvDetalle"), CtaCaja, "Cierre T", Par.Item2, 0D)
                Apunte(Control(Of DGV)(F, "DgvDetalle"), Par.Item1, "Cierre T", 0D, Par.Item2, "T991")
                Assert.True(F.Save(), Preferences.CurrentConection.LastErrorMsg?.Message)
            Next
            ConMensajes(Sub() Pulsa(F, "TsbCierreApertura"), Vistos, Boton:="Sí|Yes")
            Dim Lineas = Function(Ej As Integer, Tipo As FENLEREN.Data.Movimientos.Contabilidad.TiposAsiento) String.Join(" ",
                Preferences.CurrentConection.ExecuteReadToTable(String.Format("SELECT Cuenta, Debe, Haber FROM {0}.DetalleAsientos WHERE Ejercicio = {1} AND Tipo = {2} ORDER BY Cuenta", Preferences.CurrentSchema, Ej, CInt(Tipo))).
                Rows.Cast(Of DataRow).Select(Function(R) R(0) & ":" & CInt(R(1)) & "/" & CInt(R(2))))
            Assert.Equal("400009901:300/0 570009901:0/1300", Lineas(2011, FENLEREN.Data.Movimientos.Contabilidad.TiposAsiento.Cierre))
            Assert.Equal("400009901:0/300 570009901:1300/0", Lineas(2012, FENLEREN.Data.Movimientos.Contabilidad.TiposAsiento.Apertura))
            Assert.Equal("T991", Sql("SELECT CCoste FROM {E}.DetalleAsientos WHERE Ejercicio = 2012 AND Tipo = @p0 AND Cuenta = N'400009901'", CInt(FENLEREN.Data.Movimientos.Contabilidad.TiposAsiento.Apertura)).ToString)
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Vistos), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Antes).ToList
                Cerrar(Fo)
            Next
            FechaTrabajo.DateValue = Today
        End Try
    End Sub

    ''' <summary>
    ''' FrmMod303: a new return of the third quarter takes the quarter's issued invoice (base 1.000 at 21%) and received
    ''' one (base 400 at 21%): its boxes show them, accrued in 01-03 and deductible in 28-29, with the result 126 in 71;
    ''' it lists both, the window's search shows it with that result, and each invoice, now in the return, opens read-only.
    ''' </summary>
    <Fact>
    Public Sub ElModelo303TomaLasFacturasDeSuTrimestre()
        Inicio()
        ' A year no other test uses, set as the working date in the status bar: the quarter holds only these invoices.
        Dim FechaTrabajo = Campo(Of FENLEREN.Windows.Components.NumericTextBoxMenuItem)(VentanaPrincipal(), "TxtFechaTrabajo")
        FechaTrabajo.DateValue = New Date(2024, 8, 10)
        Try
            Dim Ej = Preferences.CurrentEjercicio
            FacturaEmitidaDe("T99303", New Date(Ej, 8, 10), "B99303001", "CLIENTE 303 T", 1210D)
            Sql("INSERT INTO {E}.FacturasRecibidas (ID, Ejercicio, FechaFactura, FechaValor, FechaContable, Nfra, ImporteBase, ImporteIVA, ImporteTotal) VALUES (@p0, @p1, @p2, @p2, @p2, @p0, 400, 84, 484);" &
                " INSERT INTO {E}.DetalleFacturasRecibidas (ID, Ejercicio, FacturaRecibida, IDIva, BaseImponible, ImpIVA) VALUES (@p0, @p1, @p0, '01', 400, 84)", "T99304", Ej, New Date(Ej, 9, 20))
            Dim Id303 As String = ""
            Dim F As DataForm = CType(AbreVentana("MnuMod303Actual"), DataForm)
            Try
                F.IDTextBox.Text = ""
                Assert.True(F.IDTextBox.Validar())
                Ctl(Of System.Windows.Forms.ComboBox)(F, "CmbPeriodo").SelectedIndex = 2
                Dim Ok As Boolean
                Dim Vistos = ConMensajes(Sub() Ok = F.Save())
                Assert.True(Ok, String.Join(" / ", Vistos) & Preferences.CurrentConection.LastErrorMsg?.Message)
                Id303 = F.IDTextBox.Text
                Dim Casilla = Function(N As String) CDec(Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtCasilla" & N).Value)
                Assert.Equal({1000D, 21D, 210D, 210D, 400D, 84D, 84D, 126D}, {"01", "02", "03", "27", "28", "29", "45", "71"}.Select(Casilla))
                Assert.Equal(CInt(FENLEREN.Data.Movimientos.Contabilidad.TiposDeclaracionMod303.Ingreso), CInt(Sql("SELECT TipoDeclaracion FROM {E}.Modelo303 WHERE Ejercicio = @p0 AND ID = @p1", Ej, F.IDTextBox.Text)))
                For Each Lista In {("LstEmitidas", "T99303"), ("LstRecibidas", "T99304")}
                    Dim L = Ctl(Of Pribeza.WinForms.ListView)(F, Lista.Item1)
                    Assert.Equal({Lista.Item2}, Enumerable.Range(0, L.VirtualListSize).Select(Function(i) L.GetVirtualItem(i).Text.Trim))
                Next
                ' The window's search lists the stored return with its result, 126.
                Dim Resultado As String = Nothing
                Vistos = ConMensajes(Sub() F.Search(), Responde:=
                    Function(Dlg)
                        If Dlg.GetType.Name <> "SearchWindow" Then Return False
                        Pulsa(Dlg, "CmdBuscar")
                        Dim L = Ctl(Of System.Windows.Forms.ListView)(Dlg, "Lista")
                        Dim Fila = L.Items.Cast(Of ListViewItem).FirstOrDefault(Function(I) I.Text.Trim = Id303)
                        If Fila IsNot Nothing Then Resultado = Fila.SubItems(L.Columns.Cast(Of ColumnHeader).First(Function(C) C.Text = "Resultado").Index).Text
                        Return False
                    End Function)
                Assert.True(Resultado IsNot Nothing, String.Join(" / ", Vistos))
                Assert.Equal(126D, Decimal.Parse(Resultado, Globalization.CultureInfo.GetCultureInfo("es-ES")))
            Finally
                Cerrar(F)
            End Try
            For Each Factura In {("MnuFactEmi", "T99303"), ("MnuFactRecb", "T99304")}
                Dim Fa As DataForm = CType(AbreVentana(Factura.Item1), DataForm)
                Try
                    Escribe(Fa, Fa.IDTextBox.Name, Factura.Item2)
                    Assert.True(Ctl(Of System.Windows.Forms.TextBox)(Fa, "TxtFactura").ReadOnly, Factura.Item2)
                Finally
                    Cerrar(Fa)
                End Try
            Next
            ' Deleted, the return lets its invoices go, for the return made again.
            F = CType(AbreVentana("MnuMod303Actual"), DataForm)
            Try
                Escribe(F, F.IDTextBox.Name, Id303)
                Using R As New Respuesta("Yes|Sí")
                    Assert.True(F.Delete(), Preferences.CurrentConection.LastErrorMsg?.Message)
                End Using
            Finally
                Cerrar(F)
            End Try
            Assert.Equal(2, CInt(Sql("SELECT (SELECT COUNT(*) FROM {E}.FacturasEmitidas WHERE ID = 'T99303' AND IdModelo303 IS NULL) + (SELECT COUNT(*) FROM {E}.FacturasRecibidas WHERE ID = 'T99304' AND IdModelo303 IS NULL)")))
        Finally
            FechaTrabajo.DateValue = Today
        End Try
    End Sub

    ''' <summary>
    ''' FrmMod347's "Exportar": the new declaration's operator over 3.005,06 (no cash amounts) is written to the AEAT
    ''' file, after the declarant's data asked in DlgDatos347, with "0000" as its cash year.
    ''' </summary>
    <Fact>
    Public Sub ElModelo347EscribeSuFicheroParaLaAEAT()
        Inicio()
        Dim Ej = Preferences.CurrentEjercicio
        FacturaEmitidaDe("T99347", New Date(Ej, 5, 10), "B99347001", "OPERADOR 347 T", 5000D)
        Sql("DELETE FROM {E}.DetalleOperadores347 WHERE Ejercicio = @p0; DELETE FROM {E}.Modelo347 WHERE Ejercicio = @p0", Ej)
        Dim Carpeta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, "T347-" & Guid.NewGuid.ToString("N"))).FullName
        Dim Ruta = IO.Path.Combine(Carpeta, "modelo347.txt")
        FENLEREN.Windows.Config.Config.PathExportacionModelosFiscales = Carpeta
        Dim F As Form = AbreVentana("MnuMod347")
        Try
            ConMensajes(Sub() Pulsa(F, "BtnNuevoModelo"), Responde:=Function(Dlg)
                                                                       If Dlg.GetType.Name <> "FindWindow" Then Return False
                                                                       Pulsa(Dlg, "CmdBuscar")
                                                                       Return True
                                                                   End Function)
            Dim Vistos = ConMensajes(Sub() Pulsa(F, "BtnExport"), Boton:="Sí|Yes", Responde:=
                Function(Dlg)
                    If TypeOf Dlg Is FENLEREN.Windows.Movimientos.Contabilidad.DlgDatos347 Then
                        For Each Dato In {("TxtNif", "B99999347"), ("TxtApellidos", "DECLARANTE T"), ("TxtApellidosContacto", "CONTACTO T"), ("TxtTelefonoContacto", "600000347")}
                            Ctl(Of Control)(Dlg, Dato.Item1).Text = Dato.Item2
                        Next
                        Pulsa(Dlg, "CmdAccept")
                        Return True
                    End If
                    Return Fichero(Dlg, Ruta)
                End Function)
            Assert.True(IO.File.Exists(Ruta), String.Join(" / ", Vistos))
            Dim Operador = IO.File.ReadAllLines(Ruta).Single(Function(L) L.StartsWith("2347" & Ej & "B99999347B99347001"))
            Assert.Equal("0000", Operador.Substring(131, 4))
        Finally
            Cerrar(F)
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

End Class
