// Stand-in for Microsoft SQL Server: the program's entry point. Reads the settings (port, data
// folder), listens on 127.0.0.1 and serves each TDS client on its own thread.
using System;
using System.Configuration;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServer
{
    public static class Program
    {
        public static string DataFolder;

        public static int Main(string[] args)
        {
            int port = 14330;
            string data = "data";
            string s = ConfigurationManager.AppSettings["Port"]; if (!string.IsNullOrEmpty(s)) port = int.Parse(s);
            s = ConfigurationManager.AppSettings["DataFolder"]; if (!string.IsNullOrEmpty(s)) data = s;
            s = Environment.GetEnvironmentVariable("SQLSERVER_PORT"); if (!string.IsNullOrEmpty(s)) port = int.Parse(s);
            s = Environment.GetEnvironmentVariable("SQLSERVER_DATA"); if (!string.IsNullOrEmpty(s)) data = s;
            for (int i = 0; i + 1 < args.Length; i++)
            {
                if (args[i] == "--port") port = int.Parse(args[++i]);
                else if (args[i] == "--data") data = args[++i];
            }
            DataFolder = Path.GetFullPath(data);
            Directory.CreateDirectory(DataFolder);
            SQLitePCL.Batteries_V2.Init();
            // Only the loopback address is bound, and the default port is 14330, whereas SQL
            // Server's default instance uses 1433 and can listen on every interface.
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" + port + ", data in " + DataFolder);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                client.NoDelay = true;
                var t = new Thread(() => new TdsConnection(client).Run());
                t.IsBackground = true;
                t.Start();
            }
        }
    }
}
