Imports System.Runtime.InteropServices

''' <summary>
''' The calls and structures of the CAN adapter library ControlCAN.dll (the brand's copy placed next to the
''' program). Callers pass the first element of a VCI_CAN_OBJ array ByRef to send or receive several frames;
''' the structures are blittable, so the library reads and writes the array in place.
''' </summary>
Public Module ControlCAN

    <StructLayout(LayoutKind.Sequential)>
    Public Structure VCI_CAN_OBJ
        Public ID As UInteger
        Public TimeStamp As UInteger
        Public TimeFlag As Byte
        Public SendType As Byte
        Public RemoteFlag As Byte
        Public ExternFlag As Byte
        Public DataLen As Byte
        Public data0 As Byte
        Public data1 As Byte
        Public data2 As Byte
        Public data3 As Byte
        Public data4 As Byte
        Public data5 As Byte
        Public data6 As Byte
        Public data7 As Byte
        Public Reserved0 As Byte
        Public Reserved1 As Byte
        Public Reserved2 As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure VCI_INIT_CONFIG
        Public AccCode As Integer
        Public AccMask As Integer
        Public Reserved As Integer
        Public Filter_Renamed As Byte
        Public Timing0 As Byte
        Public Timing1 As Byte
        Public Mode As Byte
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Public Structure VCI_ERR_INFO
        Public ErrCode As UInteger
        Public Passive_ErrData0 As Byte
        Public Passive_ErrData1 As Byte
        Public Passive_ErrData2 As Byte
        Public ArLost_ErrData As Byte
    End Structure

    Public Declare Function VCI_OpenDevice Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal Reserved As UInteger) As UInteger
    Public Declare Function VCI_CloseDevice Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger) As UInteger
    Public Declare Function VCI_InitCAN Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger, ByRef InitConfig As VCI_INIT_CONFIG) As UInteger
    Public Declare Function VCI_ReadErrInfo Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger, ByRef ErrInfo As VCI_ERR_INFO) As UInteger
    Public Declare Function VCI_SetReference Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger, ByVal RefType As UInteger, ByRef Data As Integer) As UInteger
    Public Declare Function VCI_StartCAN Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger) As UInteger
    Public Declare Function VCI_ResetCAN Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger) As UInteger
    Public Declare Function VCI_Transmit Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger, ByRef Send As VCI_CAN_OBJ, ByVal Len As UInteger) As UInteger
    ''' <summary>Fills up to Len frames from Receive on; returns how many (0 when nothing came within WaitTime ms).</summary>
    Public Declare Function VCI_Receive Lib "ControlCAN.dll" (ByVal DevType As UInteger, ByVal DevIndex As UInteger, ByVal CANIndex As UInteger, ByRef Receive As VCI_CAN_OBJ, ByVal Len As UInteger, ByVal WaitTime As Integer) As UInteger

End Module
