using System;

namespace PESLib.Player
{
    /// <summary>
    /// Name fields and the index at the head of the player record.
    /// </summary>
    public class PlayerName
    {
        private Utility _utility;
        
        public PlayerName()
        {
            _utility = new Utility();
        }

        /// <summary>
        /// Gets or sets the player's name
        /// </summary>
        public string Name
        {
            get
            {
                // Reads all 46 bytes and keeps the text before the first NUL. A name that fills
                // the whole field has no terminator.
                string data = new System.Text.UTF8Encoding().GetString(_utility._player, 4, _utility.nLen);
                char[] endLine = new char[] { '\x00' };
                return data.Split(endLine)[0];
            }
            set
            {
                byte[] temp = new byte[_utility.nLen];
                byte[] data = new System.Text.UTF8Encoding().GetBytes(value);

                // Longer names are cut at 46 bytes, which can split a multi-byte UTF-8 character.
                // Shorter ones are padded with zeros.
                System.Buffer.BlockCopy(data, 0, temp, 0, Math.Min(data.Length, temp.Length));
                System.Buffer.BlockCopy(temp, 0, _utility._player, 4, _utility.nLen);
            }
        }

        /// <summary>
        /// Gets or sets the player's shirts name
        /// </summary>
        public string Shirts
        {
            get
            {
                string data = new System.Text.UTF8Encoding().GetString(_utility._player, 50, _utility.sLen);
                char[] endLine = new char[] { '\x00' };
                return data.Split(endLine)[0];
            }
            set
            {
                byte[] temp = new byte[_utility.sLen];
                // Shirt names are always stored in upper case and cut to 16 bytes.
                byte[] data = new System.Text.UTF8Encoding().GetBytes(value.ToUpper());
                System.Buffer.BlockCopy(data, 0, temp, 0, Math.Min(data.Length, temp.Length));
                System.Buffer.BlockCopy(temp, 0, _utility._player, 50, _utility.sLen);
            }
        }

        /// <summary>
        /// Gets the player's index
        /// </summary>
        public int Index
        {
            get
            {
                // The first four bytes of the record, read little-endian. They are read-only here.
                return BitConverter.ToInt32(_utility._player, 0);
            }
        }

        /// <summary>
        /// Gets or sets the player's commentary
        /// </summary>
        public int Commentary
        {
            get
            {
                // Always -1, and the setter discards its value.
                return -1;
            }
            set
            {                
            }
        }

        /// <summary>
        /// Gets or sets the player name's spacing
        /// </summary>
        public int Spacing
        {
            get
            {
                // Stored 0-based and shown 1-based.
                return _utility._player[68] + 1;
            }
            set
            {
                // Values outside 1..256, the range the getter gives, make ToByte throw.
                _utility._player[68] = Convert.ToByte(value - 1);
            }
        }
    }
}
