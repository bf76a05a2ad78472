// Stand-in for the order service's socket server, which is another program: it listens on
// 127.0.0.1 (port from the site's appSetting WSServerPort) and WriteToClients sends a message,
// one line of text, to every client connected to it. The site starts it as the application starts.
using System.Collections.Generic;
using System.Configuration;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Web;

[assembly: PreApplicationStartMethod(typeof(BANURNS.MService.WSServer), "Start")]

namespace BANURNS.MService
{
    public static class WSServer
    {
        static readonly List<TcpClient> clients = new List<TcpClient>();
        static TcpListener listener;

        public static void Start()
        {
            lock (clients)
            {
                if (listener != null) return;
                listener = new TcpListener(IPAddress.Loopback, int.Parse(ConfigurationManager.AppSettings["WSServerPort"]));
                listener.Start();
            }
            Accept();
        }

        static void Accept()
        {
            listener.BeginAcceptTcpClient(r =>
            {
                var c = listener.EndAcceptTcpClient(r);
                lock (clients) clients.Add(c);
                Accept();
            }, null);
        }

        public static void WriteToClients(string message)
        {
            Start();
            var data = Encoding.UTF8.GetBytes(message + "\n");
            lock (clients)
            {
                foreach (var c in clients.ToArray())
                {
                    try { c.GetStream().Write(data, 0, data.Length); }
                    catch (System.IO.IOException) { clients.Remove(c); }
                }
            }
        }
    }
}
