// Stands in for the SMTP server that FENLEREN.Windows (Components.PrintHelper, System.Net.Mail) sends
// documents through. It listens on 127.0.0.1 only, speaks plain SMTP (EHLO/HELO, MAIL FROM, RCPT TO,
// DATA, RSET, NOOP, QUIT; no TLS, no authentication needed: AUTH is accepted) and keeps every message it
// receives, as sent, in the folder given: one .eml file per message (RFC 5322, attachments included),
// named by arrival time and number, the envelope's sender and recipients first as X-Sink-From and
// X-Sink-To headers (Bcc recipients show only there). Nothing is relayed.
//
//   dotnet SmtpSink.dll [--port 2525] [--dir ./mail]
//
// Point the program at it with the app setting SmtpServidor or the environment variable
// SMTP_SERVIDOR, e.g. SMTP_SERVIDOR=127.0.0.1:2525
using System.Net;
using System.Net.Sockets;
using System.Text;

namespace SmtpSink;

public static class Program
{
    private static int counter;

    public static int Main(string[] args)
    {
        int port = 2525;
        string dir = Path.Combine(Environment.CurrentDirectory, "mail");
        for (int i = 0; i < args.Length; i++)
        {
            switch (args[i])
            {
                case "--port" when i + 1 < args.Length: port = int.Parse(args[++i]); break;
                case "--dir" when i + 1 < args.Length: dir = args[++i]; break;
                default:
                    Console.Error.WriteLine("usage: SmtpSink [--port 2525] [--dir folder]");
                    return 2;
            }
        }
        Directory.CreateDirectory(dir);
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SMTP sink listening on 127.0.0.1:{((IPEndPoint)listener.LocalEndpoint).Port}, messages to {Path.GetFullPath(dir)}");
        while (true)
        {
            TcpClient client = listener.AcceptTcpClient();
            _ = Task.Run(() => Serve(client, dir));
        }
    }

    private static void Serve(TcpClient client, string dir)
    {
        using (client)
        {
            try
            {
                using var stream = client.GetStream();
                var reader = new StreamReader(stream, Encoding.Latin1, false);
                var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
                writer.WriteLine("220 localhost SMTP sink ready");
                string from = null;
                var to = new List<string>();
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    string verb = line.Length >= 4 ? line.Substring(0, 4).ToUpperInvariant() : line.ToUpperInvariant();
                    switch (verb)
                    {
                        case "EHLO":
                            writer.WriteLine("250-localhost");
                            writer.WriteLine("250-8BITMIME");
                            writer.WriteLine("250-SIZE 104857600");
                            writer.WriteLine("250 AUTH PLAIN LOGIN");
                            break;
                        case "HELO": writer.WriteLine("250 localhost"); break;
                        case "AUTH": Authenticate(line, reader, writer); break;
                        case "MAIL":
                            from = Address(line);
                            to.Clear();
                            writer.WriteLine("250 OK");
                            break;
                        case "RCPT":
                            if (from == null) { writer.WriteLine("503 MAIL first"); break; }
                            to.Add(Address(line));
                            writer.WriteLine("250 OK");
                            break;
                        case "DATA":
                            if (from == null || to.Count == 0) { writer.WriteLine("503 MAIL and RCPT first"); break; }
                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                            string file = Save(reader, dir, from, to);
                            if (file == null) return;
                            Console.WriteLine($"{DateTime.Now:HH:mm:ss} {from} -> {string.Join(", ", to)}: {file}");
                            writer.WriteLine("250 OK queued as " + Path.GetFileName(file));
                            from = null;
                            to.Clear();
                            break;
                        case "RSET":
                            from = null;
                            to.Clear();
                            writer.WriteLine("250 OK");
                            break;
                        case "NOOP": writer.WriteLine("250 OK"); break;
                        case "QUIT": writer.WriteLine("221 Bye"); return;
                        default: writer.WriteLine("502 Command not implemented"); break;
                    }
                }
            }
            catch (IOException)
            {
                // The client went away.
            }
        }
    }

    /// <summary>AUTH PLAIN or LOGIN: any credentials are accepted.</summary>
    private static void Authenticate(string line, StreamReader reader, StreamWriter writer)
    {
        string[] parts = line.Split(' ', StringSplitOptions.RemoveEmptyEntries);
        string mech = parts.Length > 1 ? parts[1].ToUpperInvariant() : "";
        if (mech == "LOGIN")
        {
            if (parts.Length < 3) { writer.WriteLine("334 VXNlcm5hbWU6"); reader.ReadLine(); }
            writer.WriteLine("334 UGFzc3dvcmQ6");
            reader.ReadLine();
        }
        else if (mech == "PLAIN" && parts.Length < 3)
        {
            writer.WriteLine("334 ");
            reader.ReadLine();
        }
        else if (mech != "PLAIN")
        {
            writer.WriteLine("504 Unrecognized authentication type");
            return;
        }
        writer.WriteLine("235 Authentication successful");
    }

    private static string Address(string line)
    {
        int lt = line.IndexOf('<'), gt = line.IndexOf('>');
        if (lt >= 0 && gt > lt) return line.Substring(lt + 1, gt - lt - 1);
        int colon = line.IndexOf(':');
        return colon >= 0 ? line.Substring(colon + 1).Trim() : string.Empty;
    }

    /// <summary>Reads the message up to the lone dot and writes it, dot-unstuffed, to a new .eml file.</summary>
    private static string Save(StreamReader reader, string dir, string from, List<string> to)
    {
        var sb = new StringBuilder();
        sb.Append("X-Sink-From: ").Append(from).Append("\r\n");
        sb.Append("X-Sink-To: ").Append(string.Join(", ", to)).Append("\r\n");
        string line;
        while ((line = reader.ReadLine()) != null)
        {
            if (line == ".")
            {
                int n = Interlocked.Increment(ref counter);
                string file = Path.Combine(dir, $"{DateTime.Now:yyyyMMdd-HHmmss-fff}-{n:D4}.eml");
                File.WriteAllText(file, sb.ToString(), Encoding.Latin1);
                return file;
            }
            if (line.StartsWith("..", StringComparison.Ordinal)) line = line.Substring(1);
            sb.Append(line).Append("\r\n");
        }
        return null;
    }
}
