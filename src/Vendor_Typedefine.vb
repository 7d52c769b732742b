' Groups the types used by adapter checks: a vendor list, a supply-voltage choice, two parallel
' error enumerations, and an error record with minimum, maximum and test values. STR_AD_ERR_INFO
' gathers these records 18 at a time. Description attributes give members display text that can be
' read through reflection.
Imports System.ComponentModel

Public Class Vendor_Typedefine

    ''***Adapter Check Info***''

    Public Enum AD_Vendor As Byte
        ''' <summary>
        ''' Values run from 0 for OTH to 9 for APPLE_35W, which follows FAKE at 8, so numeric order
        ''' is not wattage order. AD_Vendor_Count is 10, the number of vendors.
        ''' </summary>
        <Description("OTH")> AD_Vendor_OTH = 0
        <Description("APPLE_18W")> AD_Vendor_APPLE_18W
        <Description("APPLE_20W")> AD_Vendor_APPLE_20W
        <Description("APPLE_29W")> AD_Vendor_APPLE_29W
        <Description("APPLE_30W")> AD_Vendor_APPLE_30W
        <Description("APPLE_61W")> AD_Vendor_APPLE_61W
        <Description("MDV_18W")> AD_Vendor_MDV_18W
        <Description("MDV_20W")> AD_Vendor_MDV_20W
        <Description("AD_Vendor_FAKE")> AD_Vendor_FAKE
        <Description("APPLE_35W")> AD_Vendor_APPLE_35W
        AD_Vendor_Count
    End Enum

    Public Structure STR_Adapter_Error
        Dim VendorType As AD_Vendor
        Dim Sup_Volt As AD_Support_Volt_TYPE
        Dim Error_Mask As Adapter_Error_Mask_List
        Dim Min_Value As Single
        Dim Max_Value As Single
        Dim Test_Value As Single
    End Structure

    ''' <summary>
    ''' Each mask is 1 shifted left by the matching Adapter_Error_List value: ER_PD_Verify is 4 and
    ''' ER_PD_Verify_Mask is &amp;H10, which leaves bit &amp;H1 for ER_None. With no Flags
    ''' attribute, ToString on a combined mask returns a number rather than names.
    ''' </summary>
    Public Enum Adapter_Error_Mask_List As ULong
        <Description("ER_WattValue_Mask")> ER_WattValue_Mask = &H2
        <Description("ER_QC_Ver_Mask")> ER_QC_Ver_Mask = &H4
        <Description("ER_QC_Type_Mask")> ER_QC_Type_Mask = &H8
        <Description("ER_PD_Cap_Mask")> ER_PD_Cap_Mask = &H20
        <Description("ER_PD_Accept_Time_Mask")> ER_PD_Accept_Time_Mask = &H40
        <Description("ER_PD_PsRdy_Time_Mask")> ER_PD_PsRdy_Time_Mask = &H80
        <Description("ER_PD_VDM_Time_Mask")> ER_PD_VDM_Time_Mask = &H100
        <Description("ER_PD_Verify_Mask")> ER_PD_Verify_Mask = &H10
        <Description("ER_OCP_Mask")> ER_OCP_Mask = &H800
        <Description("ER_Rasing_Mask")> ER_Rasing_Mask = &H200
        <Description("ER_Falling_Mask")> ER_Falling_Mask = &H400
        <Description("ER_PD_Cap_SupVolt_Mask")> ER_PD_Cap_SupVolt_Mask = &H1000
        <Description("ER_PD_Cap_SupCurt_Mask")> ER_PD_Cap_SupCurt_Mask = &H2000
        <Description("ER_PD_VDM_Flag_Mask")> ER_PD_VDM_Flag_Mask = &H4000
        <Description("ER_PD_Get_Country_Rsl_Mask")> ER_PD_Get_Country_Rsl_Mask = &H8000
        <Description("ER_PD_Ping_Msg_Rsl_Mask")> ER_PD_Ping_Msg_Rsl_Mask = &H10000
    End Enum
    Public Enum AD_Support_Volt_TYPE As Byte
        AD_110V = 0
        AD_220V
    End Enum

    Public Enum Adapter_Error_List As Byte
        ER_None = 0
        ER_WattValue
        ER_QC_Ver
        ER_QC_Type
        ER_PD_Verify
        ER_PD_Cap
        ER_PD_Accept_Time
        ER_PD_PsRdy_Time
        ER_PD_VDM_Time
        ER_Rasing
        ER_Falling
        ER_OCP
        ER_PD_Cap_SupVolt
        ER_PD_Cap_SupCurt
        ER_PD_VDM_Flag
        ER_PD_Get_Country_Rsl
        ER_PD_Ping_Msg_Rsl
        ER_Count
    End Enum
    ''' <summary>
    ''' Under default sequential layout each entry is 32 bytes: two bytes, padding to 8, the 8-byte
    ''' mask, three Singles and end padding. The 18 entries take 576 bytes.
    ''' </summary>
    Structure STR_AD_ERR_INFO
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=18)>
        Dim Data() As STR_Adapter_Error
    End Structure
End Class
