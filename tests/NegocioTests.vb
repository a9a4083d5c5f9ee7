Imports System.Data.SqlClient
Imports Xunit
Imports Pribeza.Data
Imports FENLEREN.Data

''' <summary>
''' The business jobs of the data layer against the SQL Server stand-in: the stock recalculation, the kept queries
''' (DbQueriesAlmacen, DbQueriesContabilidad, DbQueriesAuditTrail, Informes) as their callers fill them, document
''' totals, due dates and receipts, accounting entries and the Facturae signature. Codes made here start with "D".
''' </summary>
Public Class NegocioTests
    Implements IDisposable

    Private ReadOnly Ventanas As New List(Of System.Windows.Forms.Form)

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each V In Ventanas
            V.Dispose()
        Next
    End Sub

    Private Shared ReadOnly Property Cnn As IConn
        Get
            Return GlobalCompoments.Preferences.CurrentConection
        End Get
    End Property

    Private Shared ReadOnly Property Esquema As String
        Get
            Return GlobalCompoments.Preferences.CurrentSchema
        End Get
    End Property

    ''' <summary>Runs each caller; gives the ones that failed with the error they left.</summary>
    Private Shared Function Fallos(Llamadas As Dictionary(Of String, Action)) As List(Of String)
        Dim Lista As New List(Of String)
        For Each Llamada In Llamadas
            Cnn.LastErrorMsg = Nothing
            Try
                Llamada.Value.Invoke()
                If Cnn.LastErrorMsg IsNot Nothing Then Lista.Add(Llamada.Key & ": " & Cnn.LastErrorMsg.Message)
            Catch Ex As Exception
                Lista.Add(Llamada.Key & ": " & Ex.ToString)
            End Try
        Next
        Return Lista
    End Function

    ''' <summary>A list as the forms' designers make them: virtual where the caller fills it with SetVirtualData.</summary>
    Private Function Lista(Columnas As Integer, Optional Virtual As Boolean = True) As Pribeza.WinForms.ListView
        Dim L As New Pribeza.WinForms.ListView With {.VirtualMode = Virtual, .View = System.Windows.Forms.View.Details, .Dock = System.Windows.Forms.DockStyle.Fill}
        Dim Ventana As New System.Windows.Forms.Form
        Ventana.Controls.Add(L)
        Ventana.Show()
        Ventanas.Add(Ventana)
        For I = 1 To Columnas
            L.Columns.Add("C" & I)
        Next
        Return L
    End Function

    Private Shared Sub Lee(Reader As System.Data.Common.DbDataReader)
        If Reader Is Nothing Then Return
        Using Reader
            While Reader.Read
            End While
        End Using
    End Sub

    ''' <summary>
    ''' Each DbQueriesAlmacen query run by the program's method that fills its placeholders and parameters (history
    ''' and diagram lists of articles, customers and suppliers, stock list, stock checks of the document forms, order
    ''' serving, sale price, a line's location and lot pickers, automatic lots), on an article with stock and
    ''' history: none leaves an SQL error or misses a column its caller reads.
    ''' </summary>
    <Fact>
    Public Sub CadaConsultaDeAlmacenCorreComoLaLlamaSuMetodo()
        BaseDeDatos.EmpresaDePrueba()
        Dim Tipos = [Enum].GetValues(GetType(Maestros.Clientes.TipoDiagramaHistorico)).Cast(Of Maestros.Clientes.TipoDiagramaHistorico)
        Using Art As New Maestros.Articulos.Articulos, Cli As New Maestros.Clientes.Clientes, Prv As New Maestros.Clientes.Proveedores,
              PedC As New Movimientos.Almacen.PedidosCliente, PedP As New Movimientos.Almacen.PedidosAProveedor, Tarifa As New Maestros.Articulos.Tarifas
            Articulo("DBAS1", "01")
            ' A sale, so that the article has stock, history and diagram rows to list.
            Albaran("DAL0000Q01", New Date(2026, 3, 2), "D00001", "DBAS1", 2, "01")
            Assert.True(Art.Read("DBAS1"))
            Tarifa.ID = "01"
            Cli.ID = "D00001"
            Prv.ID = "D00001"
            Dim Pantalla As New SqlDataTypes.LinesOnScreen
            Pantalla.AddRow("DBAS1", "01", Nothing, Nothing, 0)
            ' The stock pickers of a document's line (location and lot lists), for a sale and for a transfer whose
            ' destination columns are the grid's warehouse (5) and location (8).
            Dim Venta As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, Rejilla("DBAS1", 10, "01"))
            Dim Traspaso As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Traspasos_Almacen, Rejilla("DBAS1", 10, "01"))
            Dim L As New Dictionary(Of String, Action) From {
                {"GetHistCompraArt", Sub() Art.FillHistCompras(Lista(20))},
                {"GetHistCompraArt_Det", Sub() Art.FillHistCompras(Lista(20), "D00001")},
                {"GetHistVentaArt", Sub() Art.FillHistVentas(Lista(20))},
                {"GetHistVentaArt_Det", Sub() Art.FillHistVentas(Lista(20), "D00001", "")},
                {"GetDiagVentaArt", Sub() Art.FillDiagVentas(Lista(6, False), 2026, 3)},
                {"GetDiagVentaArt_Det", Sub() Art.FillDiagVentas(Lista(6, False), 2026, 3, "D00001")},
                {"GetExistencias", Sub() Art.FillExistencias(Lista(12, False), 0D, 0D, Nothing, Nothing)},
                {"GetPmpOnScreen", Sub() Lee(Art.GetPmpDataGrid(Pantalla, False))},
                {"GetPmpOnScreenDetailed", Sub() Lee(Art.GetPmpDataGrid(Pantalla, True))},
                {"GetHistVentaCli", Sub() Cli.FillHistVentas(Lista(20))},
                {"GetHistVentaArt_Det (cliente)", Sub() Cli.FillHistVentas(Lista(20), "DBAS1")},
                {"GetHistPresupuestoArt_Det", Sub() Cli.FillHistPresupuestos(Lista(20), "DBAS1")},
                {"GetHistCompraProv", Sub() Prv.FillHistCompras(Lista(20))},
                {"GetHistCompraPrv_Det", Sub() Prv.FillHistCompras(Lista(20), "DBAS1")},
                {"CheckMinimoAlmacen", Sub() Lee(Movimientos.Almacen.AlbaranesVenta.CheckMinimoAlmacen(Pantalla, "DALB"))},
                {"CheckMaximoAlmacen", Sub() Lee(Movimientos.Almacen.AlbaranesVenta.CheckMaximoAlmacen(Pantalla, "DALB"))},
                {"CheckMinimoAlmacen (tickets)", Sub() Lee(Movimientos.Almacen.Tickets.CheckMinimoAlmacen(Pantalla, "DTCK"))},
                {"CheckMinimoAlmacen (movimientos)", Sub() Lee(Movimientos.Almacen.MovimientosAlmacen.CheckStock(Pantalla, "DMOV"))},
                {"ServirPedidoVenta", Sub() Lee(PedC.CalculaDatosAlbaran("DPED1"))},
                {"ServirPedidoCompra", Sub() Lee(PedP.CalculaDatosAlbaran("DPED1"))},
                {"GetPrecioVenta", Sub()
                                       Dim Precio, Dto1, Dto2 As Decimal
                                       FENLEREN.Data.Math.Math.GetPrecioCli(New Date(2026, 12, 1), Art, Tarifa, "D00001", "", False, Nothing, Nothing, 1D, Precio, Dto1, Dto2)
                                   End Sub},
                {"ShowUbicaciones", Sub() ConModales(Sub() Venta.ShowUbicaciones(Nothing, "DAL0000Q01", 0))},
                {"ShowLotes", Sub() ConModales(Sub() Venta.ShowLotes(Nothing, "DAL0000Q01", 0))},
                {"ShowUbicaciones_Traspaso", Sub() ConModales(Sub() Traspaso.ShowUbicaciones_Traspaso(Nothing, "DTR0000001", 0, 5, 8))},
                {"ShowLotes_Traspaso", Sub() ConModales(Sub() Traspaso.ShowLotes_Traspaso(Nothing, "DTR0000001", 0, 5))},
                {"LoteAutomatico", Sub()
                                       Dim Bases As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, Rejilla("DBAS1", 10, "01"))
                                       Dim Recalculo As Boolean
                                       Bases.ValidaLoteYCaducidad(Nothing, True, Recalculo, Maestros.Otros.TipoMovimientos.Salida)
                                   End Sub}
            }
            For Each T In Tipos
                Dim Tipo = T
                L.Add("GetDiagVentaCli " & Tipo.ToString, Sub() Cli.FillDiagVentas(Lista(6), 2026, 3, Tipo))
                L.Add("GetDiagVentaArt_Det (cliente) " & Tipo.ToString, Sub() Cli.FillDiagVentas(Lista(6, False), 2026, 3, "X", Tipo))
                L.Add("GetDiagCompraProv " & Tipo.ToString, Sub() Prv.FillDiagCompras(Lista(6), 2026, 3, Tipo))
                L.Add("GetDiagCompraArt_Det " & Tipo.ToString, Sub() Prv.FillDiagCompras(Lista(6, False), 2026, 3, "X", Tipo))
            Next
            Dim F = Fallos(L)
            Assert.True(F.Count = 0, String.Join(vbLf, F))
        End Using
    End Sub

    ''' <summary>A delivery note with its lines, made through the program's classes.</summary>
    Private Shared Sub Albaran(Id As String, Fecha As Date, Cliente As String, ParamArray Lineas As Object())
        ' Lineas: article, units and VAT code of each line; the price is 10.
        Using Alb As New Movimientos.Almacen.AlbaranesVenta, Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            Alb.Clear()
            Alb.ID = Id
            Alb.Item("Fecha") = Fecha
            Alb.Item("Almacen") = "01"
            Alb.Item("Cliente") = Cliente
            Alb.Item("ClNombreFiscal") = "CLIENTE " & Cliente
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            For I = 0 To Lineas.Length - 1 Step 3
                Lin.Clear()
                Lin.ID = Id.Substring(1) & (I \ 3).ToString
                Lin.Item("Albaran") = Id
                Lin.Item("Articulo") = Lineas(I)
                Lin.Item("Almacen") = "01"
                Lin.Item("Unidades") = Lineas(I + 1)
                Lin.Item("Precio") = 10
                Lin.Item("Importe") = 10 * CDec(Lineas(I + 1))
                Lin.Item("Neto") = 10 * CDec(Lineas(I + 1))
                Lin.Item("Iva") = Lineas(I + 2)
                Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The stock at a date (FrmStockToDate's path, Articulos.RecalStock into a ## table through the RecalStock
    ''' procedure) counts only the moves up to that date; the sales history lists, per article, the customer's last
    ''' note of that article only.
    ''' </summary>
    <Fact>
    Public Sub RecalculaElStockAUnaFechaYFiltraElHistoricoPorArticulo()
        BaseDeDatos.EmpresaDePrueba()
        Using Art As New Maestros.Articulos.Articulos
            For Each Id In {"DREC1", "DREC2"}
                Art.Clear()
                Art.ID = Id
                Art.Item("Nombre") = "Artículo " & Id
                Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
            Next
            Albaran("DAL0000001", New Date(2026, 11, 5), "D00001", "DREC1", 5, "01")
            Albaran("DAL0000002", New Date(2026, 12, 10), "D00001", "DREC1", 2, "01", "DREC2", 1, "01")

            Dim Tabla As String = Nothing
            Assert.True(Maestros.Articulos.Articulos.RecalStock(Cnn, Esquema, New Date(2026, 11, 30), Tabla), Cnn.LastErrorMsg?.Message)
            Assert.StartsWith("##T", Tabla)
            Assert.True(Art.Read("DREC1"))
            Assert.Equal(-5D, Art.GetStock("DREC1", "01", TablaExistencias:=Tabla))
            Assert.Equal(0D, Art.GetStock("DREC2", "01", TablaExistencias:=Tabla))
            Assert.Equal(-7D, Art.GetStock("01"))

            Dim L = Lista(20)
            Art.FillHistVentas(L)
            Assert.Equal(1, L.VirtualListSize)
            Assert.Equal("DAL0000002", L.GetVirtualItem(0).SubItems(4).Text.Trim)
            Assert.Equal(2D, CDec(L.GetVirtualItem(0).SubItems(9).Text))
        End Using
    End Sub

    ''' <summary>
    ''' Runs the user's action while a timer closes each modal window it opens (a MessageBox), as the user would;
    ''' gives the titles of the windows closed.
    ''' </summary>
    Private Shared Function ConModales(Accion As Action) As List(Of String)
        Dim Cerradas As New List(Of String)
        Using Cerrador As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler Cerrador.Tick, Sub()
                                          For Each Fo In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList
                                              If Not Fo.Modal Then Continue For
                                              Cerradas.Add(Fo.Text)
                                              ' A report's filter window is accepted as it comes (its search button); any other is closed.
                                              If TypeOf Fo Is FENLEREN.Windows.Components.FindWindow Then
                                                  Dim Buscar As Object = Campo(Of Object)(Fo, "CmdBuscar")
                                                  Buscar.PerformClick()
                                              Else
                                                  Fo.Close()
                                              End If
                                          Next
                                      End Sub
            Cerrador.Start()
            Accion.Invoke()
            Cerrador.Stop()
        End Using
        Return Cerradas
    End Function

    ''' <summary>A self-signed PKCS#12 certificate made with openssl (3DES legacy form, the one Mono reads).</summary>
    Private Shared Function Certificado(Carpeta As String, Clave As String) As Byte()
        Dim Openssl = Sub(Args As String)
                          Dim P = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("openssl", Args) With {.UseShellExecute = False, .RedirectStandardError = True, .WorkingDirectory = Carpeta})
                          P.StandardError.ReadToEnd()
                          P.WaitForExit()
                          Assert.Equal(0, P.ExitCode)
                      End Sub
        Openssl("req -x509 -newkey rsa:2048 -nodes -days 30 -subj /CN=B12345678 -keyout c.key -out c.crt")
        Openssl("pkcs12 -export -legacy -passout pass:" & Clave & " -inkey c.key -in c.crt -out c.pfx")
        Return IO.File.ReadAllBytes(IO.Path.Combine(Carpeta, "c.pfx"))
    End Function

    ''' <summary>
    ''' The export of sales invoices (Herramientas, FrmExportarFacturas, through Facturae.ExportFactura) writes the
    ''' invoice as Facturae signed with the company's certificate (XAdES enveloped signature that SignedXml
    ''' verifies against that certificate); without a certificate it is written unsigned; with a certificate whose
    ''' password is not the company's, the invoice is listed as not exported and no file is left.
    ''' </summary>
    <Fact>
    Public Sub ExportaLaFacturaeFirmadaConElCertificadoDeLaEmpresa()
        BaseDeDatos.EmpresaDePrueba()
        Programa.VentanaPrincipal()
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath, "dfacturae" & Guid.NewGuid.ToString("N").Substring(0, 6))
        IO.Directory.CreateDirectory(Carpeta)
        Albaran("DAL0000E01", New Date(2026, 10, 20), "D00002", "DFAE1", 3, "01")
        ' Its base, as the note's form saves it: the invoice's row in the issued-invoice register is made from it.
        Sql("INSERT INTO {E}.BasesAlbaranesVenta (Albaran, IDIVA, Bruto, Neto) VALUES ('DAL0000E01', '01', 30, 30)")
        Using Alb As New Movimientos.Almacen.AlbaranesVenta
            Assert.True(Alb.Read("DAL0000E01"))
            Alb.Item("ClNif") = "12345678Z"
            Assert.True(Alb.Update(), Alb.ICONN.LastErrorMsg?.Message)
            Dim Factura As String = ""
            Assert.True(Alb.Facturar(Factura, New Date(2026, 10, 21), "", False), Alb.ICONN.LastErrorMsg?.Message)
            ' A 15 % withholding (IRPF) on its 30.00, kept as the invoice's totals keep it: 4.50 off its Liquido.
            Sql("UPDATE {E}.FacturasVenta SET IRPF = 15, TotalIRPF = 4.5, Liquido = Liquido - 4.5 WHERE ID = @p0", Factura)
        End Using

        ' The company keeps its certificate's password, encrypted (Empresas.CertPassword).
        Dim Pfx = Certificado(Carpeta, "clave")
        Dim Empresa = GlobalCompoments.Preferences.CurrentEmpresa
        Try
            Dim Ventana = Programa.AbreVentana("MnuExportFactVenta")
            Try
                Dim F = Ventana
                Campo(Of System.Windows.Forms.DateTimePicker)(F, "TxtDesde").Value = New Date(2026, 10, 21)
                Campo(Of System.Windows.Forms.DateTimePicker)(F, "TxtHasta").Value = New Date(2026, 10, 21)
                Campo(Of System.Windows.Forms.TextBox)(F, "TxtCarpeta").Text = Carpeta
                Campo(Of System.Windows.Forms.Button)(F, "CmdBuscar").PerformClick()
                Assert.Equal(1, Campo(Of System.Windows.Forms.ListView)(F, "LstFacturas").Items.Count)

                ' A company without a certificate writes the invoice unsigned.
                Empresa.Certificado = Nothing
                Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
                ConModales(Sub() Campo(Of System.Windows.Forms.Button)(F, "CmdExportar").PerformClick())
                Dim Fichero = Campo(Of System.Windows.Forms.ListView)(F, "LstFacturas").Items(0).SubItems(4).Text
                Assert.True(IO.File.Exists(Fichero), Fichero)
                Dim SinFirma As New Xml.XmlDocument
                SinFirma.Load(Fichero)
                Assert.Equal(0, SinFirma.GetElementsByTagName("Signature", "http://www.w3.org/2000/09/xmldsig#").Count)
                ' The withholding is the withheld tax, and the batch and the invoice give its total as executable.
                Assert.Equal("4.50", SinFirma.GetElementsByTagName("TotalTaxesWithheld")(0).InnerText)
                Dim Total = SinFirma.GetElementsByTagName("InvoiceTotal")(0).InnerText
                Assert.Equal({Total, Total}, SinFirma.GetElementsByTagName("TotalExecutableAmount").Cast(Of Xml.XmlNode).Select(Function(N) N.InnerText).ToArray)
                IO.File.Delete(Fichero)

                ' As the company's configuration keeps it (FrmConfiguracion): the certificate saved with the company.
                Empresa.Certificado = Pfx
                Empresa.CertPassword = "clave"
                Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
                Dim Avisos = ConModales(Sub() Campo(Of System.Windows.Forms.Button)(F, "CmdExportar").PerformClick())
                Assert.Contains("Exportación de facturas", Avisos)
                Assert.True(IO.File.Exists(Fichero), Fichero)

                Dim Xml As New Xml.XmlDocument With {.PreserveWhitespace = True}
                Xml.Load(Fichero)
                Assert.Equal("Facturae", Xml.DocumentElement.LocalName)
                Dim Firma = CType(Xml.GetElementsByTagName("Signature", "http://www.w3.org/2000/09/xmldsig#")(0), Xml.XmlElement)
                Assert.NotNull(Firma)
                Dim Comprobador As New Security.Cryptography.Xml.SignedXml(Xml)
                Comprobador.LoadXml(Firma)
                Dim Cert As New Security.Cryptography.X509Certificates.X509Certificate2(Pfx, "clave")
                Assert.True(Comprobador.CheckSignature(Cert, True))
                ' XAdES-BES with the Facturae policy: signed properties naming the signing certificate and the policy.
                Const Xades As String = "http://uri.etsi.org/01903/v1.3.2#"
                Assert.Equal(1, Xml.GetElementsByTagName("SignedProperties", Xades).Count)
                Assert.Equal(1, Xml.GetElementsByTagName("SigningCertificate", Xades).Count)
                Assert.Equal(1, Xml.GetElementsByTagName("SignaturePolicyIdentifier", Xades).Count)
                ' Another certificate does not verify it.
                Dim Otro As New Security.Cryptography.X509Certificates.X509Certificate2(Certificado(Carpeta, ""), "")
                Assert.False(Comprobador.CheckSignature(Otro, True))

                ' A certificate whose password is not the one the company keeps is refused.
                IO.File.Delete(Fichero)
                Empresa.Certificado = Certificado(Carpeta, "otra")
                Assert.True(Empresa.Update(), Empresa.ICONN.LastErrorMsg?.Message)
                ConModales(Sub() Campo(Of System.Windows.Forms.Button)(F, "CmdExportar").PerformClick())
                Assert.StartsWith("No exportada", Campo(Of System.Windows.Forms.ListView)(F, "LstFacturas").Items(0).SubItems(4).Text)
                Assert.False(IO.File.Exists(Fichero))
            Finally
                Programa.Cierra(Ventana)
            End Try
        Finally
            Empresa.Certificado = Nothing
            Empresa.CertPassword = Nothing
            Empresa.Update()
        End Try
    End Sub

    ''' <summary>A form's designer field (Friend WithEvents) by name.</summary>
    Private Shared Function Campo(Of T)(Ventana As Object, Nombre As String) As T
        Dim P = Ventana.GetType.GetProperty(Nombre, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        Assert.True(P IsNot Nothing, Ventana.GetType.Name & "." & Nombre)
        Return CType(P.GetValue(Ventana), T)
    End Function

    ''' <summary>An article of the test, made through Articulos; NoREQ when its sales bear no equivalence surcharge.</summary>
    Private Shared Sub Articulo(Id As String, Iva As String, Optional NoReq As Boolean = False)
        Using Art As New Maestros.Articulos.Articulos
            Assert.True(Art.Read(Id))
            If Art.Found Then Return
            Art.Clear()
            Art.ID = Id
            Art.Item("Nombre") = "Artículo " & Id
            Art.Item("IVA") = Iva
            Art.Item("NoREQ") = NoReq
            Assert.True(Art.Update(), Art.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>
    ''' A document's lines grid as the document forms map it to their BasesGenerator (article, measure, units,
    ''' amount, VAT code, warehouse 01, lot, variant and location), holding the given lines (article, amount, VAT code).
    ''' </summary>
    Private Function Rejilla(ParamArray Lineas As Object()) As Movimientos.Almacen.BasesRequiredValues
        Dim G As New Pribeza.WinForms.DGV With {.Dock = System.Windows.Forms.DockStyle.Fill, .AllowUserToAddRows = False}
        Dim ClArticulo As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "Artículo"}
        Dim ClUdMedida As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "Ud"}
        Dim ClUds As New Pribeza.WinForms.DGVNumericColumn With {.ColumnTitle = "Uds", .Decimals = 2}
        Dim ClImporte As New Pribeza.WinForms.DGVNumericColumn With {.ColumnTitle = "Importe", .Decimals = 2}
        Dim ClIva As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "IVA"}
        Dim ClAlmacen As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "Almacén"}
        Dim ClLote As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "Lote"}
        Dim ClVariante As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "Variante"}
        Dim ClUbicacion As New Pribeza.WinForms.DGVTextBoxColumn With {.ColumnTitle = "Ubicación"}
        For Each Columna As Pribeza.WinForms.DgvColumn In {ClArticulo, ClUdMedida, ClUds, ClImporte, ClIva, ClAlmacen, ClLote, ClVariante, ClUbicacion}
            G.Columns.Add(Columna)
        Next
        Dim Ventana As New System.Windows.Forms.Form With {.Width = 600, .Height = 300}
        Ventana.Controls.Add(G)
        Ventana.Show()
        Ventanas.Add(Ventana)
        For I = 0 To Lineas.Length - 1 Step 3
            G.Rows.Add(Lineas(I), Nothing, 1D, CDec(Lineas(I + 1)), Lineas(I + 2), "01", "", "", "")
        Next
        Return New Movimientos.Almacen.BasesRequiredValues With {.DGV = G, .ClArticulo = ClArticulo, .ClUdMedida = ClUdMedida, .ClUnidades = ClUds,
                                                                  .ClImporte = ClImporte, .ClIva = ClIva, .ClAlmacen = ClAlmacen, .ClLote = ClLote,
                                                                  .ClVariante = ClVariante, .ClUbicacion = ClUbicacion, .Fecha = New Date(2026, 12, 1)}
    End Function

    ''' <summary>
    ''' A delivery note's totals (BasesGenerator, as FrmAlbaranesVenta computes them): one VAT base per rate, the
    ''' general and prompt-payment discounts taken in cascade and rounded per base, VAT per base.
    ''' </summary>
    <Fact>
    Public Sub CalculaLasBasesDeIvaDeUnDocumentoConDescuentos()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DBAS1", "01")
        Articulo("DBAS2", "02", NoReq:=True)
        Dim V = Rejilla("DBAS1", 200, "01", "DBAS2", 100, "02", "DBAS1", 100, "01")
        V.DtoGral = 10
        V.DtoPp = 2
        Dim B As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, V)
        B.ComputeTotals()
        Assert.Equal(2, B.InternalDict.Count)
        Assert.Equal(400D, B.TotalBruto)
        Assert.Equal(40D, B.TotalDtoGral)
        ' 300 - 30 = 270 gives 5.40; 100 - 10 = 90 gives 1.80.
        Assert.Equal(7.2D, B.TotalDtoPp)
        Assert.Equal(352.8D, B.TotalNeto)
        ' 264.60 at 21% = 55.566 -> 55.57; 88.20 at 10% = 8.82.
        Assert.Equal(64.39D, B.TotalIVA)
        Assert.Equal(0D, B.TotalRecargo)
        Assert.Equal(417.19D, B.TotalLiquido)
    End Sub

    ''' <summary>
    ''' The rules the totals rest on: the equivalence surcharge only for a customer under that regime and an
    ''' article that bears it (its own base); shipping charged with its VAT code joins that base after the
    ''' discounts; prices with VAT included are split back into base and VAT; a recomputation starts afresh.
    ''' </summary>
    <Fact>
    Public Sub RecargoPortesEIvaIncluidoEnLasBases()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DBAS1", "01")
        Articulo("DBAS2", "02", NoReq:=True)

        Dim V = Rejilla("DBAS1", 100, "01", "DBAS2", 100, "02")
        V.Regimen = Maestros.Clientes.RegimenesDeIva.Recargo
        Dim B As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, V)
        B.ComputeTotals()
        Dim ConRecargo = B.InternalDict.Values.Single(Function(L) L.Req <> 0)
        Assert.Equal(5.2D, ConRecargo.Req)
        Assert.Equal(5.2D, ConRecargo.ImpReq)
        Assert.Equal(5.2D, B.TotalRecargo)
        Assert.Equal(236.2D, B.TotalLiquido)

        ' Shipping charged (Cargados) at the general rate: after a 10% discount, in the 21% base.
        V.Regimen = Maestros.Clientes.RegimenesDeIva.RegimenGeneral
        V.DtoGral = 10
        V.Portes = 20
        V.TipoPortes = Movimientos.Almacen.TiposDePortes.Cargados
        V.IvaPortes = "01"
        B.ComputeTotals()
        Assert.Equal(2, B.InternalDict.Count)
        Dim General = B.InternalDict.Values.Single(Function(L) L.IVA = 21D)
        Assert.Equal(20D, General.Portes)
        Assert.Equal(110D, General.Neto)
        Assert.Equal(23.1D, General.ImpIva)
        Assert.Equal(0D, B.TotalRecargo)

        ' Prices with VAT included: 121 at 21% is a base of 100 and 21 of VAT.
        Dim I = Rejilla("DBAS1", 121, "01")
        I.IvaIncluido = True
        Dim BI As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, I)
        BI.ComputeTotals()
        Assert.Equal(100D, BI.TotalNeto)
        Assert.Equal(21D, BI.TotalIVA)
        Assert.Equal(121D, BI.TotalLiquido)

        ' A general discount of 100% can't be taken back out of prices with VAT included and fails; the totals
        ' are still computed again once the discount is corrected.
        I.DtoGral = 100
        Assert.ThrowsAny(Of Exception)(Sub() BI.ComputeTotals())
        I.DtoGral = 0
        BI.ComputeTotals()
        Assert.Equal(121D, BI.TotalLiquido)
    End Sub

    Private Shared Sub Cuenta(Id As String, Nombre As String)
        Using Pgc As New Maestros.Contabilidad.PGC
            Assert.True(Pgc.Read(Id))
            If Pgc.Found Then Return
            Pgc.Clear()
            Pgc.ID = Id
            Pgc.Item("Nombre") = Nombre
            Assert.True(Pgc.Update(), Pgc.ICONN.LastErrorMsg?.Message)
        End Using
    End Sub

    ''' <summary>
    ''' An invoice posted to the books: a delivery note with lines at 21% and 10% and a general discount, its bases
    ''' saved by BasesGenerator as FrmAlbaranesVenta saves them, invoiced (Facturacion), recorded as issued invoice
    ''' (FacturasVenta.UpdateFactEmi, as the invoice form saves it) and posted by Contabilizador.ContabilizarFactEmi
    ''' (as FrmFacturasEmitidas posts it): one entry that balances, the customer debited with the total, sales and
    ''' each VAT account credited with the bases and the VAT; posting the same number again is refused.
    ''' </summary>
    <Fact>
    Public Sub ContabilizaUnaFacturaEnUnAsientoCuadrado()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DBAS1", "01")
        Articulo("DBAS2", "02", NoReq:=True)
        Cuenta("430000077", "CLIENTE D00077")
        Cuenta("700000000", "VENTAS")
        Cuenta("477000021", "IVA REPERCUTIDO 21")
        Cuenta("477000010", "IVA REPERCUTIDO 10")
        For Each Iva In {New String() {"01", "477000021"}, New String() {"02", "477000010"}}
            Using Imp As New Maestros.Tesoreria.Impuestos
                Assert.True(Imp.Read(Iva(0)))
                Imp.Item("CtaVentas") = "700000000"
                Imp.Item("CtaIvaVentas") = Iva(1)
                Assert.True(Imp.Update(), Imp.ICONN.LastErrorMsg?.Message)
            End Using
        Next
        Using Cli As New Maestros.Clientes.Clientes
            Assert.True(Cli.Read("D00077"))
            If Not Cli.Found Then
                Cli.Clear()
                Cli.ID = "D00077"
                Cli.Item("NombreFiscal") = "CLIENTE D00077 SL"
                Cli.Item("NIF") = "B00000077"
                Cli.Item("CuentaCliente") = "430000077"
                Assert.True(Cli.Update(), Cli.ICONN.LastErrorMsg?.Message)
            End If
        End Using

        Albaran("DAL0000C01", New Date(2026, 9, 10), "D00077", "DBAS1", 20, "01", "DBAS2", 10, "02")
        Dim Factura As String = ""
        Using Alb As New Movimientos.Almacen.AlbaranesVenta
            Assert.True(Alb.Read("DAL0000C01"))
            Dim V = Rejilla("DBAS1", 200, "01", "DBAS2", 100, "02")
            V.DtoGral = 10
            Dim B As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, V)
            B.ComputeTotals()
            Using Tr = Cnn.NewTransaction
                Assert.True(B.Save(Alb, Tr), Cnn.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
            Assert.True(Alb.Facturar(Factura, New Date(2026, 9, 15), "", False), Alb.ICONN.LastErrorMsg?.Message)
        End Using

        Dim FactEmi As String
        Using Fra As New Movimientos.Almacen.FacturasVenta
            Assert.True(Fra.Read(Factura))
            Using Tr = Cnn.NewTransaction
                Assert.True(Fra.UpdateFactEmi(Tr), Cnn.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
            Assert.True(Fra.Read(Factura))
            FactEmi = Fra.FactEmi
        End Using
        Assert.False(String.IsNullOrEmpty(FactEmi))

        Using Tr = Cnn.NewTransaction
            Dim R = Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactEmi(2026, FactEmi, Tr, Nothing, Nothing)
            Assert.True(R = Movimientos.Contabilidad.ResultadoContabilizacion.OK, Cnn.LastErrorMsg?.Message)
            Tr.Commit()
        End Using
        Dim Asiento = CStr(Cnn.ExecuteScalar("SELECT NumeroAsiento FROM " & Esquema & ".FacturasEmitidas WHERE Ejercicio = 2026 AND ID = @F", New SqlParameter("@F", FactEmi)))
        Assert.False(String.IsNullOrEmpty(Asiento))
        Dim Apuntes = Cnn.ExecuteReadToTable("SELECT Cuenta, SUM(Debe) AS Debe, SUM(Haber) AS Haber FROM " & Esquema & ".DetalleAsientos WHERE Ejercicio = 2026 AND Asiento = @A GROUP BY Cuenta",
                                             New SqlParameter("@A", Asiento))
        Dim Saldo = Function(C As String) Apuntes.Rows.Cast(Of System.Data.DataRow).Where(Function(Fi) CStr(Fi("Cuenta")).Trim = C).Select(Function(Fi) CDec(Fi("Debe")) - CDec(Fi("Haber"))).Sum()
        ' Bases: 180 at 21% (37.80) and 90 at 10% (9.00): 316.80 in all.
        Assert.Equal(316.8D, Saldo("430000077"))
        Assert.Equal(-270D, Saldo("700000000"))
        Assert.Equal(-37.8D, Saldo("477000021"))
        Assert.Equal(-9D, Saldo("477000010"))
        Assert.Equal(Apuntes.Rows.Cast(Of System.Data.DataRow).Sum(Function(Fi) CDec(Fi("Debe"))), Apuntes.Rows.Cast(Of System.Data.DataRow).Sum(Function(Fi) CDec(Fi("Haber"))))

        ' The entry number just used can't be used again.
        Using Tr = Cnn.NewTransaction
            Dim R = Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactEmi(2026, FactEmi, Tr, Asiento, Nothing)
            Assert.Equal(Movimientos.Contabilidad.ResultadoContabilizacion.Fail, R)
            Assert.Contains(Asiento, Cnn.LastErrorMsg.Message)
        End Using

        ' Another invoice posted from an entry number the user gives gets an entry of that number.
        Albaran("DAL0000C02", New Date(2026, 9, 11), "D00077", "DBAS1", 5, "01")
        Dim Factura2 As String = ""
        Using Alb As New Movimientos.Almacen.AlbaranesVenta
            Assert.True(Alb.Read("DAL0000C02"))
            Dim B As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, Rejilla("DBAS1", 50, "01"))
            B.ComputeTotals()
            Using Tr = Cnn.NewTransaction
                Assert.True(B.Save(Alb, Tr), Cnn.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
            Assert.True(Alb.Facturar(Factura2, New Date(2026, 9, 16), "", False), Alb.ICONN.LastErrorMsg?.Message)
        End Using
        Dim FactEmi2 As String
        Using Fra As New Movimientos.Almacen.FacturasVenta
            Assert.True(Fra.Read(Factura2))
            FactEmi2 = Fra.FactEmi
        End Using
        Using Tr = Cnn.NewTransaction
            Dim R = Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactEmi(2026, FactEmi2, Tr, "900077", Nothing)
            Assert.True(R = Movimientos.Contabilidad.ResultadoContabilizacion.OK, Cnn.LastErrorMsg?.Message)
            Tr.Commit()
        End Using
        Assert.Equal("900077", CStr(Cnn.ExecuteScalar("SELECT NumeroAsiento FROM " & Esquema & ".FacturasEmitidas WHERE Ejercicio = 2026 AND ID = @F", New SqlParameter("@F", FactEmi2))).Trim)
    End Sub

    ''' <summary>
    ''' The due dates of an invoice's instalments, as FrmConformaCompras.RecalculaVencimientos asks Main.GetVcto for
    ''' each one (the terms' first payment plus the cadence per instalment, the supplier's paying days and month
    ''' without payments): each date moves to the next paying day, a paying day past a short month's end pays on its
    ''' last day, the month without payments is skipped, and terms with no paying days keep the plain date.
    ''' (FrmConformaCompras itself does not open under Mono yet: its ChkDeducible handler fails in the designer.)
    ''' </summary>
    <Fact>
    Public Sub CalculaLosVencimientosSegunLosDiasDePagoYElMesSinPagos()
        BaseDeDatos.EmpresaDePrueba()
        Dim Vcto = Function(Fecha As Date, Periodo As Integer, Dia1 As Object, Dia2 As Object, Dia3 As Object, MesNoPago As Integer)
                       Dim R = Cnn.ExecuteScalar("SELECT Main.GetVcto(@Fecha, @Periodo, @DiaPago1, @DiaPago2, @DiaPago3, @MesNoPago)",
                                                      New SqlParameter("@Fecha", Fecha), New SqlParameter("@Periodo", Periodo),
                                                      New SqlParameter("@DiaPago1", If(Dia1, DBNull.Value)), New SqlParameter("@DiaPago2", If(Dia2, DBNull.Value)),
                                                      New SqlParameter("@DiaPago3", If(Dia3, DBNull.Value)), New SqlParameter("@MesNoPago", MesNoPago))
                       Assert.True(R IsNot Nothing, Cnn.LastErrorMsg?.Message)
                       Return CDate(R)
                   End Function
        Dim Factura As New Date(2026, 6, 10)
        ' 30, 60 and 90 days, paying on the 31st, nothing paid in August.
        Assert.Equal(New Date(2026, 7, 31), Vcto(Factura, 30, 31, Nothing, Nothing, 8))
        Assert.Equal(New Date(2026, 9, 30), Vcto(Factura, 60, 31, Nothing, Nothing, 8))
        Assert.Equal(New Date(2026, 9, 30), Vcto(Factura, 90, 31, Nothing, Nothing, 8))
        ' Two paying days: the next one after the date counts.
        Assert.Equal(New Date(2026, 7, 15), Vcto(Factura, 30, 5, 15, Nothing, 0))
        Assert.Equal(New Date(2026, 8, 5), Vcto(New Date(2026, 7, 16), 0, 5, 15, Nothing, 0))
        ' No paying days: the plain date; no payments in its month moves it to the 1st of the next.
        Assert.Equal(New Date(2026, 7, 10), Vcto(Factura, 30, Nothing, Nothing, Nothing, 0))
        Assert.Equal(New Date(2026, 8, 1), Vcto(Factura, 30, Nothing, Nothing, Nothing, 7))
    End Sub

    ''' <summary>
    ''' After connecting again (Tools.ConnectDb drops the preferences, as a new login does), a document's totals
    ''' read the articles and VAT rates through the new connection, not through the caches of the dropped one.
    ''' </summary>
    <Fact>
    Public Sub LosTotalesSiguenCalculandoseTrasVolverAConectar()
        Dim Empresa = BaseDeDatos.EmpresaDePrueba()
        Articulo("DBAS1", "01")
        Articulo("DBAS3", "02")
        Dim Antes As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, Rejilla("DBAS1", 100, "01"))
        Antes.ComputeTotals()
        Assert.Equal(21D, Antes.TotalIVA)

        Dim Cfg As New Common.DbConfig With {.InstanceName = BaseDeDatos.Instancia, .AuthSQL = True, .DbUserName = BaseDeDatos.Usuario, .DbPassword = "",
                                             .DbName = GlobalCompoments.Preferences.CurrentConection.DataBase}
        Assert.True(FENLEREN.Windows.Tools.Tools.ConnectDb(Cfg))
        Assert.True(GlobalCompoments.Preferences.SetUser("Admin", False))
        Assert.True(GlobalCompoments.Preferences.SetCompany(Empresa))
        Dim Despues As New Movimientos.Almacen.BasesGenerator(Movimientos.Almacen.BasesGenerator.TipoDocumento.Albaranes, Rejilla("DBAS3", 200, "02"))
        Despues.ComputeTotals()
        Assert.Equal(20D, Despues.TotalIVA)
    End Sub

    ''' <summary>
    ''' The Intrastat listings of sales invoices (Informes: GetListadoIntrastatDetallado and Resumido), run as their
    ''' report functions build them, through the report window and its filter window accepted as it comes: the
    ''' query runs without an SQL error and the report window opens.
    ''' </summary>
    <Fact>
    Public Sub LosListadosIntrastatSeEjecutanSinErrorDeSql()
        BaseDeDatos.EmpresaDePrueba()
        Dim Inicio = Programa.VentanaPrincipal()
        For Each Informe As Action(Of System.Windows.Forms.Form) In {
                New Action(Of System.Windows.Forms.Form)(AddressOf FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports.ListadoFacturasVentaIntrastatDetallado),
                New Action(Of System.Windows.Forms.Form)(AddressOf FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports.ListadoFacturasVentaIntrastatResumido)}
            Dim Antes = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList
            Dim Avisos = ConModales(Sub()
                                        Informe(Inicio)
                                        System.Windows.Forms.Application.DoEvents()
                                    End Sub)
            Assert.DoesNotContain("Error de SQL", Avisos)
            Dim Ventana = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).Except(Antes).FirstOrDefault
            Assert.True(Ventana IsNot Nothing, String.Join(", ", Avisos))
            Programa.Cierra(Ventana)
        Next
    End Sub

    ''' <summary>
    ''' A received invoice posted by Contabilizador.ContabilizarFactRecb (its VAT lines read by
    ''' SelectContabilizarFactRcb): purchases and deductible VAT debited, the supplier credited with the total,
    ''' and the non-deductible part of the VAT kept out of the deductible VAT account.
    ''' </summary>
    <Fact>
    Public Sub ContabilizaUnaFacturaRecibidaConIvaNoDeducible()
        BaseDeDatos.EmpresaDePrueba()
        Cuenta("400000040", "PROVEEDOR D00040")
        Cuenta("600000000", "COMPRAS")
        Cuenta("472000021", "IVA SOPORTADO 21")
        Cuenta("634000000", "IVA NO DEDUCIBLE")
        Using Imp As New Maestros.Tesoreria.Impuestos
            Assert.True(Imp.Read("01"))
            Imp.Item("CtaCompras") = "600000000"
            Imp.Item("CtaIvaCompras") = "472000021"
            Assert.True(Imp.Update(), Imp.ICONN.LastErrorMsg?.Message)
        End Using
        Using Prv As New Maestros.Clientes.Proveedores
            Prv.EsAcreedor = False
            Assert.True(Prv.Read("D00040"))
            If Not Prv.Found Then
                Prv.Clear()
                Prv.ID = "D00040"
                Prv.Item("NombreFiscal") = "PROVEEDOR D00040 SL"
                Prv.Item("CuentaProveedor") = "400000040"
                Assert.True(Prv.Update(), Prv.ICONN.LastErrorMsg?.Message)
            End If
        End Using

        Using Fra As New Movimientos.Contabilidad.FacturasRecibidas, Det As New Movimientos.Contabilidad.DetalleFactRecb
            Fra.Ejercicio = 2026
            Fra.Clear()
            Fra.Item("Ejercicio") = 2026
            Fra.Item("FechaFactura") = New Date(2026, 9, 20)
            Fra.Item("FechaValor") = New Date(2026, 9, 20)
            Fra.Item("FechaContable") = New Date(2026, 9, 20)
            Fra.Item("Nfra") = "DFR-0001"
            Fra.Item("Proveedor") = "D00040"
            Fra.Item("EsAcreedor") = False
            Fra.Item("PrNombreFiscal") = "PROVEEDOR D00040 SL"
            Fra.Item("ImporteTotal") = 121D
            Fra.Item("ImporteBase") = 100D
            Fra.Item("ImporteIVA") = 21D
            Fra.Item("NoDeducible") = 5D
            Assert.True(Fra.Update(), Fra.ICONN.LastErrorMsg?.Message)
            Det.Clear()
            Det.Item("Ejercicio") = 2026
            Det.Item("FacturaRecibida") = Fra.ID
            Det.Item("IDIva") = "01"
            Det.Item("BaseImponible") = 100D
            Det.Item("ImpIVA") = 21D
            Det.Item("NoDeducible") = 5D
            Det.Item("Total") = 121D
            Assert.True(Det.Update(), Det.ICONN.LastErrorMsg?.Message)

            Assert.True(Fra.Read(Fra.ID))
            Using Tr = Cnn.NewTransaction
                Dim R = Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarFactRecb(Fra, Tr)
                Assert.True(R = Movimientos.Contabilidad.ResultadoContabilizacion.OK, Cnn.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
            Assert.True(Fra.Read(Fra.ID))
            Assert.False(String.IsNullOrEmpty(CStr(Fra.Item("NumeroAsiento"))))
            Dim Apuntes = Cnn.ExecuteReadToTable("SELECT Cuenta, SUM(Debe) AS Debe, SUM(Haber) AS Haber FROM " & Esquema & ".DetalleAsientos WHERE Ejercicio = 2026 AND Asiento = @A GROUP BY Cuenta",
                                                 New SqlParameter("@A", Fra.Item("NumeroAsiento")))
            Dim Saldo = Function(C As String) Apuntes.Rows.Cast(Of System.Data.DataRow).Where(Function(Fi) CStr(Fi("Cuenta")).Trim = C).Select(Function(Fi) CDec(Fi("Debe")) - CDec(Fi("Haber"))).Sum()
            Assert.Equal(-121D, Saldo("400000040"))
            Assert.Equal(16D, Saldo("472000021"))
            Assert.Equal(121D, Apuntes.Rows.Cast(Of System.Data.DataRow).Sum(Function(Fi) CDec(Fi("Debe"))))
            Assert.Equal(121D, Apuntes.Rows.Cast(Of System.Data.DataRow).Sum(Function(Fi) CDec(Fi("Haber"))))
        End Using
    End Sub

    ''' <summary>
    ''' The lot finder (FrmLocalizadorLote, BuscadorDeLote): a part of a lot number finds the stock of that lot with
    ''' its article and warehouse; a lot nobody holds finds nothing.
    ''' </summary>
    <Fact>
    Public Sub ElLocalizadorDeLotesEncuentraElStockDeUnLote()
        BaseDeDatos.EmpresaDePrueba()
        Articulo("DLOT1", "01")
        Albaran("DAL0000L01", New Date(2026, 4, 1), "D00001")
        Using Lin As New Movimientos.Almacen.LineasAlbaranesVenta
            Lin.Clear()
            Lin.ID = "AL0000L010"
            Lin.Item("Albaran") = "DAL0000L01"
            Lin.Item("Articulo") = "DLOT1"
            Lin.Item("Almacen") = "01"
            Lin.Item("Lote") = "DLOTE-2026-07"
            Lin.Item("Unidades") = 3
            Lin.Item("Iva") = "01"
            Assert.True(Lin.Update(), Lin.ICONN.LastErrorMsg?.Message)
        End Using

        Programa.VentanaPrincipal()
        Dim F = Programa.AbreVentana("MnuLocalizadorLoteSerie")
        Try
            Dim Lista = Campo(Of System.Windows.Forms.ListView)(F, "LstLotes")
            Campo(Of System.Windows.Forms.TextBox)(F, "TxtLote").Text = "2026-07"
            Campo(Of System.Windows.Forms.Button)(F, "CmdBuscar").PerformClick()
            Assert.Equal(1, Lista.Items.Count)
            Assert.Equal("DLOTE-2026-07", Lista.Items(0).Text)
            Assert.Equal("DLOT1", Lista.Items(0).SubItems(1).Text.Trim)
            Assert.Equal("01", Lista.Items(0).SubItems(4).Text.Trim)
            Assert.Equal(-3D, CDec(Lista.Items(0).SubItems(8).Text))

            Campo(Of System.Windows.Forms.TextBox)(F, "TxtLote").Text = "DLOTE-NADIE"
            Campo(Of System.Windows.Forms.Button)(F, "CmdBuscar").PerformClick()
            Assert.Equal(0, Lista.Items.Count)
        Finally
            Programa.Cierra(F)
        End Try
    End Sub

    ''' <summary>
    ''' The audit trail as DlgConfigAudit sets it (UpdateColumns and CreateTrigger from DbQueriesAuditTrail, in one
    ''' transaction): a change of an audited column of a company table is logged with its old and new value, an
    ''' insert with its new value; once the trigger is dropped, changes are no longer logged.
    ''' </summary>
    <Fact>
    Public Sub LaAuditoriaRegistraLosCambiosDeLasColumnasAuditadas()
        BaseDeDatos.EmpresaDePrueba()
        Dim Auditados = Function() CInt(Cnn.ExecuteScalar("SELECT COUNT(*) FROM Main.AuditTrail_Columns C INNER JOIN Main.AuditTrail_Tables T ON T.ID = C.Parent WHERE T.Tabla = 'Zonas' AND T.IDX LIKE '%DZ1'"))
        Using Tr = CType(Cnn.NewTransaction, SqlTransaction)
            Assert.True(Common.AuditTrail.AuditTrail.UpdateColumns(Tr, Esquema, "Zonas", "Nombre"), Cnn.LastErrorMsg?.Message)
            Assert.True(Common.AuditTrail.AuditTrail.CreateTrigger(Tr, Esquema, "Zonas", Common.AuditTrail.AuditTrail.TriggerTypes.Insert, "Nombre"), Cnn.LastErrorMsg?.Message)
            Assert.True(Common.AuditTrail.AuditTrail.CreateTrigger(Tr, Esquema, "Zonas", Common.AuditTrail.AuditTrail.TriggerTypes.Update, "Nombre"), Cnn.LastErrorMsg?.Message)
            Tr.Commit()
        End Using
        Try
            Using Zona As New Maestros.Clientes.Zonas
                Zona.Clear()
                Zona.ID = "DZ1"
                Zona.Item("Nombre") = "NORTE"
                Assert.True(Zona.Update(), Zona.ICONN.LastErrorMsg?.Message)
                Assert.True(Zona.Read("DZ1"))
                Zona.Item("Nombre") = "NORESTE"
                Assert.True(Zona.Update(), Zona.ICONN.LastErrorMsg?.Message)
            End Using
            Dim Cambios = Cnn.ExecuteReadToTable("SELECT T.Tipo, C.FieldName, C.OldValue, C.NewValue FROM Main.AuditTrail_Columns C INNER JOIN Main.AuditTrail_Tables T ON T.ID = C.Parent " &
                                                 "WHERE T.Esquema = @E AND T.Tabla = 'Zonas' AND T.IDX LIKE '%DZ1' ORDER BY C.ID", New SqlParameter("@E", Esquema))
            Assert.Equal(2, Cambios.Rows.Count)
            Assert.Equal("NORTE", CStr(Cambios.Rows(0)("NewValue")).Trim)
            Assert.Equal("Nombre", CStr(Cambios.Rows(1)("FieldName")))
            Assert.Equal("NORTE", CStr(Cambios.Rows(1)("OldValue")).Trim)
            Assert.Equal("NORESTE", CStr(Cambios.Rows(1)("NewValue")).Trim)
            Using Dr = Common.AuditTrail.AuditTrail.GetTriggers()
                Dim Nombres As New List(Of String)
                While Dr.Read
                    Nombres.Add(CStr(Dr("Nombre")))
                End While
                Assert.Contains("Zonas_AuditTrail_Update", Nombres)
            End Using
        Finally
            Using Tr = CType(Cnn.NewTransaction, SqlTransaction)
                Assert.True(Common.AuditTrail.AuditTrail.DropTrigger(Tr, Esquema, "Zonas", Common.AuditTrail.AuditTrail.TriggerTypes.Insert), Cnn.LastErrorMsg?.Message)
                Assert.True(Common.AuditTrail.AuditTrail.DropTrigger(Tr, Esquema, "Zonas", Common.AuditTrail.AuditTrail.TriggerTypes.Update), Cnn.LastErrorMsg?.Message)
                Tr.Commit()
            End Using
        End Try
        Dim Antes = Auditados()
        Using Zona As New Maestros.Clientes.Zonas
            Assert.True(Zona.Read("DZ1"))
            Zona.Item("Nombre") = "ESTE"
            Assert.True(Zona.Update(), Zona.ICONN.LastErrorMsg?.Message)
        End Using
        Assert.Equal(Antes, Auditados())
    End Sub

    ''' <summary>A customer receipt of the test, due on that date.</summary>
    Private Shared Function Recibo(Vencimiento As Date, Importe As Decimal) As String
        Using R As New Movimientos.Tesoreria.RecibosCobro
            R.Clear()
            R.Item("Cliente") = "D00001"
            R.Item("FechaEmision") = New Date(2026, 4, 30)
            R.Item("FechaVcto") = Vencimiento
            R.Item("NumeroVcto") = 1
            R.Item("Concepto") = "RECIBO DE PRUEBA"
            R.Item("Importe") = Importe
            Assert.True(R.Update(), R.ICONN.LastErrorMsg?.Message)
            Return R.ID
        End Using
    End Function

    ''' <summary>
    ''' Receipts grouped into one (RecibosCobro.Agrupar, as FrmGestionCobros groups them): the grouped receipt is
    ''' due on the latest or the earliest date as asked and carries the amounts grouped; the receipts grouped stay
    ''' collected by it (their collection lines leave nothing pending), and the grouped one is pending in full.
    ''' </summary>
    <Fact>
    Public Sub AgrupaRecibosConElVencimientoElegidoYLosDaPorCobrados()
        BaseDeDatos.EmpresaDePrueba()
        For Each Caso In {New Object() {Movimientos.Tesoreria.TipoAgrupacionVcto.FechaMasAlta, New Date(2026, 5, 12)},
                          New Object() {Movimientos.Tesoreria.TipoAgrupacionVcto.FechaMasBaja, New Date(2026, 5, 5)}}
            Dim R1 = Recibo(New Date(2026, 5, 5), 40)
            Dim R2 = Recibo(New Date(2026, 5, 12), 60)
            Using Tr = CType(Cnn.NewTransaction, SqlTransaction)
                Movimientos.Tesoreria.RecibosCobro.Agrupar(Tr, New List(Of Tuple(Of String, Decimal)) From {Tuple.Create(R1, 40D), Tuple.Create(R2, 60D)},
                                                           CType(Caso(0), Movimientos.Tesoreria.TipoAgrupacionVcto))
                Tr.Commit()
            End Using
            Dim Agrupado = CStr(Cnn.ExecuteScalar("SELECT MAX(RAgrupado) FROM " & Esquema & ".DetalleEntregas WHERE Recibo = @R", New SqlParameter("@R", R1)))
            Using R As New Movimientos.Tesoreria.RecibosCobro
                Assert.True(R.Read(Agrupado))
                Assert.True(R.StatusAgrupado)
                Assert.Equal(CDate(Caso(1)), R.FechaVcto)
                Assert.Equal(100D, CDec(R.Item("Importe")))
                Assert.Equal(100D, R.Pendiente)
                For Each Original In {R1, R2}
                    Assert.True(R.Read(Original))
                    Assert.Equal(0D, R.Pendiente)
                Next
            End Using
        Next
    End Sub

    ''' <summary>
    ''' A supplier receipt paid through Contabilizador.ContabilizarRecibosPago (as FrmContaRecibosPago pays it): the
    ''' entry credits the cash account and debits the supplier, the receipt is left with nothing pending, and paying
    ''' it again is refused with the program's own message.
    ''' </summary>
    <Fact>
    Public Sub PagaUnReciboDeProveedorYNoLoPagaDosVeces()
        BaseDeDatos.EmpresaDePrueba()
        Cuenta("400000041", "PROVEEDOR D00041")
        Cuenta("570000000", "CAJA")
        Using Prv As New Maestros.Clientes.Proveedores
            Prv.EsAcreedor = False
            Assert.True(Prv.Read("D00041"))
            If Not Prv.Found Then
                Prv.Clear()
                Prv.ID = "D00041"
                Prv.Item("NombreFiscal") = "PROVEEDOR D00041 SL"
                Prv.Item("CuentaProveedor") = "400000041"
                Assert.True(Prv.Update(), Prv.ICONN.LastErrorMsg?.Message)
            End If
        End Using
        Dim Id As String
        Using R As New Movimientos.Tesoreria.RecibosPago
            R.Clear()
            R.Item("Proveedor") = "D00041"
            R.Item("EsAcreedor") = False
            R.Item("SuFactura") = "DFP-1"
            R.Item("FechaVcto") = New Date(2026, 6, 30)
            R.Item("NumeroVcto") = 1
            R.Item("Importe") = 250D
            Assert.True(R.Update(), R.ICONN.LastErrorMsg?.Message)
            Id = R.ID
        End Using

        Dim Pagar = Function()
                        Dim Asiento As String = Nothing
                        Using Tr = CType(Cnn.NewTransaction, SqlTransaction)
                            Dim Res = Movimientos.Contabilidad.Contabilizador.Contabilizador.ContabilizarRecibosPago(Tr, "570000000", "Transferencia", "", "", New Date(2026, 6, 30), New Date(2026, 6, 30),
                                                                                                                    New Dictionary(Of String, Decimal) From {{Id, 250D}}, False, Asiento)
                            If Res = Movimientos.Contabilidad.ResultadoContabilizacion.OK Then Tr.Commit()
                            Return Tuple.Create(Res, Asiento)
                        End Using
                    End Function
        Dim Primero = Pagar()
        Assert.True(Primero.Item1 = Movimientos.Contabilidad.ResultadoContabilizacion.OK, Cnn.LastErrorMsg?.Message)
        Dim Apuntes = Cnn.ExecuteReadToTable("SELECT Cuenta, SUM(Debe) - SUM(Haber) AS Saldo FROM " & Esquema & ".DetalleAsientos WHERE Ejercicio = 2026 AND Asiento = @A GROUP BY Cuenta",
                                             New SqlParameter("@A", Primero.Item2))
        Dim Saldo = Function(C As String) Apuntes.Rows.Cast(Of System.Data.DataRow).Where(Function(Fi) CStr(Fi("Cuenta")).Trim = C).Sum(Function(Fi) CDec(Fi("Saldo")))
        Assert.Equal(250D, Saldo("400000041"))
        Assert.Equal(-250D, Saldo("570000000"))
        Using R As New Movimientos.Tesoreria.RecibosPago
            Assert.True(R.Read(Id))
            Assert.Equal(0D, CDec(R.Item("Pendiente")))
        End Using

        Dim Segundo = Pagar()
        Assert.Equal(Movimientos.Contabilidad.ResultadoContabilizacion.Fail, Segundo.Item1)
        Assert.Contains("no coincide con el importe pendiente", Cnn.LastErrorMsg.Message)
    End Sub

End Class
