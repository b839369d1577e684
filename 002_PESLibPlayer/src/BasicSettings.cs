/*
 * Maps basic player fields onto the shared player byte array: nationality and age as whole bytes,
 * strong foot and injury as bit fields through Utility. Foot and injury are exposed as enum names
 * and parsed case-insensitively on set.
 */
using System;

namespace PESLib.Player
{
    public class BasicSettings
    {
        private Utility _utility;

        public BasicSettings()
        {
            _utility = new Utility();
        }

        /// <summary>
        /// Gets or sets the player's nationality
        /// </summary>
        public int Nationality
        {
            get
            {
                return this._utility._player[164];
            }
            set
            {
                this._utility._player[164] = (byte)value;
            }
        }

        /// <summary>
        /// Gets or sets the player's age
        /// </summary>
        public int Age
        {
            get
            {
                // Stored as (age - 15) * 2 and read with integer division, so 25 is stored as 20,
                // and an odd byte 21 also reads as 25.
                return this._utility._player[165] / 2 + 15;
            }
            set
            {
                // Convert.ToByte throws for ages below 15 or above 142, since (143 - 15) * 2 =
                // 256.
                this._utility._player[165] = Convert.ToByte((value - 15) * 2);
            }
        }

        /// <summary>
        /// Gets or sets the player's strong foot
        /// </summary>
        public string StrongerFoot
        {
            get
            {
                // Bit 8 of the word at bytes 71 and 72, which is the lowest bit of byte 72.
                return Convert.ToString((stFoot)this._utility.GetValue(72, 8, 1));
            }
            set
            {
                this._utility.SetValue(72, 8, 1, (int)Enum.Parse(typeof(stFoot), value, true));                
            }
        }

        /// <summary>
        /// Gets or sets the player's injury tendency
        /// </summary>
        public string Injury
        {
            get
            {
                // A raw value of 3 has no enum name and comes back as the string "3".
                return Convert.ToString((injLevel)this._utility.GetValue(100, 14, 3));
            }
            set
            {
                this._utility.SetValue(100, 14, 3, (int)Enum.Parse(typeof(injLevel), value, true));
            }
        }

        public int GrowthType
        {
            get
            {
                return -1;
            }
            set
            {                
            }
        }

        private enum stFoot
        {
            Right = 0x0,
            Left = 0x1,
        }

        private enum injLevel
        {
            C = 0x0,
            B = 0x1,
            A = 0x2
        }
    }
}
