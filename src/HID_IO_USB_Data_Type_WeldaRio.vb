''' <summary>
''' Defines USB message layouts: USB_Data marshals to 65 bytes, three header bytes then a 62-byte
''' payload.
''' </summary>
Public Structure USB_Data
    Dim D1 As Byte
    Dim USB_CMD As Byte
    Dim DataSize As Byte

    'Be Set upto 62 
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=62)>
    Dim Data() As Byte
End Structure

Public Enum USB_DataType As Byte
    USB_DTP_C_INFO = 0
    USB_DTP_C_F_INFO
    USB_DTP_E_V2_INFO
    USB_DTP_E_V3_INFO
    USB_DTP_AD_INFO
    USB_DTP_PD_INFO
    USB_DTP_AD_F_INFO
    USB_DTP_ERR_INFO
    USB_DTP_AD_TEST_LOG
End Enum

''' <summary>
''' Four header bytes plus 58 data bytes make 62, exactly the size of USB_Data.Data, so one packet
''' fills one payload.
''' </summary>
Public Structure USB_Packet
    Dim DataType As USB_DataType
    Dim Index As Byte
    Dim Length As Byte
    Dim Size As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=58)>
    Dim Data() As Byte
End Structure
