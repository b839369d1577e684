using System;

namespace PESLib.Player
{
    /// <summary>
    /// Playable positions, one flag in bit 7 of each byte 74..85, which they share with the ability
    /// ratings.
    /// </summary>
    public class Position
    {
        private Utility _utility;

        public Position()
        {
            _utility = new Utility();
        }

        /// <summary>
        /// Gets or sets if the player can play in goalkeeper position
        /// </summary>
        public bool GK
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(74, 15, 1));
            }
            set
            {
                this._utility.SetValue(74, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in sweeper position
        /// </summary>
        public bool SW
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(75, 15, 1));
            }
            set
            {
                this._utility.SetValue(75, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in center back position
        /// </summary>
        public bool CB
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(76, 15, 1));
            }
            set
            {
                this._utility.SetValue(76, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in side back position
        /// </summary>
        public bool SB
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(77, 15, 1));
            }
            set
            {
                this._utility.SetValue(77, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in defensive midfielder position
        /// </summary>
        public bool DM
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(78, 15, 1));
            }
            set
            {
                this._utility.SetValue(78, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in wing back position
        /// </summary>
        public bool WB
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(79, 15, 1));
            }
            set
            {
                this._utility.SetValue(79, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in central midfielder position
        /// </summary>
        public bool CM
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(80, 15, 1));
            }
            set
            {
                this._utility.SetValue(80, 15, 1, Convert.ToInt16(value));
            }
        }
        
        /// <summary>
        /// Gets or sets if the player can play in side midfielder position
        /// </summary>
        public bool SM
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(81, 15, 1));
            }
            set
            {
                this._utility.SetValue(81, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in attacking midfielder position
        /// </summary>
        public bool AM
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(82, 15, 1));
            }
            set
            {
                this._utility.SetValue(82, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets if the player can play in wing forward position
        /// </summary>
        public bool WF
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(83, 15, 1));
            }
            set
            {
                this._utility.SetValue(83, 15, 1, Convert.ToInt16(value));
            }
        }
        
        /// <summary>
        /// Gets or sets if the player can play in second striker position
        /// </summary>
        public bool SS
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(84, 15, 1));
            }
            set
            {
                this._utility.SetValue(84, 15, 1, Convert.ToInt16(value));
            }
        }        

        /// <summary>
        /// Gets or sets if the player can play in center forward position
        /// </summary>
        public bool CF
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(85, 15, 1));
            }
            set
            {
                this._utility.SetValue(85, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Registered position codes. Code 1 has no name and reads back as "1".
        /// </summary>
        private enum PositionType
        {
            GK = 0x0,
            SWP = 0x2,
            CB = 0x3,
            SB = 0x4,
            DMF = 0x5,
            WB = 0x6,
            CMF = 0x7,
            SMF = 0x8,
            AMF = 0x9,
            WF = 0xA,
            SS = 0xB,
            CF = 0xC,
        }

        /// <summary>
        /// Gets or sets the player's registered position
        /// </summary>
        public string Registered
        {
            get
            {
                // The top nibble of the high byte at 73, above the dribble and DK type bits.
                return Convert.ToString((PositionType) this._utility.GetValue(73, 12, 0xF));
            }
            set
            {
                // The name is parsed case-insensitively. Names not in PositionType, such as the
                // property names SW or DM, throw.
                this._utility.SetValue(73, 12, 0xF, (int)Enum.Parse(typeof(PositionType), value, true));
            }
        }

        private enum SideType
        {
            Right = 0x0,
            Left = 0x1,
            Both = 0x2
        }

        /// <summary>
        /// Gets or sets the player's favourite side
        /// </summary>
        public string FavoriteSide
        {
            get
            {
                // Code 3 has no name and comes back as "3".
                return Convert.ToString((SideType)this._utility.GetValue(101, 14, 0x3));
            }
            set
            {
                this._utility.SetValue(101, 14, 0x3, (int)Enum.Parse(typeof(SideType), value, true));
            }
        }
    }
}
