/*
 * Calls the pac8017HWNet library directly against a rack file with an 8017HW card in slot 1. It
 * checks the return codes, that each out value matches the card's settings in the rack, and how
 * readings are scaled and limited for each gain.
 */
using Xunit;
using pac8017HWNet;
using static CsTests.Helpers;

namespace CsTests
{
    public class Part018Tests
    {
        static void Card() => UseRack("slot1.module=8017HW", "slot1.firmware=0x0103", "slot1.jumper=0", "slot1.ai0=3.3", "slot1.ai1=-7.5", "slot1.ai8=1", "slot1.gain1=32050", "slot1.offset1=-5");

        [Fact]
        public void LibraryVersionAndDate()
        {
            Assert.Equal(0x0100, pac8017HW.LibVersion());
            Assert.Equal("Dec 15 2026", pac8017HW.LibDate().TrimEnd('\0'));
        }

        [Fact]
        public void InitFindsTheCardAndAnEmptySlotReturnsItsError()
        {
            Card();
            Assert.Equal(0, pac8017HW.Init(1));
            Assert.NotEqual(0, pac8017HW.Init(2));
            short firmware = 7;
            Assert.NotEqual(0, pac8017HW.FirmwareVersion(2, ref firmware));
            // A failed call returns nonzero and leaves the ref argument at the value the caller
            // put in.
            Assert.Equal(7, firmware);
        }

        [Fact]
        public void FirmwareJumperAndGainOffsetComeFromTheCard()
        {
            Card();
            short firmware = 0, jumper = 5, offset = 0;
            ushort gain = 0;
            Assert.Equal(0, pac8017HW.FirmwareVersion(1, ref firmware));
            Assert.Equal(0, pac8017HW.SingleEndJumper(1, ref jumper));
            Assert.Equal(0, pac8017HW.GainOffset_Info(1, 1, ref gain, ref offset));
            Assert.Equal(new[] { 0x0103, 0, 32050, -5 }, new int[] { firmware, jumper, gain, offset });
            // An unknown gain index makes the call fail.
            Assert.NotEqual(0, pac8017HW.GainOffset_Info(1, 9, ref gain, ref offset));
        }

        [Fact]
        public void ReadAIAndReadAIHexOnTwoChannelsAndTwoGainsAreLimitedToTheRange()
        {
            Card();
            float volts = 0;
            short hex = 0;
            Assert.Equal(0, pac8017HW.ReadAI(1, 0, 0, ref volts));
            Assert.Equal(3.3f, volts);
            Assert.Equal(0, pac8017HW.ReadAIHex(1, 0, 0, ref hex));
            // The expected counts fit a full scale of 32768 at 10 V for gain 0 and 5 V for gain 1:
            // 3.3 / 10 * 32768 = 10813.44 gives 10813, and 3.3 / 5 * 32768 = 21626.88 gives 21627.
            Assert.Equal(10813, hex);
            pac8017HW.ReadAI(1, 1, 1, ref volts);
            // At gain 1 the -7.5 V input is limited to -5 V, and its hex reading to -32768.
            Assert.Equal(-5f, volts);
            pac8017HW.ReadAIHex(1, 1, 1, ref hex);
            Assert.Equal(-32768, hex);
            pac8017HW.ReadAIHex(1, 0, 1, ref hex);
            Assert.Equal(21627, hex);
            // The differential jumper leaves 8 channels.
            Assert.NotEqual(0, pac8017HW.ReadAI(1, 8, 0, ref volts));
        }

        [Fact]
        public void AveragedReadsGiveTheMeanOfTheirReadings()
        {
            Card();
            float volts = 0;
            short hex = 0;
            Assert.Equal(0, pac8017HW.ReadAI_AVG(1, 1, 0, 10, ref volts));
            Assert.Equal(-7.5f, volts);
            Assert.Equal(0, pac8017HW.ReadAIHex_AVG(1, 1, 0, 10, ref hex));
            // With a constant -7.5 V input the mean equals that value, so the mean count is -7.5 /
            // 10 * 32768 = -24576.
            Assert.Equal(-24576, hex);
        }

        [Fact]
        public void SetLEDShowsTheBitsInTheRack()
        {
            Card();
            Assert.Equal(0, pac8017HW.SetLED(1, 0xA5));
            Assert.Equal("0xA5", RackValue("slot1.led"));
            // Slot 4 holds no card, so the LED write fails.
            Assert.NotEqual(0, pac8017HW.SetLED(4, 1));
        }
    }
}
