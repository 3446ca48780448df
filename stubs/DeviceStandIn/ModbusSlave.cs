// Stand-in for the Platinum controller device, for development and tests:
// answers one Modbus PDU (function code + data) against a RegisterBank.
// Functions 0x03, 0x06, 0x10; anything else gets exception 01. It knows nothing of the program.
using System;

namespace DeviceStandIn
{
    public sealed class ModbusSlave
    {
        public const byte ReadHoldingRegisters = 0x03;
        public const byte WriteSingleRegister = 0x06;
        public const byte WriteMultipleRegisters = 0x10;
        public const byte IllegalFunction = 0x01, IllegalDataAddress = 0x02, IllegalDataValue = 0x03;

        private volatile bool silent;

        public ModbusSlave() : this(new RegisterBank(), 1) { }

        public ModbusSlave(RegisterBank bank, byte unitId = 1)
        {
            Bank = bank ?? throw new ArgumentNullException(nameof(bank));
            UnitId = unitId;
        }

        public RegisterBank Bank { get; }

        /// <summary>Slave id answered over RTU (TCP answers any unit id unless TcpServer.StrictUnit).</summary>
        public byte UnitId { get; set; }

        /// <summary>When true, Process answers nothing (returns null): lets a test see a timeout.</summary>
        public bool Silent { get { return silent; } set { silent = value; } }

        public byte[] Process(byte[] pdu) => Process(pdu, 0, pdu == null ? 0 : pdu.Length);

        /// <summary>Response PDU for the request PDU, or null when silent or empty.</summary>
        public byte[] Process(byte[] buf, int offset, int count)
        {
            if (silent || buf == null || count < 1) return null;
            byte fn = buf[offset];
            int Word(int i) => (buf[offset + i] << 8) | buf[offset + i + 1];

            switch (fn)
            {
                case ReadHoldingRegisters:
                {
                    if (count != 5) return Error(fn, IllegalDataValue);
                    int start = Word(1), qty = Word(3);
                    if (qty < 1 || qty > 125) return Error(fn, IllegalDataValue);
                    if (start + qty > RegisterBank.Size) return Error(fn, IllegalDataAddress);
                    var regs = Bank.Read(start, qty);
                    var resp = new byte[2 + 2 * qty];
                    resp[0] = fn;
                    resp[1] = (byte)(2 * qty);
                    for (int i = 0; i < qty; i++)
                    {
                        resp[2 + 2 * i] = (byte)(regs[i] >> 8);
                        resp[3 + 2 * i] = (byte)regs[i];
                    }
                    return resp;
                }
                case WriteSingleRegister:
                {
                    if (count != 5) return Error(fn, IllegalDataValue);
                    Bank.Set(Word(1), (ushort)Word(3));
                    var resp = new byte[5];
                    Array.Copy(buf, offset, resp, 0, 5);
                    return resp;
                }
                case WriteMultipleRegisters:
                {
                    if (count < 6) return Error(fn, IllegalDataValue);
                    int start = Word(1), qty = Word(3), bytes = buf[offset + 5];
                    if (qty < 1 || qty > 123 || bytes != 2 * qty || count != 6 + bytes)
                        return Error(fn, IllegalDataValue);
                    if (start + qty > RegisterBank.Size) return Error(fn, IllegalDataAddress);
                    var values = new ushort[qty];
                    for (int i = 0; i < qty; i++) values[i] = (ushort)Word(6 + 2 * i);
                    Bank.Write(start, values);
                    var resp = new byte[5];
                    Array.Copy(buf, offset, resp, 0, 5);
                    return resp;
                }
                default:
                    return Error(fn, IllegalFunction);
            }
        }

        private static byte[] Error(byte fn, byte code) => new[] { (byte)(fn | 0x80), code };
    }
}
