namespace PESLib.Player
{
    /// <summary>
    /// Wraps the body-shape fields of the shared player buffer. Most of them are 4-bit signed
    /// offsets kept as 0..15 codes in a nibble.
    /// </summary>
    public class Physique
    {
        private Utility _utility;

        /// <summary>
        /// Maps a stored 4-bit code to a signed offset. For example, code 9 reads as -7 and code 15
        /// as -1. Codes 0 and 8 both read as 0.
        /// </summary>
        private static int[] _bodyOffset = new int[] { 0, 1, 2, 3, 4, 5, 6, 7, 0, -7, -6, -5, -4, -3, -2, -1 };

        /// <summary>
        /// Turns a signed offset back into its 4-bit code. The first match wins, so 0 is always
        /// written as code 0, never 8. Values outside -7..7 also fall back to code 0.
        /// </summary>
        private int ToCode(int offset)
        {
            for (int i = 0; i < _bodyOffset.Length; i++)
            {
                if (_bodyOffset[i] == offset)
                    return i;
            }
            return 0;
        }

        public Physique()
        {
            // Utility takes whatever buffer Player holds at this moment, so that buffer must be
            // set before this object is created.
            _utility = new Utility();
        }

        /// <summary>
        /// Gets and sets the player's height.
        /// </summary>
        public int Height
        {
            get
            {
                // Six bits (mask 63) taken from the high byte at offset 108, shifted by 148. That
                // gives 148..211; for example, a stored 32 reads as 180.
                return (int)_utility.GetValue(108, 8, 63) + 148;
            }
            set
            {
                // Heights below 148 or above 211 do not fit the 6-bit field, so callers must stay
                // in that range.
                _utility.SetValue(108, 8, 63, value - 148);
            }
        }

        /// <summary>
        /// Gets and sets the player's weigth
        /// </summary>
        public int Weigth
        {
            get
            {
                return _utility._player[109];
            }
            set
            {
                // Convert.ToByte throws OverflowException for values outside 0..255.
                _utility._player[109] = System.Convert.ToByte(value);
            }
        }

        /// <summary>
        /// Gets and sets the player's neck length
        /// </summary>
        public int NeckLength
        {
            get
            {
                // The shift picks the nibble. Shift 12 is the upper half of byte 154 and shift 8
                // the lower half, so NeckLength and NeckWidth share one byte.
                return _bodyOffset[(int)_utility.GetValue(154, 12, 15)];
            }
            set
            {
                // SetValue clears only this nibble, so the other body field in the same byte is
                // kept.
                _utility.SetValue(154, 12, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's neck width
        /// </summary>
        public int NeckWidth
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(154, 8, 15)];
            }
            set
            {
                _utility.SetValue(154, 8, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets the player's shoulder height
        /// </summary>
        public int ShoulderHeigth
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(158, 8, 15)];
            }
            set
            {
                _utility.SetValue(158, 8, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's shoulder width
        /// </summary>
        public int ShoulderWidth
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(158, 12, 15)];
            }
            set
            {
                _utility.SetValue(158, 12, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's chest width
        /// </summary>
        public int Chest
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(155, 12, 15)];
            }
            set
            {
                _utility.SetValue(155, 12, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's waist width
        /// </summary>
        public int Waist
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(156, 8, 15)];
            }
            set
            {
                _utility.SetValue(156, 8, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's arm circumference
        /// </summary>
        public int Arm
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(155, 8, 15)];
            }
            set
            {
                _utility.SetValue(155, 8, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's leg circumference
        /// </summary>
        public int LegCirc
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(156, 12, 15)];
            }
            set
            {
                _utility.SetValue(156, 12, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's calf height
        /// </summary>
        public int Calf
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(157, 8, 15)];
            }
            set
            {
                _utility.SetValue(157, 8, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's leg length
        /// </summary>
        public int LegLength
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(157, 12, 15)];
            }
            set
            {
                _utility.SetValue(157, 12, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's head length
        /// </summary>
        public int HeadLength
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(159, 8, 15)];
            }
            set
            {
                _utility.SetValue(159, 8, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's head width
        /// </summary>
        public int HeadWidth
        {
            get
            {
                // Unlike the other head fields, head width lives in the upper nibble of byte 110.
                return _bodyOffset[(int)_utility.GetValue(110, 12, 15)];
            }
            set
            {
                _utility.SetValue(110, 12, 15, ToCode(value));
            }
        }

        /// <summary>
        /// Gets and sets the player's head depth
        /// </summary>
        public int HeadDepth
        {
            get
            {
                return _bodyOffset[(int)_utility.GetValue(159, 12, 15)];
            }
            set
            {
                _utility.SetValue(159, 12, 15, ToCode(value));
            }
        }
    }
}
