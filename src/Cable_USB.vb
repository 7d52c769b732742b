' Declares, nested in one class, the value types that describe a tested USB cable: per-pin
' measurements in PIN_INFO and the cable's identity data in PD_EMarker. PD_EMarker is built from
' ID_Header_VDO, Cert_Stat_VDO, Product_VDO, both passive-cable VDO layouts and an SVID list.
' Every enum except EMarker_VendorName is Byte-backed, so each decoded field takes one whole byte.
' Many members carry a DescriptionAttribute whose text is the label shown in the GUI. No methods
' live here, so other code must fill these structures.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Public Class Cable_USBAC_TypeDefine
    '-------------------------------------------------------------------------------------------
    'new 2020.08.14
    'for gui show
    Public Enum CurrentHandlingCapability_Type As Byte
        ''' <summary>
        ''' Values 0 and 3 both display N/A, so only 1 and 2 map to a real current rating.
        ''' </summary>
        <Description("N/A")> CurrentHandlingCapability_Reserved1 = 0
        <Description("3A")> CurrentHandlingCapability_3A = 1
        <Description("5A")> CurrentHandlingCapability_5A = 2
        <Description("N/A")> CurrentHandlingCapability_Reserved2 = 3
    End Enum
    Public Enum CableLatency_Type As Byte
        <Description("N/A")> CableLatency_Reserved1 = 0
        ''' <summary>
        ''' The descriptions give a cable length, while the member names carry nanosecond latency
        ''' bands, and the GUI shows the length text. For example, stored value 3 displays as 3m.
        ''' Value 0 is reserved, and 8 covers everything past the seventh band.
        ''' </summary>
        <Description("1m")> CableLatency_Less_10nS = 1
        <Description("2m")> CableLatency_10_20nS = 2
        <Description("3m")> CableLatency_20_30nS = 3
        <Description("4m")> CableLatency_30_40nS = 4
        <Description("5m")> CableLatency_40_50nS = 5
        <Description("6m")> CableLatency_50_60nS = 6
        <Description("7m")> CableLatency_60_70nS = 7
        <Description(">7m")> CableLatency_More_70nS = 8
    End Enum
    Public Enum MaximumVoltage_Type As Byte
        ''' <summary>
        ''' Zero means 20V, so a zero-initialized field reads as 20V rather than as unknown; 4 is
        ''' the only reserved value.
        ''' </summary>
        <Description("20V")> MaximumVoltage_20V = 0
        <Description("30V")> MaximumVoltage_30V = 1
        <Description("40V")> MaximumVoltage_40V = 2
        <Description("50V")> MaximumVoltage_50V = 3
        <Description("N/A")> MaximumVoltage_Reserved = 4
    End Enum
    '-------------------------------------------------------------------------------------------
    Public Enum ADG_PIN As Byte
        '------------------------MUX LIST---------------------------------------------------------
        <Description("TX2_P")> ADG_TX2_P = 0
        <Description("RX2_P")> ADG_RX2_P = 1
        <Description("TX2_N")> ADG_TX2_N = 2
        <Description("RX2_N")> ADG_RX2_N = 3
        <Description("CC2")> ADG_CC2 = 4
        <Description("SBU1")> ADG_SBU1 = 5
        <Description("DN")> ADG_DN = 6
        <Description("DP")> ADG_DP = 7
        <Description("SBU2")> ADG_SBU2 = 8
        <Description("CC1")> ADG_CC1 = 9
        <Description("VBUS")> ADG_VBUS = 10
        <Description("RX1_N")> ADG_RX1_N = 11
        <Description("TX1_N")> ADG_TX1_N = 12
        <Description("RX1_P")> ADG_RX1_P = 13
        <Description("TX1_P")> ADG_TX1_P = 14
        <Description("GND")> ADG_GND = 15
        ''' <summary>
        ''' ADG_Count is not a pin but the number of pins, 16. This matches the SizeConst of every
        ''' PIN_INFO array, so members 0 to 15 each have one slot.
        ''' </summary>
        <Description("Count")> ADG_Count = 16
    End Enum


    ''' <summary>
    ''' Sequential layout plus ByValArray makes each array marshal as 16 inline elements. In a new
    ''' instance the arrays are Nothing, so they need allocating before they are indexed.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure PIN_INFO
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)>
        Public Pin_Status() As USB_PIN_CN
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)>
        Public DA_Vol() As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)>
        Public DB_Vol() As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=16)>
        Public Pin_Res() As Single
        Public USB_Reverse As Byte
    End Structure

    Public Enum USB_PIN_CN As Byte
        ''' <summary>
        ''' Labels read none, open, connected, shorted to GND, shorted to VCC and any; zero is the
        ''' none state.
        ''' </summary>
        <Description("无")> USB_PIN_NONE = 0
        <Description("斷開")> USB_PIN_BK = 1
        <Description("連通")> USB_PIN_CNN = 2
        <Description("短路到GND")> USB_PIN_CNN_GND = 3
        <Description("短路到VCC")> USB_PIN_CNN_VCC = 4
        <Description("任意")> USB_PIN_ANY = 5
    End Enum
    Public Enum TypeC_LaneType As Byte
        LaneType_None = 0
        LaneType_One = 1
        LaneType_Two = 2
    End Enum
    Public Enum Connector_Type As Byte
        ''' <summary>
        ''' Values 0 and 1 are reserved; only 2 and 3 name a connector.
        ''' </summary>
        Connector_Type_C_Reserved1 = 0
        Connector_Type_C_Reserved2 = 1
        Connector_Type_C_Receptacle = 2
        Connector_Type_C_Plug = 3
    End Enum

    Public Enum USBHost_Type As Byte
        <Description("否")> USBHost_No = 0
        <Description("是")> USBHost_Yes = 1
    End Enum

    Public Enum USBDevice_Type As Byte
        <Description("否")> USBDevice_No = 0
        <Description("是")> USBDevice_Yes = 1
    End Enum

    Public Enum ModelOperation_Type As Byte
        <Description("无")> ModelOperation_NonSupport = 0
        <Description("有")> ModelOperation_Support = 1
    End Enum

    Public Enum CablePlug_Type As Byte
        ''' <summary>
        ''' Numbering starts at 3, so the default 0 of a new ID_Header_VDO.CablePlug matches no
        ''' named member.
        ''' </summary>
        CablePlug_PassiveCable = 3
        CablePlug_ActiveCable = 4
    End Enum

    Structure ID_Header_VDO
        Public HostType As USBHost_Type
        Public DeviceType As USBDevice_Type
        Public CablePlug As CablePlug_Type
        Public ModelOperation As ModelOperation_Type
        Public Connector As Connector_Type
        ''' <summary>
        ''' VID is 16 bits wide, the same width as EMarker_VendorName, so it converts to that enum
        ''' directly. A value with no matching member converts without error but has no Description.
        ''' </summary>
        Public VID As UInt16
    End Structure

    Structure Cert_Stat_VDO
        Public XID As UInt32
    End Structure

    Structure Product_VDO
        Public PID As UInt16
        Public bcdDevice As UInt16
    End Structure

    '-------------------------------------------------------------------------------------------
    Public Enum EPR_Support_Type As Byte
        <Description("无")> EPR_Support_No = 0
        <Description("有")> EPR_Support_Yes = 1
    End Enum

    Public Enum VDO_Version_Type As Byte
        VDO_V1_0 = 0
    End Enum
    Public Enum PlugType_V3_Type As Byte
        ''' <summary>
        ''' Two reserved codes precede Type-C. Unlike in PlugType_V2_Type, 0 and 1 do not name
        ''' Type-A and Type-B here.
        ''' </summary>
        <Description("Reserved")> PlugType_V3_Reserved1 = 0
        <Description("Reserved")> PlugType_V3_Reserved2 = 1
        <Description("Type-C")> PlugType_V3_USB_Type_C = 2
        <Description("Captive")> PlugType_V3_Captive = 3
    End Enum
    ''' <summary>
    ''' Every field is a Byte or a Byte-backed enum, so the marshaled structure is 11 consecutive
    ''' bytes, one per decoded field.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure Passive_Cable_VDO_V3
        Public HW_Version As Byte
        Public FW_Version As Byte
        Public VDO_Version As VDO_Version_Type
        Public PlugType As PlugType_V3_Type
        Public Cable_Latency As CableLatency_Type
        Public Cable_Termination As Termination_Type
        Public Maximum_Voltage As MaximumVoltage_Type
        Public SOP2_Support As SOP2_Type
        Public Current_Handling_Capability As CurrentHandlingCapability_Type
        Public SuperSpeed As USB_SuperSpeed_Type
        Public EPR_Support As EPR_Support_Type
    End Structure

    Public Enum PlugType_V2_Type As Byte
        <Description("Type-A")>
        PlugType_V2_USB_Type_A = 0
        <Description("Type-B")>
        PlugType_V2_USB_Type_B = 1
        <Description("Type-C")>
        PlugType_V2_USB_Type_C = 2
        <Description("Captive")>
        PlugType_V2_Captive = 3
    End Enum
    Public Enum SSTX_Type As Byte
        <Description("否")> SSTX_Fixed = 0
        <Description("是")> SSTX_Configurable = 1
    End Enum
    Public Enum SOP2_Type As Byte
        <Description("无")> SOP2_No = 0
        <Description("有")> SOP2_Yes = 1
    End Enum

    Public Enum Termination_Type As Byte
        <Description("不需VCONN")>
        Termination_VCONN_Not_Required = 0
        <Description("需VCONN")>
        Termination_VCONN_Required = 1
        <Description("N/A")>
        Termination_Reserved = 2
    End Enum
    Public Enum USB_SuperSpeed_Type As Byte
        <Description("USB2.0 Only")>
        USB_SuperSpeed_USB2_0_Only = 0
        ''' <summary>
        ''' The descriptions, not the member names, carry the text shown: value 1 is labeled Gen1
        ''' 10Gbs though its name says USB3_1. Value 4 is reserved.
        ''' </summary>
        <Description("USB3.2 Gen1 10Gbs")>
        USB_SuperSpeed_USB3_1_Gen1 = 1
        <Description("USB3.2/4.0 Gen2 20Gbs")>
        USB_SuperSpeed_USB3_2_USB4_Gen2 = 2
        <Description("USB4 Gen3 40Gbs")>
        USB_SuperSpeed_USB4_Gen3 = 3
        <Description("Reserved")>
        USB_SuperSpeed_Reserved = 4
    End Enum

    Public Enum VbusThrough_Cable_Type As Byte
        <Description("无")> VbusThrough_Cable_No = 0
        <Description("有")> VbusThrough_Cable_Yes = 1
    End Enum
    <StructLayout(LayoutKind.Sequential)>
    Structure Passive_Cable_VDO_V2
        Public HW_Version As Byte
        Public FW_Version As Byte
        Public PlugType As PlugType_V2_Type
        Public Cable_Latency As CableLatency_Type
        Public Cable_Termination As Termination_Type
        ''' <summary>
        ''' All four lane-direction fields, the SSRX ones included, use SSTX_Type, whose labels mean
        ''' no for fixed and yes for configurable.
        ''' </summary>
        Public SSTX1_Dirt As SSTX_Type
        Public SSTX2_Dirt As SSTX_Type
        Public SSRX1_Dirt As SSTX_Type
        Public SSRX2_Dirt As SSTX_Type
        Public SOP2_Support As SOP2_Type
        Public Current_Handling_Capability As CurrentHandlingCapability_Type
        Public VbusThrough As VbusThrough_Cable_Type
        Public SuperSpeed As USB_SuperSpeed_Type
    End Structure

    ''' <summary>
    ''' UInt16 backing spans the full 16-bit VID range. Value 0 is the unknown label, and every
    ''' other member pairs one number with one vendor label.
    ''' </summary>
    Public Enum EMarker_VendorName As UInt16
        <Description("UnKnown")> EM_UnKnown = 0
        <Description("Apple Inc")> EM_Vendor_Apple = 1452
        <Description("Simya Electronics")> EM_Vendor_Simya_Electronics = 11357
        <Description("HP Inc")> EM_Vendor_HP_INC = 1008
        <Description("SAMSUNG")> EM_Vendor_SAMSUNG = 1049
        <Description("Microsoft")> EM_Vendor_Microsoft = 1118
        <Description("Cypress")> EM_Vendor_Cypress = 1204
        <Description("Belkin")> EM_Vendor_Belkin = 1293
        <Description("VIA_Labs")> EM_Vendor_VIA_Labs = 8457
        <Description("Macally")> EM_Vendor_Macally = 8738
        <Description("Xiaomi")> EM_Vendor_Xiaomi = 10007
        <Description("Zimi")> EM_Vendor_Zimi = 11009
        <Description("Lintes")> EM_Vendor_Lintes = 11037
        <Description("Injoinic")> EM_Vendor_Injoinic = 11911
        <Description("Huada")> EM_Vendor_Huada = 11912
        <Description("Hynetek")> EM_Vendor_Hynetek = 11929
        <Description("Xfanic")> EM_Vendor_Xfanic = 12680
        <Description("Intel")> EM_Vendor_Intel = 32903
    End Enum

    Public Enum PD_Ver_Type As Byte
        ''' <summary>
        ''' Versions are stored zero-based, so PD 3.0 is value 2.
        ''' </summary>
        <Description("PD 1.0")> PD_Ver1_0 = 0
        <Description("PD 2.0")> PD_Ver2_0 = 1
        <Description("PD 3.0")> PD_Ver3_0 = 2
    End Enum
    ''' <summary>
    ''' Holds the V2 and V3 passive-cable layouts side by side. SVID marshals as 10 inline UInt16
    ''' entries and, like the PIN_INFO arrays, is Nothing until it is allocated.
    ''' </summary>
    Structure PD_EMarker
        Public PD_Ver As PD_Ver_Type
        Public ID_VDO As ID_Header_VDO
        Public C_VDO As Cert_Stat_VDO
        Public P_VDO As Product_VDO
        Public PC_V2_VDO As Passive_Cable_VDO_V2
        Public PC_V3_VDO As Passive_Cable_VDO_V3
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)>
        Public SVID() As UInt16
    End Structure
End Class
