// Stand-in for the Platinum controller device, for development and tests:
// command line that starts the Modbus TCP and/or RTU servers on one register bank.
// It knows nothing of the program.
using System;
using System.Globalization;
using System.Threading;

namespace DeviceStandIn
{
    public static class Program
    {
        private const string Usage =
            "usage: DeviceStandIn.exe [--tcp PORT] [--serial PATH [--baud N]] [--unit N] [--init FILE]\n" +
            "  at least one of --tcp / --serial; runs until killed.";

        public static int Main(string[] args)
        {
            int tcpPort = -1, baud = 9600, unit = 1;
            string serialPath = null, initFile = null;
            try
            {
                for (int i = 0; i < args.Length; i++)
                {
                    string Next() => i + 1 < args.Length ? args[++i] : throw new ArgumentException(args[i] + " needs a value");
                    switch (args[i])
                    {
                        case "--tcp": tcpPort = int.Parse(Next(), CultureInfo.InvariantCulture); break;
                        case "--serial": serialPath = Next(); break;
                        case "--baud": baud = int.Parse(Next(), CultureInfo.InvariantCulture); break;
                        case "--unit": unit = int.Parse(Next(), CultureInfo.InvariantCulture); break;
                        case "--init": initFile = Next(); break;
                        case "-h": case "--help": Console.WriteLine(Usage); return 0;
                        default: throw new ArgumentException("unknown argument " + args[i]);
                    }
                }
                if (tcpPort < 0 && serialPath == null) throw new ArgumentException("give --tcp and/or --serial");
                if (unit < 1 || unit > 247) throw new ArgumentException("--unit must be 1..247");
            }
            catch (Exception e) when (e is ArgumentException || e is FormatException || e is OverflowException)
            {
                Console.Error.WriteLine(e.Message);
                Console.Error.WriteLine(Usage);
                return 2;
            }

            try
            {
                var bank = new RegisterBank();
                if (initFile != null) bank.LoadFile(initFile);
                var slave = new ModbusSlave(bank, (byte)unit);
                if (tcpPort >= 0)
                {
                    var tcp = new TcpServer(slave);
                    tcp.Start(tcpPort);
                    Console.WriteLine("DeviceStandIn: Modbus TCP on 127.0.0.1:" + tcp.Port + " (any unit id)");
                }
                if (serialPath != null)
                {
                    var rtu = new RtuServer(slave);
                    rtu.Start(serialPath, baud);
                    Console.WriteLine("DeviceStandIn: Modbus RTU on " + serialPath + " at " + baud + " baud 8N1, unit " + unit);
                }
                Console.Out.Flush();
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("DeviceStandIn: " + e.GetType().Name + ": " + e.Message);
                return 1;
            }

            new ManualResetEvent(false).WaitOne();   // run until killed
            return 0;
        }
    }
}
