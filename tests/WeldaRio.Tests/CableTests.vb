Imports System.IO
Imports WeldaRio

Public Class CableTests
    <Fact>
    Public Sub CableTestShowsTheResultAndItsCodeOpensInTheEngineeringWindow()
        ' The same score, 87, and the CABLE_ORG result are expected back at the end in the record
        ' that 韌體驗證 sends to the tester.
        CableTest(Cable(87, CABLE_RESULT.CABLE_ORG))
        ' The result arrives asynchronously, so it is polled before the other boxes are read.
        WaitFor(Function() Main.TB_RESULT.Text = "原装")
        Run(Sub()
                Assert.Equal("05", Main.TB_VID.Text)
                Assert.StartsWith("ASN-A2002", Main.TB_ASN.Text)
                Assert.Equal("PC-ORG-60W", Main.TB_ProductCode.Text)
            End Sub)
        Click(Function() Main.TB_CableEngineerCode)
        Run(Sub()
                Assert.True(Main.EngForm.Visible)
                Assert.Equal("原装", Main.EngForm.TB_RESULT.Text)
                Main.BTN_CopyCode.PerformClick()
                ' The copy button is expected to put exactly the code box's text on the clipboard
                ' and to report 複製成功.
                Assert.Equal(Main.TB_CableEngineerCode.Text, Clipboard.GetText())
            End Sub)
        Assert.Contains("複製成功", Messages)

        ' 解密 reads the code back as typed; 韌體驗證 sends the record to the tester, which answers it.
        Dim Code = Run(Function() Main.TB_CableEngineerCode.Text)
        CableTest(Cable(40, CABLE_RESULT.CABLE_Flat_Imitation))
        WaitFor(Function() Main.TB_RESULT.Text = "平仿")
        Answer(Code)
        Run(Sub() Main.EngForm.BTN_Decrept.PerformClick())
        Run(Sub() Assert.Equal("原装", Main.EngForm.TB_RESULT.Text))
        ' 源碼 reads a raw dump; each decode appends a line to TrimLog.txt.
        Answer(String.Join(" ", Cable(30, CABLE_RESULT.CABLE_High_Imitation).Select(Function(B) B.ToString("X2"))))
        Run(Sub() Main.EngForm.Btn_Org.PerformClick())
        Run(Sub() Assert.Equal("高仿", Main.EngForm.TB_RESULT.Text))
        ' A last line that starts with 30, the score of the dumped record, shows that the line was
        ' appended by this decode.
        Assert.StartsWith("30,", File.ReadAllLines("TrimLog.txt").Last)
        Answer(Code)
        Run(Sub() Main.EngForm.BTN_Decrept.PerformClick())
        ' The file is deleted first, so the read below can only see what 韌體驗證 sends and not a
        ' record left from earlier.
        File.Delete(Path.Combine(TesterDir, "RCV_TEST_INFO.bin"))
        Run(Sub() Main.EngForm.BTN_DataCheck.PerformClick())
        ' The main window going back from 平仿 to 原装 shows that the tester answered the decoded
        ' 87-point record.
        WaitFor(Function() Main.TB_RESULT.Text = "原装")
        Dim Sent = StructureConverter.FromByte(Of CABLE_INFO)(File.ReadAllBytes(Path.Combine(TesterDir, "RCV_TEST_INFO.bin")))
        Assert.Equal({87, CABLE_RESULT.CABLE_ORG}, {Sent.Score, Sent.Final_Result})
    End Sub

    <Fact>
    Public Sub ABadChecksumIsReportedAndEmptiesTheResult()
        CableTest(Cable(87, CABLE_RESULT.CABLE_ORG))
        WaitFor(Function() Main.TB_RESULT.Text = "原装")
        Messages.Clear()
        ' Checksum 1234 makes the record fail to parse; once 無法解析 appears, the earlier 原装 must
        ' have been cleared rather than kept.
        CableTest(Cable(40, CABLE_RESULT.CABLE_Flat_Imitation, Checksum:=1234))
        WaitFor(Function() Messages.Contains("無法解析"))
        Run(Sub() Assert.Equal("", Main.TB_RESULT.Text))
    End Sub

    <Fact>
    Public Sub AnEMarkerCableOpensTheViewerWhichChoosesV2OrV3()
        ' The cable record marks e-marker 2 and comes with both V2 and V3 data; the V3 data must
        ' read as hardware version 3, and no engineering code is produced.
        CableTest(Cable(0, CABLE_RESULT.CABLE_NONE, EMarker:=2), EMarker(2), EMarker(3))
        WaitFor(Function() Main.TB_Description.Text = "Emarker读取")
        Run(Sub()
                Assert.Equal(3, StructureConverter.FromByte(Of Cable_USBAC_TypeDefine.PD_EMarker)(Main.EM_V3_Data).PC_V3_VDO.HW_Version)
                Assert.Equal("", Main.TB_CableEngineerCode.Text)
            End Sub)
        Click(Function() Main.TB_CableEngineerCode)
        Assert.True(Run(Function() WeldaRio.My.MyProject.Forms.EmarkerForm.Visible))

        ' Each pass writes the three files to a folder of its own and sets the e-marker value to 1
        ' or 2; the viewer must show version 2 for 1 and version 3 for 2, picking the V2 or V3
        ' file by that value.
        For Each PD_Ver As Byte In {1, 2}
            Dim Dir = Directory.CreateDirectory(Path.Combine(TesterDir, "mail" & PD_Ver)).FullName
            File.WriteAllBytes(Path.Combine(Dir, "C.bin"), Cable(0, CABLE_RESULT.CABLE_NONE, EMarker:=PD_Ver))
            File.WriteAllBytes(Path.Combine(Dir, "V2.bin"), EMarker(2))
            File.WriteAllBytes(Path.Combine(Dir, "V3.bin"), EMarker(3))
            Answer(Path.Combine(Dir, "C.bin"), Path.Combine(Dir, "V2.bin"), Path.Combine(Dir, "V3.bin"))
            Run(Sub() WeldaRio.My.MyProject.Forms.EmarkerForm.BTN_V2_Data.PerformClick())
            Run(Sub() Assert.Equal(If(PD_Ver = 1, "2", "3"), WeldaRio.My.MyProject.Forms.EmarkerForm.TB_HD_Ver.Text))
        Next
    End Sub
End Class

Public Class CableRuleTests
    <Fact>
    Public Sub PacketsAreGatheredByIndexAndAMissingOneHoldsTheResult()
        ' Packets are fed straight into the USB read handler, so the test first waits until the
        ' tester is connected as APROM.
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
        Dim Data = Cable(55, CABLE_RESULT.CABLE_TW)
        ' This is the ceiling of length / 58, each packet holding up to 58 bytes; for example, 120
        ' bytes gives (120 + 57) \ 58 = 3 packets.
        Dim Count = (Data.Length + 57) \ 58
        Run(Sub() Main.Clear_CableResult())
        For Index = 0 To Count - 2
            MainForm.g_USB.Do_ReadEvent(Packet(USB_DataType.USB_DTP_C_INFO, Data, Index))
        Next
        ' The 300 ms gives any result time to appear; the box staying empty shows that a set with
        ' a packet missing is not decoded.
        Threading.Thread.Sleep(300)
        Run(Sub() Assert.Equal("", Main.TB_RESULT.Text))
        ' The last one comes.
        MainForm.g_USB.Do_ReadEvent(Packet(USB_DataType.USB_DTP_C_INFO, Data, Count - 1))
        WaitFor(Function() Main.TB_RESULT.Text = "台系")
    End Sub

    <Fact>
    Public Sub CableInfoObjReadsItsStringsAndResults()
        Dim Info = StructureConverter.StructureInit(Of CABLE_INFO)()
        ' The ID is expected as each byte in two uppercase hex digits followed by a space, so the
        ' string ends with a trailing space.
        Info.ID = {&HA, &HFF, 0, 1, 2, 3}
        Info.Final_Result = CABLE_RESULT.CABLE_HEC_TW
        Info.PW_RESULT = PW_RESULT.TP_PW_ORG_Flaw1
        Info.Flaw = 2
        Info.PW_Type = PW_TYPE.TP_PW_PMU
        Info.ID_TYPE = CA_ID_TYPES.CA_C94
        Text.Encoding.ASCII.GetBytes("USB-C").CopyTo(Info.DAT_CIPHER_2, 0)
        Dim Obj As New CABLE_INFO_OBJ
        Obj.FromByte(StructureConverter.GetBytes(Info))
        Assert.Equal({"0A FF 00 01 02 03 ", "台系", "瑕疵2", "PMU", "C94", "USB-C"}, {Obj.ID, Obj.Result, Obj.PW_R, Obj.PW_T, Obj.ID_Type, Obj.CIPH3})
        ' Not genuine, no cipher result: the power type names the copy.
        Info.PW_RESULT = PW_RESULT.TP_PW_OTH
        Info.PW_Type = PW_TYPE.TP_PW_MOS
        Obj.FromByte(StructureConverter.GetBytes(Info))
        Assert.Equal({"平仿", "MOS"}, {Obj.PW_R, Obj.PW_T})
        Info.PW_RESULT = PW_RESULT.TP_PW_NG
        Obj.FromByte(StructureConverter.GetBytes(Info))
        ' TP_PW_NG gives an empty result string but no power type at all (Nothing), not an empty
        ' string.
        Assert.Equal({"", Nothing}, {Obj.PW_R, Obj.PW_T})
    End Sub
End Class
