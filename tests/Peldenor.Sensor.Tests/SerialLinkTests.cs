/*
 * Runs one Modbus RTU float write and read between a PlatinumController and an RtuServer, linked
 * through two pseudo-terminals that socat joins. The links are made under a fresh temporary
 * directory. The finally block stops the server, kills socat and deletes that directory even if an
 * assertion fails.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using DeviceStandIn;
using Peldenor.Sensor;
using Peldenor.Sensor.CommLib;
using Peldenor.Sensor.Platinum;
using Xunit;

namespace Peldenor.Sensor.Tests
{
    /// <summary>
    /// Modbus RTU through a socat pseudo-terminal pair; the test process needs the stubs/ptyshim
    /// LD_PRELOAD (.ci/run sets it)
    /// </summary>
    public class SerialLinkTests
    {
        [Fact]
        public void RtuRoundTripThroughSocatPair()
        {
            var dir = Path.Combine(Path.GetTempPath(), "plt" + Guid.NewGuid().ToString("N").Substring(0, 8));
            Directory.CreateDirectory(dir);
            string host = Path.Combine(dir, "host"), dev = Path.Combine(dir, "dev");
            var socat = Process.Start(new ProcessStartInfo("socat", string.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", host, dev)) { UseShellExecute = false });
            var device = new RtuServer(new ModbusSlave(new RegisterBank(), 7));
            try
            {
                // socat creates the links in its own process, so this waits up to 50 × 100 ms,
                // five seconds, for both to exist before the server opens its end.
                for (int i = 0; i < 50 && !(File.Exists(host) && File.Exists(dev)); i++)
                    Thread.Sleep(100);
                device.Start(dev, 9600);
                // EndPointAddress 7 matches the slave id 7 the server was built with.
                var param = new SerialCommParams { DeviceAddress = host, EndPointAddress = 7, CommandTimeout = 2000 };
                var ctl = new PlatinumController();
                ctl.Proxy = DeviceFactory.CreateProxy(param, ProtocolType.Modbus);
                ctl.Settings.CommParams = param;

                Assert.True(ctl.WriteFloatValue(0x02E2, -3.75f));
                Assert.Equal(-3.75f, ctl.ReadFloatValue(0x02E2));
                Assert.Equal(ConnectionType.Serial, ctl.Proxy.CommType);
                ctl.Dispose();
            }
            finally
            {
                device.Stop();
                socat.Kill();
                Directory.Delete(dir, true);
            }
        }
    }
}
