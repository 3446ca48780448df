// Stand-in for the Platinum controller device, for development and tests:
// the device's bank of 65536 16-bit holding registers. It knows nothing of the program.
using System;
using System.Globalization;
using System.IO;

namespace DeviceStandIn
{
    /// <summary>65536 holding registers, all 0 at start; thread-safe.</summary>
    public sealed class RegisterBank
    {
        public const int Size = 65536;
        private readonly ushort[] regs = new ushort[Size];
        private readonly object gate = new object();

        public ushort Get(int address)
        {
            Check(address, 1);
            lock (gate) return regs[address];
        }

        public void Set(int address, ushort value)
        {
            Check(address, 1);
            lock (gate) regs[address] = value;
        }

        /// <summary>Copy of count registers from start.</summary>
        public ushort[] Read(int start, int count)
        {
            Check(start, count);
            var result = new ushort[count];
            lock (gate) Array.Copy(regs, start, result, 0, count);
            return result;
        }

        public void Write(int start, ushort[] values)
        {
            if (values == null) throw new ArgumentNullException(nameof(values));
            Check(start, values.Length);
            lock (gate) Array.Copy(values, 0, regs, start, values.Length);
        }

        /// <summary>Sets start values from a file of "register value" lines
        /// (decimal or 0x-hex, negative values as two's complement, '#' starts a comment).</summary>
        public void LoadFile(string path)
        {
            int lineNo = 0;
            foreach (var raw in File.ReadAllLines(path))
            {
                lineNo++;
                var line = raw;
                int hash = line.IndexOf('#');
                if (hash >= 0) line = line.Substring(0, hash);
                var parts = line.Split(new[] { ' ', '\t', '=', ',', ';' }, StringSplitOptions.RemoveEmptyEntries);
                if (parts.Length == 0) continue;
                if (parts.Length != 2)
                    throw new FormatException(path + ":" + lineNo + ": expected 'register value'");
                long reg = ParseNumber(parts[0]), val = ParseNumber(parts[1]);
                if (reg < 0 || reg >= Size || val < -32768 || val > 65535)
                    throw new FormatException(path + ":" + lineNo + ": register or value out of range");
                Set((int)reg, (ushort)(val < 0 ? val + 65536 : val));
            }
        }

        private static long ParseNumber(string s)
        {
            bool neg = s.StartsWith("-", StringComparison.Ordinal);
            if (neg) s = s.Substring(1);
            long v = s.StartsWith("0x", StringComparison.OrdinalIgnoreCase)
                ? long.Parse(s.Substring(2), NumberStyles.HexNumber, CultureInfo.InvariantCulture)
                : long.Parse(s, NumberStyles.None, CultureInfo.InvariantCulture);
            return neg ? -v : v;
        }

        private static void Check(int start, int count)
        {
            if (start < 0 || count < 0 || start + count > Size)
                throw new ArgumentOutOfRangeException(nameof(start), "register range outside 0..65535");
        }
    }
}
