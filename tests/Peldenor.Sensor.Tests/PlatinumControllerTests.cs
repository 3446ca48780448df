using System;
using DeviceStandIn;
using Peldenor.Sensor;
using Peldenor.Sensor.CommLib;
using Peldenor.Sensor.Platinum;
using Xunit;

namespace Peldenor.Sensor.Tests
{
    /// <summary>
    /// PlatinumController joined to a proxy as the program joins it (DeviceProxy.ControllerInstance),
    /// against the device stand-in over Modbus TCP on a free loopback port
    /// </summary>
    public class PlatinumControllerTests : IDisposable
    {
        private readonly TcpServer _device = new TcpServer();
        private readonly PlatinumController _ctl;

        public PlatinumControllerTests()
        {
            _device.Start(0);
            // Unit id 1 and a one-second command timeout apply to every test in the class.
            var param = new TCPCommParams { DeviceAddress = "127.0.0.1", Port = _device.Port, EndPointAddress = 1, CommandTimeout = 1000 };
            var proxy = DeviceFactory.CreateProxy(param, ProtocolType.ModbusTCP);
            _ctl = new PlatinumController();
            _ctl.Proxy = proxy;
            _ctl.Settings.CommParams = proxy.CommunicationParams;
        }

        public void Dispose()
        {
            _ctl.Dispose();
            _device.Stop();
        }

        [Fact]
        public void ValuesRoundTripWithTheHighWordFirst()
        {
            Assert.True(_ctl.WriteIntValue(0x0249, 0xBEEF));
            Assert.True(_ctl.WriteFloatValue(0x02E2, 1.5f));
            Assert.True(_ctl.WriteLongValue(0x0200, 0x12345678));

            Assert.Equal(0xBEEF, _ctl.ReadIntValue(0x0249));
            Assert.Equal(1.5f, _ctl.ReadFloatValue(0x02E2));
            Assert.Equal(0x12345678u, _ctl.ReadLongValue(0x0200));
            // 1.5f is 0x3FC00000, so its high word 0x3FC0 sits at the lower register; 0x12345678
            // splits into 0x1234 then 0x5678.
            Assert.Equal(0x3FC0, _device.Bank.Get(0x02E2));
            Assert.Equal(0x1234, _device.Bank.Get(0x0200));
            Assert.Equal(0x5678, _device.Bank.Get(0x0201));
        }

        [Fact]
        public void SetPointsGroupIsWrittenAndReadBack()
        {
            var sp = new CSetPoints { SETPOINT_1_MODE = 1, SETPOINT_1 = 250.5f, SETPOINT_2_MODE = 1, ABSOLUTE_SETPOINT_2 = 10f, DEVIATION_SETPOINT_2 = -2.25f };
            Assert.True(_ctl.SetCSetPoints(sp));

            var back = _ctl.GetSetPoints();
            Assert.Equal(250.5f, back.SETPOINT_1);
            Assert.Equal(-2.25f, back.DEVIATION_SETPOINT_2);
            // The bank holding 1 at 0x02E8 shows the group was written into the device's
            // registers.
            Assert.Equal(1, _device.Bank.Get(0x02E8));
        }

        [Fact]
        public void WriteDeviceParamsWritesTheSetPoint()
        {
            Assert.True(_ctl.WriteDeviceParams("SetPoint2", "", 42.0f));
            Assert.False(_ctl.WriteDeviceParams("Unknown", "", 1.0f));
            // SetPoint2 lands in register 746 (0x02EA), read back here as a float.
            Assert.Equal(42.0f, _ctl.ReadFloatValue(746));
        }

        [Fact]
        public void ExtensionRegistersAreRefusedUntilEnabled()
        {
            Assert.False(_ctl.WriteLongValue(0x1026, 1));
            // The low word at 0x1027 stays 0, so the refused write never reached the device, while
            // 0x1010 is accepted without the flag.
            Assert.Equal(0, _device.Bank.Get(0x1027));
            Assert.True(_ctl.WriteLongValue(0x1010, 7));

            _ctl.IsExtensionEnabled = true;
            Assert.True(_ctl.WriteLongValue(0x1026, 1));
            Assert.Equal(1, _device.Bank.Get(0x1027));
        }

        [Fact]
        public void FactoryResetIsRefusedOverTcp()
        {
            var ex = Assert.Throws<Exception>(() => _ctl.FactoryReset());
            Assert.Contains("USB", ex.Message);
            // The refused reset leaves 0x0241 untouched in the device.
            Assert.Equal(0, _device.Bank.Get(0x0241));
        }

        [Fact]
        public void ExceptionResponseGivesItsCode()
        {
            // With extensions enabled, the write to 0xFFFF is not refused locally, so the device's
            // own answer is tested.
            _ctl.IsExtensionEnabled = true;
            Assert.False(_ctl.WriteLongValue(0xFFFF, 1));
            uint value;
            // Code 2 is the Modbus exception for an illegal data address, handed back by the
            // proxy's Read as its result.
            Assert.Equal(2, _ctl.Proxy.Read(0xFFFF, out value, 4, 0));
        }

        [Fact]
        public void SilentDeviceTimesOutAndIsLogged()
        {
            string cmd = null, rsp = null;
            _ctl.LoggingHandler = (c, r) => { cmd = c; rsp = r; };
            _device.Silent = true;

            Assert.Throws<TimeoutException>(() => _ctl.ReadIntValue(0x0240));
            // With no reply the logged response is empty. The logged request ends in unit 1,
            // function 3, address 0x0240, count 1, after any header before them.
            Assert.Equal("", rsp);
            Assert.EndsWith("01 03 02 40 00 01", cmd);
        }
    }
}
