/*
 * Runs one pass over the pac8017HW calls for a single slot. The library version and date come
 * first, then Init, which must return 0 before any card call is made. After that it reads
 * firmware, jumper, gain and offset data, raw and volt readings for channels 0 and 1 at gains 0
 * and 1, and a 10-reading average on channel 0, then writes the LEDs. Exit code 1 means Init
 * failed; 0 means every step ran.
 */
using System;
using pac8017HWNet;

namespace pac8017HWExample
{
    /// <summary>
    /// Example for the pac8017HWNet library: reads the 8017HW card in the slot given as the first
    /// argument (default 0) through every call of the library and prints what it returns.
    /// </summary>
    static class Program
    {
        static int Main(string[] args)
        {
            // A slot argument that is not a number makes Convert.ToInt32 throw before anything
            // prints.
            int slot = args.Length > 0 ? Convert.ToInt32(args[0]) : 0;
            Console.WriteLine("LibVersion: {0:X4}", pac8017HW.LibVersion());
            // Trailing NUL characters in the returned date are stripped so they do not print.
            Console.WriteLine("LibDate: {0}", pac8017HW.LibDate().TrimEnd('\0'));

            short err = pac8017HW.Init(slot);
            Console.WriteLine("Init({0}): {1}", slot, err);
            if (err != 0)
                return 1;

            short firmware = 0, jumper = 0;
            pac8017HW.FirmwareVersion(slot, ref firmware);
            pac8017HW.SingleEndJumper(slot, ref jumper);
            Console.WriteLine("FirmwareVersion: {0:X4}", firmware);
            Console.WriteLine("SingleEndJumper: {0}", jumper);

            for (int gain = 0; gain < 2; gain++)
            {
                ushort gainValue = 0;
                short offsetValue = 0;
                pac8017HW.GainOffset_Info(slot, gain, ref gainValue, ref offsetValue);
                Console.WriteLine("GainOffset_Info gain {0}: {1} {2}", gain, gainValue, offsetValue);
                for (int ch = 0; ch < 2; ch++)
                {
                    float volts = 0;
                    short hex = 0;
                    pac8017HW.ReadAI(slot, ch, gain, ref volts);
                    pac8017HW.ReadAIHex(slot, ch, gain, ref hex);
                    Console.WriteLine("ReadAI ch {0} gain {1}: {2} ({3:X4})", ch, gain, volts, hex);
                }
            }

            float average = 0;
            short averageHex = 0;
            pac8017HW.ReadAI_AVG(slot, 0, 0, 10, ref average);
            pac8017HW.ReadAIHex_AVG(slot, 0, 0, 10, ref averageHex);
            Console.WriteLine("ReadAI_AVG ch 0 gain 0: {0} ({1:X4})", average, averageHex);

            Console.WriteLine("SetLED(0x5): {0}", pac8017HW.SetLED(slot, 0x5));
            return 0;
        }
    }
}
