using System;

namespace PESLib.Player
{
    /// <summary>
    /// Kit accessories. Each toggle is the top bit of its byte, and the colours are 3-bit fields
    /// stored 0-based.
    /// </summary>
    public class Accessories
    {
        private Utility _utility;

        public Accessories()
        {
            _utility = new Utility();
        }

        /// <summary>
        /// Gets or sets the player's boot
        /// </summary>
        public int Boot
        {
            get
            {
                // Four bits starting at bit 5 of the low byte, so the field spans bytes 152 and
                // 153.
                return (int)(_utility.GetValue(153, 5, 0xF)) + 1;
            }
            set
            {
                _utility.SetValue(153, 5, 0xF, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's right side forearm bracelet
        /// </summary>
        public bool FBraceletR
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(145, 15, 1));
            }
            set
            {
                this._utility.SetValue(145, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the player's forearm bracelet colour for right side
        /// </summary>
        public int FBraceletRColour
        {
            get
            {
                // The colour of a piece is stored far from its toggle (139 against 145), so both
                // must be set to change one piece.
                return (int)(_utility.GetValue(139, 13, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(139, 13, 0x7, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's left side forearm bracelet
        /// </summary>
        public bool FBraceletL
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(147, 15, 1));
            }
            set
            {
                this._utility.SetValue(147, 15, 1, Convert.ToInt16(value));
            }
        }


        /// <summary>
        /// Gets or sets the player's forearm bracelet colour for left side
        /// </summary>
        public int FBraceletLColour
        {
            get
            {
                return (int)(_utility.GetValue(148, 13, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(148, 13, 0x7, value - 1);
            }
        }

        /// <summary>
        /// Gets or sets the player's right wristband
        /// </summary>
        public bool WristbandR
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(141, 15, 1));
            }
            set
            {
                this._utility.SetValue(141, 15, 1, Convert.ToInt16(value));
            }
        }
        
        /// <summary>
        /// Gets or sets the player's wistband colour for right side
        /// </summary>
        public int WristbandRColour
        {
            get
            {
                return (int)(_utility.GetValue(121, 13, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(121, 13, 0x7, value - 1);
            }
        }
        
        /// <summary>
        /// Gets or sets the player's left wristband
        /// </summary>
        public bool WristbandL
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(143, 15, 1));
            }
            set
            {
                this._utility.SetValue(143, 15, 1, Convert.ToInt16(value));
            }
        }
        
        /// <summary>
        /// Gets or sets the player's wistband colour for left side
        /// </summary>
        public int WristbandLColour
        {            
            get
            {
                return (int)(_utility.GetValue(138, 13, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(138, 13, 0x7, value - 1);
            }
        }
        
        /// <summary>
        /// Gets or sets the player's gloves
        /// </summary>
        public bool Gloves 
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(116, 15, 1));
            }
            set
            {
                this._utility.SetValue(116, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the player's under shorts
        /// </summary>
        public bool UnderShorts
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(120, 8, 1));
            }
            set
            {
                this._utility.SetValue(120, 8, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the player's underwear colour
        /// </summary>
        public int UnderShortsColour
        {
            get
            {
                // Unlike the other colours, this one is 0-based (0..7) with no +1 shift.
                return (int)(_utility.GetValue(117, 13, 0x7));
            }
            set
            {
                _utility.SetValue(117, 13, 0x7, value);
            }
        }

        /// <summary>
        /// Gets or sets the player's tape
        /// </summary>
        public bool Tape
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(111, 15, 1));
            }
            set
            {
                this._utility.SetValue(111, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the player's sock roll
        /// </summary>
        public int UniformSock
        {
            get
            {
                // Two bits at shift 3, inside the low byte 161, read as 0..3 as stored.
                return (int)(_utility.GetValue(162, 3, 0x3));
            }
            set
            {
                _utility.SetValue(162, 3, 0x3, value);
            }
        }

        /// <summary>
        /// Gets or sets the player's uniform sleeve
        /// </summary>
        public int UniformSleeves
        {
            get
            {
                // Shares the high byte at 120 with UnderShorts (bit 0), using bits 1..2.
                return (int)(_utility.GetValue(120, 9, 0x3));
            }
            set
            {
                _utility.SetValue(120, 9, 0x3, value);
            }
        }        
	}
}
