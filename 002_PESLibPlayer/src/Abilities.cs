namespace PESLib.Player
{
    /// <summary>
    /// Ability ratings use the low 7 bits (0..127) of bytes 74..99. Bit 7 of many of those bytes
    /// holds a Position or special-ability flag.
    /// </summary>
    public class Abilities
    {
        private Utility _utility;

        public Abilities()
        {
            _utility = new Utility();
        }

        /// <summary>
        /// Gets and sets the player's attack capacity
        /// </summary>
        public int Attack
        {
            get
            {
                // Reading masks out the flag bit, so a position or specialty set on this byte does
                // not change the rating.
                return (int)_utility.GetValue(74, 8, 0x7F);
            }
            set
            {
                // Must be 0..127. A larger value would set bit 7 and with it the flag that shares
                // this byte.
                _utility.SetValue(74, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's defense capacity
        /// </summary>
        public int Defense
        {
            get
            {
                return (int)_utility.GetValue(75, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(75, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's body capacity
        /// </summary>
        public int Body
        {
            get
            {
                return (int)_utility.GetValue(76, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(76, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's stamina capacity
        /// </summary>
        public int Stamina
        {
            get
            {
                return (int)_utility.GetValue(77, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(77, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's top speed capacity
        /// </summary>
        public int TopSpeed
        {
            get
            {
                return (int)_utility.GetValue(78, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(78, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's accelation capacity
        /// </summary>
        public int Acceleration
        {
            get
            {
                return (int)_utility.GetValue(79, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(79, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's response capacity
        /// </summary>
        public int Response
        {
            get
            {
                return (int)_utility.GetValue(80, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(80, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's agility capacity
        /// </summary>
        public int Agility
        {
            get
            {
                return (int)_utility.GetValue(81, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(81, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's dribble accuracy
        /// </summary>
        public int DribbleAcc
        {
            get
            {
                return (int)_utility.GetValue(82, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(82, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's dribble speed
        /// </summary>
        public int DribbleSpeed
        {
            get
            {
                return (int)_utility.GetValue(83, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(83, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's short pass accuracy
        /// </summary>
        public int ShortPassAcc
        {
            get
            {
                return (int)_utility.GetValue(84, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(84, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's short pass speed
        /// </summary>
        public int ShortPassSpd
        {
            get
            {
                return (int)_utility.GetValue(85, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(85, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's long pass accuracy
        /// </summary>
        public int LongPassAcc
        {
            get
            {
                return (int)_utility.GetValue(86, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(86, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's long pass speed
        /// </summary>
        public int LongPassSpd
        {
            get
            {
                return (int)_utility.GetValue(87, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(87, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's shoot accuracy
        /// </summary>
        public int ShootAcc
        {
            get
            {
                return (int)_utility.GetValue(88, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(88, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's shoot power
        /// </summary>
        public int ShootPower
        {
            get
            {
                return (int)_utility.GetValue(89, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(89, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's shoot technique
        /// </summary>
        public int ShootTech
        {
            get
            {
                return (int)_utility.GetValue(90, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(90, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's FK accuracy
        /// </summary>
        public int FKAcc
        {
            get
            {
                return (int)_utility.GetValue(91, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(91, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's swerve
        /// </summary>
        public int Swerve
        {
            get
            {
                return (int)_utility.GetValue(92, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(92, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's header
        /// </summary>
        public int Header
        {
            get
            {
                return (int)_utility.GetValue(93, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(93, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's jump
        /// </summary>
        public int Jump
        {
            get
            {
                return (int)_utility.GetValue(94, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(94, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's team work
        /// </summary>
        public int Teamwork
        {
            get
            {
                return (int)_utility.GetValue(95, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(95, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's technique
        /// </summary>
        public int Technique
        {
            get
            {
                return (int)_utility.GetValue(96, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(96, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's aggression
        /// </summary>
        public int Aggression
        {
            get
            {
                return (int)_utility.GetValue(97, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(97, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's mentality
        /// </summary>
        public int Mentality
        {
            get
            {
                return (int)_utility.GetValue(98, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(98, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's goalkeeper skills
        /// </summary>
        public int GKSkill
        {
            get
            {
                return (int)_utility.GetValue(99, 8, 0x7F);
            }
            set
            {
                _utility.SetValue(99, 8, 0x7F, value);
            }
        }

        /// <summary>
        /// Gets and sets the player's condition
        /// </summary>
        public int Condition
        {
            get
            {
                // Three bits stored as 0..7 and shown as 1..8. For example, stored 4 reads as 5.
                return (int)(_utility.GetValue(101, 8, 0x7)) + 1;
            }
            set
            {
                // Setting 0 or below gives a negative value that corrupts the other fields in the
                // word, so callers keep 1..8.
                _utility.SetValue(101, 8, 0x7, value - 1);
            }
        }

        /// <summary>
        /// Gets and sets the player's weak foot usage frequency
        /// </summary>
        public int WeakFootFreq
        {
            get
            {
                // Bits 3..5 of the high byte at 100, just below the two injury bits at shifts
                // 14..15.
                return (int)(_utility.GetValue(100, 11, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(100, 11, 0x7, value - 1);
            }
        }

        /// <summary>
        /// Gets and sets the player's weak foot accuracy
        /// </summary>
        public int WeakFootAccurancy
        {
            get
            {
                // Shares the high byte at 101 with Condition (shift 8) and FavoriteSide (shift
                // 14).
                return (int)(_utility.GetValue(101, 11, 0x7)) + 1;
            }
            set
            {
                _utility.SetValue(101, 11, 0x7, value - 1);
            }
        }
    }
}
