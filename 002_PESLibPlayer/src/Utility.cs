/*
 * Reads and writes bit fields in the player array taken from Player at construction, so that array
 * must be assigned before any settings class is built.
 */
using System;
using System.ComponentModel;

namespace PESLib.Player
{
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Browsable(false)]
    internal class Utility
    {
        /// <summary>
        /// Static byte lengths of the name and shirt-name fields, shared by every instance.
        /// </summary>
        public static int NLen = 46;
        public static int SLen = 16;

        private byte[] _data;

        public Utility()
        {
            _data = new Player()._player;
        }

        internal uint GetValue(int offset, int shift, int mask)
        {
            // Joins byte offset-1 (low) and offset (high) into a little-endian word, then shifts
            // and masks; offset 74, shift 8, mask 0x7F gives the low seven bits of byte 74.
            return (uint)((_data[offset] << 8 | _data[offset - 1]) >> shift & mask);
        }

        internal void SetValue(int offset, int shift, int mask, int value)
        {
            uint curValue = (uint)_data[offset] << 8 | _data[offset - 1];
            // Clears only the target bits; value is not masked, so callers keep it within mask or
            // neighbouring bits are set.
            curValue &= (uint)(0xFFFF & ~(mask << shift));
            value <<= shift;
            value = (int)curValue | value;

            _data[offset - 1] = BitConverter.GetBytes(value & 0xFF)[0];
            _data[offset] = BitConverter.GetBytes((uint)value >> 8)[0];
        }

        internal bool GetBinary(int idx)
        {
            char[] bits = Convert.ToString(_data[102], 2).PadLeft(8, '0').ToCharArray();
            // Reversing puts the least significant bit of byte 102 at index 0.
            Array.Reverse(bits);
            return Convert.ToBoolean(Convert.ToInt16(bits[idx].ToString()));
        }

        internal void SetBinary(int idx, bool value)
        {
            string[] bits = ToStringArray(Convert.ToString(_data[102], 2).PadLeft(8, '0'));
            int flagSum = 0;
            Array.Reverse(bits);
            bits[idx] = Convert.ToInt16(value).ToString();

            for (int i = 0; i < 8; ++i)
                flagSum += Convert.ToInt16(bits[i]) << i;

            _data[102] = Convert.ToByte(flagSum);
        }

        internal string[] ToStringArray(string value)
        {
            string[] chars = new string[value.Length];

            for (int i = 0; i < chars.Length; i++)
                chars[i] = value[i].ToString();

            return chars;
        }

        internal int nLen
        {
            get { return NLen; }
        }

        internal int sLen
        {
            get { return SLen; }
        }

        internal byte[] _player
        {
            get { return this._data; }
        }
    }
}
