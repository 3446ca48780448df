using System;
using System.Threading;
using DeviceStandIn;
using Peldenor.Sensor;
using Peldenor.Sensor.CommLib;
using Peldenor.Sensor.Platinum;
using Peldenor.Sensor.SmartSensor;
using Xunit;

namespace Peldenor.Sensor.Tests
{
    public class VirtualPlatinumTests
    {
        [Fact]
        public void KeepsWhatEachWriteWroteInTheDeviceLayout()
        {
            var ctl = new VirtualPlatinum();
            Assert.True(ctl.WriteIntValue(0x0240, 3));
            Assert.True(ctl.WriteFloatValue(0x02E2, 1.5f));
            Assert.True(ctl.WriteLongValue(0x0200, 0xCAFEF00D));

            Assert.Equal(3, ctl.ReadIntValue(0x0240));
            Assert.Equal(1.5f, ctl.ReadFloatValue(0x02E2));
            Assert.Equal(0xCAFEF00D, ctl.ReadLongValue(0x0200));
            // 1.5f is 0x3FC00000, so a single register read at the float's address gives its high
            // word 0x3FC0, and the unwritten 0x0300 reads 0.
            Assert.Equal(0x3FC0, ctl.ReadIntValue(0x02E2));
            Assert.Equal(0, ctl.ReadIntValue(0x0300));
            Assert.False(ctl.WriteLongValue(0x1026, 1));
        }

        [Fact]
        public void CloneOfSettingsIsDeep()
        {
            var settings = new DeviceSettings { CommParams = new UsbParams { DeviceAddress = "/dev/ttyUSB0" } };
            var copy = ObjectUtil.Clone(settings);
            // Changing the original after cloning must not reach the copy, and the copy must still
            // hold a UsbParams.
            settings.CommParams.DeviceAddress = "other";
            Assert.IsType<UsbParams>(copy.CommParams);
            Assert.Equal("/dev/ttyUSB0", copy.CommParams.DeviceAddress);
        }
    }

    /// <summary>
    /// I2CModbus through the controller's proxy against the stand-in; the test plays the module's
    /// side in the register bank (command/status at 0x1010, data word at 0x1012)
    /// </summary>
    public class I2CModbusTests : IDisposable
    {
        private readonly TcpServer _device = new TcpServer();
        private readonly I2CModbus _i2c;
        private Thread _module;

        public I2CModbusTests()
        {
            // Port 0 lets the server take any free port, and the proxy is then pointed at the port
            // it reports.
            _device.Start(0);
            var param = new TCPCommParams { DeviceAddress = "127.0.0.1", Port = _device.Port };
            _i2c = new I2CModbus { Proxy = DeviceFactory.CreateProxy(param, ProtocolType.ModbusTCP) };
        }

        public void Dispose()
        {
            _i2c.Proxy.Dispose();
            if (_module != null)
                _module.Join();
            _device.Stop();
        }

        private uint Word(int register)
        {
            // The lower-numbered register is the high word: 0x1010=0x0001 and 0x1011=0x0002 give
            // 0x00010002.
            return ((uint)_device.Bank.Get(register) << 16) | _device.Bank.Get(register + 1);
        }

        /// <summary>
        /// Answers the next request with the given flag, after putting data in place for a read
        /// </summary>
        private void ModuleAnswers(uint flag, uint readData)
        {
            _module = new Thread(() =>
            {
                // At most 200 polls, 5 ms apart, about one second. If no request shows up, the
                // thread ends without answering and the caller's own timeout decides.
                for (int i = 0; i < 200; i++)
                {
                    uint cmd = Word(0x1010);
                    // Only a word with a read or write request bit and neither DONE nor ERROR
                    // counts as new, so a word left finished by an earlier call is not answered
                    // again.
                    if ((cmd & (I2CModbus.READ_REQUEST | I2CModbus.WRITE_REQUEST)) != 0 && (cmd & (I2CModbus.DONE_FLAG | I2CModbus.ERROR_FLAG)) == 0)
                    {
                        if ((cmd & I2CModbus.READ_REQUEST) != 0)
                            _device.Bank.Write(0x1012, new[] { (ushort)(readData >> 16), (ushort)readData });
                        // Only 0x1010, the high half of the command word, is written back, so the
                        // flag bits must lie in the upper 16 bits; 0x1011 keeps what the caller
                        // wrote.
                        _device.Bank.Set(0x1010, (ushort)((cmd | flag) >> 16));
                        return;
                    }
                    Thread.Sleep(5);
                }
            });
            _module.Start();
        }

        [Fact]
        public void ReadAndWriteThroughTheBridge()
        {
            ModuleAnswers(I2CModbus.DONE_FLAG, 0);
            Assert.Equal(I2C_ERRORS.DONE, _i2c.Write(2, 96, 10, I2C_Datatypes.UINT16_TYPE, 0x12345678u));
            _module.Join();
            uint cmd = Word(0x1010);
            // For UINT16 only the low 16 bits of 0x12345678 reach the data word, so it reads back
            // as 0x5678.
            Assert.Equal(0x5678u, Word(0x1012));
            Assert.Equal(10u, cmd & I2CModbus.INDEX_MASK);
            Assert.Equal(96u, (cmd & I2CModbus.ADDRESS_MASK) >> I2CModbus.ADDRESS_SHIFT);
            Assert.Equal(2u, (cmd & I2CModbus.CHANNEL_MASK) >> I2CModbus.CHANNEL_SHIFT);
            Assert.Equal(1u, (cmd & I2CModbus.BYTECOUNT_MASK) >> I2CModbus.BYTECOUNT_SHIFT);

            ModuleAnswers(I2CModbus.DONE_FLAG, 0x01000304);
            uint value;
            Assert.Equal(I2C_ERRORS.DONE, _i2c.Read(0, 98, 4, I2C_Datatypes.I2C_LONG, out value));
            Assert.Equal(0x01000304u, value);
        }

        [Fact]
        public void ErrorFlagAndSilentModuleGiveTheirErrors()
        {
            ModuleAnswers(I2CModbus.ERROR_FLAG, 0);
            ushort value;
            Assert.Equal(I2C_ERRORS.I2C_ERR, _i2c.Read(0, 96, 0, I2C_Datatypes.UINT16_TYPE, out value));
            _module.Join();
            // Clearing the thread leaves no module to answer, so the next Write gets TIMEOUT and
            // Dispose has nothing to join.
            _module = null;

            Assert.Equal(I2C_ERRORS.TIMEOUT, _i2c.Write(0, 104, 38, I2C_Datatypes.UINT16_TYPE, (ushort)0x8000));
            Assert.Equal(I2C_ERRORS.INV_LEN, _i2c.Write(0, 104, 38, (I2C_Datatypes)16, 0u));
        }
    }
}
