using System;

namespace RemoteIO.Example
{
    /// <summary>
    /// Opens card 0, prints the bits of its DI and SDI, writes the DI bits back out as the DO word
    /// and closes the card.
    /// </summary>
    public class Program
    {
        public static void Main()
        {
            int hDev = Tpci107dll.Tpci107_OpenDevice(0);
            if (hDev == -1)
            {
                Console.WriteLine("No Tpci107 card found");
                return;
            }

            byte[] diBits = new byte[16];
            byte[] sdiBits = new byte[8];
            Subfn.WordToBit(Tpci107dll.Tpci107_DI(hDev), diBits);
            Subfn.ByteToBit(Tpci107dll.Tpci107_SDI(hDev), sdiBits);
            Console.WriteLine("DI  (bit 0 first): " + string.Join(" ", diBits));
            Console.WriteLine("SDI (bit 0 first): " + string.Join(" ", sdiBits));

            Tpci107dll.Tpci107_DO(hDev, Subfn.BitToWord(diBits));
            Tpci107dll.Tpci107_CloseDevice(hDev);
        }
    }
}
