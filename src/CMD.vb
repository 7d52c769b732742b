''' <summary>
''' Lists command codes that, although typed Integer, all lie between &amp;H0 and &amp;HFF and so
''' fit one byte. Most request codes are even and pair with the next odd code named _ASK, for
''' example FIRMWARE_UP &amp;H30 with FIRMWARE_UP_ASK &amp;H31. ASK_FAIL and ASK_SUCCESS are plain
''' status values, 0 and 1.
''' </summary>
Public Enum CMD As Integer
    CONNECT_CHK = &H10

    SEND_TEST = &H20
    FIRMWARE_UP = &H30
    FIRMWARE_DATA = &H32
    FIRMWARE_VER = &H34
    SEND_Flash_Write = &H40
    SEND_Flash_Write_Data = &H42
    SEND_Flash_Read = &H44
    SEND_Flash_Read_Data = &H46
    SEND_WORK_STATE = &H50

    SEND_WRITE_SN = &H60
    SEND_WRITE_MFG_DATE = &H62
    SEND_WRITE_SALES_DATE = &H64
    SEND_READ_INFO = &H66

    ASK_FAIL = &H0
    ASK_SUCCESS = &H1

    CONNECT_ASK = &H11

    SEND_FORCE_LCD_NUM = &H14
    FIRMWARE_UP_ASK = &H31
    FIRMWARE_DATA_ASK = &H33
    FIRMWARE_VER_ASK = &H35
    SEND_Flash_Write_ASK = &H41
    SEND_Flash_Write_Data_ASK = &H43
    SEND_Flash_Read_ASK = &H45
    SEND_Flash_Read_Data_ASK = &H47

    BOOTLOADER_UP = &H70
    BOOTLOADER_DATA = &H72

    BOOTLOADER_UP_ASK = &H71
    BOOTLOADER_DATA_ASK = &H73
    SEND_WRITE_SALES_DATE_ASK = &H65
    SEND_READ_INFO_ASK = &H67
    SEND_USB_DATA_RES = &HE0
    SEND_USB_DATA_ASK = &HE1
    SEND_GET_AdatperData = &HE2
    SEND_LOG_PRINT = &HEA
    SEND_PCBA_TEST_RSL = &HEB
    SEND_PCBA_TEST_PROMPT = &HEC
    SEND_PCBA_TEST_SKIP = &HED
    RCV_TEST_INFO = &HFA
    RCV_AD_INFO = &HFB
    RCV_PD_INFO = &HFC
    Connect_OFF = &HFF
End Enum
