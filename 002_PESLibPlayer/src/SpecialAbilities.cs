using System;

namespace PESLib.Player
{
    /// <summary>
    /// Special skills. Most are bit 7 of ability bytes 86..99, and eight are packed as bits 0..7 of
    /// byte 102.
    /// </summary>
    public class SpecialAbilities
    {
        private Utility _utility;

        public SpecialAbilities()
        {
            _utility = new Utility();
        }
          
        /// <summary>
        /// Gets or sets the dribbling specialty 
        /// </summary>
        public bool Dribbling
        {
            get
            {
                // The top bit of byte 88, which shares the byte with the ShootAcc rating in its
                // low 7 bits.
                return Convert.ToBoolean(this._utility.GetValue(88, 15, 1));
            }
            set
            {
                this._utility.SetValue(88, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the option of Tactical Dribbling on the player
        /// </summary>
        public bool TacticalDribbling
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(89, 15, 1));
            }
            set
            {
                this._utility.SetValue(89, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the trickster type to the player
        /// </summary>
        public bool Position
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(90, 15, 1));
            }
            set
            {
                this._utility.SetValue(90, 15, 1, Convert.ToInt16(value));
            }
        }
        
        /// <summary>
        /// Gets or sets the reaction specialty
        /// </summary>
        public bool Reaction
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(91, 15, 1));
            }
            set
            {
                this._utility.SetValue(91, 15, 1, Convert.ToInt16(value));
            }
        }
 
        /// <summary>
        /// Gets or sets the playmaking specialty
        /// </summary>
        public bool Playmaking
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(92, 15, 1));
            }
            set
            {
                this._utility.SetValue(92, 15, 1, Convert.ToInt16(value));
            }
        }
          
        /// <summary>
        /// Gets or sets the passing specialty
        /// </summary>
        public bool Passing
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(93, 15, 1));
            }
            set
            {
                this._utility.SetValue(93, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the scoring specialty
        /// </summary>
        public bool Scoring
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(94, 15, 1));
            }
            set
            {
                this._utility.SetValue(94, 15, 1, Convert.ToInt16(value));
            }
        }
 
        /// <summary>
        /// Gets or sets the solo strikes specialty
        /// </summary>
        public bool Scoring1on1
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(95, 15, 1));
            }
            set
            {
                this._utility.SetValue(95, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the post player specialty
        /// </summary>
        public bool PostPlayer
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(96, 15, 1));
            }
            set
            {
                this._utility.SetValue(96, 15, 1, Convert.ToInt16(value));
            }
        }
          
        /// <summary>
        /// Gets or sets the defense positioning specialty
        /// </summary>
        public bool DFPositioning
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(97, 15, 1));
            }
            set
            {
                this._utility.SetValue(97, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the long shooting specialty
        /// </summary>
        public bool LongShooting
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(98, 15, 1));
            }
            set
            {
                this._utility.SetValue(98, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the keeps it wide specialty
        /// </summary>
        public bool Side
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(99, 15, 1));
            }
            set
            {
                this._utility.SetValue(99, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the Common/Prone to central specialty
        /// </summary>
        public bool Centre
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(87, 15, 1));
            }
            set
            {
                this._utility.SetValue(87, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the Prone to Penalties specialty
        /// </summary>
        public bool Penalties
        {
            get
            {
                return Convert.ToBoolean(this._utility.GetValue(86, 15, 1));
            }
            set
            {
                this._utility.SetValue(86, 15, 1, Convert.ToInt16(value));
            }
        }

        /// <summary>
        /// Gets or sets the option of One Touch Pass on the player
        /// </summary>
        public bool OneTouchPass
        {
            get
            {
                // Bit 0 of byte 102. The flags in byte 102 run bits 0..7 in declaration order,
                // down to Stopper1on1.
                return this._utility.GetBinary(0);
            }
            set
            {
                this._utility.SetBinary(0, value);                
            }
        }

        /// <summary>
        /// Gets or sets the trickster type to the player
        /// </summary>
        public bool Outside
        {
            get
            {
                return this._utility.GetBinary(1);
            }
            set
            {
                this._utility.SetBinary(1, value);
            }
        }

        /// <summary>
        /// Gets or sets the Aerialist subcategory of the specialty Aerialist
        /// </summary>
        public bool Marking
        {
            get
            {
                return this._utility.GetBinary(2);
            }
            set
            {
                this._utility.SetBinary(2, value);
            }
        }

        /// <summary>
        /// Gets or sets the sliding tackle option for the player
        /// </summary>
        public bool SlideTackle
        {
            get
            {
                return this._utility.GetBinary(3);
            }
            set
            {
                this._utility.SetBinary(3, value);
            }
        }

        /// <summary>
        /// Gets or sets the defense coverage specialty
        /// </summary>
        public bool Covering
        {
            get
            {
                return this._utility.GetBinary(4);
            }
            set
            {
                this._utility.SetBinary(4, value);
            }
        }

        /// <summary>
        /// Gets or sets the control specialty
        /// </summary>
        public bool DFControl
        {
            get
            {
                return this._utility.GetBinary(5);
            }
            set
            {
                this._utility.SetBinary(5, value);
            }
        }

        /// <summary>
        /// Gets or sets the goalkeeper kicks specialty
        /// </summary>
        public bool PenaltyStopper
        {
            get
            {
                return this._utility.GetBinary(6);
            }
            set
            {
                this._utility.SetBinary(6, value);
            }
        }

        /// <summary>
        /// Gets or sets the goalkeeper solo strike specialty
        /// </summary>
        public bool Stopper1on1
        {
            get
            {
                return this._utility.GetBinary(7);
            }
            set
            {
                this._utility.SetBinary(7, value);
            }
        }

        /// <summary>
        /// Gets or sets the long throw specialty
        /// </summary>
        public bool LongThrow
        {
            get
            {
                // The top bit of byte 104, which also holds the Goal2 animation as a whole byte.
                // Writing Goal2 overwrites this flag.
                return Convert.ToBoolean(this._utility.GetValue(104, 15, 1));
            }
            set
            {
                this._utility.SetValue(104, 15, 1, Convert.ToInt16(value));
            }
        }
    }
}
