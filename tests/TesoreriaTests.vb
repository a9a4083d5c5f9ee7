Imports Xunit
Imports System.Windows.Forms
Imports FENLEREN.Data.GlobalCompoments

''' <summary>
''' The Tesorería menu's jobs (collections, remittances and returns, payments and transfers, offsets, forecasts), each
''' through its menu item, its form and the form's own actions, behind the licence against the SQL Server stand-in.
''' Codes of this file begin with W.
''' </summary>
Public Class TesoreriaTests

    Private Shared Sub Inicio()
        VentanaPrincipal()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Using Bic As New FENLEREN.Data.Maestros.Tesoreria.Bancos
            If Not Bic.Read("WB01") OrElse Not Bic.Found Then
                Bic.Clear()
                Bic.ID = "WB01"
                Bic.Item("Nombre") = "BANCO BIC TESORERIA"
                Bic.Item("SWIFT") = "CAIXESBBXXX"
                Assert.True(Bic.Update(), Bic.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Cuenta("430W00001", "CLIENTE TESORERIA")
        Using Cli As New FENLEREN.Data.Maestros.Clientes.Clientes
            If Cli.Read("W00001") AndAlso Cli.Found Then Return
            Cli.Clear()
            Cli.ID = "W00001"
            Cli.Item("Nombre") = "CLIENTE TESORERIA"
            Cli.Item("NombreFiscal") = "CLIENTE TESORERIA SL"
            Cli.Item("NIF") = "B00000019"
            Cli.Item("FPago") = "001"
            Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>An account of the chart, made if missing.</summary>
    Private Shared Sub Cuenta(ID As String, Nombre As String)
        Using T As New FENLEREN.Data.Maestros.Contabilidad.PGC
            If T.Read(ID) AndAlso T.Found Then Return
            T.Clear()
            T.ID = ID
            T.Nombre = Nombre
            Assert.True(T.Update(), T.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>Our bank W001, with its BIC bank and its accounts.</summary>
    Private Shared Sub NuestroBanco()
        Cuenta("572009919", "BANCO TESORERIA")
        Cuenta("520809919", "DESCUENTO EFECTOS TESORERIA")
        Using B As New FENLEREN.Data.Maestros.Tesoreria.NuestrosBancos
            If Not B.Read("W001") OrElse Not B.Found Then
                B.Clear()
                B.ID = "W001"
            End If
            B.Item("Nombre") = "BANCO TESORERIA"
            B.Item("IBAN") = "ES9121000418450200051332"
            B.Item("Banco") = "WB01"
            B.Item("Sufijo") = "1"
            B.Item("CuentaTesoreria") = "572009919"
            B.Item("CuentaDtoEfectos") = "520809919"
            Assert.True(B.Update(), B.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>A collection receipt of client W00001, written through its data class.</summary>
    Private Shared Sub Recibo(Id As String, Vcto As Date, Importe As Decimal)
        Sql("DELETE FROM {E}.DetalleEntregas WHERE Recibo = @p0", Id)
        Sql("DELETE FROM {E}.RecibosCobro WHERE ID = @p0", Id)
        Using R As New FENLEREN.Data.Movimientos.Tesoreria.RecibosCobro
            R.Clear()
            R.ID = Id
            R.SuFactura = "W-" & Id
            R.FechaEmision = Vcto.AddDays(-30)
            R.FechaVcto = Vcto
            R.NumeroVcto = 1
            R.Cliente = "W00001"
            R.FPago = "001"
            R.Item("Banco") = "WB01"
            R.Item("IBAN") = "ES7921000813610123456789"
            R.Concepto = "RECIBO " & Id
            R.Importe = Importe
            Assert.True(R.Update(), R.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>A supplier with its account (400 and its code); W00002 shares client W00001's NIF (the offset of receipts pairs them by it).</summary>
    Private Shared Sub Proveedor(Codigo As String)
        Cuenta("400" & Codigo, "PROVEEDOR TESORERIA " & Codigo)
        Using Prv As New FENLEREN.Data.Maestros.Clientes.Proveedores
            Prv.EsAcreedor = False
            If Prv.Read(Codigo) AndAlso Prv.Found Then Return
            Prv.Clear()
            Prv.ID = Codigo
            Prv.Item("Nombre") = "PROVEEDOR TESORERIA " & Codigo
            Prv.Item("NombreFiscal") = "PROVEEDOR TESORERIA " & Codigo & " SL"
            Prv.Item("NIF") = If(Codigo = "W00001", "B00000190", "B00000019")
            Prv.Item("CuentaProveedor") = "400" & Codigo
            Assert.True(Prv.Update(), Prv.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>A payment receipt of the supplier (W00001 unless told), of the received invoice when one is given, written through its data class.</summary>
    Private Shared Sub ReciboPago(Id As String, Vcto As Date, Importe As Decimal, Optional Codigo As String = "W00001", Optional Factura As FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas = Nothing)
        Proveedor(Codigo)
        Using R As New FENLEREN.Data.Movimientos.Tesoreria.RecibosPago
            R.Clear()
            R.ID = Id
            R.Item("Proveedor") = Codigo
            R.Item("EsAcreedor") = False
            R.Item("SuFactura") = "WP-" & Id
            If Factura IsNot Nothing Then
                ' As DlgModificaPagos writes an invoice's receipts: its year, number and supplier's number.
                R.Item("Ejercicio") = Factura.Ejercicio
                R.Item("Factura") = Factura.ID
                R.Item("SuFactura") = Factura.Item("Nfra")
            End If
            R.Item("FechaEmision") = Vcto.AddDays(-30)
            R.Item("FechaVcto") = Vcto
            R.Item("NumeroVcto") = 1
            R.Item("FPago") = "001"
            R.Item("IBAN") = "ES6000491500051234567892"
            R.Item("Banco") = "WB01"
            R.Item("Importe") = Importe
            Assert.True(R.Update(), R.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>Checks the receipts of those IDs in a management window's list, as a click on their boxes does.</summary>
    Private Shared Sub Marca(Lst As Pribeza.WinForms.ListView, ParamArray Ids() As String)
        Dim Marcados = 0
        For I = 0 To Lst.Items.Count - 1
            If Ids.Contains(CStr(Lst.GetVirtualValue(I, "ID")).Trim) Then
                Lst.SetVirtualItemCheck(I, True)
                Marcados += 1
            End If
        Next
        Lst.OnVirtualCheckChanged(EventArgs.Empty)
        Assert.True(Ids.Length = Marcados, "Listados: " & String.Join(", ", Enumerable.Range(0, Lst.Items.Count).Select(Function(I) CStr(Lst.GetVirtualValue(I, "ID")))))
    End Sub

    ''' <summary>Answers Mono's save dialog: the file name typed in its box, then its Save button.</summary>
    Private Shared Function GuardaComo(Dlg As Form, Ruta As String) As Boolean
        Const Privado = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Dueño = Dlg.GetType.GetField("owner", Privado)?.GetValue(Dlg)
        If TypeOf Dueño IsNot FileDialog Then Return False
        DirectCast(GetType(FileDialog).GetField("fileNameComboBox", Privado).GetValue(Dueño), ComboBox).Text = Ruta
        DirectCast(GetType(FileDialog).GetField("openSaveButton", Privado).GetValue(Dueño), Button).PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' The treasury forecast opened from the menu shows a receipt due this year on its day row, in its month's
    ''' column (January first), with what is pending that day; the next year shows that year's.
    ''' </summary>
    <Fact>
    Public Sub PrevisionTesoreriaMuestraLoPendienteCadaDia()
        Inicio()
        Dim Vcto As New Date(Preferences.CurrentEjercicio, 10, 29)
        Recibo("W000000001", Vcto, 123.45D)
        Dim F = AbreVentana("MnuPrevisionTesoreria")
        Try
            Dim Dgv = Ctl(Of FENLEREN.Windows.BaseControls.DataGridView)(F, "DGVCalendario")
            Assert.Equal(31, Dgv.Rows.Count)
            Dim Esperado = CDec(Sql("SELECT COALESCE((SELECT SUM(Pendiente) FROM {E}.RecibosCobro WHERE FechaVcto = @p0), 0) - COALESCE((SELECT SUM(Pendiente) FROM {E}.RecibosPago WHERE FechaVcto = @p0), 0)", Vcto))
            Assert.True(Esperado >= 123.45D)
            Assert.Equal(Esperado, CDec(Dgv.Rows(28).Cells(2 + 9).Value))
            Assert.StartsWith("Octubre", Dgv.Columns(2 + 9).ColumnTitle)
            ' The next year (TsNextYear) rebuilds the columns and the cells for it: the receipt falls out of October.
            Pulsa(F, "TsNextYear")
            Assert.Equal("Enero " & (Preferences.CurrentEjercicio + 1), Dgv.Columns(2).ColumnTitle)
            Dim Siguiente = CDec(Sql("SELECT COALESCE((SELECT SUM(Pendiente) FROM {E}.RecibosCobro WHERE FechaVcto = @p0), 0) - COALESCE((SELECT SUM(Pendiente) FROM {E}.RecibosPago WHERE FechaVcto = @p0), 0)", Vcto.AddYears(1)))
            Assert.Equal(Siguiente, CDec(Dgv.Rows(28).Cells(2 + 9).Value))
            ' The year box emptied and typed again shows that year's.
            Dim Ano = Campo(Of ToolStripTextBox)(F, "TsYear")
            Ano.TextBox.Text = ""
            Ano.TextBox.Text = CStr(Vcto.Year)
            Assert.Equal(Esperado, CDec(Dgv.Rows(28).Cells(2 + 9).Value))
            ' A double click on the receipt's day opens its detail (DlgDetalleTesoreria), which lists what falls due.
            Dim Panel = Dgv.Controls.Cast(Of Control).First(Function(C) C.GetType.Name = "DGVContentPanel")
            Dim DobleClic = Sub(Fila As Integer, Columna As Integer)
                                Dim Celda = Dgv.GetCellBounds(Fila, Columna)
                                GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Panel,
                                    New Object() {New MouseEventArgs(MouseButtons.Left, 2, Celda.X - Panel.Left + 5, Celda.Y - Panel.Top + 5, 0)})
                            End Sub
            Dgv.CurrentCell = Dgv.Rows(28).Cells(2 + 9)
            Dgv.EnsureVisible(2 + 9, 28)
            Application.DoEvents()
            Dim Lineas As Integer = -1
            ConMensajes(Sub() DobleClic(28, 2 + 9), Nothing,
                        Function(Dlg)
                            Lineas = Ctl(Of Pribeza.WinForms.ListView)(Dlg, "LV").VirtualListSize
                            Return False
                        End Function)
            Assert.True(Lineas >= 1, "Detalle: " & Lineas)
            ' From March on, a double click on a day number (the Día column) opens no detail of an earlier month.
            For I = 1 To 2
                Pulsa(F, "TsNextMonth")
            Next
            Dgv.CurrentCell = Dgv.Rows(0).Cells(0)
            Application.DoEvents()
            Dim Vistos = ConMensajes(Sub() DobleClic(0, 0))
            Assert.Empty(Vistos)
        Finally
            Cierra(F)
        End Try
    End Sub

    ''' <summary>
    ''' A receipt loaded in FrmRCobros (Recibos de cobro) is collected with CmdCobrar: DlgCobroAlbaran takes the
    ''' till and seller, DlgCobroTicket the amount; the receipt is left paid and refuses a second payment. Its payment
    ''' deleted from the list leaves it pending again.
    ''' </summary>
    <Fact>
    Public Sub UnReciboSeCobraDesdeSuVentana()
        Inicio()
        Recibo("W000000002", Today, 80D)
        Dim F = AbreVentana("MnuRecibosCobro")
        Dim Msgs As New List(Of String)
        Try
            Escribe(F, "TxtCodigo", "W000000002")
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
            Assert.Contains(Msgs, Function(M) M.Contains("insertado correctamente"))
            Assert.Equal(80D, CDec(Sql("SELECT Pagado FROM {E}.RecibosCobro WHERE ID = @p0", "W000000002")))
            Assert.Equal(0D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosCobro WHERE ID = @p0", "W000000002")))

            ' Fully collected, it takes no second payment.
            Msgs.Clear()
            ConMensajes(Sub() Pulsa(F, "CmdCobrar"), Msgs)
            Assert.Contains(Msgs, Function(M) M.Contains("ya se ha cobrado por completo"))
            ' The payment deleted from its list (CmdBorrarPago, confirmed) leaves the receipt pending again.
            Dim Pagos = Ctl(Of ListView)(F, "LstPagos")
            Assert.Equal(1, Pagos.Items.Count)
            Pagos.Items(0).Selected = True
            Application.DoEvents()
            Msgs.Clear()
            ConMensajes(Sub() Pulsa(F, "CmdBorrarPago"), Msgs, Boton:="Sí|Si|Yes")
            Assert.Contains(Msgs, Function(M) M.Contains("Pago borrado con éxito"))
            Assert.Equal(80D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosCobro WHERE ID = @p0", "W000000002")))
            Assert.Equal(0, Pagos.Items.Count)
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' Two pending receipts checked in FrmGestionCobros (Gestión de cobros) are remitted with TsRemesar: DlgNuevaRemesa
    ''' takes the number and our bank; the remittance holds both, for their pending total, collects them, and FrmRemesas
    ''' shows it. A number already used is refused. Its SEPA file is written to a folder, and posted from FrmRemesas
    ''' (DlgContaRemesa) it gets a balanced entry.
    ''' </summary>
    <Fact>
    Public Sub DosRecibosSeRemesanDesdeLaGestionDeCobros()
        Inicio()
        NuestroBanco()
        Sql("DELETE FROM {E}.DetalleRemesas WHERE Remesa = @p0", "W0000001")
        Sql("DELETE FROM {E}.Remesas WHERE ID = @p0", "W0000001")
        Recibo("W000000003", Today.AddDays(20), 30D)
        Recibo("W000000004", Today.AddDays(21), 40D)
        Recibo("W000000007", Today.AddDays(22), 10D)
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuGestionCobros")
        Dim Msgs As New List(Of String)
        Try
            Dim Lst = Ctl(Of Pribeza.WinForms.ListView)(F, "LstRecibos")
            Dim Marcados = 0
            For I = 0 To Lst.Items.Count - 1
                If {"W000000003", "W000000004"}.Contains(CStr(Lst.GetVirtualValue(I, "ID")).Trim) Then
                    Lst.SetVirtualItemCheck(I, True)
                    Marcados += 1
                End If
            Next
            ' As a click on the box does: the check, then the list's VirtualCheckChanged.
            Lst.OnVirtualCheckChanged(EventArgs.Empty)
            Assert.Equal(2, Marcados)
            ConMensajes(Sub() Pulsa(F, "TsRemesar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgNuevaRemesa" Then Return False
                            Ctl(Of Control)(Dlg, "TxtRemesa").Text = "W0000001"
                            Ctl(Of Control)(Dlg, "TxtBanco").Text = "W001"
                            Ctl(Of Button)(Dlg, "CmdAccept").PerformClick()
                            Return True
                        End Function)
            Assert.Equal(70D, CDec(Sql("SELECT Importe FROM {E}.Remesas WHERE ID = @p0", "W0000001")))
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleRemesas WHERE Remesa = @p0 AND Recibo IN ('W000000003', 'W000000004')", "W0000001")))
            Dim R = Application.OpenForms.Cast(Of Form).Except(Abiertas).OfType(Of Pribeza.WinForms.DataForm).Single(Function(X) X.GetType.Name = "FrmRemesas")
            Assert.Equal("W0000001", R.IDTextBox.Text.Trim)
            ' Remitted, they are collected: no longer pending nor listed.
            Assert.Equal(0D, CDec(Sql("SELECT SUM(Pendiente) FROM {E}.RecibosCobro WHERE ID IN ('W000000003', 'W000000004')")))
            Assert.DoesNotContain(Enumerable.Range(0, Lst.Items.Count), Function(I) CStr(Lst.GetVirtualValue(I, "ID")).Trim = "W000000003")
            ' The same number again is refused by DlgNuevaRemesa, which stays open until cancelled: no second remittance.
            Dim Fila = Enumerable.Range(0, Lst.Items.Count).First(Function(I) CStr(Lst.GetVirtualValue(I, "ID")).Trim = "W000000007")
            Lst.SetVirtualItemCheck(Fila, True)
            Lst.OnVirtualCheckChanged(EventArgs.Empty)
            Dim Rechazada As Boolean = False
            ConMensajes(Sub() Pulsa(F, "TsRemesar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgNuevaRemesa" Then Return False
                            Ctl(Of Control)(Dlg, "TxtRemesa").Text = "W0000001"
                            Ctl(Of Control)(Dlg, "TxtBanco").Text = "W001"
                            Ctl(Of Button)(Dlg, "CmdAccept").PerformClick()
                            Rechazada = Dlg.Visible
                            If Rechazada Then Ctl(Of Button)(Dlg, "CmdCancel").PerformClick()
                            Return True
                        End Function)
            Assert.True(Rechazada)
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleRemesas WHERE Remesa = @p0", "W0000001")))
            Assert.Equal(70D, CDec(Sql("SELECT Importe FROM {E}.Remesas WHERE ID = @p0", "W0000001")))
            ' Its SEPA file (TsSepaCoreNormal) is written where the save dialog is told, and the remittance is marked.
            If Preferences.CurrentEmpresa.Poblacion.Trim = "" Then
                Preferences.CurrentEmpresa.Poblacion = "MADRID"
                Assert.True(Preferences.CurrentEmpresa.Update(), Preferences.CurrentConection.LastErrorMsg?.Message)
            End If
            Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath, "W-remesa-" & Guid.NewGuid.ToString("N"))
            IO.Directory.CreateDirectory(Carpeta)
            FENLEREN.Windows.Config.PathExportacionRemesas = Carpeta
            Dim Fichero = IO.Path.Combine(Carpeta, "W0000001.xml")
            Msgs.Clear()
            ConMensajes(Sub() Pulsa(R, "TsSepaCoreNormal"), Msgs, Function(Dlg) GuardaComo(Dlg, Fichero))
            Try
                Assert.Contains(Msgs, Function(M) M.Contains("Archivo exportado con éxito"))
                Dim Xml As New Xml.XmlDocument
                Xml.Load(Fichero)
                Dim Ns As New Xml.XmlNamespaceManager(Xml.NameTable)
                Ns.AddNamespace("s", "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")
                Assert.Equal("70.00", Xml.SelectSingleNode("//s:GrpHdr/s:CtrlSum", Ns).InnerText)
                Assert.Equal(2, Xml.SelectNodes("//s:DrctDbtTxInf", Ns).Count)
                Assert.NotEqual(0, CInt(Sql("SELECT Fichero FROM {E}.Remesas WHERE ID = @p0", "W0000001")))
            Finally
                IO.Directory.Delete(Carpeta, True)
            End Try
            ' Posted from FrmRemesas (TsContabilizar, DlgContaRemesa): the remittance gets its entry, which balances.
            Msgs.Clear()
            ConMensajes(Sub() Pulsa(R, "TsContabilizar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgContaRemesa" Then Return False
                            Ctl(Of Button)(Dlg, "CmdAccept").PerformClick()
                            If Dlg.Visible Then Ctl(Of Button)(Dlg, "CmdCancel").PerformClick()
                            Return True
                        End Function)
            Dim Asiento = Sql("SELECT Asiento FROM {E}.Remesas WHERE ID = @p0", "W0000001")
            Assert.False(IsDBNull(Asiento) OrElse CStr(Asiento).Trim = "", String.Join(" | ", Msgs))
            Assert.Equal(CDec(Sql("SELECT SUM(Debe) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)), CDec(Sql("SELECT SUM(Haber) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' A receipt highlighted in FrmGestionCobros is split in two with TsDividir (DlgDivideRecibo): two new receipts of
    ''' the same invoice share its amount, and the original is left settled by them.
    ''' </summary>
    <Fact>
    Public Sub UnReciboSeDivideEnDosDesdeLaGestionDeCobros()
        Inicio()
        Sql("DELETE FROM {E}.RecibosCobro WHERE SuFactura = @p0 AND StatusDividido <> 0", "W-W000000005")
        Recibo("W000000005", Today.AddDays(25), 90.01D)
        Dim F = AbreVentana("MnuGestionCobros")
        Dim Msgs As New List(Of String)
        Try
            Dim Lst = Ctl(Of Pribeza.WinForms.ListView)(F, "LstRecibos")
            Dim Fila = Enumerable.Range(0, Lst.Items.Count).Single(Function(I) CStr(Lst.GetVirtualValue(I, "ID")).Trim = "W000000005")
            Lst.Items(Fila).Selected = True
            Application.DoEvents()
            ConMensajes(Sub() Pulsa(F, "TsDividir"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgDivideRecibo" Then Return False
                            Ctl(Of Pribeza.WinForms.NumericTextBox)(Dlg, "TxtDivisiones").Value = 2
                            Ctl(Of Button)(Dlg, "CmdAccept").PerformClick()
                            Return True
                        End Function)
            Assert.Equal(0D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosCobro WHERE ID = @p0", "W000000005")))
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.RecibosCobro WHERE SuFactura = @p0 AND StatusDividido <> 0", "W-W000000005")))
            Assert.Equal(45.01D, CDec(Sql("SELECT MAX(Importe) FROM {E}.RecibosCobro WHERE SuFactura = @p0 AND StatusDividido <> 0", "W-W000000005")))
            Assert.Equal(90.01D, CDec(Sql("SELECT SUM(Pendiente) FROM {E}.RecibosCobro WHERE SuFactura = @p0 AND StatusDividido <> 0", "W-W000000005")))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A remitted receipt is returned from FrmDevCobros (Devolución de recibos): its remittance's collection line is
    ''' named, the bank's charges are billed to the client; the return makes a new receipt for both, and marks the line
    ''' returned. Posted (TsContabilizar, DlgContaDevolucionRecibo), the return gets a balanced entry.
    ''' </summary>
    <Fact>
    Public Sub UnReciboRemesadoSeDevuelveYSeContabiliza()
        Inicio()
        NuestroBanco()
        Recibo("W000000006", Today.AddDays(15), 50D)
        Using Rm As New FENLEREN.Data.Movimientos.Tesoreria.Remesas, Lin As New FENLEREN.Data.Movimientos.Tesoreria.DetalleRemesas
            Rm.Clear()
            Rm.ID = "W0000002"
            Rm.Banco = "W001"
            Rm.Importe = 50D
            Rm.Fecha = Today
            Assert.True(Rm.Update(), Rm.ICONN.LastErrorMsg?.Message)
            Lin.Clear()
            Lin.Remesa = "W0000002"
            Lin.Recibo = "W000000006"
            Lin.Importe = 50D
            Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
        End Using
        ' The remittance collects the receipt: its line of collection names the remittance.
        Assert.Equal(0D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosCobro WHERE ID = @p0", "W000000006")))
        Dim Entrega = CStr(Sql("SELECT ID FROM {E}.DetalleEntregas WHERE Remesa = @p0 AND Recibo = @p1", "W0000002", "W000000006"))
        ' The remittance's line saved again keeps that collection line (the return names it).
        Sql("UPDATE {E}.DetalleRemesas SET Importe = Importe WHERE Remesa = @p0", "W0000002")
        Assert.Equal(Entrega, CStr(Sql("SELECT ID FROM {E}.DetalleEntregas WHERE Remesa = @p0 AND Recibo = @p1", "W0000002", "W000000006")))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleEntregas WHERE Recibo = @p0", "W000000006")))
        Dim F = CType(AbreVentana("MnuDevolucionRecibosCobro"), Pribeza.WinForms.DataForm)
        Dim Msgs As New List(Of String)
        Try
            F.IDTextBox.Text = ""
            Assert.True(F.IDTextBox.Validar())
            Escribe(F, "TxtDetalleEntregaDevuelta", Entrega)
            Assert.Equal("W000000006", Ctl(Of Control)(F, "TxtReciboDevuelto").Text.Trim)
            Ctl(Of Pribeza.WinForms.NumericTextBox)(F, "TxtGastos").Value = 3.5D
            Ctl(Of CheckBox)(F, "ChkCobrarGastosCliente").Checked = True
            Dim Bien As Boolean
            Dim Detalles = CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleEntregas"))
            ConMensajes(Sub() Bien = F.Save(), Msgs)
            Assert.True(Bien, F.DB.ICONN.LastErrorMsg?.Message)
            ' A new return has no collection line stored before it: the save writes no empty one.
            Assert.Equal(Detalles, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleEntregas")))
            Dim Devolucion = F.IDTextBox.Text.Trim
            Dim Generado = CStr(Sql("SELECT RecibosCobroGenerado FROM {E}.DevolucionesRecibosCobro WHERE ID = @p0", Devolucion))
            Assert.Equal(53.5D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosCobro WHERE ID = @p0", Generado)))
            Assert.Equal("W00001", CStr(Sql("SELECT Cliente FROM {E}.RecibosCobro WHERE ID = @p0", Generado)).Trim)
            Assert.Equal(Devolucion, CStr(Sql("SELECT DevolucionReciboCobro FROM {E}.DetalleEntregas WHERE ID = @p0", Entrega)).Trim)
            ConMensajes(Sub() Pulsa(F, "TsContabilizar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgContaDevolucionRecibo" Then Return False
                            Ctl(Of Button)(Dlg, "CmdAccept").PerformClick()
                            If Dlg.Visible Then Ctl(Of Button)(Dlg, "CmdCancel").PerformClick()
                            Return True
                        End Function)
            Dim Asiento = Sql("SELECT Asiento FROM {E}.DevolucionesRecibosCobro WHERE ID = @p0", Devolucion)
            Assert.False(IsDBNull(Asiento) OrElse CStr(Asiento).Trim = "", String.Join(" | ", Msgs))
            Assert.Equal(CDec(Sql("SELECT SUM(Debe) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)), CDec(Sql("SELECT SUM(Haber) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Where(Function(X) X IsNot VentanaPrincipal() AndAlso Not X.Modal).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' FrmContaRecibosCobro (Contabilizar cobros), from the menu: a receipt added to its list is posted against the
    ''' bank's account (TsContabilizar): it is left collected, and the entry it opens balances.
    ''' </summary>
    <Fact>
    Public Sub UnReciboSeContabilizaDesdeLaContabilizacionDeCobros()
        Inicio()
        NuestroBanco()
        Recibo("W000000008", Today.AddDays(5), 64.2D)
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuContabilizarCobros")
        Dim Msgs As New List(Of String)
        Try
            CallByName(F, "AddRecibo", CallType.Method, "W000000008")
            Escribe(F, "TxtCuenta", "572009919")
            ' A value date of another year is refused where it is typed, and its warning stays; one of the same year is taken.
            Dim FValor = Ctl(Of Pribeza.WinForms.DatePicker)(F, "TxtFechaValor")
            FValor.DateValue = Today.AddYears(1)
            Assert.False(Valida(FValor))
            Assert.Equal("La fecha y la fecha valor deben pertenecer al mismo ejercicio", Campo(Of ErrorProvider)(F, "ErrorProvider").GetError(FValor))
            FValor.DateValue = Today
            Assert.True(Valida(FValor))
            ConMensajes(Sub() Campo(Of ToolStripSplitButton)(F, "TsContabilizar").PerformButtonClick(), Msgs)
            Application.DoEvents()
            Assert.Equal(64.2D, CDec(Sql("SELECT Pagado FROM {E}.RecibosCobro WHERE ID = @p0", "W000000008")))
            Dim Asiento = Sql("SELECT MAX(Asiento) FROM {E}.DetalleEntregas WHERE Recibo = @p0", "W000000008")
            Assert.False(IsDBNull(Asiento), String.Join(" | ", Msgs))
            Assert.Equal(64.2D, CDec(Sql("SELECT SUM(Debe) FROM {E}.DetalleAsientos WHERE Asiento = @p0 AND Cuenta = '572009919'", Asiento)))
            Assert.Equal(CDec(Sql("SELECT SUM(Debe) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)), CDec(Sql("SELECT SUM(Haber) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' The two payment receipts of a received invoice, checked in FrmGestionPagos (Gestión de pagos), are paid with
    ''' TsContabilizar: the posting window (FrmContaRecibosPago) takes the bank's account and posts them; the receipts
    ''' are left paid and out of the pending list, and the entry debits the supplier for the invoice's total.
    ''' </summary>
    <Fact>
    Public Sub LosRecibosDeUnaFacturaRecibidaSePaganDesdeLaGestionDePagos()
        Inicio()
        NuestroBanco()
        Proveedor("W00001")
        Using Fra As New FENLEREN.Data.Movimientos.Contabilidad.FacturasRecibidas
            Fra.Ejercicio = CShort(Preferences.CurrentEjercicio)
            Fra.Clear()
            Fra.Item("Ejercicio") = Preferences.CurrentEjercicio
            Fra.Item("Nfra") = "WFR-0101"
            Fra.Item("Proveedor") = "W00001"
            Fra.Item("EsAcreedor") = False
            Fra.Item("PrNombreFiscal") = "PROVEEDOR TESORERIA W00001 SL"
            Fra.Item("ImporteTotal") = 121D
            Fra.Item("ImporteBase") = 100D
            Fra.Item("ImporteIVA") = 21D
            Assert.True(Fra.Update(), Fra.ICONN.LastErrorMsg?.Message)
            ReciboPago("W000000101", Today.AddDays(10), 60D, Factura:=Fra)
            ReciboPago("W000000106", Today.AddDays(10), 61D, Factura:=Fra)
        End Using
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuGestionPagos")
        Dim Msgs As New List(Of String)
        Try
            Dim Lst = Ctl(Of Pribeza.WinForms.ListView)(F, "LstRecibos")
            Marca(Lst, "W000000101", "W000000106")
            Dim Rechazada As Boolean, Aviso As String = Nothing
            ConMensajes(Sub() Pulsa(F, "TsContabilizar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "FrmContaRecibosPago" Then Return False
                            Escribe(Dlg, "TxtCuenta", "572009919")
                            ' A value date of another year is refused where it is typed, and its warning stays; one of the same year is taken.
                            Dim FValor = Ctl(Of Pribeza.WinForms.DatePicker)(Dlg, "TxtFechaValor")
                            FValor.DateValue = Today.AddYears(1)
                            Rechazada = Not Valida(FValor)
                            Aviso = Campo(Of ErrorProvider)(Dlg, "ErrorProvider").GetError(FValor)
                            FValor.DateValue = Today
                            Valida(FValor)
                            Campo(Of ToolStripSplitButton)(Dlg, "TsContabilizar").PerformButtonClick()
                            If Dlg.Visible Then Dlg.Close()
                            Return True
                        End Function)
            Assert.True(Rechazada)
            Assert.Equal("La fecha y la fecha valor deben pertenecer al mismo ejercicio", Aviso)
            Assert.Equal(0D, CDec(Sql("SELECT SUM(Pendiente) FROM {E}.RecibosPago WHERE SuFactura = @p0", "WFR-0101")))
            Dim Asiento = Sql("SELECT MAX(Asiento) FROM {E}.DetallePagos WHERE Recibo = @p0", "W000000101")
            Assert.False(IsDBNull(Asiento), String.Join(" | ", Msgs))
            Assert.Equal(121D, CDec(Sql("SELECT SUM(Debe) - SUM(Haber) FROM {E}.DetalleAsientos WHERE Asiento = @p0 AND Cuenta = '400W00001'", Asiento)))
            Assert.DoesNotContain(Enumerable.Range(0, Lst.Items.Count), Function(I) CStr(Lst.GetVirtualValue(I, "ID")).Trim = "W000000101")
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Those payment receipts checked in FrmGestionPagos go into one transfer batch of our bank (TsRemesarAgrupados,
    ''' DlgTransferencias): gives its ID and the FrmGestionTransferencias that shows it.
    ''' </summary>
    Private Shared Function Transferencia(Msgs As List(Of String), ParamArray Ids() As String) As (ID As String, Ventana As Pribeza.WinForms.DataForm)
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuGestionPagos")
        Marca(Ctl(Of Pribeza.WinForms.ListView)(F, "LstRecibos"), Ids)
        ConMensajes(Sub() Pulsa(F, "TsRemesarAgrupados"), Msgs,
                    Function(Dlg)
                        If Dlg.GetType.Name <> "DlgTransferencias" Then Return False
                        CallByName(Dlg, "TxtDescripcion", CallType.Get).Text = "TRANSFERENCIA W"
                        CallByName(Dlg, "TxtBanco", CallType.Get).Text = "W001"
                        Dlg.AcceptButton.PerformClick()
                        Return True
                    End Function)
        Dim Transf = CStr(Sql("SELECT MAX(T.ID) FROM {E}.Transferencias T WHERE T.Descripcion = @p0", "TRANSFERENCIA W"))
        Assert.False(String.IsNullOrEmpty(Transf), String.Join(" | ", Msgs))
        Return (Transf, Application.OpenForms.Cast(Of Form).Except(Abiertas).OfType(Of Pribeza.WinForms.DataForm).Single(Function(X) X.GetType.Name = "FrmGestionTransferencias"))
    End Function

    ''' <summary>
    ''' Two payment receipts of one supplier checked in FrmGestionPagos go into one transfer batch (TsRemesarAgrupados,
    ''' DlgTransferencias with our bank): one line for their total, the receipts paid by it; FrmGestionTransferencias
    ''' shows the batch and writes its SEPA file (TsSEPA) where the save dialog is told.
    ''' </summary>
    <Fact>
    Public Sub DosRecibosDePagoVanAUnaTransferenciaYSuFichero()
        Inicio()
        NuestroBanco()
        ReciboPago("W000000102", Today.AddDays(11), 100D)
        ReciboPago("W000000103", Today.AddDays(12), 50.5D)
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim Msgs As New List(Of String)
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath, "W-transf-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        Try
            Dim Lote = Transferencia(Msgs, "W000000102", "W000000103")
            Dim Transf = Lote.ID, T = Lote.Ventana
            Assert.Equal(150.5D, CDec(Sql("SELECT Importe FROM {E}.Transferencias WHERE ID = @p0", Transf)))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleTransferencias WHERE Transferencia = @p0", Transf)))
            Assert.Equal(0D, CDec(Sql("SELECT SUM(Pendiente) FROM {E}.RecibosPago WHERE ID IN ('W000000102', 'W000000103')")))
            Assert.Equal(Transf.Trim, T.IDTextBox.Text.Trim)
            ' Its SEPA file.
            FENLEREN.Windows.Config.PathExportacionRemesas = Carpeta
            Dim Fichero = IO.Path.Combine(Carpeta, "T" & Transf.Trim & ".xml")
            Msgs.Clear()
            ConMensajes(Sub() Pulsa(T, "TsSEPA"), Msgs, Function(Dlg) GuardaComo(Dlg, Fichero))
            Assert.Contains(Msgs, Function(M) M.Contains("Fichero exportado con éxito"))
            Dim Xml As New Xml.XmlDocument
            Xml.Load(Fichero)
            Assert.Contains("150.50", Xml.OuterXml)
            Assert.True(CBool(Sql("SELECT Fichero FROM {E}.Transferencias WHERE ID = @p0", Transf)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ''' <summary>
    ''' FrmCompensacionRecibos (Compensación de recibos) lists the NIF that is both client and supplier; a receivable of
    ''' 80 and a payable of 50 checked there are offset (CmdCompensar, DlgContaCompensacionRec): the payable is settled,
    ''' 30 of the receivable stays pending, and the entry balances.
    ''' </summary>
    <Fact>
    Public Sub UnCobroYUnPagoDelMismoNifSeCompensan()
        Inicio()
        Recibo("W000000009", Today.AddDays(30), 80D)
        ReciboPago("W000000104", Today.AddDays(30), 50D, "W00002")
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim F = AbreVentana("MnuCompensacion")
        Dim Msgs As New List(Of String)
        Try
            Dim Nifs = Ctl(Of Pribeza.WinForms.ListView)(F, "LvNif")
            Dim Fila = Enumerable.Range(0, Nifs.Items.Count).Single(Function(I) CStr(Nifs.GetVirtualValue(I, "Nif")).Trim = "B00000019")
            Nifs.Items(Fila).Selected = True
            Application.DoEvents()
            Marca(Ctl(Of Pribeza.WinForms.ListView)(F, "LvRCobro"), "W000000009")
            Marca(Ctl(Of Pribeza.WinForms.ListView)(F, "LvRPago"), "W000000104")
            ConMensajes(Sub() Pulsa(F, "CmdCompensar"), Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgContaCompensacionRec" Then Return False
                            Ctl(Of Button)(Dlg, "BtnAceptar").PerformClick()
                            Return True
                        End Function)
            Assert.Equal(0D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosPago WHERE ID = @p0", "W000000104")))
            Assert.Equal(30D, CDec(Sql("SELECT Pendiente FROM {E}.RecibosCobro WHERE ID = @p0", "W000000009")))
            Dim Asiento = Sql("SELECT MAX(Asiento) FROM {E}.DetalleEntregas WHERE Recibo = @p0", "W000000009")
            Assert.False(IsDBNull(Asiento), String.Join(" | ", Msgs))
            Assert.Equal(CDec(Sql("SELECT SUM(Debe) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)), CDec(Sql("SELECT SUM(Haber) FROM {E}.DetalleAsientos WHERE Asiento = @p0", Asiento)))
            Assert.Equal(50D, CDec(Sql("SELECT SUM(Haber) FROM {E}.DetalleAsientos WHERE Asiento = @p0 AND Cuenta = '430W00001'", Asiento)))
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' The collection and payment forecasts (FrmPrevisionCobros, FrmPrevisionPagos) opened from the menu show what is
    ''' pending on a day of this year in its day row and month column, and a receipt of next year under Posterior.
    ''' </summary>
    <Fact>
    Public Sub LasPrevisionesDeCobrosYPagosMuestranLoPendiente()
        Inicio()
        Dim Dia As New Date(Preferences.CurrentEjercicio, 11, 17)
        Recibo("W000000010", Dia, 77.7D)
        Recibo("W000000011", Dia.AddYears(1), 11.1D)
        ReciboPago("W000000105", Dia, 88.8D)
        For Each Caso In {("MnuPrevisionCobros", "RecibosCobro"), ("MnuPrevisionPagos", "RecibosPago")}
            Dim F = AbreVentana(Caso.Item1)
            Try
                Dim Dgv = Ctl(Of FENLEREN.Windows.BaseControls.DataGridView)(F, "DGVCalendario")
                Dim Pendiente = CDec(Sql("SELECT SUM(Pendiente) FROM {E}." & Caso.Item2 & " WHERE FechaVcto = @p0", Dia))
                Assert.Equal(Pendiente, CDec(Dgv.Rows(Dia.Day - 1).Cells(Dia.Month + 1).Value))
                Dim Posterior = CDec(Sql("SELECT COALESCE(SUM(Pendiente), 0) FROM {E}." & Caso.Item2 & " WHERE YEAR(FechaVcto) > @p0 AND DAY(FechaVcto) = @p1", Dia.Year, Dia.Day))
                Dim Columna As Integer = CallByName(Campo(Of Object)(F, "CIPosterior"), "ColumnIndex", CallType.Get)
                Assert.Equal(Posterior, CDec(If(Dgv.Rows(Dia.Day - 1).Cells(Columna).Value, 0D)))
                ' The year box emptied and typed again shows the same day.
                Dim Ano = Campo(Of ToolStripTextBox)(F, "TsYear")
                Ano.TextBox.Text = ""
                Ano.TextBox.Text = CStr(Dia.Year)
                Assert.Equal(Pendiente, CDec(Dgv.Rows(Dia.Day - 1).Cells(Dia.Month + 1).Value))
            Finally
                Cerrar(F)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' A batch of two payment receipts, given in FrmGestionTransferencias a type, expenses and concept, is saved with them and
    ''' its file flag (NO) and shows them when read back (the combos kept their text, "", in numeric fields).
    ''' </summary>
    <Fact>
    Public Sub UnaTransferenciaGuardaYMuestraSuTipoGastosConceptoYFichero()
        Inicio()
        NuestroBanco()
        ReciboPago("W000000107", Today.AddDays(13), 70D)
        ReciboPago("W000000108", Today.AddDays(14), 30D)
        Dim Abiertas = Application.OpenForms.Cast(Of Form).ToList
        Dim Msgs As New List(Of String)
        Dim Combos = {"CmbTipo", "CmbGastos", "CmbConcepto", "CmbFichero"}
        Try
            Dim Lote = Transferencia(Msgs, "W000000107", "W000000108")
            Dim T = Lote.Ventana
            Ctl(Of ComboBox)(T, "CmbTipo").SelectedIndex = 1
            Ctl(Of ComboBox)(T, "CmbGastos").SelectedIndex = 1
            Ctl(Of ComboBox)(T, "CmbConcepto").SelectedIndex = 2
            Assert.True(T.Save(), String.Join(" | ", Msgs) & Preferences.CurrentConection.LastErrorMsg?.Message)
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.Transferencias WHERE ID = @p0 AND TipoOperacion = 1 AND Gastos = 1 AND Concepto = 2 AND Fichero = 0", Lote.ID)))
            Cerrar(T)
            Dim L = DirectCast(AbreVentana("MnuEmisionTransferencias"), Pribeza.WinForms.DataForm)
            L.IDTextBox.Text = Lote.ID.Trim
            Assert.True(L.IDTextBox.Validar())
            Assert.Equal({1, 1, 2, 0}, Combos.Select(Function(N) Ctl(Of ComboBox)(L, N).SelectedIndex).ToArray)
        Finally
            For Each Fo In Application.OpenForms.Cast(Of Form).Except(Abiertas).ToList
                Cerrar(Fo)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' A new batch typed in FrmGestionTransferencias, its line's bank code still in edit when Guardar is pressed, saves
    ''' with "Cambios guardados" and its line and bank (the code's lookup ran inside the save's transaction and
    ''' failed, "ExecuteReader requires the command to have a transaction", and nothing was saved). An amount of 0 keeps
    ''' its warning once left; an unknown bank is marked "no existe", and the right code typed over it clears the mark
    ''' (no error of that grid was ever cleared).
    ''' </summary>
    <Fact>
    Public Sub UnaTransferenciaTecleadaSeGuardaConElBancoAunEnEdicion()
        Inicio()
        NuestroBanco()
        Dim T = DirectCast(AbreVentana("MnuEmisionTransferencias"), Pribeza.WinForms.DataForm)
        Try
            Escribe(T, T.IDTextBox.Name, "")
            Escribe(T, "TxtDescripcion", "TRANSFERENCIA EN EDICION")
            Escribe(T, "TxtBanco", "W001")
            Dim G = Ctl(Of Pribeza.WinForms.DGV)(T, "DGVBenef")
            Celda(G, 0, "ClImporte", 0D, False)
            Assert.StartsWith("No podrá emitir el fichero", G.Rows(0).Cells(Col(G, "ClImporte")).ErrorText)
            For Each C In {("ClReferencia", CObj("1")), ("ClNombre", "PROVEEDOR W"), ("ClNif", "B00000019"), ("ClConcepto", "PAGO W"), ("ClImporte", 12.5D), ("ClIban", "ES9121000418450200051332")}
                Celda(G, 0, C.Item1, C.Item2, False)
            Next
            Celda(G, 0, "ClBanco", "WB99", False)
            Assert.Equal("El banco que ha indicado no existe.", G.Rows(0).Cells(Col(G, "ClBanco")).ErrorText)
            G.CurrentCell = G.Rows(0).Cells(Col(G, "ClBanco"))
            G.BeginEdit()
            G.EditorValue = "WB01"
            Assert.Equal({"Cambios guardados: Los cambios se han guardado con éxito."}, ConMensajes(Sub() Pulsa(T, "CmdSave")))
            Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM {E}.DetalleTransferencias WHERE Transferencia = @p0 AND Banco = 'WB01' AND Importe = 12.5", T.DB.ID)))
            Assert.Equal("", G.Rows(0).Cells(Col(G, "ClBanco")).ErrorText)
        Finally
            Cerrar(T)
        End Try
    End Sub

    ''' <summary>Till Id with its cash account, made if missing.</summary>
    Private Shared Sub CajaW(Id As String)
        Cuenta("570009919", "CAJA TESORERIA")
        Using C As New FENLEREN.Data.Maestros.Tesoreria.Cajas
            If C.Read(Id) AndAlso C.Found Then Return
            C.Clear()
            C.ID = Id
            C.Item("Nombre") = "CAJA TESORERIA " & Id
            C.Item("CuentaEfectivo") = "570009919"
            Assert.True(C.Update(), C.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>A cash payment on account of client W00001 at that till, for an order, written through its data class; gives its ID.</summary>
    Private Shared Function Entrega(Caja As String, Fecha As Date, Importe As Decimal) As String
        Using E As New FENLEREN.Data.Movimientos.Tesoreria.Entregas
            E.Clear()
            E.Caja = Caja
            E.Fecha = Fecha
            E.Cliente = "W00001"
            E.Importe = Importe
            E.TipoPago = FENLEREN.Data.Movimientos.Tesoreria.EnumTiposPago.Efectivo
            Dim Tr = Preferences.CurrentConection.NewTransaction
            Assert.True(E.UpdateWithPedido("WPED", Tr), E.ICONN.LastErrorMsg?.Message)
            Tr.Commit()
            Return E.ID
        End Using
    End Function

    ''' <summary>
    ''' Two cash payments on account of one day at till W8, not yet posted, are posted with FrmEntregas' Contabilizar (the
    ''' filter window limited to that till) into one entry: the till's cash account is debited with both.
    ''' </summary>
    <Fact>
    Public Sub DosEntregasACuentaSeContabilizanEnUnAsiento()
        Inicio()
        CajaW("W8")
        Dim Dia = New Date(Preferences.CurrentEjercicio, 3, 17)
        Dim Ids = {Entrega("W8", Dia, 30D), Entrega("W8", Dia, 12.5D)}
        Dim F = AbreVentana("MnuEntregasCuenta")
        Dim Msgs As New List(Of String)
        Try
            ConMensajes(Sub() Pulsa(F, "TsContabilizar"), Msgs,
                        Function(Dlg)
                            If TypeOf Dlg IsNot Pribeza.Data.IFindWindow Then Return False
                            For Each Fila As Pribeza.WinForms.DGVRow In CType(Dlg, Pribeza.Data.IFindWindow).DgvFiltros.Rows
                                If CStr(Fila.Cells(0).Value).EndsWith(" Caja") Then Fila.Cells(2).Value = "W8"
                            Next
                            Pulsa(Dlg, "CmdBuscar")
                            Return True
                        End Function)
            Dim Asiento = Sql("SELECT MAX(Asiento) FROM {E}.Entregas WHERE ID = @p0", Ids(0))
            Assert.False(IsDBNull(Asiento), String.Join(" | ", Msgs))
            Assert.Equal(Asiento, Sql("SELECT Asiento FROM {E}.Entregas WHERE ID = @p0", Ids(1)))
            Assert.Equal(42.5D, CDec(Sql("SELECT SUM(Debe) FROM {E}.DetalleAsientos WHERE Asiento = @p0 AND Cuenta = '570009919'", Asiento)))
        Finally
            Cerrar(F)
        End Try
    End Sub

    ''' <summary>
    ''' A ticket of client W00001 at that till made in FrmTickets (one line of article W0001 at that price, 21% VAT) and paid
    ''' in cash in DlgCobroTicket with what is handed over; gives its ID.
    ''' </summary>
    Private Shared Function Ticket(Caja As String, Precio As Decimal, Entregado As Decimal) As String
        Using Art As New FENLEREN.Data.Maestros.Articulos.Articulos
            If Not Art.Read("W0001") OrElse Not Art.Found Then
                Art.Clear()
                Art.ID = "W0001"
                Art.Item("Nombre") = "ARTICULO TESORERIA"
                Art.Item("IVA") = "01"
                Art.Item("UndMedida") = "01"
                Art.Item("UndMedidaVenta") = "01"
                Art.Item("UndMedidaCompra") = "01"
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Dim F = DirectCast(AbreVentana("MnuTickets"), Pribeza.WinForms.DataForm)
        Dim Msgs As New List(Of String)
        Try
            ConMensajes(Sub()
                            Escribe(F, F.IDTextBox.Name, "")
                            Escribe(F, "TxtCliente", "W00001")
                            Escribe(F, "TxtVendedor", "001")
                            Escribe(F, "TxtAlmacen", "01")
                            Escribe(F, "TxtCaja", Caja)
                            Dim G = Ctl(Of Pribeza.WinForms.DGV)(F, "DgvArticulos")
                            Celda(G, 0, "ClArticulo", "W0001")
                            Celda(G, 0, "ClPrecio", Precio)
                            Assert.True(F.Save(), F.DB.ICONN.LastErrorMsg?.Message)
                        End Sub, Msgs,
                        Function(Dlg)
                            If Dlg.GetType.Name <> "DlgCobroTicket" Then Return False
                            DirectCast(Dlg.GetType.GetField("TxtEfectivo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dlg), Pribeza.WinForms.NumericTextBox).Value = Entregado
                            Dlg.AcceptButton.PerformClick()
                            Return True
                        End Function)
            Assert.Equal(Entregado, CDec(Sql("SELECT Entrega FROM {E}.Tickets WHERE ID = @p0", F.DB.ID)))
            Return F.DB.ID
        Catch ex As Exception
            Throw New Exception(String.Join(" | ", Msgs), ex)
        Finally
            Cerrar(F)
        End Try
    End Function

    ''' <summary>
    ''' The close of till W9 (FrmCierreCaja) counts its two cash tickets (15 and 8, from 20 and 10 handed over), its cash
    ''' payment on account (30) and its expense (4), and marks the tickets with the close.
    ''' </summary>
    <Fact>
    Public Sub ElCierreDeCajaCuentaYMarcaLosTickets()
        Inicio()
        CajaW("W9")
        Dim Tickets = {Ticket("W9", 15D, 20D), Ticket("W9", 8D, 10D)}
        Entrega("W9", Today, 30D)
        Using M As New FENLEREN.Data.Movimientos.Tesoreria.MovsCaja
            M.Clear()
            M.Item("Fecha") = Today
            M.Item("Caja") = "W9"
            M.Item("TipoMovimiento") = FENLEREN.Data.Movimientos.Tesoreria.MovsCaja.TiposDeMovimiento.Gasto
            M.Item("Importe") = 4D
            Assert.True(M.Update(), M.ICONN.LastErrorMsg?.Message)
        End Using
        Dim C = AbreVentana("MnuCierreCaja")
        Dim Msgs As New List(Of String)
        Try
            Dim Caja = Function(Nombre As String) CDec(DirectCast(C.GetType.GetField(Nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(C), Pribeza.WinForms.NumericTextBox).Value)
            Campo(Of TextBox)(C, "TxtCaja").Text = "W9"
            Pulsa(C, "CmdCargar")
            Assert.Equal(53D, Caja("TxtEfectivo"))
            Assert.Equal(-4D, Caja("TxtMovimientos"))
            ConMensajes(Sub() Pulsa(C, "CmdCerrar"), Msgs, Boton:="Sí|Yes")
            Dim Cierre = Sql("SELECT MAX(ID) FROM {E}.CierresCaja WHERE Caja = 'W9'")
            Assert.False(IsDBNull(Cierre), String.Join(" | ", Msgs))
            Assert.Equal(49D, CDec(Sql("SELECT TotalEfectivo FROM {E}.CierresCaja WHERE ID = @p0", Cierre)))
            Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM {E}.Tickets WHERE ID IN (@p0, @p1) AND CierreCaja = @p2", Tickets(0), Tickets(1), Cierre)))
        Finally
            Cerrar(C)
        End Try
    End Sub

End Class
