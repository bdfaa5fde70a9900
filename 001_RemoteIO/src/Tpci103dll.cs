/*
 * Declares static P/Invoke entry points into the native Tpci103.dll, which is loaded on the first
 * call. The int returned by Tpci103_OpenDevice is the handle that every other function here takes.
 */
using System.Runtime.InteropServices;

public class Tpci103dll
{
    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_OpenDevice")]
    public static extern int Tpci103_OpenDevice(byte DevNum);

    /// <summary>
    /// Takes the handle from Tpci103_OpenDevice and returns nothing.
    /// </summary>
    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_CloseDevice")]
    public static extern void Tpci103_CloseDevice(int hDev);

    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_DI")]
    public static extern ushort Tpci103_DI(int hDev);

    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_SDI")]
    public static extern byte Tpci103_SDI(int hDev);

    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_DO")]
    public static extern void Tpci103_DO(int hDev, ushort mData);

    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_DAMode")]
    public static extern void Tpci103_DAMode(int hDev, byte mCh, byte mMode);

    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_DA")]
    public static extern void Tpci103_DA(int hDev, byte mCh, ushort mData);

    /// <summary>
    /// The ushort result and the meaning of mType and mN come straight from the native function.
    /// </summary>
    [DllImport("Tpci103.dll", EntryPoint = "Tpci103_AD")]
    public static extern ushort Tpci103_AD(int hDev, byte mCh, byte mType, ushort mN);
}
