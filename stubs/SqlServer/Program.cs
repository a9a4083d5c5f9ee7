// SQL Server stand-in for FENLEREN (stands in for Microsoft SQL Server, which cannot run on these machines).
// A console program that listens on 127.0.0.1 (port from --port, default 14330) and speaks TDS 7.4 to Mono's
// System.Data.SqlClient: pre-login without encryption, SQL login (any user and password), SQL batches, RPC
// (sp_executesql and stored procedures with output and table-valued parameters), transaction requests with
// savepoints, and attention (cancel). It parses T-SQL with Microsoft.SqlServer.TransactSql.ScriptDom, runs
// procedural parts itself, and sends each statement, rewritten, to PostgreSQL through Npgsql (--pg connection
// string). One PostgreSQL database per SQL Server database; schemas (Main, EMPnnn) are PostgreSQL schemas.
// Started by stubs/start-sqlserver.sh.
using System.Net;
using System.Net.Sockets;

namespace SqlServerStandIn;

static class Program
{
    public static string PgConn = "Host=127.0.0.1;Port=5432;Username=postgres";

    static void Main(string[] args)
    {
        int port = 14330;
        for (int i = 0; i < args.Length; i++)
        {
            if (args[i] == "--port" && i + 1 < args.Length) port = int.Parse(args[++i]);
            else if (args[i] == "--pg" && i + 1 < args.Length) PgConn = args[++i];
            else if (int.TryParse(args[i], out var p)) port = p;
        }
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1,{port}");
        while (true)
        {
            var c = listener.AcceptTcpClient();
            new Thread(() => new Session(c).Run()) { IsBackground = true }.Start();
        }
    }
}
