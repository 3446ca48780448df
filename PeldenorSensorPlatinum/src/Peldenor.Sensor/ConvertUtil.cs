/*
 * Static helpers for bit-level conversions between register values, packed versions and text. The
 * casts run unchecked, so they truncate or reinterpret bits instead of throwing.
 */
namespace Peldenor.Sensor
{
    using System;
    using System.Text;

    /// <summary>
    /// Conversions between register words, versions and text
    /// </summary>
    public static class ConvertUtil
    {
        /// <summary>
        /// A version packed one byte a part, as 0x01000304 for 1.0.3.4
        /// </summary>
        public static string VersionToString(ref uint v)
        {
            // Each byte becomes one decimal part, highest byte first. v is passed by ref but is
            // not changed.
            return string.Format("{0}.{1}.{2}.{3}", (v >> 24) & 0xFF, (v >> 16) & 0xFF, (v >> 8) & 0xFF, v & 0xFF);
        }

        public static ushort UInt32ToUInt16(uint value)
        {
            // This keeps the low 16 bits, so 0x00012345 gives 0x2345.
            return unchecked((ushort)value);
        }

        public static ushort UInt16BytesSwap(ushort value)
        {
            // The shift runs in int and the cast drops the excess, so 0x1234 gives 0x3412.
            return (ushort)((value << 8) | (value >> 8));
        }

        public static string StringReverse(string value)
        {
            var chars = value.ToCharArray();
            Array.Reverse(chars);
            return new string(chars);
        }

        public static int UInt32ToInt32(uint value)
        {
            // 0xFFFFFFFF gives -1.
            return unchecked((int)value);
        }

        public static uint Int32ToUInt32(int value)
        {
            return unchecked((uint)value);
        }

        internal static string ToHex(byte[] data)
        {
            var sb = new StringBuilder(data.Length * 3);
            foreach (var b in data)
                sb.Append(b.ToString("X2")).Append(' ');
            // Bytes become space-separated uppercase pairs, so {0x01, 0xA3} gives "01 A3". An
            // empty array gives an empty string.
            return sb.ToString().TrimEnd();
        }
    }
}
