' Declares the enums and fixed-layout structures that describe an adapter under test, its test log
' and its factory data, plus a wrapper that turns the raw device-info bytes into text. Each array
' field carries a MarshalAs size so the structures marshal to one fixed inline byte layout, which
' any other side exchanging them must match field for field. PD_INFO_OBJ holds a PD_INFO_Byte and,
' once ConvertToString is called, exposes each of its byte fields as a GBK string.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports WeldaRio.Adapter_TypeDefine

Public Class Adapter_TypeDefine
#Region "QC BC"
    Enum AD_Charge_TTPE As Byte
        AD_Charge_OTH = 0 '乱七八糟
        AD_Charge_PD
        AD_Charge_QC
    End Enum

    ''' <summary>
    ''' AD_PageCount evaluates to 4, the number of members before it, so it works as a count rather
    ''' than a page.
    ''' </summary>
    Enum AD_ChargeMenu As Byte
        AD_Charge_PD = 0
        AD_Charge_QC2_0
        AD_Charge_QC3_0
        AD_PD_INFO
        AD_PageCount
    End Enum

    Enum AD_ChargeVersion As Byte
        AD_QC_Ver = 0
        AD_PD_Ver
    End Enum

    Enum AD_CABLE_TYPE As Byte
        AD_CABLE_NONE
        AD_CABLE_TYPEC
        AD_CABLE_LIGHTNING
    End Enum

    Enum AD_PORT_TYPE As Byte
        <Description("OTH")> AD_PORT_OTH
        <Description("SDP")> AD_PORT_SDP
        <Description("CDP")> AD_PORT_CDP
        <Description("DCP")> AD_PORT_DCP
        <Description("Apple_1A")> AD_PORT_Apple_1A
        <Description("Apple_2_1A")> AD_PORT_Apple_2_1A
        <Description("Apple_2_4A")> AD_PORT_Apple_2_4A
    End Enum

    ''' <summary>
    ''' CB_Count evaluates to 6, the number of cable choices listed before it.
    ''' </summary>
    Enum UserChooseCable As Byte
        CB_WeldaRio = 0 'pwoerz type c
        CB_Apple
        CB_Other
        CB_LG_C52
        CB_LG_C91
        CB_LG_C94
        CB_Count
    End Enum

    ''' <summary>
    ''' When marshaled, Payload sits inline as five UInt32 values, so one entry takes 4 + 4 + 20 =
    ''' 28 bytes.
    ''' </summary>
    Structure APPLE_SRC_FMT
        Dim RCMD As UInt32
        Dim ADDR As UInt32

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Dim Payload() As UInt32

    End Structure

    ''' <summary>
    ''' PD_Error_Flag is a UInt64 after two bytes, so default sequential packing pads before it.
    ''' SRC_FMT adds 15 entries of 28 bytes each inline.
    ''' </summary>
    Structure STR_Adapter_Test_Log
        Dim PD_Retry As Byte
        Dim PD_HardResetRetry As Byte
        Dim PD_Error_Flag As UInt64
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_Accept_Time() As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_PSRDY_Time() As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim OpenCurt() As Single

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Dim SRC_FMT() As APPLE_SRC_FMT

    End Structure

    ''' <summary>
    ''' Values count up from 0, so each INIT state is odd and its TEST state follows it:
    ''' LDPD_M_5V_1A_INIT = 1, LDPD_M_20V_3A25_TEST = 22 and LDPD_M_WAIT_VDM = 23.
    ''' </summary>
    Enum STATE_M_LDPD As Byte
        LDPD_M_IDLE
        LDPD_M_5V_1A_INIT
        LDPD_M_5V_1A_TEST
        LDPD_M_5V_2A_INIT
        LDPD_M_5V_2A_TEST
        LDPD_M_5V_3A_INIT
        LDPD_M_5V_3A_TEST
        LDPD_M_9V_2A_INIT
        LDPD_M_9V_2A_TEST
        LDPD_M_9V_2A22_INIT
        LDPD_M_9V_2A22_TEST
        LDPD_M_15V_2A_INIT
        LDPD_M_15V_2A_TEST
        LDPD_M_15V_2A33_INIT
        LDPD_M_15V_2A33_TEST
        LDPD_M_20V_1A5_INIT
        LDPD_M_20V_1A5_TEST
        LDPD_M_20V_1A75_INIT
        LDPD_M_20V_1A75_TEST
        LDPD_M_20V_3A_INIT
        LDPD_M_20V_3A_TEST
        LDPD_M_20V_3A25_INIT
        LDPD_M_20V_3A25_TEST
        LDPD_M_WAIT_VDM
    End Enum

    ''' <summary>
    ''' Bit n of each mask matches the STATE_M_LDPD INIT state whose value is n. For example, the 5V
    ''' mask sets bits 1, 3 and 5 (5V_1A, 5V_2A and 5V_3A INIT), giving 2 + 8 + 32 = 42. In VB the
    ''' shift binds tighter than Or, so no extra parentheses are needed.
    ''' </summary>
    Enum STATE_M_LDPD_MASK As UInt32
        LDPD_5V_FLAG_MASK = 1 << (1) Or 1 << (3) Or 1 << (5)
        LDPD_9V_FLAG_MASK = 1 << (7) Or 1 << (9)
        LDPD_15V_FLAG_MASK = 1 << (11) Or 1 << (13)
        LDPD_20V_FLAG_MASK = (1 << (15) Or 1 << (17) Or 1 << (19) Or 1 << (21))
    End Enum

    ''' <summary>
    ''' Values run from 0 (PD_Error_HardReset) to 6 (PD_Testing_Plugout).
    ''' </summary>
    Enum PD_Error_Flags As Byte
        PD_Error_HardReset = 0
        PD_SetVolt_Timeout
        PD_WaitVolt_Timeout
        PD_GetOpenVolt_Timeout
        PD_GetVDM_Timeout
        PD_PDO_NotMatch
        PD_Testing_Plugout
    End Enum


#End Region

#Region "PD"

    ''' <summary>
    ''' The Description text gives the display name of each level, with values 0 to 3.
    ''' </summary>
    Enum QC_Volt As Byte
        <Description("QC_5V")> QC_5V = 0
        <Description("QC_9V")> QC_9V
        <Description("QC_12V")> QC_12V
        <Description("QC_20V")> QC_20V
    End Enum

''' <summary>
''' Every field is a byte array, so the marshaled block is 5 + 17 + 25 + 25 + 17 + 17 + 17 + 10 =
''' 133 bytes with no padding.
''' </summary>
Structure PD_INFO_Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Dim WattValue() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Dim ID_Number() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Dim SerialNumber() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Dim ProductName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Dim VendorName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Dim HardVersion() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Dim SoftVersion() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim PD_Date() As Byte
    End Structure

#End Region

#Region "Adapter Info"

    ''' <summary>
    ''' PD_SupVolt, PD_SupCurt and PD_OPV each hold six entries. LD_VOL and LD_CUR hold ten each,
    ''' and LD_Sigma holds five.
    ''' </summary>
    Structure Adapter_INFO
        Dim ChargeType As Byte
        Dim PortType As Byte
        Dim VendorType As Vendor_Typedefine.AD_Vendor
        Dim Apple_Verify As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Version() As Byte
        Dim PD_Capability As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_SupVolt() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_SupCurt() As UInt16
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Dim QC2_0() As Byte
        Dim OCP As Byte
        Dim LoadWatt As Byte
        Dim MaxWatt As UInt16
        Dim VDM_Time As UInt16
        Dim OpenSimga_dB As Int16
        Dim LDSimga_dB As Int16
        Dim Rise_Per As UInt16
        Dim Fall_Per As UInt16
        Dim Power_Score As Byte
        Dim ChipPhysque_Score As Byte
        Dim Score As Byte
        Dim OpenVolt As Single
        Dim OpenSigma As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim QC3_0_OPV As Single()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Dim QC2_0_OPV As Single()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_OPV As Single()
        Dim PD_Accept_Time As Single
        Dim PD_PSRDY_Time As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim LD_VOL As Single()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim LD_CUR As Single()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Dim LD_Sigma As Single() '5
        Dim TSigma As Single
        Dim TPower As Single
        Dim Rising_Time As Single
        Dim Falling_Time As Single
        Dim Int_res As Single
        Dim Use_CableType As AD_CABLE_TYPE
        Dim Use_Cable As UserChooseCable
        Dim PowerRes_Corr As Single
        Dim VDM_FLAG As Byte
        Dim CC_Floating_Volt As Single
        Dim CC_5k_Volt As Single
        Dim SN_DATE_RSL As Byte
        Dim PD_VDM_TEST_FLAG As UInt64
        Dim GET_COUNTRY_RSL As Byte
        Dim PING_MSG_RSL As Byte
        Dim PD_LOAD_FLAG As UInt32
        Dim Is5ACable As Byte
    End Structure


#End Region

#Region "Factory Info"

    ''' <summary>
    ''' The fields repeat part of Adapter_INFO in a different order, so the two layouts are not
    ''' byte-compatible and must be copied field by field.
    ''' </summary>
    Structure Factory_AD_INFO
        Dim VendorType As Vendor_Typedefine.AD_Vendor
        Dim ChargeType As Byte
        Dim PortType As Byte
        Dim Apple_Verify As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_SupVolt() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Dim PD_SupCurt() As UInt16
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Dim Version() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Dim QC2_0() As Byte
        Dim OCP As Byte
        Dim VDM_FLAG As Byte
        Dim MaxWatt As UInt16
        Dim VDM_Time As UInt16
        Dim PD_Accept_Time As Single
        Dim PD_PSRDY_Time As Single
        Dim Rising_Time As Single
        Dim Falling_Time As Single
        Dim CC_Floating_Volt As Single
        Dim CC_5k_Volt As Single
        Dim PD_VDM_TEST_FLAG As UInt64
        Dim GET_COUNTRY_RSL As Byte
        Dim PING_MSG_RSL As Byte
    End Structure

    ''' <summary>
    ''' Data always marshals as 1000 bytes, whatever DataSize holds.
    ''' </summary>
    Structure FactoryCode
        Dim HashType As Byte
        Dim Random_Number As Byte
        Dim DataSize As UInt16
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1000)> Dim Data() As Byte
    End Structure
#End Region
End Class

#Region "PD_INTO BACk"

''' <summary>
''' The string properties stay Nothing until ConvertToString has run, and they do not update by
''' themselves when obj changes.
''' </summary>
Public Class PD_INFO_OBJ
    Public Property obj As PD_INFO_Byte
    Public Property WattValue As String
    Public Property ID_Number As String
    Public Property SerialNumber As String
    Public Property ProductName As String
    Public Property VendorName As String
    Public Property HardVersion As String
    Public Property SoftVersion As String
    Public Property PD_Date As String

    Public Sub New()
        obj = StructureConverter.StructureInit(Of PD_INFO_Byte)()
    End Sub

    ''' <summary>
    ''' Each field is decoded over its whole fixed width, so unused zero bytes come through as NUL
    ''' characters in the string. Every array in obj must be non-Nothing and at least as long as the
    ''' range read, or GetString throws.
    ''' </summary>
    Public Sub ConvertToString()
        WattValue = Text.Encoding.GetEncoding("GBK").GetString(obj.WattValue, 0, 5)
        ' Only bytes 2 to 16 of the 17-byte ID_Number are decoded, so its first two bytes never
        ' appear in the string.
        ID_Number = Text.Encoding.GetEncoding("GBK").GetString(obj.ID_Number, 2, 15)
        SerialNumber = Text.Encoding.GetEncoding("GBK").GetString(obj.SerialNumber, 0, 25)
        ProductName = Text.Encoding.GetEncoding("GBK").GetString(obj.ProductName, 0, 25)
        VendorName = Text.Encoding.GetEncoding("GBK").GetString(obj.VendorName, 0, 17)
        HardVersion = Text.Encoding.GetEncoding("GBK").GetString(obj.HardVersion, 0, 17)
        SoftVersion = Text.Encoding.GetEncoding("GBK").GetString(obj.SoftVersion, 0, 17)
        PD_Date = Text.Encoding.GetEncoding("GBK").GetString(obj.PD_Date, 0, 10)
    End Sub
End Class

#End Region
