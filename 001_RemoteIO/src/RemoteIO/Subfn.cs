using System;

namespace RemoteIO
{
    public class Subfn
    {
        /// <summary>
        /// Byte to bit array convert 
        /// </summary>
        /// <param name="mByte">input byte</param>
        /// <param name="mBit">bit array (mBit[0]=LSB ~ mBit[7]=MSB)</param>
        public static void ByteToBit(byte mByte, byte[] mBit)
        {
            // mBit needs at least 8 elements; 0x05 gives 1,0,1,0,0,0,0,0.
            for (byte i = 0; i < 8; i++)
                mBit[i] = (byte)((mByte >> i) & 0x01);
        }
        /// <summary>
        /// Bit array to byte convert
        /// </summary>
        /// <param name="mBit">bit array (mBit[0]=LSB ~ mBit[7]=MSB)</param>
        /// <returns>converted byte</returns>
        public static byte BitToByte(byte[] mBit)
        {
            byte mByte = 0;
            // Only elements equal to exactly 1 set a bit; any other value counts as 0.
            for (byte i = 0; i < 8; i++)
                if (mBit[i] == 1) mByte |= (byte)(1 << i);
            return mByte;
        }

        /// <summary>
        /// Word to bit array convert 
        /// </summary>
        /// <param name="mWord">input word</param>
        /// <param name="mBit">bit array (mBit[0]=LSB ~ mBit[15]=MSB)</param>
        public static void WordToBit(ushort mWord, byte[] mBit)
        {
            // mBit needs at least 16 elements; 0x8001 sets only mBit[0] and mBit[15].
            for (byte i = 0; i < 16; i++)
                mBit[i] = (byte)((mWord >> i) & 0x01);
        }
        /// <summary>
        /// Bit array to word convert
        /// </summary>
        /// <param name="mBit">bit array (mBit[0]=LSB ~ mBit[15]=MSB)</param>
        /// <returns>converted word</returns>
        public static ushort BitToWord(byte[] mBit)
        {
            ushort mWord = 0;
            // As in BitToByte, only elements equal to 1 set a bit.
            for (byte i = 0; i < 16; i++)
                if (mBit[i] == 1) mWord |= (ushort)(1 << i);
            return mWord;
        }
    }
}
