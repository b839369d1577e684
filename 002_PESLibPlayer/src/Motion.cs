using System;

namespace PESLib.Player
{
    /// <summary>
    /// Kick and goal animation styles. The 1-based values are stored 0-based.
    /// </summary>
    public class Motion
    {
        private Utility _utility;

        public Motion()
        {
            _utility = new Utility();
        }

        /// <summary>
        /// Gets or sets the player's dribble type
        /// </summary>
        public int Dribble
        {
            get
            {
                // Two bits, so 1..4. DK uses bits 10..11 of the same byte, and the registered
                // position uses bits 12..15.
                return (int)(_utility.GetValue(73, 8, 0x3)) + 1;
            }
            set
            {
                _utility.SetValue(73, 8, 0x3, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's free kick type
        /// </summary>
        public int FK
        {
            get
            {
                // Bits 1..4 of byte 72 (1..16). Bit 0 is the stronger foot and bits 5..7 are the
                // PK type.
                return (int)(_utility.GetValue(72, 9, 0xF)) + 1;
            }
            set
            {
                _utility.SetValue(72, 9, 0xF, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's penalty kick type
        /// </summary>
        public int PK
        {
            get
            {
                return (int)(_utility.GetValue(72, 13, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(72, 13, 0x7, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's dead ball type
        /// </summary>
        public int DK
        {
            get
            {
                return (int)(_utility.GetValue(73, 10, 0x3)) + 1;
            }
            set
            {
                _utility.SetValue(73, 10, 0x3, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's goal animation #1
        /// </summary>
        public int Goal1
        {
            get
            {
                return _utility._player[103];
            }
            set
            {
                // A whole byte, 0..255. Convert.ToByte throws outside that range.
                _utility._player[103] = Convert.ToByte(value);
            }
        }

        /// <summary>
        /// Gets or sets the player's goal animation #2
        /// </summary>
        public int Goal2
        {
            get
            {
                return _utility._player[104];
            }
            set
            {
                _utility._player[104] = Convert.ToByte(value);
            }
        }
    }
}
