/*
 * Pins down the byte layout of a 228-byte player record by driving the PESLib.Player helpers and
 * reading the raw array back. Each test builds a Player over a fresh array, then constructs
 * helpers such as PlayerName, Abilities or Position, whose setters write into that array.
 * Assertions check both the getter's value and the exact bytes at fixed offsets. Later tests cover
 * fields that share a byte, one-based values, truncation, padding and rejected input.
 */
using System;
using System.Linq;
using System.Text;
using Xunit;

// Every helper works on Player's one static buffer, so the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace PESLib.Player.Tests
{
    public class PlayerRecordTests
    {
        /// <summary>
        /// Hands the array to a Player so that helpers built afterwards in the same test write into
        /// it, then returns it so the test can inspect offsets directly.
        /// </summary>
        private static byte[] NewRecord()
        {
            var record = new byte[228];
            new Player(record);
            return record;
        }

        [Fact]
        public void PlayerNameWritesNameShirtNameAndSpacing()
        {
            var record = NewRecord();
            // Puts 4711 into bytes 0–3 in the machine's byte order, and name.Index is expected to
            // read it back.
            BitConverter.GetBytes(4711).CopyTo(record, 0);
            var name = new PlayerName { Name = "Åke Berg", Shirts = "berg", Spacing = 3 };

            // Shirts reads back upper-cased, and Spacing 3 is stored as 2 in byte 68.
            Assert.Equal(("Åke Berg", "BERG", 3, 4711), (name.Name, name.Shirts, name.Spacing, name.Index));
            // Å takes two bytes in UTF-8, so the nine-byte name plus its zero byte spans bytes
            // 4–13.
            Assert.Equal(Encoding.UTF8.GetBytes("Åke Berg\0"), record.Skip(4).Take(10));
            Assert.Equal(Encoding.UTF8.GetBytes("BERG\0"), record.Skip(50).Take(5));
            Assert.Equal(2, record[68]);
            Assert.Equal(-1, name.Commentary);
        }

        [Fact]
        public void BasicSettingsWritesNationalityAgeFootAndInjury()
        {
            var record = NewRecord();
            var settings = new BasicSettings { Nationality = 33, Age = 20, StrongerFoot = "left", Injury = "A" };

            Assert.Equal((33, 20, "Left", "A"), (settings.Nationality, settings.Age, settings.StrongerFoot, settings.Injury));
            // Nationality 33 is stored unchanged, while Age 20 is stored as 10.
            Assert.Equal(new byte[] { 33, 10 }, record.Skip(164).Take(2));
            // A left stronger foot is bit 0 of byte 72, and injury A is bit 7 of byte 100.
            Assert.Equal(0x01, record[72]);
            Assert.Equal(0x80, record[100]);
            Assert.Equal(-1, settings.GrowthType);
        }

        [Fact]
        public void AbilitiesWritesRatingsConditionAndWeakFoot()
        {
            var record = NewRecord();
            var abilities = new Abilities { Attack = 99, GKSkill = 50, Condition = 5, WeakFootAccurancy = 3, WeakFootFreq = 8 };

            Assert.Equal((99, 50, 5, 3, 8), (abilities.Attack, abilities.GKSkill, abilities.Condition, abilities.WeakFootAccurancy, abilities.WeakFootFreq));
            Assert.Equal(99, record[74]);
            Assert.Equal(50, record[99]);
            // The one-based values 8, 5 and 3 reappear as 7, 4 and 2, shifted into bits of bytes
            // 100 and 101.
            Assert.Equal(7 << 3, record[100]);
            Assert.Equal(4 | 2 << 3, record[101]);
        }

        [Fact]
        public void PositionWritesPlayableRegisteredAndFavouritePositions()
        {
            var record = NewRecord();
            var position = new Position { GK = true, CF = true, Registered = "cmf", FavoriteSide = "Both" };

            Assert.Equal((true, false, true, "CMF", "Both"), (position.GK, position.SW, position.CF, position.Registered, position.FavoriteSide));
            Assert.Equal(0x80, record[74]);
            Assert.Equal(0x80, record[85]);
            // The registered position sits in the high nibble of byte 73: CMF gives 0x70 here, and
            // CF gives 0xC0 in the neighbour test.
            Assert.Equal(0x70, record[73]);
            Assert.Equal(0x80, record[101]);
        }

        [Fact]
        public void SpecialAbilitiesWritesBit7FlagsAndByte102Flags()
        {
            var record = NewRecord();
            var special = new SpecialAbilities { Dribbling = true, Penalties = true, LongThrow = true, OneTouchPass = true, Stopper1on1 = true };

            Assert.True(special.Dribbling && special.Penalties && special.LongThrow && special.OneTouchPass && special.Stopper1on1);
            Assert.False(special.Outside);
            Assert.Equal(0x80, record[88]);
            Assert.Equal(0x80, record[86]);
            Assert.Equal(0x80, record[104]);
            // Two of the flags share byte 102 as bits 0 and 7, while the other three each take bit
            // 7 of their own byte.
            Assert.Equal(0x81, record[102]);
        }

        [Fact]
        public void PhysiqueWritesHeightWeightAndSignedOffsets()
        {
            var record = NewRecord();
            var physique = new Physique { Height = 180, Weigth = 75, NeckLength = -7, NeckWidth = 3, HeadWidth = -1 };

            Assert.Equal((180, 75, -7, 3, -1), (physique.Height, physique.Weigth, physique.NeckLength, physique.NeckWidth, physique.HeadWidth));
            // Height 180 is expected as 32 in byte 108, and weight 75 is stored as given.
            Assert.Equal(new byte[] { 32, 75, 0xF0 }, record.Skip(108).Take(3));
            Assert.Equal(0x93, record[154]);
        }

        [Fact]
        public void MotionWritesKickTypesAndGoalAnimations()
        {
            var record = NewRecord();
            var motion = new Motion { Dribble = 4, DK = 2, FK = 16, PK = 8, Goal1 = 200, Goal2 = 17 };

            Assert.Equal((4, 2, 16, 8, 200, 17), (motion.Dribble, motion.DK, motion.FK, motion.PK, motion.Goal1, motion.Goal2));
            // The four kick types pack into bytes 72 and 73, sharing byte 72 with the
            // stronger-foot bit.
            Assert.Equal(new byte[] { 0xFE, 0x07 }, record.Skip(72).Take(2));
            Assert.Equal(new byte[] { 200, 17 }, record.Skip(103).Take(2));
        }

        [Fact]
        public void AccessoriesWritesTogglesAndColours()
        {
            var record = NewRecord();
            var accessories = new Accessories { Boot = 16, FBraceletR = true, FBraceletRColour = 8, UnderShorts = true, UniformSleeves = 3, UnderShortsColour = 5, UniformSock = 2 };

            Assert.Equal((16, true, 8, true, 3, 5, 2), (accessories.Boot, accessories.FBraceletR, accessories.FBraceletRColour, accessories.UnderShorts, accessories.UniformSleeves, accessories.UnderShortsColour, accessories.UniformSock));
            Assert.Equal(new byte[] { 0xE0, 0x01 }, record.Skip(152).Take(2));
            Assert.Equal(0x80, record[145]);
            Assert.Equal(0xE0, record[139]);
            Assert.Equal(0x07, record[120]);
            Assert.Equal(0xA0, record[117]);
            Assert.Equal(0x10, record[161]);
        }

        [Fact]
        public void FieldWritesKeepTheNeighboursThatShareTheirBytes()
        {
            var record = NewRecord();
            // Filling byte 72 with ones first shows that the writes to bytes 73 and 74 never spill
            // into it.
            record[72] = 0xFF;
            new Position { GK = true, Registered = "CF" };
            new Abilities { Attack = 99 };
            new SpecialAbilities { Marking = true, Covering = true };
            // Clearing Marking through a new helper must drop only its own bit, which leaves
            // Covering's 0x10 in byte 102.
            new SpecialAbilities { Marking = false };
            // NeckWidth and NeckLength share byte 154, so 0x73 is only reached if each write keeps
            // the other's bits.
            new Physique { NeckWidth = 3, NeckLength = 7 };

            Assert.Equal(0x80 | 99, record[74]);
            Assert.True(new Position().GK);
            Assert.Equal(0xFF, record[72]);
            Assert.Equal(0xC0, record[73]);
            Assert.Equal(0x10, record[102]);
            Assert.Equal(0x73, record[154]);
        }

        [Fact]
        public void HelpersUseTheBufferOfTheLatestPlayerBuiltBeforeThem()
        {
            var first = NewRecord();
            var firstAbilities = new Abilities();
            var second = NewRecord();
            var secondAbilities = new Abilities();

            // This write still reaches the first array after the second Player exists, so each
            // helper keeps the buffer that was current when it was constructed.
            firstAbilities.Attack = 11;
            secondAbilities.Attack = 22;

            Assert.Equal(11, first[74]);
            Assert.Equal(22, second[74]);
            Assert.Same(second, new Player()._player);
        }

        [Fact]
        public void NamesAreCutToTheirFieldsAndPaddedWithZeros()
        {
            var record = NewRecord();
            // A stray byte inside the shirt field checks that a shorter write zero-fills the whole
            // field.
            record[50] = 0x55;
            var name = new PlayerName { Name = new string('x', 60), Shirts = new string('y', 20) };
            Assert.Equal(new string('x', 46), name.Name);
            Assert.Equal(new string('Y', 16), name.Shirts);

            name.Name = "Li";
            name.Shirts = "Li";
            // "Li" leaves 44 zero bytes in Name (bytes 4–49) and 14 in Shirts (bytes 50–65).
            Assert.Equal(Encoding.ASCII.GetBytes("Li").Concat(new byte[44]), record.Skip(4).Take(46));
            Assert.Equal(Encoding.ASCII.GetBytes("LI").Concat(new byte[14]), record.Skip(50).Take(16));
        }

        [Fact]
        public void OneBasedFieldsAreStoredZeroBased()
        {
            var record = NewRecord();
            new PlayerName { Spacing = 1 };
            new Abilities { Condition = 1, WeakFootFreq = 1, WeakFootAccurancy = 1 };
            new Motion { Dribble = 1, DK = 1, FK = 1, PK = 1 };
            new Accessories { Boot = 1, FBraceletRColour = 1, WristbandLColour = 1 };

            // Each value of 1 is stored as 0, so the record stays all zeros, which also requires
            // the Player constructor to leave a zero array unchanged.
            Assert.All(record, b => Assert.Equal(0, b));
        }

        [Fact]
        public void UnknownNamesAndAgesOutOfRangeThrow()
        {
            NewRecord();
            var settings = new BasicSettings();
            var position = new Position();

            Assert.Throws<ArgumentException>(() => settings.StrongerFoot = "Middle");
            Assert.Throws<ArgumentException>(() => position.Registered = "SW");
            Assert.Throws<ArgumentException>(() => position.FavoriteSide = "Up");
            // Ages 14 and 143 are both rejected with OverflowException, which brackets the
            // accepted range from each side.
            Assert.Throws<OverflowException>(() => settings.Age = 14);
            Assert.Throws<OverflowException>(() => settings.Age = 143);
        }

        [Fact]
        public void ReadmeExampleRuns()
        {
            byte[] record = new byte[228];
            new PESLib.Player.Player(record);
            var name = new PESLib.Player.PlayerName();
            name.Name = "Example";
            Assert.Equal("Example", name.Name);
            Assert.Equal(Encoding.ASCII.GetBytes("Example"), record.Skip(4).Take(7));
        }
    }
}
