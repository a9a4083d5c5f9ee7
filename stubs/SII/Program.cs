// Stands in for the Spanish tax agency's (AEAT) SII SOAP web services that 005_FENLERENSII calls:
// issued invoices and their cancellations (/ws/fe/SiiFactFEV1SOAP), collections (/ws/fe/SiiFactCOBV1SOAP),
// received invoices and their cancellations (/ws/fr/SiiFactFRV1SOAP), payments (/ws/fr/SiiFactPAGV1SOAP) and
// investment goods (/ws/bi/SiiFactBIV1SOAP). It listens on 127.0.0.1 only and answers every record of a
// submission with a state computed from that record: accepted ("Correcto"), or rejected ("Incorrecto") with
// a code and text when a required field is missing or the record clashes with one it accepted before (alta of
// a known invoice, modification or cancellation of an unknown one). The whole submission gets EstadoEnvio,
// a CSV derived from the request and DatosPresentacion, in the SOAP form the FENLEREN.SII proxy classes read.
//
// The program's binding demands HTTPS with a client certificate, so by default it serves TLS with a
// self-signed certificate for 127.0.0.1/localhost (kept in --cert, created on first start, its public part
// written to --pem so that the caller can trust it); any client certificate is accepted and logged.
//
// With --store the accepted records are kept in that file, so a restart remembers them.
//
//   dotnet SiiStandIn.dll [--port 8443] [--cert sii-standin.pfx] [--pem sii-standin.crt] [--store file] [--http]
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Security.Authentication;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Xml.Linq;

namespace SiiStandIn;

public static class Program
{
    const string Base = "https://www2.agenciatributaria.gob.es/static_files/common/internet/dep/aplicaciones/es/aeat/ssii/fact/ws/";
    static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
    static readonly XNamespace Sii = Base + "SuministroInformacion.xsd";
    static readonly XNamespace SiiR = Base + "RespuestaSuministro.xsd";
    static readonly XNamespace SiiRC = Base + "RespuestaConsultaLR.xsd";

    // Request body element -> (reply element, record element, book, kind of record).
    static readonly Dictionary<string, (string Reply, string Record, string Book, string Kind)> Operations = new()
    {
        ["SuministroLRFacturasEmitidas"] = ("RespuestaLRFacturasEmitidas", "RegistroLRFacturasEmitidas", "FE", "Emitida"),
        ["BajaLRFacturasEmitidas"] = ("RespuestaLRBajaFacturasEmitidas", "RegistroLRBajaExpedidas", "FE", "Baja"),
        ["SuministroLRFacturasRecibidas"] = ("RespuestaLRFacturasRecibidas", "RegistroLRFacturasRecibidas", "FR", "Recibida"),
        ["BajaLRFacturasRecibidas"] = ("RespuestaLRBajaFacturasRecibidas", "RegistroLRBajaRecibidas", "FR", "Baja"),
        ["SuministroLRCobrosEmitidas"] = ("RespuestaLRCobrosEmitidas", "RegistroLRCobros", "COB", "Cobro"),
        ["SuministroLRPagosRecibidas"] = ("RespuestaLRPagosRecibidas", "RegistroLRPagos", "PAG", "Pago"),
        ["SuministroLRBienesInversion"] = ("RespuestaLRBienesInversion", "RegistroLRBienesInversion", "BI", "Bien"),
        ["BajaLRBienesInversion"] = ("RespuestaLRBajaBienesInversion", "RegistroLRBajaBienesInversion", "BI", "Baja"),
    };

    // Records accepted so far, per book: key NIF|number|date.
    static readonly Dictionary<string, HashSet<string>> Registered = new();
    static readonly object Gate = new();
    static string StorePath;

    public static async Task<int> Main(string[] args)
    {
        int port = 8443;
        string certPath = "sii-standin.pfx", pemPath = null;
        bool tls = true;
        for (int i = 0; i < args.Length; i++)
        {
            switch (args[i])
            {
                case "--port": port = int.Parse(args[++i]); break;
                case "--cert": certPath = args[++i]; break;
                case "--pem": pemPath = args[++i]; break;
                case "--store": StorePath = args[++i]; break;
                case "--http": tls = false; break;
                default: Console.Error.WriteLine("unknown argument " + args[i]); return 2;
            }
        }
        X509Certificate2 cert = tls ? LoadOrCreateCertificate(certPath, pemPath) : null;
        if (StorePath != null && File.Exists(StorePath))
        {
            foreach (var l in File.ReadAllLines(StorePath))
            {
                var p = l.Split('\t');
                if (p.Length != 2) continue;
                if (!Registered.TryGetValue(p[0], out var set)) Registered[p[0]] = set = new HashSet<string>();
                set.Add(p[1]);
            }
        }
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SII stand-in listening on {(tls ? "https" : "http")}://127.0.0.1:{port}/");
        while (true)
        {
            var client = await listener.AcceptTcpClientAsync();
            _ = Task.Run(() => Serve(client, cert));
        }
    }

    static X509Certificate2 LoadOrCreateCertificate(string pfx, string pem)
    {
        X509Certificate2 cert;
        if (File.Exists(pfx))
        {
            cert = X509CertificateLoader.LoadPkcs12FromFile(pfx, null, X509KeyStorageFlags.Exportable);
        }
        else
        {
            using var rsa = RSA.Create(2048);
            var req = new CertificateRequest("CN=127.0.0.1, O=FENLEREN SII stand-in", rsa, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1);
            var san = new SubjectAlternativeNameBuilder();
            san.AddIpAddress(IPAddress.Loopback);
            san.AddDnsName("localhost");
            san.AddDnsName("127.0.0.1");   // Mono's host-name check compares an address with DNS names only
            req.CertificateExtensions.Add(san.Build());
            req.CertificateExtensions.Add(new X509BasicConstraintsExtension(true, false, 0, false));
            req.CertificateExtensions.Add(new X509EnhancedKeyUsageExtension(new OidCollection { new Oid("1.3.6.1.5.5.7.3.1") }, false));
            using var created = req.CreateSelfSigned(DateTimeOffset.UtcNow.AddDays(-1), DateTimeOffset.UtcNow.AddYears(5));
            File.WriteAllBytes(pfx, created.Export(X509ContentType.Pfx));
            cert = X509CertificateLoader.LoadPkcs12FromFile(pfx, null, X509KeyStorageFlags.Exportable);
        }
        if (pem != null)
            File.WriteAllText(pem, cert.ExportCertificatePem() + "\n");
        return cert;
    }

    static async Task Serve(TcpClient client, X509Certificate2 cert)
    {
        using (client)
        {
            try
            {
                Stream stream = client.GetStream();
                if (cert != null)
                {
                    var ssl = new SslStream(stream, false);
                    await ssl.AuthenticateAsServerAsync(new SslServerAuthenticationOptions
                    {
                        ServerCertificate = cert,
                        ClientCertificateRequired = true,
                        RemoteCertificateValidationCallback = (_, _, _, _) => true,
                        EnabledSslProtocols = SslProtocols.Tls12 | SslProtocols.Tls13,
                    });
                    Console.WriteLine("client certificate: " + (ssl.RemoteCertificate?.Subject ?? "(none)"));
                    stream = ssl;
                }
                while (await HandleOne(stream)) { }
            }
            catch (Exception ex) when (ex is IOException || ex is AuthenticationException || ex is SocketException)
            {
                Console.WriteLine("connection closed: " + ex.Message);
            }
        }
    }

    // Reads one HTTP request and answers it; false when the connection is to be closed.
    static async Task<bool> HandleOne(Stream s)
    {
        string requestLine = await ReadLine(s);
        if (string.IsNullOrEmpty(requestLine)) return false;
        var headers = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        string line;
        while (!string.IsNullOrEmpty(line = await ReadLine(s)))
        {
            int c = line.IndexOf(':');
            if (c > 0) headers[line[..c].Trim()] = line[(c + 1)..].Trim();
        }
        string[] parts = requestLine.Split(' ');
        // No interim "100 Continue" for an Expect: 100-continue (a server may leave it out): Mono's client sends its body
        // without waiting for it, and then has only the one answer to read.
        byte[] body = await ReadBody(s, headers);
        // Each answer closes its connection: the program makes a client for each send and never closes it, and Mono
        // may abort such a client's pooled connection while the next send is using it (seen as a reset in a full run).
        bool close = true;

        int status = 200;
        string reply;
        if (parts.Length < 2 || parts[0] != "POST")
        {
            status = 405;
            reply = Fault("soapenv:Client", "Sólo se admiten peticiones SOAP (POST).");
        }
        else
        {
            try
            {
                (status, reply) = Answer(parts[1], body);
            }
            catch (Exception ex)
            {
                status = 500;
                reply = Fault("soapenv:Client", "Petición no válida: " + ex.Message);
            }
        }
        byte[] bytes = Encoding.UTF8.GetBytes(reply);
        string reason = status == 200 ? "OK" : status == 405 ? "Method Not Allowed" : "Internal Server Error";
        await Write(s, $"HTTP/1.1 {status} {reason}\r\nContent-Type: text/xml; charset=utf-8\r\nContent-Length: {bytes.Length}\r\n" +
                       (close ? "Connection: close\r\n" : "") + "\r\n");
        await s.WriteAsync(bytes);
        await s.FlushAsync();
        return !close;
    }

    static (int, string) Answer(string path, byte[] body)
    {
        var doc = XDocument.Parse(Encoding.UTF8.GetString(body));
        var request = doc.Root?.Element(Soap + "Body")?.Elements().FirstOrDefault()
                      ?? throw new InvalidDataException("sin Body SOAP");
        string op = request.Name.LocalName;
        Console.WriteLine($"{DateTime.Now:HH:mm:ss} {path} {op}");
        if (!Operations.TryGetValue(op, out var info))
        {
            // Consultations: the program never reads their replies; an empty answer of the right name.
            if (op.StartsWith("Consulta"))
            {
                string name = op == "ConsultaPagos" ? "RespuestaConsultaPagos" : "Respuesta" + op;
                return (200, Envelope(new XElement(SiiRC + name)));
            }
            return (500, Fault("soapenv:Client", "Operación desconocida: " + op));
        }

        var cabecera = request.Elements().FirstOrDefault(e => e.Name.LocalName == "Cabecera");
        string titular = Text(cabecera, "Titular", "NIF");
        string tipoCom = Text(cabecera, "TipoComunicacion") ?? "A0";
        var lines = new List<XElement>();
        int ok = 0, bad = 0;
        var records = request.Elements().Where(e => e.Name.LocalName == info.Record).ToList();
        if (cabecera == null || string.IsNullOrEmpty(titular))
            return (500, Fault("soapenv:Client", "Codigo[4102].El XML no cumple el esquema. Falta informar campo obligatorio.: Cabecera/Titular/NIF"));
        foreach (var rec in records)
        {
            var (code, text) = Check(rec, info.Kind, info.Book, tipoCom);
            var idFactura = rec.Elements().FirstOrDefault(e => e.Name.LocalName == "IDFactura");
            var linea = new XElement(SiiR + "RespuestaLinea",
                new XElement(SiiR + "IDFactura", idFactura?.Elements()),
                new XElement(SiiR + "EstadoRegistro", code == 0 ? "Correcto" : "Incorrecto"));
            if (code != 0)
            {
                linea.Add(new XElement(SiiR + "CodigoErrorRegistro", code), new XElement(SiiR + "DescripcionErrorRegistro", text));
                bad++;
            }
            else ok++;
            lines.Add(linea);
            Console.WriteLine($"  {Key(rec)} -> {(code == 0 ? "Correcto" : $"Incorrecto {code} {text}")}");
        }
        string estado = bad == 0 ? "Correcto" : ok == 0 ? "Incorrecto" : "ParcialmenteCorrecto";
        var reply = new XElement(SiiR + info.Reply);
        if (ok > 0)
            reply.Add(new XElement(SiiR + "CSV", Csv(body)));
        reply.Add(new XElement(SiiR + "DatosPresentacion",
                      new XElement(Sii + "NIFPresentador", titular),
                      new XElement(Sii + "TimestampPresentacion", DateTime.Now.ToString("dd-MM-yyyy HH:mm:ss"))),
                  new XElement(SiiR + "Cabecera", cabecera.Elements()),
                  new XElement(SiiR + "EstadoEnvio", estado),
                  lines);
        return (200, Envelope(reply));
    }

    // Code 0 when the record is accepted, else the error code and text of the first fault found.
    static (int, string) Check(XElement rec, string kind, string book, string tipoCom)
    {
        var required = new List<string> { "IDFactura/NumSerieFacturaEmisor", "IDFactura/FechaExpedicionFacturaEmisor" };
        if (kind != "Cobro" && kind != "Pago")
            required.InsertRange(0, new[] { "PeriodoLiquidacion/Ejercicio", "PeriodoLiquidacion/Periodo" });
        string tipoFactura = null;
        switch (kind)
        {
            case "Emitida":
                tipoFactura = Text(rec, "FacturaExpedida", "TipoFactura");
                required.AddRange(new[] { "IDFactura/IDEmisorFactura/NIF", "FacturaExpedida/TipoFactura",
                    "FacturaExpedida/ClaveRegimenEspecialOTrascendencia", "FacturaExpedida/ImporteTotal",
                    "FacturaExpedida/DescripcionOperacion", "FacturaExpedida/TipoDesglose" });
                // Only simplified invoices and summaries go without a counterparty.
                if (tipoFactura != "F2" && tipoFactura != "F4" && tipoFactura != "R5")
                    required.AddRange(new[] { "FacturaExpedida/Contraparte/NombreRazon", "FacturaExpedida/Contraparte/NIF|IDOtro" });
                break;
            case "Recibida":
                required.AddRange(new[] { "IDFactura/IDEmisorFactura/NIF|IDOtro", "FacturaRecibida/TipoFactura",
                    "FacturaRecibida/ClaveRegimenEspecialOTrascendencia", "FacturaRecibida/ImporteTotal",
                    "FacturaRecibida/DescripcionOperacion", "FacturaRecibida/DesgloseFactura",
                    "FacturaRecibida/Contraparte/NombreRazon", "FacturaRecibida/Contraparte/NIF|IDOtro",
                    "FacturaRecibida/FechaRegContable", "FacturaRecibida/CuotaDeducible" });
                break;
            case "Cobro":
                required.AddRange(new[] { "IDFactura/IDEmisorFactura/NIF", "Cobros/Cobro/Fecha", "Cobros/Cobro/Importe", "Cobros/Cobro/Medio" });
                break;
            case "Pago":
                required.AddRange(new[] { "IDFactura/IDEmisorFactura/NIF|IDOtro", "Pagos/Pago/Fecha", "Pagos/Pago/Importe", "Pagos/Pago/Medio" });
                break;
            case "Bien":
            case "Baja":
                required.Add("IDFactura/IDEmisorFactura/NIF|IDOtro");
                break;
        }
        foreach (var path in required)
        {
            if (!Present(rec, path.Split('/')))
                return (4102, "Falta informar campo obligatorio: " + path.Replace("|", " o "));
        }
        if (kind == "Emitida" && !rec.Descendants().Any(e => e.Name.LocalName is "DetalleIVA" or "DetalleExenta" or "NoSujeta"))
            return (1100, "Valor o tipo incorrecto del campo: TipoDesglose (sin desglose de la operación)");

        // Alta, modification and cancellation against what was accepted before.
        if (kind is "Cobro" or "Pago") return (0, null);
        string key = Key(rec);
        lock (Gate)
        {
            if (!Registered.TryGetValue(book, out var set)) Registered[book] = set = new HashSet<string>();
            if (kind == "Baja")
            {
                if (!set.Remove(key)) return (3001, "El registro de factura no existe.");
                Save();
            }
            else if (tipoCom == "A0")
            {
                if (!set.Add(key)) return (3000, "Registro de factura duplicado.");
                Save();
            }
            else if (!set.Contains(key))
            {
                return (3001, "El registro de factura no existe.");
            }
        }
        return (0, null);
    }

    // Called under Gate.
    static void Save()
    {
        if (StorePath == null) return;
        File.WriteAllLines(StorePath, Registered.SelectMany(b => b.Value.Select(k => b.Key + "\t" + k)));
    }

    // True when the path leads to an element with text or children; "A|B" takes either.
    static bool Present(XElement e, string[] path, int i = 0)
    {
        if (i == path.Length) return e.HasElements || !string.IsNullOrWhiteSpace(e.Value);
        var names = path[i].Split('|');
        return e.Elements().Where(c => names.Contains(c.Name.LocalName)).Any(c => Present(c, path, i + 1));
    }

    static string Text(XElement e, params string[] path)
    {
        foreach (var name in path)
        {
            e = e?.Elements().FirstOrDefault(c => c.Name.LocalName == name);
        }
        return e?.Value;
    }

    static string Key(XElement rec)
    {
        var id = rec.Elements().FirstOrDefault(e => e.Name.LocalName == "IDFactura");
        string nif = id?.Descendants().FirstOrDefault(e => e.Name.LocalName is "NIF" or "ID")?.Value;
        return $"{nif}|{Text(id, "NumSerieFacturaEmisor")}|{Text(id, "FechaExpedicionFacturaEmisor")}";
    }

    // Secure verification code: 16 characters taken from a hash of the submission and the time.
    static string Csv(byte[] body)
    {
        const string alphabet = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789";
        var hash = SHA256.HashData(body.Concat(BitConverter.GetBytes(DateTime.UtcNow.Ticks)).ToArray());
        var sb = new StringBuilder();
        for (int i = 0; i < 16; i++) sb.Append(alphabet[hash[i] % alphabet.Length]);
        return sb.ToString();
    }

    static string Envelope(XElement body)
    {
        var env = new XElement(Soap + "Envelope", new XAttribute(XNamespace.Xmlns + "soapenv", Soap.NamespaceName),
            new XElement(Soap + "Body", body));
        return "<?xml version=\"1.0\" encoding=\"UTF-8\"?>" + env.ToString(SaveOptions.DisableFormatting);
    }

    static string Fault(string code, string text) => Envelope(new XElement(Soap + "Fault",
        new XElement("faultcode", code), new XElement("faultstring", text)));

    static async Task<string> ReadLine(Stream s)
    {
        var buf = new List<byte>();
        var one = new byte[1];
        while (true)
        {
            int n = await s.ReadAsync(one);
            if (n == 0) return buf.Count == 0 ? null : Encoding.ASCII.GetString(buf.ToArray());
            if (one[0] == '\n') break;
            if (one[0] != '\r') buf.Add(one[0]);
        }
        return Encoding.ASCII.GetString(buf.ToArray());
    }

    static async Task<byte[]> ReadBody(Stream s, Dictionary<string, string> headers)
    {
        var ms = new MemoryStream();
        if (headers.TryGetValue("Transfer-Encoding", out var te) && te.Contains("chunked", StringComparison.OrdinalIgnoreCase))
        {
            while (true)
            {
                int size = Convert.ToInt32((await ReadLine(s)).Split(';')[0].Trim(), 16);
                if (size == 0) { while (!string.IsNullOrEmpty(await ReadLine(s))) { } break; }
                await CopyExactly(s, ms, size);
                await ReadLine(s);
            }
        }
        else if (headers.TryGetValue("Content-Length", out var cl))
        {
            await CopyExactly(s, ms, int.Parse(cl));
        }
        return ms.ToArray();
    }

    static async Task CopyExactly(Stream s, Stream to, int count)
    {
        var buf = new byte[8192];
        while (count > 0)
        {
            int n = await s.ReadAsync(buf.AsMemory(0, Math.Min(buf.Length, count)));
            if (n == 0) throw new IOException("conexión cerrada a mitad del mensaje");
            to.Write(buf, 0, n);
            count -= n;
        }
    }

    static Task Write(Stream s, string text) => s.WriteAsync(Encoding.ASCII.GetBytes(text)).AsTask();
}
