// Stand-in for the Platinum controller device, for development and tests:
// Modbus RTU server on a serial path (slave id, PDU, CRC-16/MODBUS low byte first).
// It knows nothing of the program.
using System;
using System.Diagnostics;
using System.IO;
using System.IO.Ports;
using System.Threading;

namespace DeviceStandIn
{
    public sealed class RtuServer : IDisposable
    {
        private SerialPort port;
        private Thread thread;
        private volatile bool running, silent;

        public RtuServer() : this(new ModbusSlave()) { }

        public RtuServer(ModbusSlave slave)
        {
            Slave = slave ?? throw new ArgumentNullException(nameof(slave));
        }

        public ModbusSlave Slave { get; }
        public RegisterBank Bank => Slave.Bank;
        public string Path { get; private set; }
        public int BaudRate { get; private set; }

        /// <summary>When true, frames are read but never answered.</summary>
        public bool Silent { get { return silent; } set { silent = value; } }

        /// <summary>Gap after which buffered bytes count as a frame when its length is not known,
        /// or, when they make no frame, are dropped byte by byte until one starts.</summary>
        public int InterByteTimeoutMs { get; set; } = 50;

        public bool IsRunning => running;

        /// <summary>Opens the path 8N1 (on a pty this needs the ptyshim under LD_PRELOAD) and starts answering.</summary>
        public void Start(string path, int baud = 9600)
        {
            if (running) throw new InvalidOperationException("RtuServer already started");
            var p = new SerialPort(path, baud, Parity.None, 8, StopBits.One)
            {
                Handshake = Handshake.None,
                ReadTimeout = 10,
                WriteTimeout = 1000,
            };
            p.Open();
            p.DiscardInBuffer();
            port = p;
            Path = path;
            BaudRate = baud;
            running = true;
            thread = new Thread(Loop) { IsBackground = true, Name = "DeviceStandIn RTU" };
            thread.Start();
        }

        public void Stop()
        {
            if (!running) return;
            running = false;
            thread.Join(2000);
            try { port.Close(); } catch (IOException) { }
            port = null;
            thread = null;
        }

        public void Dispose() => Stop();

        private void Loop()
        {
            var buf = new byte[512];
            var rx = new byte[256];
            int n = 0;
            var sinceLastByte = Stopwatch.StartNew();
            while (running)
            {
                int got;
                try { got = port.Read(rx, 0, rx.Length); }
                catch (TimeoutException) { got = 0; }
                catch (Exception e) when (e is IOException || e is InvalidOperationException || e is ObjectDisposedException)
                {
                    if (!running) break;
                    Thread.Sleep(10);
                    continue;
                }
                if (got > 0)
                {
                    if (n + got > buf.Length) n = 0;               // garbage overflow: start afresh
                    Array.Copy(rx, 0, buf, n, got);
                    n += got;
                    sinceLastByte.Restart();
                }
                while (n > 0)
                {
                    int need = ExpectedLength(buf, n);
                    bool quiet = sinceLastByte.ElapsedMilliseconds >= InterByteTimeoutMs;
                    if (need < 0 && quiet && GoodCrc(buf, n)) need = n;     // other function: silence ends the frame
                    if (need > 0 && n >= need && GoodCrc(buf, need))
                    {
                        HandleFrame(buf, need);
                        Array.Copy(buf, need, buf, 0, n - need);
                        n -= need;
                        continue;
                    }
                    if (!quiet && !(need > 0 && n >= need)) break;          // wait for the rest
                    Array.Copy(buf, 1, buf, 0, n - 1);                      // no frame at the front: resynchronise
                    n--;
                }
            }
        }

        /// <summary>Length of the request frame starting at buf[0]; 0 while not yet known, -1 for other functions.</summary>
        private static int ExpectedLength(byte[] buf, int n)
        {
            if (n < 2) return 0;
            switch (buf[1])
            {
                case ModbusSlave.ReadHoldingRegisters:
                case ModbusSlave.WriteSingleRegister:
                    return 8;
                case ModbusSlave.WriteMultipleRegisters:
                    return n < 7 ? 0 : 9 + buf[6];
                default:
                    return -1;
            }
        }

        private static bool GoodCrc(byte[] frame, int len)
        {
            if (len < 4) return false;
            ushort crc = Crc16(frame, 0, len - 2);
            return frame[len - 2] == (byte)crc && frame[len - 1] == (byte)(crc >> 8);
        }

        private void HandleFrame(byte[] frame, int len)
        {
            byte unit = frame[0];
            if (silent || (unit != Slave.UnitId && unit != 0)) return;
            var resp = Slave.Process(frame, 1, len - 3);
            if (resp == null || unit == 0) return;                  // broadcast: acted on, not answered
            var outFrame = new byte[resp.Length + 3];
            outFrame[0] = unit;
            Array.Copy(resp, 0, outFrame, 1, resp.Length);
            ushort crc = Crc16(outFrame, 0, resp.Length + 1);
            outFrame[resp.Length + 1] = (byte)crc;
            outFrame[resp.Length + 2] = (byte)(crc >> 8);
            try { port.Write(outFrame, 0, outFrame.Length); }
            catch (Exception e) when (e is IOException || e is TimeoutException || e is InvalidOperationException) { }
        }

        /// <summary>CRC-16/MODBUS (poly 0xA001 reflected, init 0xFFFF); send low byte first.</summary>
        public static ushort Crc16(byte[] data, int offset, int count)
        {
            ushort crc = 0xFFFF;
            for (int i = offset; i < offset + count; i++)
            {
                crc ^= data[i];
                for (int b = 0; b < 8; b++)
                    crc = (crc & 1) != 0 ? (ushort)((crc >> 1) ^ 0xA001) : (ushort)(crc >> 1);
            }
            return crc;
        }
    }
}
