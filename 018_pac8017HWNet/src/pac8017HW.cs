/*
 * Static wrappers that let .NET code call the functions of a native library for an analog input
 * module addressed by slot number. Each public method passes its arguments straight to a matching
 * P/Invoke declaration in NativeMethods and returns that function's short result unchanged.
 * Readings, versions and calibration data come back through ref parameters, which the native code
 * fills in place. Only LibDate does extra work: it allocates a fixed buffer and turns the ASCII
 * bytes the library writes into a string.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace pac8017HWNet 
{
   public class pac8017HW
   {
      /// <summary>
      /// Keeps the extern declarations private so callers reach the library only through the public
      /// wrappers below.
      /// </summary>
      private class NativeMethods
      {
         /// <summary>
         /// Every import below resolves against this file name, and the library is loaded on the
         /// first call. If the file cannot be found, that first call throws DllNotFoundException.
         /// </summary>
         private const string lib = "pac_i8017HW.dll";

         [DllImport(lib, EntryPoint = "pac_i8017HW_GetLibVersion")]
         public static extern short pac_i8017HW_GetLibVersion();

         [DllImport(lib, EntryPoint = "pac_i8017HW_GetLibDate")]
         public static extern void   pac_i8017HW_GetLibDate(byte[] libDate);

         [DllImport(lib, EntryPoint = "pac_i8017HW_GetFirmwareVersion")]
         public static extern short pac_i8017HW_GetFirmwareVersion(
            int slot, ref short firmware
         );

         [DllImport(lib, EntryPoint = "pac_i8017HW_GetSingleEndJumper")]
         public static extern short pac_i8017HW_GetSingleEndJumper(
            int slot, ref short Jumper
         );

         [DllImport(lib, EntryPoint = "pac_i8017HW_ReadGainOffset_Info")]
         public static extern short pac_i8017HW_ReadGainOffset_Info(
            int slot, int gain, ref UInt16 gainValue, ref Int16 offsetValue
         );

         [DllImport(lib, EntryPoint = "pac_i8017HW_Init")]
         public static extern short pac_i8017HW_Init(int slot);

         [DllImport(lib, EntryPoint = "pac_i8017HW_SetLED")]
         public static extern short pac_i8017HW_SetLED(int slot, uint led);

         [DllImport(lib, EntryPoint = "pac_i8017HW_ReadAI")]
         public static extern short pac_i8017HW_ReadAI(
            int slot, int ch, int gain, ref float fValue
         );

         [DllImport(lib, EntryPoint = "pac_i8017HW_ReadAIHex")]
         public static extern short pac_i8017HW_ReadAIHex(
            int slot, int ch, int gain, ref short iValue
         );

         /// <summary>
         /// The two averaging imports bind to entry names spelled pac_i8017H_ rather than
         /// pac_i8017HW_, so their EntryPoint strings must match that exact spelling.
         /// </summary>
         [DllImport(lib, EntryPoint = "pac_i8017H_ReadAI_AVG")]
         public static extern short pac_i8017H_ReadAI_AVG(
            int slot, int ch, int gain, UInt16 averageCnt, ref float fValue
         );

         [DllImport(lib, EntryPoint = "pac_i8017H_ReadAIHex_AVG")]
         public static extern short pac_i8017H_ReadAIHex_AVG(
            int slot, int ch, int gain, UInt16 averageCnt, ref short iValue
         );
      }

      private static int[] slotCurrentChIndex = new int[8];
      private static int[] slotCurrentGain = new int[8];

      public static short LibVersion()
      {
         return NativeMethods.pac_i8017HW_GetLibVersion();
      }

      /* for private usage */
      private static string AscArr2Str(byte[] b)
      {
         return System.Text.Encoding.Unicode.GetString(
            System.Text.Encoding.Convert(
               System.Text.Encoding.ASCII, System.Text.Encoding.Unicode, b
            )
         );
      }

      /* change byte array to string */
      public static string Arr2Str(byte[] buffer) 
      {
         return new System.Text.UnicodeEncoding().GetString(
            buffer, 0, buffer.Length
      );
      }

      public static short FirmwareVersion(int slot, ref short firmware)
      {
         return NativeMethods.pac_i8017HW_GetFirmwareVersion(
            slot, ref firmware
         );
      }

      public static string LibDate()
      {
         // The native call writes its ASCII date text into this 32-byte array. The string built
         // from it is therefore 32 characters long, and any unused tail shows up as '\0'
         // characters.
         byte[] libDate = new byte[32];
         NativeMethods.pac_i8017HW_GetLibDate(libDate);

         return AscArr2Str(libDate); 
      }

      public static short Init(int slot)
      {
         return NativeMethods.pac_i8017HW_Init(slot);
      }
 
      public static short ReadAI(int slot, int ch, int gain, ref float fValue)
      {
         return NativeMethods.pac_i8017HW_ReadAI(slot, ch, gain, ref fValue);
      }

      public static short ReadAIHex(
         int slot, int ch, int gain, ref short hex16Bit
      )
      {
         return NativeMethods.pac_i8017HW_ReadAIHex(
            slot, ch, gain, ref hex16Bit
         );
      }

      /// <summary>
      /// Unlike ReadAI, this passes a sample count to the native averaging function. The count is a
      /// UInt16, so it can only range from 0 to 65535.
      /// </summary>
      public static short ReadAI_AVG(
         int slot, int ch, int gain, UInt16 averageCnt, ref float fValue
      )
      {
         return NativeMethods.pac_i8017H_ReadAI_AVG(
            slot, ch, gain, averageCnt, ref fValue
         );
      }

      /// <summary>
      /// This is the raw 16-bit counterpart of ReadAI_AVG and takes the same averaging count.
      /// </summary>
      public static short ReadAIHex_AVG(
         int slot, int ch, int gain, UInt16 averageCnt, ref short hex16Bit
      )
      {
         return NativeMethods.pac_i8017H_ReadAIHex_AVG(
            slot, ch, gain, averageCnt, ref hex16Bit 
         );
      }

      public static short SingleEndJumper(int slot, ref short selJumper)
      {
         return NativeMethods.pac_i8017HW_GetSingleEndJumper(slot, ref selJumper); 
      }

      /// <summary>
      /// Both the gain and the offset for the given gain setting come back through the ref
      /// arguments, and the return value is only the native status.
      /// </summary>
      public static short GainOffset_Info(
         int slot, int gain, ref UInt16 gainValue, ref Int16 offsetValue
      )
      {
         return NativeMethods.pac_i8017HW_ReadGainOffset_Info(
            slot, gain, ref gainValue, ref offsetValue
         ); 
      }

      public static short SetLED(int slot, uint led)
      {
         return NativeMethods.pac_i8017HW_SetLED(slot, led);
      }
   }
}
