Imports Xunit
Imports System.Security.Cryptography.X509Certificates
Imports FENLEREN.SII
Imports FENLEREN.SII.Emitidas

''' <summary>
''' Sends records through FENLEREN.SII to the tax agency's stand-in (stubs/SII), which tests/run starts and
''' points SII_SERVIDOR at. The client certificate is made by tests/run (SII_CERTIFICADO).
''' </summary>
Public Class SiiTests

    <Fact>
    Public Sub EnviaFacturasEmitidasYLeeElEstadoDeCadaRegistro()
        Dim Cert As New X509Certificate2(Environment.GetEnvironmentVariable("SII_CERTIFICADO"), "x")
        ' Mono's TLS client now and then loses a send in a full run (the stand-in sees the handshake cut, or answers and
        ' the client waits till its time-out, SinRespuesta): sent again, as new invoices, as the agency may have taken them.
        Dim Numero As String = "", Envio As SiiEmitidas = Nothing, Completa As FactEmi = Nothing, SinNif As FactEmi = Nothing, R As Respuesta = Nothing
        For Intento As Integer = 1 To 2
            Numero = "T-" & Guid.NewGuid.ToString("N").Substring(0, 8)
            Envio = New SiiEmitidas With {.NifTitular = "B12345678", .NombreTitular = "EMPRESA DE PRUEBA"}

            Completa = Envio.CreateFactura(2026, 12)
            Completa.Numero = Numero & "-1" : Completa.Fecha = New Date(2026, 12, 1)
            Completa.NifCliente = "A87654321" : Completa.NombreCliente = "CLIENTE SA"
            Completa.Descripcion = "Venta" : Completa.ImporteTotal = 121D
            Completa.AddIva(100D, 21D, 21D)

            SinNif = Envio.CreateFactura(2026, 12)
            SinNif.Numero = Numero & "-2" : SinNif.Fecha = New Date(2026, 12, 1)
            SinNif.Descripcion = "Venta" : SinNif.ImporteTotal = 121D
            SinNif.AddIva(100D, 21D, 21D)

            ' What earlier sends left behind is finalized first: Mono's finalizers may abort connections, and with
            ' them one a send is using (seen at the stand-in as a reset or an end of stream).
            GC.Collect() : GC.WaitForPendingFinalizers()
            R = Envio.Send(Cert)
            If R.EstadoEnvio <> Respuesta.Estados.SinRespuesta Then Exit For
        Next
        Assert.Equal(Respuesta.Estados.Parcial, R.EstadoEnvio)
        Assert.False(String.IsNullOrEmpty(R.CSV))
        Assert.Equal(SumFactEmi.EstadoRegistroType.Correcto, Completa.Estado)
        Assert.Equal(SumFactEmi.EstadoRegistroType.Incorrecto, SinNif.Estado)
        Assert.Equal("4102", SinNif.ErrNumber)

        ' The same invoice sent again is refused as a duplicate.
        Dim Otra As New SiiEmitidas With {.NifTitular = "B12345678", .NombreTitular = "EMPRESA DE PRUEBA"}
        Dim Repetida As FactEmi = Otra.CreateFactura(2026, 12)
        Repetida.Numero = Completa.Numero : Repetida.Fecha = Completa.Fecha
        Repetida.NifCliente = "A87654321" : Repetida.NombreCliente = "CLIENTE SA"
        Repetida.Descripcion = "Venta" : Repetida.ImporteTotal = 121D
        Repetida.AddIva(100D, 21D, 21D)
        Dim R2 As Respuesta = Nothing
        For Intento As Integer = 1 To 2
            GC.Collect() : GC.WaitForPendingFinalizers()
            R2 = Otra.Send(Cert)
            If R2.EstadoEnvio <> Respuesta.Estados.SinRespuesta Then Exit For
        Next
        Assert.True(Repetida.ErrNumber = "3000", R2.EstadoEnvio.ToString & ": " & R2.MensajeError)
    End Sub

    ''' <summary>
    ''' An issued invoice with two exempt lines, added up as FrmSII does, carries the sum of both bases in the record
    ''' that goes to the agency (written here by Export, which compiles it as Send does).
    ''' </summary>
    <Fact>
    Public Sub LaBaseExentaDeVariasLineasSeSumaEnElRegistro()
        Dim Envio As New SiiEmitidas With {.NifTitular = "B12345678", .NombreTitular = "EMPRESA DE PRUEBA"}
        Dim Factura As FactEmi = Envio.CreateFactura(2026, 12)
        Factura.Numero = "T-EXENTA-1" : Factura.Fecha = New Date(2026, 12, 1)
        Factura.NifCliente = "A87654321" : Factura.NombreCliente = "CLIENTE SA"
        Factura.Descripcion = "Venta" : Factura.ImporteTotal = 100D
        For Each Base As Decimal In {40D, 60D}
            Factura.CausaBaseExenta = Common.CausasExención.PorArticulo
            Factura.BaseImponibleExenta += Base
        Next
        Dim Ruta As String = IO.Path.Combine(IO.Path.GetTempPath(), "sii-exenta-" & Guid.NewGuid.ToString("N") & ".xml")
        Try
            Envio.Export(Ruta)
            Dim Bases = Xml.Linq.XDocument.Load(Ruta).Descendants().Where(Function(E) E.Name.LocalName = "DetalleExenta").
                Select(Function(E) E.Elements().First(Function(B) B.Name.LocalName = "BaseImponible").Value).ToArray
            Assert.Equal({"100.00"}, Bases)
        Finally
            IO.File.Delete(Ruta)
        End Try
    End Sub

End Class
