/*
 * Declares static P/Invoke entry points into the native Tpci107dll.dll, with no managed logic of
 * its own. Tpci107_OpenDevice turns a byte device number into an int handle, and every other
 * declaration here takes that handle as hDev. A handle must therefore be opened before any other
 * call and released with Tpci107_CloseDevice. No CallingConvention is set, so each entry point
 * uses the platform default, Winapi.
 */
using System;
using System.Runtime.InteropServices;

namespace RemoteIO
{
    public class Tpci107dll
    {
        [DllImport("Tpci107dll.dll")]
        public static extern int Tpci107_OpenDevice(byte DevNum);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_CloseDevice(int hDev);

        [DllImport("Tpci107dll.dll")]
        public static extern UInt16 Tpci107_DI(int hDev);

        [DllImport("Tpci107dll.dll")]
        public static extern Byte Tpci107_SDI(int hDev);

        [DllImport("Tpci107dll.dll")]
        public static extern Byte Tpci107_TS(int hDev);

        /// <summary>
        /// The 16-bit mData has the width that Subfn.WordToBit and BitToWord convert to and from a
        /// 16-element bit array.
        /// </summary>
        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_DO(int hDev, UInt16 mData);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_DA_Config(int hDev, byte mCh, byte mRange);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_DA(int hDev, byte mCh, UInt16 mData);

        /// <summary>
        /// The array reaches native code as a pointer to its elements and no length is passed with
        /// it, so the native side cannot learn its size from this call.
        /// </summary>
        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_synDA(int hDev, byte mChSel, UInt16[] mData);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_AD_Config(int hDev, byte mRange, byte mOsr, byte mCrc);

        [DllImport("Tpci107dll.dll")]
        public static extern UInt16 Tpci107_AD(int hDev, byte mCh);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_synAD(int hDev, byte mPair, UInt16[] mData);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_EcntMode(int hDev, byte mMode);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_EcntCls(int hDev, byte mCh);

        [DllImport("Tpci107dll.dll")]
        public static extern Int32 Tpci107_Ecnt(int hDev, byte mCh);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_synEcntCls(int hDev, byte mChSel);

        /// <summary>
        /// As with the UInt16 arrays above, only an element pointer crosses this call, never a
        /// length.
        /// </summary>
        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_synEcnt(int hDev, byte mChSel, Int32[] mData);

        [DllImport("Tpci107dll.dll")]
        public static extern void Tpci107_FreqRate(int hDev, byte mCh, byte mRate);

        [DllImport("Tpci107dll.dll")]
        public static extern double Tpci107_Freq(int hDev, byte mCh);
    }
}
