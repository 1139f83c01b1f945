Namespace NORTARIO
''' <summary>
''' The DWBOARD's HID reports, 65 bytes with the report ID at index 0. Out: [1]=&amp;HAA header,
''' [2]=protocol, [3]=command, [4..7]=data, [8]=&amp;H55 trailer. In: the indexes below.
''' </summary>
Public Module DWBOARD_Protocol
    ''' <summary>
    ''' Input indexes count from the buffer start that OnRead passes to Read, with index 0 as the
    ''' report ID. Index 5 serves as state, code and sample low byte, and the command byte at
    ''' Info_read decides which meaning OnRead uses.
    ''' </summary>
    Public Const Info_header As Integer = 0
    Public Const Info_read As Integer = 3
    Public Const Info_Addr As Integer = 4
    Public Const Info_state As Integer = 5
    Public Const Info_Code As Integer = 5
    Public Const Info_CRC As Integer = 6
    ''' <summary>
    ''' In the accelerometer branch, OnRead takes each value's low byte from an Ack index and its
    ''' high byte from the matching Data index; the other branches pair them differently.
    ''' </summary>
    Public Const Info_Sample_Ack_LSB As Integer = 5
    Public Const Info_Sample_Ack_2LSB As Integer = 6
    Public Const Info_Sample_Data_LSB As Integer = 7
    Public Const Info_Sample_Data_2LSB As Integer = 8

    ''' <summary>
    ''' OnRead chooses its handling by comparing the byte at Info_read with these codes, and a code
    ''' not listed is ignored.
    ''' </summary>
    Public Const Cmd_write As Byte = 1
    Public Const Cmd_Write_state As Byte = 2
    Public Const Cmd_Scan As Byte = 3
    Public Const Cmd_Sample As Byte = 5
    Public Const cmd_Set_Zero As Byte = 6
    Public Const Cmd_State As Byte = 7

    Public Const Enable As Byte = 1
    Public Const Disable As Byte = 0
    ''' <summary>
    ''' The emissivity byte is divided by this, so a byte of 95 shows as 0.95.
    ''' </summary>
    Public Const State_Scale As Integer = 100

    ''' <summary>
    ''' A log record is the index padded to four digits plus a space, then the time, then both
    ''' values split by spaces and ended with CRLF; index 7 begins "0007 ".
    ''' </summary>
    Public Const Value_Format As String = "0.00"
    Public Const Gyro_Format As String = "0.0"
    Public Const Index_Format As String = "0000 "
    Public Const Time_Format As String = "HH:mm:ss.fff"
    Public Const Log_Split As String = " "
    Public Const Log_Split_Value As String = " "
    Public Const EndLine As String = vbCrLf
    Public Const Log_Max_Count As Integer = 10000
    Public Const Info_Space As String = " "

    Public Const Info_ack As String = "写入成功"
    Public Const Info_ack_err As String = "写入失败：设备地址不符"
    Public Const Info_state_ack As String = "状态写入成功"
    Public Const Info_state_err As String = "状态写入失败：设备地址不符"
    Public Const Info_zero_ack As String = "清零成功"

    Public Function ByteToHexString(b As Byte) As String
        Return b.ToString("X2")
    End Function
End Module

Public Enum DeviceType
    DW_DEVICE
    OTHER_DEVICE
End Enum

Public Enum DeviceCommandTargetType
    DW_BOARD
    OTHER_TARGET
End Enum

''' <summary>Tells the DWBOARD from other USB devices by the IDs that OnPlugged compares.</summary>
Public Module DeviceInfo
    ''' <summary>
    ''' The vendor ID must equal the Int32 at byte offset 28 of the embedded number table.
    ''' </summary>
    Public Function CheckDeviceInfo(handle As Integer) As DeviceType
        Return If(DeviceHandleApi.GetVendorId(handle) = App.Sentinels.MessageReader.ReadInt32(28), DeviceType.DW_DEVICE, DeviceType.OTHER_DEVICE)
    End Function

    Public Function CheckDeviceCommandTargetInfo(handle As Integer) As DeviceCommandTargetType
        Return If(DeviceHandleApi.GetProductId(handle) = App.Sentinels.MessageReader.ReadInt32(32), DeviceCommandTargetType.DW_BOARD, DeviceCommandTargetType.OTHER_TARGET)
    End Function
End Module
End Namespace
