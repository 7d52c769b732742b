' Collects adapter test records and turns them into a CSV file, a clipboard block of C-style limit
' assignments, and pop-up views. Records arrive from the main form, from typed hex engineering
' codes or from bin files. Each decoding path follows the same pattern: bytes are padded or read
' to the size of a marshalled structure, decrypted where needed, then mapped with
' StructureConverter onto Adapter_INFO or another structure. Set_AD_INFO is the only place that
' appends a record, and it also keeps that record as TMP_AD_INFO. PD info import and BTN_DataCheck
' later reuse TMP_AD_INFO, and BTN_DataCheck sends it back to the tester in 59-byte chunks. The
' list is created in Load, so the form must load before records arrive, and closing only hides the
' form so the collected data survives.
Imports System.Runtime.InteropServices

Public Class VenCheckForm
    ''' <summary>
    ''' Every collected record, in arrival order. It is Nothing until VenCheckForm_Load creates it,
    ''' and the clear button swaps in a new empty list. CSV export, copied code and the count label
    ''' all read from here.
    ''' </summary>
    Private AD_TestInfo As List(Of Adapter_INFO)
    ''' <summary>
    ''' PD info last read from a bin file; BTN_DataCheck sends its obj bytes as the second stream.
    ''' </summary>
    Private Tmp_PD_INFO As New PD_INFO_OBJ
    ''' <summary>
    ''' Most recent record given to Set_AD_INFO or decoded from a bin factory code. Clearing the
    ''' list does not reset it, so PD info import and BTN_DataCheck keep using it after a clear.
    ''' </summary>
    Private TMP_AD_INFO As Adapter_TypeDefine.Adapter_INFO = StructureInit(Of Adapter_TypeDefine.Adapter_INFO)()
    Private LastFileName As String = ""
    Public Sub New()
        InitializeComponent()
        ' The handler has no Handles clause, so this line is what makes the button respond.
        AddHandler BTN_Get_EngineerCode.Click, AddressOf BTN_Get_EngineerCode_Click
    End Sub
    ''' <summary>
    ''' Asks the tester for its last adapter record; MainForm adds it here when it comes back
    ''' (TestFlag 0 marks the answer as this request's, not a test's).
    ''' </summary>
    Private Sub BTN_Get_EngineerCode_Click(sender As Object, e As EventArgs)
        If MainForm.PlugIN_Flag <> ConnectType.CST_APROM Then
            MainForm.Msg_Box("未連線")
            Return
        End If
        MainForm.TestFlag = 0
        MainForm.g_USB.SetWriteEvent(Sub() MainForm.g_USB.WriteData(CMD.SEND_GET_AdatperData, Nothing))
    End Sub
    Private Sub UpdateCount()
        LB_TestCount.Text = AD_TestInfo.Count
    End Sub
    ''' <summary>
    ''' AD_TestInfo must already exist, so a call before the form has loaded throws
    ''' NullReferenceException. Duplicates are kept, and each call adds one export row and one
    ''' sample to the statistics.
    ''' </summary>
    Public Sub Set_AD_INFO(_AD_INFO As Adapter_TypeDefine.Adapter_INFO)
        AD_TestInfo.Add(_AD_INFO)
        TMP_AD_INFO = _AD_INFO
        UpdateCount()
    End Sub
    ''' <summary>
    ''' Fills both adapter lists from the same enum range, so an index means the same vendor in
    ''' each. The For loop steps by one, so every integer from APPLE_18W to APPLE_35W gets an entry,
    ''' and handlers turn an index back into a vendor by adding one.
    ''' </summary>
    Private Sub CB_AdapterInit()
        For i As Vendor_Typedefine.AD_Vendor = Vendor_Typedefine.AD_Vendor.AD_Vendor_APPLE_18W To Vendor_Typedefine.AD_Vendor.AD_Vendor_APPLE_35W
            CB_Adapter.Items.Add(i.GetEnumDescription)
            CB_ER_Adapter.Items.Add(i.GetEnumDescription)
        Next
    End Sub
    Private Sub VenCheckForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AD_TestInfo = New List(Of Adapter_INFO)
        CB_AdapterInit()
        ' Selecting the first vendor keeps BTN_CopyCode from reading SelectedIndex -1, which would
        ' become vendor value 0.
        CB_Adapter.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds one CSV row: the sample number, then the fields in a fixed order, each followed by a
    ''' comma except the last. The load section depends on MainForm.SW_ConnectDeviece, so row width
    ''' varies. MF001 or MF003 give 30 leading fields, 12 load values and 3 sigmas, then 8 closing
    ''' fields, 53 in all. MF003_V5_For_MF001 gives 30+20+5+8 = 63, and any other device skips the
    ''' section and gives 38.
    ''' </summary>
    Private Function GetValue(Times As Integer, _AD_INFO As Adapter_TypeDefine.Adapter_INFO) As String
        Dim p As String = ""
        p &= Times & ", "
        p &= String.Format("{0}, ", _AD_INFO.MaxWatt)
        p &= String.Format("{0}, {1}, {2}, {3}, {4}, ", _AD_INFO.PD_Capability, _AD_INFO.PD_Accept_Time, _AD_INFO.PD_PSRDY_Time, _AD_INFO.Rising_Time, _AD_INFO.Falling_Time)
        p &= String.Format("{0}, {1}, ", _AD_INFO.Apple_Verify, _AD_INFO.VDM_Time)
        p &= String.Format("{0}, {1}, {2}, ", _AD_INFO.PD_VDM_TEST_FLAG, _AD_INFO.GET_COUNTRY_RSL, _AD_INFO.PING_MSG_RSL)
        ' These arrays are read at indexes 0 to 5, so each must hold at least six entries or the
        ' row throws.
        For i As Integer = 0 To 5
            p &= String.Format("{0}, ", _AD_INFO.PD_SupVolt(i))
        Next
        For i As Integer = 0 To 5
            p &= String.Format("{0}, ", _AD_INFO.PD_SupCurt(i))
        Next
        For i As Integer = 0 To 5
            p &= String.Format("{0}, ", _AD_INFO.PD_OPV(i))
        Next
        Select Case MainForm.SW_ConnectDeviece
            Case ConnectDevice.MF001, ConnectDevice.MF003
                For i As Integer = 0 To 5
                    p &= String.Format("{0}, {1}, ", _AD_INFO.LD_VOL(i), _AD_INFO.LD_CUR(i))
                Next
                For i As Integer = 0 To 2
                    p &= String.Format("{0}, ", _AD_INFO.LD_Sigma(i))
                Next
            Case ConnectDevice.MF003_V5_For_MF001
                For i As Integer = 0 To 9
                    p &= String.Format("{0}, {1}, ", _AD_INFO.LD_VOL(i), _AD_INFO.LD_CUR(i))
                Next
                For i As Integer = 0 To 4
                    p &= String.Format("{0}, ", _AD_INFO.LD_Sigma(i))
                Next
        End Select
        p &= String.Format("{0}, {1}, ", _AD_INFO.OpenSigma, _AD_INFO.OpenSimga_dB)
        p &= String.Format("{0}, {1}, ", _AD_INFO.TSigma, _AD_INFO.LDSimga_dB)
        p &= String.Format("{0}, {1}, ", _AD_INFO.Int_res, _AD_INFO.TPower)
        p &= String.Format("{0}, {1}", _AD_INFO.CC_Floating_Volt, _AD_INFO.CC_5k_Volt)

        Return p
    End Function
    ''' <summary>
    ''' Writes the records, one GetValue row each, to a CSV file the user picks.
    ''' </summary>
    Private Sub BTN_ExportExcel_Click(sender As Object, e As EventArgs) Handles BTN_ExportExcel.Click
        ' With no records the save dialog never opens and nothing is written.
        If AD_TestInfo.Count = 0 Then Return
        Dim obj As SaveFileDialog = New SaveFileDialog() With {
            .Filter = "csv檔 (*.csv)|*.csv"
        }
        If obj.ShowDialog() <> DialogResult.OK Then Return
        ' The index overload of Select numbers rows from 1 in list order. No header line is
        ' written, and an existing file of that name is overwritten.
        IO.File.WriteAllLines(obj.FileName, AD_TestInfo.Select(Function(Info, Idx) GetValue(Idx + 1, Info)))
    End Sub
    Private Sub Get_MinValue()
        Dim MaxRes = AD_TestInfo.Max(Function(AD_INFO) AD_INFO.Int_res)
        Dim SS = AD_TestInfo.FindIndex(Function(AD_INFO) AD_INFO.Int_res = MaxRes)
    End Sub
    Private Sub VenCheckForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close is cancelled and the form is hidden instead, so the same instance, with its
        ' list and last record, is reused when shown again.
        e.Cancel = True
        Me.Hide()
    End Sub
    Private Sub BTN_ClearData_Click(sender As Object, e As EventArgs) Handles BTN_ClearData.Click
        ' TMP_AD_INFO and Tmp_PD_INFO are left as they were; only the record list and its count
        ' start over.
        AD_TestInfo = New List(Of Adapter_INFO)
        UpdateCount()
    End Sub


    ''' <summary>
    ''' Returns one C-style assignment line for an upper limit, ending in CRLF. The custom format
    ''' [0] copies the brackets literally, so GetMaxCode("PD_ACCEPT_TIME", 7.5, 2) yields
    ''' TMP_AD_VData.MAX_PD_ACCEPT_TIME[2] = 7.50; and indexes 2 and 1 give ...[2][1]. An index of
    ''' -1 means none, and the value is rounded to two decimals in the current culture.
    ''' </summary>
    Private Function GetMaxCode(OptionName As String, Value As Single, Optional ArrayIndex_0 As Integer = -1, Optional ArrayIndex_1 As Integer = -1)
        Dim Info As String = ""
        If ArrayIndex_0 <> -1 And ArrayIndex_1 <> -1 Then
            Info &= $"TMP_AD_VData.{"MAX_"}{OptionName}{ArrayIndex_0:[0]}{ArrayIndex_1:[0]} = {Value:0.00};" & vbCrLf
        ElseIf ArrayIndex_0 <> -1 Then
            Info &= $"TMP_AD_VData.{"MAX_"}{OptionName}{ArrayIndex_0:[0]} = {Value:0.00};" & vbCrLf
        Else
            Info &= $"TMP_AD_VData.{"MAX_"}{OptionName} = {Value:0.00};" & vbCrLf
        End If
        Return Info
    End Function
    ''' <summary>
    ''' Same layout as GetMaxCode with a MIN_ prefix, so a limit pair differs only in that prefix.
    ''' </summary>
    Private Function GetMinCode(OptionName As String, Value As Single, Optional ArrayIndex_0 As Integer = -1, Optional ArrayIndex_1 As Integer = -1)
        Dim Info As String = ""
        If ArrayIndex_0 <> -1 And ArrayIndex_1 <> -1 Then
            Info &= $"TMP_AD_VData.{"MIN_"}{OptionName}{ArrayIndex_0:[0]}{ArrayIndex_1:[0]} = {Value:0.00};" & vbCrLf
        ElseIf ArrayIndex_0 <> -1 Then
            Info &= $"TMP_AD_VData.{"MIN_"}{OptionName}{ArrayIndex_0:[0]} = {Value:0.00};" & vbCrLf
        Else
            Info &= $"TMP_AD_VData.{"MIN_"}{OptionName} = {Value:0.00};" & vbCrLf
        End If
        Return Info
    End Function
    ''' <summary>
    ''' Returns the plain average of the list plus the lowest and highest samples within 75% to 125%
    ''' of it, so outliers widen neither limit. Example: 10, 10, 11, 13 averages 11, the band is
    ''' 8.25 to 13.75, so Min is 10 and Max is 13. With 10, 11, 12, 40 the average is 18.25 and no
    ''' sample lies in 13.69 to 22.81, so all three come back 0. A zero average, or an empty list
    ''' where Average throws, also yields zeros.
    ''' </summary>
    Private Sub GetMinMax(ByRef TestList As List(Of Single), ByRef AVG As Single, ByRef Min As Single, ByRef Max As Single)
        Try
            Dim IsError As Boolean = False
            AVG = TestList.Average()
            Dim Tmp_AVG As Single = AVG
            If Tmp_AVG <> 0 Then
                ' The count check keeps Min and Max from running on an empty selection.
                If TestList.Where(Function(Item) Item >= Tmp_AVG * 0.75 And Item <= Tmp_AVG * 1.25).Count <> 0 Then
                    Min = TestList.Where(Function(Item) Item >= Tmp_AVG * 0.75 And Item <= Tmp_AVG * 1.25).Min(Function(Item) Item)
                    Max = TestList.Where(Function(Item) Item >= Tmp_AVG * 0.75 And Item <= Tmp_AVG * 1.25).Max()
                Else
                    IsError = True
                End If
            Else
                IsError = True
            End If
            If IsError Then
                AVG = 0 : Min = 0 : Max = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.ToString)
            AVG = 0 : Min = 0 : Max = 0
        End Try

    End Sub
    ''' <summary>
    ''' UInt16 overload, used for VDM_Time, with the same band rule. Average, Min and Max come back
    ''' as Single.
    ''' </summary>
    Private Sub GetMinMax(ByRef TestList As List(Of UInt16), ByRef AVG As Single, ByRef Min As Single, ByRef Max As Single)
        Try
            Dim IsError As Boolean = False
            AVG = TestList.Average(Function(Item) Item)
            Dim Tmp_AVG As Single = AVG
            If Tmp_AVG <> 0 Then
                If TestList.Where(Function(Item) Item >= Tmp_AVG * 0.75 And Item <= Tmp_AVG * 1.25).Count <> 0 Then
                    Min = TestList.Where(Function(Item) Item >= Tmp_AVG * 0.75 And Item <= Tmp_AVG * 1.25).Min(Function(Item) Item)
                    Max = TestList.Where(Function(Item) Item >= Tmp_AVG * 0.75 And Item <= Tmp_AVG * 1.25).Max(Function(Item) Item)
                Else
                    IsError = True
                End If
            Else
                IsError = True
            End If
            If IsError Then
                AVG = 0 : Min = 0 : Max = 0
            End If
        Catch ex As Exception
            Debug.Print(ex.ToString)
            AVG = 0 : Min = 0 : Max = 0
        End Try

    End Sub
    ''' <summary>
    ''' Builds a block of C assignments for the selected vendor and copies it to the clipboard.
    ''' Fixed fields come from the first record only. Timing fields become MIN_/MAX_ limits from
    ''' GetMinMax over all records, while power and sigma fields become averages. An exception
    ''' before SetText is shown and the clipboard is not touched.
    ''' </summary>
    Private Sub BTN_CopyCode_Click(sender As Object, e As EventArgs) Handles BTN_CopyCode.Click
        If AD_TestInfo.Count = 0 Then Return
        Try
            Dim Copy_Code As String = ""
            ' GetMinMax writes average, min and max into PowerAVG, Avg and Info in that order, so
            ' below Avg holds the lower limit and Info the upper.
            Dim Avg, PowerAVG As Single
            Dim Info As Single

            Dim Li1 As List(Of Single)
            Dim Li2 As List(Of UInt16)


            ' The combo index plus one is cast to AD_Vendor, and its description follows the
            ' AD_Vendor_ prefix to form the C name.
            Copy_Code &= "TMP_AD_VData.VendorType = " & "AD_Vendor_" & CType(CB_Adapter.SelectedIndex + 1, Vendor_Typedefine.AD_Vendor).GetEnumDescription & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.MaxWatt = " & AD_TestInfo(0).MaxWatt & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.OCP = " & AD_TestInfo(0).OCP & ";" & vbCrLf
            ' QC checking is turned on when the first record's version byte is 2 or more.
            Copy_Code &= "TMP_AD_VData.Check_QC = " & IIf(AD_TestInfo(0).Version(0) >= 2, 1, 0) & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.QC_Ver = " & AD_TestInfo(0).Version(0) & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.QC_Type[0] = " & AD_TestInfo(0).QC2_0(0) & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.QC_Type[1] = " & AD_TestInfo(0).QC2_0(1) & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.QC_Type[2] = " & AD_TestInfo(0).QC2_0(2) & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.PD_Capability = " & AD_TestInfo(0).PD_Capability & ";" & vbCrLf
            ' PD info checking is turned on when the first record has a VDM_Time above zero.
            Copy_Code &= "TMP_AD_VData.Check_PD_INFO = " & IIf(AD_TestInfo(0).VDM_Time > 0, 1, 0) & ";" & vbCrLf
            Copy_Code &= "TMP_AD_VData.APPLE_Verify = " & AD_TestInfo(0).Apple_Verify & ";" & vbCrLf
            Copy_Code &= "/*================================================================*/" & vbCrLf
            PowerAVG = 0 : Avg = 0 : Info = 0

            Li2 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.VDM_Time).ToList
            GetMinMax(Li2, PowerAVG, Avg, Info)
            ' VDM limits appear only when GetMinMax succeeded. The limits below are always
            ' written, as 0.00 when it failed.
            If PowerAVG <> 0 Then
                Copy_Code &= GetMinCode("PD_VMD_TIME", Avg)
                Copy_Code &= GetMaxCode("PD_VMD_TIME", Info)
            End If
            Copy_Code &= vbCrLf

            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.PD_Accept_Time).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= GetMinCode("PD_ACCEPT_TIME", Avg)
            Copy_Code &= GetMaxCode("PD_ACCEPT_TIME", Info)
            Copy_Code &= vbCrLf

            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.PD_PSRDY_Time).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= GetMinCode("PD_PSRDY_TIME", Avg)
            Copy_Code &= GetMaxCode("PD_PSRDY_TIME", Info)
            Copy_Code &= "/*================================================================*/" & vbCrLf

            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.Rising_Time).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= GetMinCode("RASING_TIME", Avg)
            Copy_Code &= GetMaxCode("RASING_TIME", Info)

            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.Falling_Time).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= GetMinCode("FALLING_TIME", Avg)
            Copy_Code &= GetMaxCode("FALLING_TIME", Info)
            Copy_Code &= "/*================================================================*/" & vbCrLf

            ' Only the average is used for these three fields. It is the mean of the whole list,
            ' but it is 0 when no sample lies in the band.
            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.TPower).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= "TMP_AD_VData.AVG_TPower = " & PowerAVG & ";" & vbCrLf

            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.TSigma).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= "TMP_AD_VData.AVG_TSigma = " & PowerAVG & ";" & vbCrLf

            Li1 = AD_TestInfo.Select(Function(AD_INFO) AD_INFO.OpenSigma).ToList
            GetMinMax(Li1, PowerAVG, Avg, Info)
            Copy_Code &= "TMP_AD_VData.AVG_OpenSigma = " & PowerAVG & ";" & vbCrLf

            Clipboard.SetText(Copy_Code)
            MainForm.Msg_Box("複製成功")
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Parses a space-separated hex engineering code, decrypts it and adds the Adapter_INFO held in
    ''' its Data as a new record. For example, 0A FF 03 gives bytes 10, 255 and 3, then zeros up to
    ''' the FactoryCode size. A token that is not a hex byte throws and is shown.
    ''' </summary>
    Private Sub BTN_FactoryCode_Input_Click(sender As Object, e As EventArgs) Handles BTN_FactoryCode_Input.Click
        Dim Tmp_Code = InputBox("請輸入工程代碼", "輸入視窗")
        If String.IsNullOrEmpty(Tmp_Code) Then Return
        Dim _AD_INFO As Adapter_INFO = StructureInit(Of Adapter_INFO)
        Dim Fac_Code = StructureInit(Of Adapter_TypeDefine.FactoryCode)
        Try
            Dim Slice_Str = Tmp_Code.Split(" ")
            Dim Code_List As New List(Of Byte)
            For Each Str As String In Slice_Str
                Code_List.Add(Convert.ToByte(Str, 16))
            Next
            ' A code is shorter than FactoryCode, whose Data holds up to 1000 bytes: the rest reads as zero.
            Code_List.AddRange(New Byte(Math.Max(0, Marshal.SizeOf(Fac_Code) - Code_List.Count) - 1) {})
            ' When the code is longer than FactoryCode, Math.Max makes the padding empty and the
            ' whole list goes to FromByte.
            Fac_Code = StructureConverter.FromByte(Of Adapter_TypeDefine.FactoryCode)(Code_List)
            Fac_Code = EngineeringCode_Define.EngineeringDecrypt(Fac_Code)
            _AD_INFO = StructureConverter.FromByte(Of Adapter_INFO)(Fac_Code.Data)
            ' Unlike the bin import, this leaves the main form's display unchanged.
            Set_AD_INFO(_AD_INFO)
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the error limits stored for the chosen vendor. Labels are blanked first, so a vendor
    ''' with no entry, or with only one voltage, doesn't keep the previous vendor's values. Only
    ''' direct children of each group box are scanned.
    ''' </summary>
    Private Sub CB_ER_Adapter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_ER_Adapter.SelectedIndexChanged
        Dim Tmp_SelectVendor As AD_Vendor = CB_ER_Adapter.SelectedIndex + 1
        For Each Obj In GB_110V.Controls
            If TypeOf (Obj) Is Label Then
                Dim LB As Label = DirectCast(Obj, Label)
                If LB.Name.Contains("LB_110V") Then LB.Text = ""
            End If
        Next
        For Each Obj In GB_220V.Controls
            If TypeOf (Obj) Is Label Then
                Dim LB As Label = DirectCast(Obj, Label)
                If LB.Name.Contains("LB_220V") Then LB.Text = ""
            End If
        Next
        ' If several entries match the vendor at one voltage, the last one in Data is shown.
        For Each ErrorInfo As STR_Adapter_Error In MainForm.AD_ERR_INFO.Data
            If Tmp_SelectVendor = ErrorInfo.VendorType Then
                If ErrorInfo.Sup_Volt = AD_Support_Volt_TYPE.AD_110V Then
                    LB_110V_Vendor.Text = ErrorInfo.VendorType.GetEnumDescription
                    LB_110V_ErrOption.Text = ErrorInfo.Error_Mask.GetEnumDescription
                    LB_110V_MinValue.Text = String.Format("{0:0.0000}", ErrorInfo.Min_Value)
                    LB_110V_MaxValue.Text = String.Format("{0:0.0000}", ErrorInfo.Max_Value)
                    LB_110V_TestValue.Text = String.Format("{0:0.0000}", ErrorInfo.Test_Value)
                ElseIf ErrorInfo.Sup_Volt = AD_Support_Volt_TYPE.AD_220V Then
                    LB_220V_Vendor.Text = ErrorInfo.VendorType.GetEnumDescription
                    LB_220V_ErrOption.Text = ErrorInfo.Error_Mask.GetEnumDescription
                    LB_220V_MinValue.Text = String.Format("{0:0.0000}", ErrorInfo.Min_Value)
                    LB_220V_MaxValue.Text = String.Format("{0:0.0000}", ErrorInfo.Max_Value)
                    LB_220V_TestValue.Text = String.Format("{0:0.0000}", ErrorInfo.Test_Value)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Replaces MainForm.AD_ERR_INFO with the table from a bin file. The labels aren't refreshed
    ''' here; they update the next time the vendor selection changes.
    ''' </summary>
    Private Sub BTN_ERR_INFO_Input_Click(sender As Object, e As EventArgs) Handles BTN_ERR_INFO_Input.Click
        Try
            Dim obj As OpenFileDialog = New OpenFileDialog() With {
                .Filter = "bin檔 (*.bin)|*.bin"
            }
            If obj.ShowDialog() <> DialogResult.OK Then Return

            Dim sr As IO.FileStream = New IO.FileStream(obj.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            ' Reads exactly as many bytes as the structure, and extra file bytes are ignored.
            ' ReadByte returns -1 past end of file, which cannot be stored in a Byte, so a short
            ' file throws, which is shown, and AD_ERR_INFO stays unchanged.
            Dim bData As Byte() = New Byte(Marshal.SizeOf(MainForm.AD_ERR_INFO) - 1) {}
            Using sr
                For i As Integer = 0 To bData.Length - 1
                    bData(i) = CInt(sr.ReadByte())
                Next
            End Using
            MainForm.AD_ERR_INFO = StructureConverter.FromByte(Of Vendor_Typedefine.STR_AD_ERR_INFO)(bData)
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString)
        End Try
    End Sub
    Private Sub BTN_PD_INFO_Input_Click(sender As Object, e As EventArgs) Handles BTN_PD_INFO_Input.Click
        Dim obj As OpenFileDialog = New OpenFileDialog() With {
            .Filter = "bin檔 (*.bin)|*.bin"
        }
        If obj.ShowDialog() = DialogResult.OK Then
            ' Reads exactly one PD_INFO_Byte structure from the start of the file, then pairs it
            ' with the last loaded adapter record for the main form. A file shorter than the
            ' structure is reported and changes nothing shown.
            Tmp_PD_INFO = New PD_INFO_OBJ
            Dim bData As Byte() = New Byte(Marshal.SizeOf(Tmp_PD_INFO.obj) - 1) {}
            Try
                Using sr As IO.FileStream = New IO.FileStream(obj.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    For i As Integer = 0 To bData.Length - 1
                        bData(i) = CInt(sr.ReadByte())
                    Next
                End Using
            Catch ex As Exception
                MainForm.Msg_Box(ex.ToString)
                Return
            End Try
            Tmp_PD_INFO.obj = StructureConverter.FromByte(Of Adapter_TypeDefine.PD_INFO_Byte)(bData)
            Tmp_PD_INFO.ConvertToString()
            MainForm.VenderForm.Visible = True
            ' TMP_AD_INFO is whichever record came last, from the tester, a typed code or a bin
            ' file. It goes to VenderForm.Set_AD_INFO and to the main display together with this
            ' PD info.
            MainForm.VenderForm.Set_AD_INFO(TMP_AD_INFO)
            MainForm.AD_INFO_TO_UI(TMP_AD_INFO)
            MainForm.AD_PD_INFO_TO_UI(Tmp_PD_INFO, TMP_AD_INFO.SN_DATE_RSL)
            MainForm.TabControl1.SelectTab(2)
        End If
    End Sub
    ''' <summary>
    ''' Reads an encrypted FactoryCode from a bin file and decrypts it. It then decodes the
    ''' Adapter_INFO in its Data, appends it to the list and shows it on the main form.
    ''' </summary>
    Private Sub BTN_FactoryCode_Input_BIN_Click(sender As Object, e As EventArgs) Handles BTN_FactoryCode_Input_BIN.Click
        Try
            Dim obj As OpenFileDialog = New OpenFileDialog() With {
                .Filter = "bin檔 (*.bin)|*.bin"
            }
            If obj.ShowDialog() <> DialogResult.OK Then Return
            TMP_AD_INFO = StructureConverter.StructureInit(Of Adapter_TypeDefine.Adapter_INFO)()
            Dim Fac_Code = StructureInit(Of Adapter_TypeDefine.FactoryCode)
            Dim sr As IO.FileStream = New IO.FileStream(obj.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim bData As Byte() = New Byte(Marshal.SizeOf(Fac_Code) - 1) {}
            ' This loop runs over the file length, not the buffer. A shorter file leaves the
            ' trailing bytes zero. A longer one throws, which is shown, leaving TMP_AD_INFO as
            ' reset above.
            Using sr
                For i As Long = 0 To sr.Length - 1
                    bData(i) = CInt(sr.ReadByte())
                Next
            End Using
            Fac_Code = StructureConverter.FromByte(Of Adapter_TypeDefine.FactoryCode)(bData)
            Fac_Code = EngineeringCode_Define.EngineeringDecrypt(Fac_Code)
            TMP_AD_INFO = StructureConverter.FromByte(Of Adapter_INFO)(Fac_Code.Data)
            Set_AD_INFO(TMP_AD_INFO)
            MainForm.AD_INFO_TO_UI(TMP_AD_INFO)
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a separate, non-modal window listing the log, and each call opens a new one. It shows
    ''' retry counts and flags, the three sample arrays, then one list box per source-format entry
    ''' with RCMD, ADDR and payload words as 8-digit hex. The 0 format has no effect on a string
    ''' argument, so an RCMD of &amp;H1A2 shows as RCMD[0]:0x000001A2.
    ''' </summary>
    Private Sub AD_Test_Log_Show(TMP_AD_Test_Log As STR_Adapter_Test_Log)
        Dim NewWindows As New Form
        Dim FlowLP As New FlowLayoutPanel
        Dim VolStr As String

        Dim LB As New ListBox()
        LB.Size = New Size(200, 100)
        LB.Items.Add(String.Format("PD_Retry:{0}", TMP_AD_Test_Log.PD_Retry))
        LB.Items.Add(String.Format("PD_HardResetRetry:{0}", TMP_AD_Test_Log.PD_HardResetRetry))
        LB.Items.Add(String.Format("PD_Error_Flag:{0}", TMP_AD_Test_Log.PD_Error_Flag))
        FlowLP.Controls.Add(LB)

        LB = New ListBox()
        LB.Size = New Size(200, 100)
        For i As Integer = 0 To TMP_AD_Test_Log.OpenCurt.Length - 1
            LB.Items.Add(String.Format("OpenCurt[{0}]:{1:0.000}", i, TMP_AD_Test_Log.OpenCurt(i)))
        Next
        FlowLP.Controls.Add(LB)
        LB = New ListBox()
        LB.Size = New Size(200, 100)
        For i As Integer = 0 To TMP_AD_Test_Log.PD_Accept_Time.Length - 1
            LB.Items.Add(String.Format("Accept_Time[{0}]:{1:0.00}", i, TMP_AD_Test_Log.PD_Accept_Time(i)))
        Next
        FlowLP.Controls.Add(LB)
        LB = New ListBox()
        LB.Size = New Size(200, 100)
        For i As Integer = 0 To TMP_AD_Test_Log.PD_PSRDY_Time.Length - 1
            LB.Items.Add(String.Format("PSRDY_Time[{0}]:{1:0.00}", i, TMP_AD_Test_Log.PD_PSRDY_Time(i)))
        Next
        FlowLP.Controls.Add(LB)
        For i As Integer = 0 To TMP_AD_Test_Log.SRC_FMT.Length - 1
            LB = New ListBox()
            LB.Size = New Size(200, 100)
            VolStr = Hex(TMP_AD_Test_Log.SRC_FMT(i).RCMD).PadLeft(8, "0")
            LB.Items.Add(String.Format("RCMD[{0}]:0x{1:0}", i, VolStr))
            VolStr = Hex(TMP_AD_Test_Log.SRC_FMT(i).ADDR).PadLeft(8, "0")
            LB.Items.Add(String.Format("ADDR[{0}]:0x{1:0}", i, VolStr))
            For j As Integer = 0 To TMP_AD_Test_Log.SRC_FMT(i).Payload.Length - 1
                VolStr = Hex(TMP_AD_Test_Log.SRC_FMT(i).Payload(j)).PadLeft(8, "0")
                LB.Items.Add(String.Format("Payload[{0}]:0x{1:0}", j, VolStr))
            Next
            FlowLP.Controls.Add(LB)
        Next
        FlowLP.Dock = DockStyle.Fill
        FlowLP.FlowDirection = FlowDirection.TopDown
        NewWindows.Controls.Add(FlowLP)
        NewWindows.Text = "AD_Test_Log"
        NewWindows.Show()
    End Sub
    ''' <summary>
    ''' Loads an encrypted test log. Bytes are read up to the file length into a buffer the size of
    ''' the structure. A shorter file is zero-padded before decryption, and a longer one throws and
    ''' is shown. The whole buffer is decrypted before mapping.
    ''' </summary>
    Private Sub BTN_AD_Test_Log_Click(sender As Object, e As EventArgs) Handles BTN_AD_Test_Log.Click
        Try
            Dim obj As OpenFileDialog = New OpenFileDialog() With {
                .Filter = "bin檔 (*.bin)|*.bin"
            }
            If obj.ShowDialog() <> DialogResult.OK Then Return
            Dim AD_Test_Log = StructureInit(Of STR_Adapter_Test_Log)
            Dim sr As IO.FileStream = New IO.FileStream(obj.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim bData As Byte() = New Byte(Marshal.SizeOf(AD_Test_Log) - 1) {}
            Using sr
                For i As Long = 0 To sr.Length - 1
                    bData(i) = sr.ReadByte()
                Next
            End Using
            bData = Decrypt.DecryptData(bData)
            AD_Test_Log = StructureConverter.FromByte(Of STR_Adapter_Test_Log)(bData)
            AD_Test_Log_Show(AD_Test_Log)
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a non-modal window for a test-box record. Shifts bind tighter than And, so ChargeType
    ''' bit 1 shows as PD and bit 2 as QC, and a value of 6 shows both as 1. Each port value i up to
    ''' 6 lists PortType bit (i And 7).
    ''' </summary>
    Private Sub F_AD_INFO_Show(TMP_AD_INFO As Factory_AD_INFO)
        Dim NewWindows As New Form
        Dim FlowLP As New FlowLayoutPanel

        Dim LB As New ListBox()
        LB.Size = New Size(200, 100)
        LB.Items.Add(String.Format("VendorType:{0}", TMP_AD_INFO.VendorType.GetEnumDescription))
        LB.Items.Add(String.Format("PD:{0}", TMP_AD_INFO.ChargeType >> 1 And 1))
        LB.Items.Add(String.Format("QC:{0}", TMP_AD_INFO.ChargeType >> 2 And 1))
        LB.Items.Add(String.Format("OCP:{0}", TMP_AD_INFO.OCP))
        LB.Items.Add(String.Format("MaxWatt:{0} W", TMP_AD_INFO.MaxWatt))
        FlowLP.Controls.Add(LB)

        LB = New ListBox()
        LB.Size = New Size(200, 100)
        LB.Items.Add(String.Format("Port Type"))
        For i As AD_PORT_TYPE = AD_PORT_TYPE.AD_PORT_OTH To 6
            LB.Items.Add(String.Format("{0}:{1}", i.GetEnumDescription, TMP_AD_INFO.PortType >> (i And 7) And &H1))
        Next
        FlowLP.Controls.Add(LB)

        LB = New ListBox()
        LB.Size = New Size(200, 100)
        LB.Items.Add(String.Format("QC"))
        LB.Items.Add(String.Format("Version:{0}", TMP_AD_INFO.Version(0)))
        For i As QC_Volt = QC_Volt.QC_5V To 3
            LB.Items.Add(String.Format("{0}:{1}", i.GetEnumDescription, TMP_AD_INFO.QC2_0(i)))
        Next
        FlowLP.Controls.Add(LB)

        LB = New ListBox()
        LB.Size = New Size(200, 100)
        LB.Items.Add(String.Format("PD"))
        LB.Items.Add(String.Format("VDM_Flag:{0}", TMP_AD_INFO.VDM_FLAG))
        LB.Items.Add(String.Format("VDM_Time:{0} ms", TMP_AD_INFO.VDM_Time))
        LB.Items.Add(String.Format("PD_Accept_Time:{0:0.00} ms", TMP_AD_INFO.PD_Accept_Time))
        LB.Items.Add(String.Format("PD_PSRDY_Time:{0:0.00} ms", TMP_AD_INFO.PD_PSRDY_Time))
        LB.Items.Add(String.Format("Rising_Time:{0:0.00} ms", TMP_AD_INFO.Rising_Time))
        LB.Items.Add(String.Format("Falling_Time:{0:0.00} ms", TMP_AD_INFO.Falling_Time))
        LB.Items.Add(String.Format("CC_Floating_Volt:{0:0.00} V", TMP_AD_INFO.CC_Floating_Volt))
        LB.Items.Add(String.Format("CC_5k_Volt:{0:0.00} V", TMP_AD_INFO.CC_5k_Volt))
        LB.Items.Add(String.Format("PD_VDM_TEST_FLAG:{0:0}", TMP_AD_INFO.PD_VDM_TEST_FLAG))
        LB.Items.Add(String.Format("GET_COUNTRY_RSL:{0:0}", TMP_AD_INFO.GET_COUNTRY_RSL))
        LB.Items.Add(String.Format("PING_MSG_RSL:{0:0}", TMP_AD_INFO.PING_MSG_RSL))
        FlowLP.Controls.Add(LB)

        LB = New ListBox()
        LB.Size = New Size(200, 100)
        LB.Items.Add(String.Format("PD_Capability"))
        ' Supply voltage is divided by 10 and current by 100 for display, so stored values 90 and
        ' 300 show as 9.00 V 3.00 A.
        For i As Integer = 0 To 5
            LB.Items.Add(String.Format("{0:0.00} V {1:0.00} A", TMP_AD_INFO.PD_SupVolt(i) / 10, TMP_AD_INFO.PD_SupCurt(i) / 100))
        Next
        FlowLP.Controls.Add(LB)

        FlowLP.Dock = DockStyle.Fill
        FlowLP.FlowDirection = FlowDirection.TopDown
        NewWindows.Controls.Add(FlowLP)
        NewWindows.Text = "AD_Test_Log"
        NewWindows.Show()

    End Sub
    ''' <summary>
    ''' Same hex-code parsing as BTN_FactoryCode_Input_Click, but the decrypted Data is read as
    ''' Factory_AD_INFO and only shown. Nothing is added to the record list.
    ''' </summary>
    Private Sub BTN_TestBox_EC_Code_Click(sender As Object, e As EventArgs) Handles BTN_TestBox_EC_Code.Click
        Dim InfoStr As String = "請輸入測試盒工程代碼。" & vbCrLf &
            "每一行最後一位為CRC驗證碼，請勿輸入。"
        Dim Tmp_Code = InputBox(InfoStr, "輸入視窗")
        If String.IsNullOrEmpty(Tmp_Code) Then Return
        Dim AD_INFO As Adapter_TypeDefine.Factory_AD_INFO = StructureConverter.StructureInit(Of Adapter_TypeDefine.Factory_AD_INFO)()
        Dim Fac_Code = StructureInit(Of Adapter_TypeDefine.FactoryCode)
        Try
            Dim Slice_Str = Tmp_Code.Split(" ")
            Dim Code_List As New List(Of Byte)
            For Each Str As String In Slice_Str
                Code_List.Add(Convert.ToByte(Str, 16))
            Next
            ' A code is shorter than FactoryCode, whose Data holds up to 1000 bytes: the rest reads as zero.
            Code_List.AddRange(New Byte(Math.Max(0, Marshal.SizeOf(Fac_Code) - Code_List.Count) - 1) {})
            Fac_Code = StructureConverter.FromByte(Of Adapter_TypeDefine.FactoryCode)(Code_List)
            Fac_Code = EngineeringCode_Define.EngineeringDecrypt(Fac_Code)
            AD_INFO = StructureConverter.FromByte(Of Adapter_TypeDefine.Factory_AD_INFO)(Fac_Code.Data)
            F_AD_INFO_Show(AD_INFO)
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends TMP_AD_INFO, then Tmp_PD_INFO.obj, to the tester as two packet streams, command 251
    ''' then 252, with no wait for replies here. Each 60-byte packet holds a sequence number in byte
    ''' 0, restarting at 0 for each stream, followed by up to 59 data bytes.
    ''' </summary>
    Private Sub BTN_DataCheck_Click(sender As Object, e As EventArgs) Handles BTN_DataCheck.Click
        If MainForm.PlugIN_Flag <> ConnectType.CST_APROM Then
            MainForm.Msg_Box("未連線")
            Return
        End If
        Dim All_Lens As UInt32
        Dim Len As Byte
        Dim TX_RX_Data As Byte()
        Dim Data_Done As Boolean
        Dim TX_RXCount As Byte

        '同步USB_PD相關資訊
        Dim USBPD_Data As Byte() = StructureConverter.GetBytes(TMP_AD_INFO)
        ' One buffer is reused for every packet of both streams.
        TX_RX_Data = New Byte(59) {}
        Data_Done = False
        Len = 59 : All_Lens = 0 : TX_RXCount = 0
        Do
            TX_RX_Data(0) = TX_RXCount
            ' The last chunk is cut to what remains. For a 130-byte structure the packets carry
            ' 59, 59 and 12 bytes, numbered 0, 1 and 2.
            If All_Lens + Len > USBPD_Data.Length Then
                Len = USBPD_Data.Length - All_Lens
                Data_Done = True
            End If
            For i As Integer = 0 To Len - 1
                TX_RX_Data(i + 1) = USBPD_Data(All_Lens + i)
            Next
            All_Lens += Len
            TX_RXCount += 1
            MainForm.g_USB.WriteData(251, TX_RX_Data)
            If Data_Done Then
                Exit Do
            End If
        Loop

        ' Len, All_Lens and the counter are reset first; without that, this stream would start
        ' numbering and reading where the first one stopped.
        USBPD_Data = StructureConverter.GetBytes(Tmp_PD_INFO.obj)
        Data_Done = False
        Len = 59 : All_Lens = 0 : TX_RXCount = 0
        Do
            TX_RX_Data(0) = TX_RXCount
            If All_Lens + Len > USBPD_Data.Length Then
                Len = USBPD_Data.Length - All_Lens
                Data_Done = True
            End If
            For i As Integer = 0 To Len - 1
                TX_RX_Data(i + 1) = USBPD_Data(All_Lens + i)
            Next
            All_Lens += Len
            TX_RXCount += 1
            MainForm.g_USB.WriteData(252, TX_RX_Data)
            If Data_Done Then
                Exit Do
            End If
        Loop
    End Sub
End Class
