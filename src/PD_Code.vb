''' <summary>
''' Lists the USB Power Delivery control and data message type codes and decodes fields of a message
''' header: bits 0–3 give the type, bits 9–11 the message ID and bits 12–14 the data object count.
''' For example, header &amp;H1161 decodes to type 1, ID 0 and count 1.
''' </summary>
Public Class PD_Code

    Public Enum pd_ctrl_msg_type As Integer
        PD_CTRL_GOOD_CRC = &H1
        PD_CTRL_GOTO_MIN = &H2
        PD_CTRL_ACCEPT = &H3
        PD_CTRL_REJECT = &H4
        PD_CTRL_PING = &H5
        PD_CTRL_PS_RDY = &H6
        PD_CTRL_GET_SOURCE_CAP = &H7
        PD_CTRL_GET_SINK_CAP = &H8
        PD_CTRL_DR_SWAP = &H9
        PD_CTRL_PR_SWAP = &HA
        PD_CTRL_VCONN_SWAP = &HB
        PD_CTRL_WAIT = &HC
        PD_CTRL_SOFT_RESET = &HD
    End Enum

    Public Enum pd_data_msg_type As Integer
        PD_DATA_SOURCE_CAP = &H1
        PD_DATA_REQUEST = &H2
        PD_DATA_BIST = &H3
        PD_DATA_SINK_CAP = &H4
        PD_DATA_VENDOR_DEF = &HF
    End Enum

    Public Function PD_HEADER_CNT(ByVal header As UInt32) As Byte
        Return CByte(header >> 12 And &H7UL)
    End Function

    Public Function PD_HEADER_TYPE(ByVal header As UInt32) As Byte
        Return CByte(header And &HFUL)
    End Function

    Public Function PD_HEADER_ID(ByVal header As UInt32) As Byte
        Return CByte(header >> 9 And &H7UL)
    End Function

End Class
