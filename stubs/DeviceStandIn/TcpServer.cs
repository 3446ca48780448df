// Stand-in for the Platinum controller device, for development and tests:
// Modbus TCP server (MBAP header) on 127.0.0.1. It knows nothing of the program.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace DeviceStandIn
{
    /// <summary>
    /// Serves Modbus TCP on the loopback address: Start binds the port and starts a background
    /// accept thread, which gives each connection its own thread. Each connection thread reads a
    /// 7-byte MBAP header and then the PDU, passes the PDU to Slave.Process, and writes back any
    /// reply framed with the echoed transaction and unit ids. Stop closes the listener and every
    /// tracked connection under the clients lock, then waits up to two seconds for the accept
    /// thread.
    /// </summary>
    public sealed class TcpServer : IDisposable
    {
        private readonly List<TcpClient> clients = new List<TcpClient>();
        private TcpListener listener;
        private Thread acceptThread;
        private volatile bool running, silent;

        public TcpServer() : this(new ModbusSlave()) { }

        public TcpServer(ModbusSlave slave)
        {
            Slave = slave ?? throw new ArgumentNullException(nameof(slave));
        }

        public ModbusSlave Slave { get; }
        public RegisterBank Bank => Slave.Bank;

        /// <summary>Port listened on (the chosen one when started with port 0).</summary>
        public int Port { get; private set; }

        /// <summary>When true, requests are read but never answered.</summary>
        public bool Silent { get { return silent; } set { silent = value; } }

        /// <summary>When true, only requests for Slave.UnitId are answered; default false: any unit id, echoed.</summary>
        public bool StrictUnit { get; set; }

        public bool IsRunning => running;

        public void Start(int port)
        {
            if (running) throw new InvalidOperationException("TcpServer already started");
            listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Port = ((IPEndPoint)listener.LocalEndpoint).Port;
            running = true;
            acceptThread = new Thread(AcceptLoop) { IsBackground = true, Name = "DeviceStandIn TCP accept" };
            acceptThread.Start();
        }

        public void Stop()
        {
            if (!running) return;
            running = false;
            try { listener.Stop(); } catch (SocketException) { }
            lock (clients)
            {
                foreach (var c in clients) c.Close();
                clients.Clear();
            }
            acceptThread.Join(2000);
            listener = null;
            acceptThread = null;
        }

        public void Dispose() => Stop();

        private void AcceptLoop()
        {
            var l = listener;
            while (running)
            {
                TcpClient c;
                try { c = l.AcceptTcpClient(); }
                catch (Exception e) when (e is SocketException || e is ObjectDisposedException || e is InvalidOperationException) { break; }
                lock (clients)
                {
                    if (!running) { c.Close(); break; }
                    clients.Add(c);
                }
                new Thread(() => Serve(c)) { IsBackground = true, Name = "DeviceStandIn TCP client" }.Start();
            }
        }

        private void Serve(TcpClient c)
        {
            try
            {
                c.NoDelay = true;
                var s = c.GetStream();
                var head = new byte[7];
                while (running)
                {
                    if (!ReadExactly(s, head, 7)) break;
                    int protocol = (head[2] << 8) | head[3], length = (head[4] << 8) | head[5];
                    if (length < 2 || length > 254) break;      // not Modbus: drop the connection
                    var pdu = new byte[length - 1];
                    if (!ReadExactly(s, pdu, pdu.Length)) break;
                    if (protocol != 0 || silent) continue;
                    if (StrictUnit && head[6] != Slave.UnitId) continue;
                    var resp = Slave.Process(pdu);
                    if (resp == null) continue;
                    var frame = new byte[7 + resp.Length];
                    frame[0] = head[0]; frame[1] = head[1];       // transaction id echoed; protocol id 0
                    frame[4] = (byte)((resp.Length + 1) >> 8);
                    frame[5] = (byte)(resp.Length + 1);
                    frame[6] = head[6];                           // unit id echoed
                    Array.Copy(resp, 0, frame, 7, resp.Length);
                    s.Write(frame, 0, frame.Length);
                }
            }
            catch (Exception e) when (e is IOException || e is SocketException || e is ObjectDisposedException || e is InvalidOperationException) { }
            finally
            {
                lock (clients) clients.Remove(c);
                c.Close();
            }
        }

        private static bool ReadExactly(Stream s, byte[] buf, int count)
        {
            int n = 0;
            while (n < count)
            {
                int got = s.Read(buf, n, count - n);
                if (got <= 0) return false;
                n += got;
            }
            return true;
        }
    }
}
