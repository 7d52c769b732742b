''' <summary>
''' Holds the full record of one cable test as a fixed-layout structure that can be marshalled to or
''' from a block of unmanaged bytes. Each MarshalAs ByValArray attribute fixes an array's element
''' count, and that count sets the byte offset of every field after it. Reordering, retyping or
''' resizing any field therefore changes the whole layout. The record gathers identity bytes, test
''' limits and readings, per-chip byte flags, 22-entry command timing tables and enum results, each
''' enum stored in one byte. In a new instance every array field is Nothing and must be created with
''' its SizeConst length before marshalling.
''' </summary>
Public Structure CABLE_INFO
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)>
    Dim ID() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)>
    Dim MSN() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)>
    Dim ASN() As Byte
    Dim VID As Byte
    Dim PID As Byte
    Dim REV As Byte
    Dim AV As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)>
    Dim SN() As Byte
    ''' <summary>
    ''' These enum fields are one byte each, and zero is their default. A zeroed record reads as
    ''' CB_NONE, TP_PW_NG, TP_PW_MOS and CA_NONE, so PW_Type shows a real type, MOS, before anything
    ''' sets it.
    ''' </summary>
    Dim RESULT As CABLE_TYPE
    Dim Score As Byte
    Dim PW_RESULT As PW_RESULT
    Dim PW_Type As PW_TYPE
    Dim ID_TYPE As CA_ID_TYPES

    ''' <summary>
    ''' The three cipher blocks take 32 bytes each, 96 in total.
    ''' </summary>
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=32)>
    Dim DAT_CIPHER_0() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=32)>
    Dim DAT_CIPHER_1() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=32)>
    Dim DAT_CIPHER_2() As Byte
    Dim PH_PT As Byte
    Dim S_PH_PT As Byte
    Dim CRC_CHK As Byte
    Dim MDV_CHK As Byte
    Dim DELAY_CHK As Byte
    Dim RSP_BRK_CHK As Byte
    ''' <summary>
    ''' TEST_H1 holds 6 bytes, while TEST_H0, TEST_BR and both _HIGH arrays hold 8, so code walking
    ''' these arrays must use each array's own length.
    ''' </summary>
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)>
    Dim TEST_H1() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)>
    Dim TEST_H0() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)>
    Dim TEST_BR() As Byte
    ''' <summary>
    ''' SizeConst counts elements, not bytes: four UInt32 values make TEST_LIMIT 16 bytes, and
    ''' P5V_VAL's six UInt16 values make 12.
    ''' </summary>
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)>
    Dim TEST_LIMIT() As UInt32
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)>
    Dim TEST_LIMIT_Pluse() As UInt32
    Dim ASN_VERIFY As Byte
    Dim MSN_VERIFY As Byte
    Dim Module_Maker As Byte
    Dim Cable_Maker As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=11)>
    Dim ASN_Date() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=11)>
    Dim MSN_Date() As Byte
    Dim ASN_Date_RSL As Byte
    Dim MSN_Date_RSL As Byte
    Dim ESD_CHK As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)>
    Dim P5V_VAL As UInt16()
    Dim ID_UP_CHN As Byte
    Dim ID_DN_CHN As Byte
    Dim P5V_USE As Byte
    ''' <summary>
    ''' Public here changes nothing, since Dim fields of a structure are already public.
    ''' </summary>
    Public ACC2_VAL As UInt16
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)>
    Dim Range As UInt16()
    Dim Certificate As Byte
    ''' <summary>
    ''' Under default sequential layout, a UInt32 that follows a run of Byte fields is aligned to
    ''' four bytes. Padding therefore sits between them, and the total size cannot be found by
    ''' summing field widths.
    ''' </summary>
    Dim TP_VERIFY As UInt32
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)>
    Dim SMA As Byte()
    Dim E2_OTP_CHK As Byte
    Dim A1101_S As Byte
    Dim A1103_S As Byte
    Dim NXP_S As Byte
    Dim NXP2_S As Byte
    Dim TI_S As Byte
    Dim C100_S As Byte
    Dim AS3616_S As Byte
    Dim C89_S As Byte
    Dim A2100_S As Byte
    Dim A2103_S As Byte
    Dim C9419_S As Byte
    Dim G94_S As Byte
    Dim GF_AS3616 As Byte
    Dim YG_C189_S As Byte
    Dim Li_C48_S As Byte
    Dim Li_AS3616_S As Byte
    Dim CTV_TI_S As Byte
    Dim CTV_NXP_S As Byte
    Dim CTV_NXP2_S As Byte
    Dim CTV_AS3616_S As Byte
    Dim CTV_C100_S As Byte
    Dim CTV_JT2001_S As Byte
    Dim CTV_A1103_S As Byte
    Dim CTV_A2100_S As Byte
    Dim CTV_A2103_S As Byte
    Dim CTV_A2103_C89_S As Byte
    Dim CTV_C9419_S As Byte
    Dim CTV_G94_S As Byte
    Dim CTV_YG_C189_S As Byte
    Dim CTV_GF_NX As Byte
    Dim CTV_GF_AS3616 As Byte
    Dim CTV_CIPHER_S As Byte
    Dim CTV_ZHUHAI_CIPHER_S As Byte

    ''' <summary>
    ''' Unlike the single-byte _S flags above it, CTV_NXP_CIPHER_S is a two-byte array.
    ''' </summary>
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)>
    Dim CTV_NXP_CIPHER_S As Byte()

    ''' <summary>
    ''' The eight CMD_ tables each have 22 entries, as many as the CMD_Time_Test members before
    ''' CMD_Time_Test_Count. The receive and reply times are UInt32, the bit and IBT times are
    ''' UInt16, and CMD_BitRange is a signed Int16.
    ''' </summary>
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_Rcv_Time As UInt32()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_Bit1Low_Time As UInt16()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_Bit1High_Time As UInt16()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_Bit0Low_Time As UInt16()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_Bit0High_Time As UInt16()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_IBT_Time As UInt16()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_ReplyTime As UInt32()
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=22)>
    Dim CMD_BitRange As Int16()

    Dim RcvRule_CHK As Byte
    Dim IBT_CHK As Byte
    Dim BIT_TIME_CHK As Byte
    Dim RcvType As CABLE_Rcv_Type
    Dim HardReset_WakePulse_Time As Single

    Dim CIPHER_CHK As UInt32
    Dim CIPHER_RESULT As CERTIFICATE_RESULT

    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)>
    Dim TEST_H1_HIGH() As Byte
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)>
    Dim TEST_H0_HIGH() As Byte

    Dim Flaw As Byte
    Dim CipherCurt As Single
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)>
    Dim CipherData As Byte()
    Dim Final_Result As CABLE_RESULT
    Dim SNYearType As Byte
    Dim LongReset As Byte
    Dim STR_CHKSUM As UInt16
    Dim E_Marker_PD_Ver As Byte
    Dim ThunderBoltCable As Byte

    ''' <summary>
    ''' DATE_STRUCT is embedded inline, not by reference: a UShort year, then week and day bytes,
    ''' four bytes per date.
    ''' </summary>
    Dim ASN_Date_INFO As DATE_STRUCT
    Dim MSN_Date_INFO As DATE_STRUCT

    Dim TMP_PW_RESULT As PW_RESULT

    Dim SHIELD_RSL As SHIELD_TYPES


    Dim ID_VOLT_LIMIT As Int16
    Dim P5V_CurvMatchPer As Single
    Dim P5V_PreviousAvg As UInt16
    Dim P5V_Finish As UInt16


    Dim TP_CMD_Verify As UInt32
    Dim TEST_LIMIT_P5V As UInt32
    <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)>
    Dim ID_LIMIT_VAL() As UInt16


End Structure
