Imports System.IO
Imports System.Text
Imports WeldaRio

''' <summary>
''' Results as the tester would send them, made with the program's own structures.
''' </summary>
Public Module Samples
    ''' <summary>
    ''' Builds the record from StructureInit, sets the score, result, E-marker version and checksum
    ''' (42348 unless given), and fixes the VID. ASCII texts are copied into the start of ASN and
    ''' DAT_CIPHER_1; CopyTo throws if those arrays are shorter than the texts, 9 and 10 bytes.
    ''' </summary>
    Public Function Cable(ByVal Score As Byte, ByVal Result As CABLE_RESULT, Optional ByVal EMarker As Byte = 0, Optional ByVal Checksum As UShort = 42348) As Byte()
        Dim Info = StructureConverter.StructureInit(Of CABLE_INFO)()
        Info.Score = Score
        Info.Final_Result = Result
        Info.E_Marker_PD_Ver = EMarker
        Info.STR_CHKSUM = Checksum
        Info.VID = 5
        Encoding.ASCII.GetBytes("ASN-A2002").CopyTo(Info.ASN, 0)
        Encoding.ASCII.GetBytes("PC-ORG-60W").CopyTo(Info.DAT_CIPHER_1, 0)
        Return StructureConverter.GetBytes(Info)
    End Function

    Public Function EMarker(ByVal HW_Version As Byte) As Byte()
        Dim Info = StructureConverter.StructureInit(Of Cable_USBAC_TypeDefine.PD_EMarker)()
        ' Both VDO variants get the same hardware version, so either one the program reads gives
        ' the same value.
        Info.PC_V2_VDO.HW_Version = HW_Version
        Info.PC_V3_VDO.HW_Version = HW_Version
        Return StructureConverter.GetBytes(Info)
    End Function

    ''' <summary>
    ''' Runs a cable test (铁头识别, 读码识别) on these results.
    ''' </summary>
    Public Sub CableTest(ByVal Info() As Byte, Optional ByVal V2() As Byte = Nothing, Optional ByVal V3() As Byte = Nothing)
        TesterFile("CABLE_INFO.bin", Info)
        ' When no E-marker bytes are passed, Nothing deletes the file, so a file left by an
        ' earlier test is not read again.
        TesterFile("E_V2.bin", V2)
        TesterFile("E_V3.bin", V3)
        ' The test button is clicked only once the tester shows as connected in APROM.
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
        Run(Sub()
                Main.TabControl1.SelectedTab = Main.TabPage3
                Main.BTN_SendTest.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' One SEND_USB_DATA_RES report as the tester sends it: data type, index, packet count, bytes used, then the bytes.
    ''' </summary>
    Public Function Packet(ByVal DataType As USB_DataType, ByVal Data() As Byte, ByVal Index As Integer) As Byte()
        ' Ceiling division into 58-byte parts. For 100 bytes, (100 + 57) \ 58 = 2 packets, and
        ' index 1 carries the last 42 bytes. Empty data gives a count of 0 and an empty part.
        Dim Count = (Data.Length + 57) \ 58
        Dim Part = Data.Skip(Index * 58).Take(58).ToArray
        ' The array has 65 bytes, indices 0 to 64. Byte 0 stays zero, and a full 58-byte part
        ' fills indices 7 to 64.
        Dim Report(64) As Byte
        Report(1) = CMD.SEND_USB_DATA_RES
        ' These Integer values are narrowed into bytes, so the index and count must stay at or
        ' below 255. A full part gives 58 + 6 = 64.
        Report(2) = Part.Length + 6
        Report(3) = DataType
        Report(4) = Index
        Report(5) = Count
        Report(6) = Part.Length
        Part.CopyTo(Report, 7)
        Return Report
    End Function

    ''' <summary>
    ''' Puts a result file in the stand-in tester's folder; Nothing removes it.
    ''' </summary>
    Public Sub TesterFile(ByVal Name As String, ByVal Data() As Byte)
        ' Start makes sure TesterDir exists and TESTER_DIR is set before any file is written
        ' there.
        Start()
        Dim FullName = Path.Combine(TesterDir, Name)
        ' File.Delete does nothing when the file is missing, so removing a file that is already
        ' absent is harmless.
        If Data Is Nothing Then File.Delete(FullName) Else File.WriteAllBytes(FullName, Data)
    End Sub
End Module

Public Module AdapterSamples
    ''' <summary>
    ''' The whole-array assignments replace arrays outright. Version(0) and PD_OPV are written in
    ''' place, which relies on StructureInit having allocated those arrays.
    ''' </summary>
    Public Function Adapter(ByVal Vendor As Vendor_Typedefine.AD_Vendor, ByVal Score As Byte, Optional ByVal ChargeType As Byte = 6, Optional ByVal VDM_Time As UShort = 120) As Adapter_TypeDefine.Adapter_INFO
        Dim Info = StructureConverter.StructureInit(Of Adapter_TypeDefine.Adapter_INFO)()
        Info.VendorType = Vendor
        Info.Score = Score
        Info.ChargeType = ChargeType
        Info.PortType = 8
        Info.Apple_Verify = 1
        Info.MaxWatt = 20
        Info.OpenVolt = 5.05
        Info.Version(0) = 3
        Info.VDM_Time = VDM_Time
        Info.PD_Capability = 2
        Info.PD_SupVolt = New Byte() {50, 90, 120, 0, 0, 0}
        Info.PD_SupCurt = New UShort() {300, 222, 150, 0, 0, 0}
        Info.PD_OPV(0) = 5.02
        Info.PD_OPV(1) = 9.05
        Info.LD_VOL = New Single() {5, 4.9, 4.8, 4.7, 8.9, 8.8, 0, 0, 0, 0}
        Info.LD_CUR = New Single() {1, 2, 2.9, 3, 2, 2.2, 0, 0, 0, 0}
        Return Info
    End Function

    ''' <summary>
    ''' Runs an adapter test (充电头识别) on this record and waits for its code.
    ''' </summary>
    Public Sub AdapterTest(ByVal Info As Adapter_TypeDefine.Adapter_INFO, Optional ByVal PD_Error_Flag As ULong = 0)
        ' The record and its companion files are written before the button is clicked.
        AdapterTestFiles(Info, PD_Error_Flag)
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
        Run(Sub()
                Main.TabControl1.SelectedTab = Main.Main_AdapterPage
                Main.BTN_AdapterSendTest.PerformClick()
            End Sub)
        ' Returns only once the engineer code box has text, so callers can read the result
        ' straight away.
        WaitFor(Function() Main.TB_AdapterEngineerCode.Text <> "")
    End Sub

    Public Sub AdapterTestFiles(ByVal Info As Adapter_TypeDefine.Adapter_INFO, Optional ByVal PD_Error_Flag As ULong = 0)
        ' Writes the four files together: the given record, a test log with only PD_Error_Flag
        ' set, PD info named "Power Adapter", and an error record straight from StructureInit.
        Dim Log = StructureConverter.StructureInit(Of Adapter_TypeDefine.STR_Adapter_Test_Log)()
        Log.PD_Error_Flag = PD_Error_Flag
        Dim PD = StructureConverter.StructureInit(Of Adapter_TypeDefine.PD_INFO_Byte)()
        Text.Encoding.ASCII.GetBytes("Power Adapter").CopyTo(PD.ProductName, 0)
        TesterFile("Adapter_INFO.bin", StructureConverter.GetBytes(Info))
        TesterFile("AD_Test_Log.bin", StructureConverter.GetBytes(Log))
        TesterFile("PD_INFO.bin", StructureConverter.GetBytes(PD))
        TesterFile("AD_ERR_INFO.bin", StructureConverter.GetBytes(StructureConverter.StructureInit(Of Vendor_Typedefine.STR_AD_ERR_INFO)()))
    End Sub
End Module
