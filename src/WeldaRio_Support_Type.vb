' Declares shared enumerations and small structures naming devices, connection modes,
' firmware-update steps, cable identification, verdicts and timing-test slots. Most are
' Byte-based, so they take one byte each inside marshalled records such as CABLE_INFO. Most use
' implicit numbering, so inserting a member shifts the value of every member after it. Description
' attributes carry display text, and several members share the same text.
Imports System.ComponentModel

Public Enum ConnectDevice
    NONE
    MF001
    MF003
    MF003_V5_For_MF001
    MF003_V5_For_MF003
End Enum

Public Enum ConnectType
    CST_NONE
    CST_LDROM
    CST_APROM
End Enum


''' <summary>
''' MF001_ConnectType uses the same names as ConnectType but swaps their numbers: APROM is 1 and
''' LDROM is 2 here, against LDROM 1 and APROM 2 there. Converting between the two must go by name,
''' not by value.
''' </summary>
Public Enum MF001_ConnectType
    CST_NONE
    CST_APROM
    CST_LDROM
End Enum

Public Enum Factory_Type
    NONE
    Shenzhen
    ZendaVo
End Enum

''' <summary>
''' States are numbered 0 to 15 in declaration order; FW_Exit is 0, so an unset state variable
''' starts at FW_Exit.
''' </summary>
Enum FirmeUpdare_State
    FW_Exit
    FW_Init
    FW_SetINFO
    FW_SendCmd
    FW_WaitFW_RSP
    FW_WaitLDRom
    FW_SendData
    FW_FlashInit
    FW_WaitAPROM
    FW_WriteSaleDate
    FW_Wait_SaleRSP
    FA_SendWrtieInfo
    FA_Wait_RSP
    FA_WriteData
    FW_Done
    FW_Error
End Enum

''' <summary>
''' The tester's answer to FIRMWARE_UP. This starts at 1, so a zero result matches no member.
''' The FW_ names are the ones BW_FWUpdate reads.
''' </summary>
Enum FW_RSP As Byte
    FW_ASK_ISOLD = 1
    FW_ASK_ISNEW = 2
    FW_ASK_CYPT_FAIL = 3
    ''' <summary>
    ''' These aliases share values with the FW_ASK_ names, so a reply of 2 equals both FW_ASK_ISNEW
    ''' and FW_VERSION_ERR, and ToString on such a value may return either name.
    ''' </summary>
    FW_GO_BOOT = FW_ASK_ISOLD
    FW_VERSION_ERR = FW_ASK_ISNEW
    FW_FORMAT_ERR = FW_ASK_CYPT_FAIL
End Enum

Enum RW_TYPE
    TP_READ
    TP_WRTIE
End Enum

Enum CN_TYPE
    CN_NONE
    CN_SHORT
    CN_SHORT_FLOATING
    CN_SHORT_DIVIDER
    CN_SHORT_GND
    CN_SHORT_VCC
    CN_GND
    CN_VCC
    CN_FLOATING
    CN_PASSTHROUGH
    CN_SW_FAIL
    CN_SHIELD
    CN_ORIGINAL
    CN_MASTER
End Enum


''' <summary>
''' The 22 members before CMD_Time_Test_Count give that count the value 22, the same length as each
''' CMD_ timing array in CABLE_INFO.
''' </summary>
Public Enum CMD_Time_Test As Byte
    <Description("70")> CMD_Time_Test_70 = 0
    <Description("72")> CMD_Time_Test_72
    <Description("74")> CMD_Time_Test_74
    <Description("76")> CMD_Time_Test_76
    <Description("78")> CMD_Time_Test_78
    <Description("7A")> CMD_Time_Test_7A
    <Description("80_0")> CMD_Time_Test_80_0
    <Description("80_1")> CMD_Time_Test_80_1
    <Description("80_2")> CMD_Time_Test_80_2
    <Description("90")> CMD_Time_Test_90
    <Description("92")> CMD_Time_Test_92
    <Description("94")> CMD_Time_Test_94
    <Description("96")> CMD_Time_Test_96
    <Description("98")> CMD_Time_Test_98
    <Description("9A")> CMD_Time_Test_9A
    <Description("9C")> CMD_Time_Test_9C
    <Description("E2")> CMD_Time_Test_E2
    <Description("E4")> CMD_Time_Test_E4
    <Description("E6")> CMD_Time_Test_E6
    <Description("E8")> CMD_Time_Test_E8
    <Description("EA")> CMD_Time_Test_EA
    <Description("EC")> CMD_Time_Test_EC
    <Description("Count")> CMD_Time_Test_Count
End Enum

Public Enum VERIFY_TYPE As Byte
    M_JTHW_VERF = 0
    M_JTSN1_VERF
    M_JT99_VERF
    M_C48_99_VERF
    M_MA2_VERF
    M_AS3616_C48_VERF
    M_A2103_VERF
    M_N682_VERF
    M_A2106_VERF
    M_A2107_VERF
    M_JTSN2_VERF
    M_JT2101_100_VERF
    M_HEC_MA3_VERF
    M_HEC_SA3_VERF
    M_AN9038_VERF
    M_AN9098KEY_VERF
    M_GF_CSP
    M_AS_BURN_NORMAL
    M_AS_BURN_LIMIT
    M_AS_OTP_READ_FUNC
    M_WEEK_CMD_TEST
End Enum

''' <summary>
''' Four bytes when marshalled: a two-byte year, then a week byte and a day byte.
''' </summary>
Public Structure DATE_STRUCT
    Dim Year As UShort
    Dim Week As Byte
    Dim Day As Byte
End Structure


Public Enum SHIELD_TYPES As Byte
    TP_SHIELD_NONE = 0
    TP_SHIELD_GND = 1
    TP_SHIELD_FLATING = 2
End Enum

Public Enum PW_TYPE As Byte
    <Description("MOS")> TP_PW_MOS = 0
    <Description("PMU")> TP_PW_PMU
End Enum

''' <summary>
''' TP_PW_M is 1 here while TP_PW_MOS is 0 in PW_TYPE, so the two enums cannot be cast into one
''' another by value.
''' </summary>
Public Enum PW_RESULT As Byte
    <Description("NG")> TP_PW_NG = 0
    <Description("MOS")> TP_PW_M
    <Description("PMU_ORG")> TP_PW_ORG
    <Description("PMU_TW")> TP_PW_TW
    <Description("PMU_QC")> TP_PW_QC
    <Description("PMU_OTH")> TP_PW_OTH
    <Description("PMU_TW2")> TP_PW_TW2
    <Description("PMU_ORG_Flaw1")> TP_PW_ORG_Flaw1
    <Description("PMU_A1105_With_Diode")> TP_PW_A1105_With_Diode
    <Description("PMU_ORG_Flaw1_100")> TP_PW_ORG_Flaw1_100
End Enum

Public Enum CABLE_Rcv_Type As Byte
    Rcv_OTH_Type = 0
    Rcv_AS3616_Type
End Enum

''' <summary>
''' CA_C68A, CA_C68E, CA_C68H and CA_C68 all show C68, so display text cannot tell them apart.
''' ID_NUM is 15, one past CA_C91M, and CA_OTH is 16, beyond it.
''' </summary>
Public Enum CA_ID_TYPES As Byte
    <Description("无响应")> CA_NONE = 0
    <Description("E75")> CA_E75
    <Description("C48")> CA_C48
    <Description("C10")> CA_C10
    <Description("C68")> CA_C68A
    <Description("C68")> CA_C68E
    <Description("C68")> CA_C68H
    <Description("C100")> CA_C100
    <Description("C52")> CA_C52
    <Description("C68")> CA_C68
    <Description("C91")> CA_C91
    <Description("C89")> CA_C89
    <Description("C94")> CA_C94
    <Description("C189")> CA_C189
    <Description("CA_C91M")> CA_C91M

    <Description("")> ID_NUM

    <Description("未知")> CA_OTH
End Enum
''' <summary>
''' CIPHER_NONE is 0, so a zeroed CIPHER_RESULT reads as none rather than as an error.
''' </summary>
Public Enum CERTIFICATE_RESULT As Byte
    CIPHER_NONE = 0
    CIPHER_ORG = 1
    CIPHER_ZHUHAI = 2
    CIPHER_HANGZHOU = 3
    CIPHER_ERROR = 4
    CIPHER_TIME_ERROR = 5
End Enum
Public Enum CERTIFICATE_VERIFY_FLAG As Byte
    CIPHER_ENCRYPTNG_CHK = 0
    CIPHER_CLEAR_CHK = 1
    CIPHER_BIT_CHK = 2
    CIPHER_TIME_CHK = 3
    CIPHER_CRCNG_CHK = 4
    CIPHER_WRITE_CHK = 5
    CIPHER_RCVNG_CHK = 6
End Enum

''' <summary>
''' CABLE_TW (4) and CABLE_HEC_TW (7) carry the same description, so only the number separates them.
''' </summary>
Public Enum CABLE_RESULT As Byte
    <Description("无响应")> CABLE_NONE = 0
    <Description("未知")> CABLE_UNKNOWN = 1
    <Description("平仿")> CABLE_Flat_Imitation = 2
    <Description("高仿")> CABLE_High_Imitation = 3
    <Description("台系")> CABLE_TW = 4
    <Description("原装")> CABLE_ORG = 5
    <Description("昆仑")> CABLE_CERT = 6
    <Description("台系")> CABLE_HEC_TW = 7
End Enum

''' <summary>
''' CB_UNKNOWN is 13, midway through the list, and the last member, CB_ZHK3616, is 34, so values
''' above 13 are still specific types.
''' </summary>
Public Enum CABLE_TYPE As Byte
    <Description("無響應")> CB_NONE = 0
    <Description("MCU")> CB_MCU
    <Description("ORG_C100")> CB_C100
    <Description("TW_A1101")> CB_A1101
    <Description("TW_A1103")> CB_A1103
    <Description("TW_A1103_SHA256")> CB_A1103_SHA256
    <Description("TW_GD911")> CB_GD911
    <Description("ORG_NXP")> CB_NXP
    <Description("ORG_N2")> CB_NewNXP
    <Description("ORG_TI")> CB_TI
    <Description("ORG_AS3616")> CB_AS3616
    <Description("ORG_C89")> CB_C89
    <Description("F_ASIC")> CB_ASIC
    <Description("未知")> CB_UNKNOWN
    <Description("TW_MCU")> CB_TW_MCU
    <Description("JT2001")> CB_JT2001
    <Description("GF_NX_A0005")> CB_GF_NX
    <Description("GF_NX_A0005_100")> CB_GF_NXTX
    <Description("A2103")> CB_A2103
    <Description("C9419")> CB_C9419
    <Description("JT2001_100")> CB_JT2001_100
    <Description("G94")> CB_G94
    <Description("YG_C189")> CB_YG_C189
    <Description("Li_AS3616")> CB_Li_AS3616
    <Description("A2100")> CB_A2100
    <Description("Li_C48")> CB_Li_C48
    <Description("Li_C94")> CB_Li_C94
    <Description("GF_C100")> CB_GF_C100
    <Description("GF_AS3616")> CB_GF_AS3616
    <Description("C9419_A1105")> CB_C9419_A1105
    <Description("A2106_2102")> CB_A2106_2102
    <Description("Li_AS3616_SMA")> CB_Li_AS3616_SMA
    <Description("CB_FK3616")> CB_FK3616
    <Description("CB_HEC3616")> CB_HEC3616
    <Description("CB_ZHK3616")> CB_ZHK3616
End Enum
