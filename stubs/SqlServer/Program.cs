// Stand-in for SQL Server (TDS): listens on 127.0.0.1 and hands every call it gets to MariaDB.
// Usage: SqlServer.exe [port (1433)] [MariaDB host (127.0.0.1)] [MariaDB port (3307)]
using System;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServer
{
    internal static class Program
    {
        private static int Main(string[] args)
        {
            int port = args.Length > 0 ? int.Parse(args[0]) : 1433;
            string dbHost = args.Length > 1 ? args[1] : "127.0.0.1";
            int dbPort = args.Length > 2 ? int.Parse(args[2]) : 3307;

            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine("SQL Server stand-in on 127.0.0.1:{0}, MariaDB at {1}:{2}", port, dbHost, dbPort);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                var session = new Session(client, dbHost, dbPort);
                var thread = new Thread(session.Run) { IsBackground = true };
                thread.Start();
            }
        }
    }
}
