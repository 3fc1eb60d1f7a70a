// Stand-in for SQL Server: listens for TDS clients on 127.0.0.1 (port 1433 unless told otherwise) and keeps its data in SQLite files.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServerStandIn
{
    public static class Program
    {
        public static string ServerName = Environment.MachineName;
        public static string User = "sa";
        public static string Password;   // null: any password is accepted for User
        public static bool Trace = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") == "1";

        /// <summary>Arguments: --port N, --data DIR, --user NAME, --password PWD (or SQLSERVER_PORT, SQLSERVER_DATA, SQLSERVER_USER, SQLSERVER_PASSWORD).</summary>
        public static int Main(string[] args)
        {
            int port = int.TryParse(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), out var p) ? p : 1433;
            string data = Environment.GetEnvironmentVariable("SQLSERVER_DATA");
            User = Environment.GetEnvironmentVariable("SQLSERVER_USER") ?? User;
            Password = Environment.GetEnvironmentVariable("SQLSERVER_PASSWORD");
            for (int i = 0; i + 1 < args.Length; i += 2)
                switch (args[i])
                {
                    case "--port": port = int.Parse(args[i + 1]); break;
                    case "--data": data = args[i + 1]; break;
                    case "--user": User = args[i + 1]; break;
                    case "--password": Password = args[i + 1]; break;
                    default: Console.Error.WriteLine("usage: SqlServerStandIn [--port 1433] [--data DIR] [--user sa] [--password PWD]"); return 2;
                }
            Server.DataDir = Path.GetFullPath(data ?? Path.Combine(AppContext.BaseDirectory, "data"));
            SQLitePCL.Batteries_V2.Init();
            Server.Init();
            // Only the loopback address is bound, so clients on other machines cannot connect,
            // whereas SQL Server with TCP/IP enabled can accept remote connections.
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}, data in {Server.DataDir}");
            while (true)
            {
                var client = listener.AcceptTcpClient();
                client.NoDelay = true;
                var t = new Thread(() => new TdsSession(client).Run()) { IsBackground = true };
                t.Start();
            }
        }
    }
}
