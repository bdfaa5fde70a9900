''' <summary>
''' Declares native entry points in Tpci103.dll. Tpci103_OpenDevice takes a byte device index and
''' returns an Integer handle. Every other declaration takes that handle as hDev, so the handle must
''' come from Tpci103_OpenDevice first. Channel numbers and data are passed by value as Byte or
''' UInt16.
''' </summary>
Module Tpci103dll
    Declare Function Tpci103_OpenDevice Lib "Tpci103.dll" (ByVal mDeviceIndex As Byte) As Integer
    Declare Sub Tpci103_CloseDevice Lib "Tpci103.dll" (ByVal hDev As Integer)
    Declare Sub Tpci103_DO Lib "Tpci103.dll" (ByVal hDev As Integer, ByVal mData As UInt16)
    Declare Function Tpci103_DI Lib "Tpci103.dll" (ByVal hDev As Integer) As UInt16
    Declare Function Tpci103_SDI Lib "Tpci103.dll" (ByVal hDev As Integer) As Byte
    Declare Sub Tpci103_DAMode Lib "Tpci103.dll" (ByVal hDev As Integer, ByVal mCh As Byte, ByVal mMode As Byte)
    Declare Sub Tpci103_DA Lib "Tpci103.dll" (ByVal hDev As Integer, ByVal mCh As Byte, ByVal mData As UInt16)
    Declare Function Tpci103_AD Lib "Tpci103.dll" (ByVal hDev As Integer, ByVal mCh As Byte, ByVal mType As Byte, ByVal mN As UInt16) As UInt16

End Module
