Imports System.IO
Imports System.Text.RegularExpressions
Imports WeldaRio

''' <summary>
''' The fail reports, sent to the SMTP stand-in that tests/run starts (it saves under MAIL_DIR).
''' </summary>
Public Class MailTests
    ''' <summary>
    ''' The server saves each message in a folder of its own under this one, so a test finds its
    ''' mail as the single folder that was not there before.
    ''' </summary>
    Private ReadOnly MailDir As String = Environment.GetEnvironmentVariable("MAIL_DIR")

    Public Sub New()
        ' Reports go to the local server through this setting; NoServerMeansFailure changes it and
        ' then puts it back.
        WeldaRio.My.MySettings.Default("SmtpHost") = "localhost"
    End Sub

    ''' <summary>
    ''' Clicks a report button, answers its question, and returns the folder of the mail that came.
    ''' </summary>
    Private Function Report(ByVal Button As Func(Of Button), ByVal Message As String) As String
        ' Folders listed before the click let the new mail be found by difference; SingleOrDefault
        ' gives Nothing when no mail arrived and throws if two did.
        Dim Before = Directory.GetDirectories(MailDir)
        Messages.Clear()
        Answer(Message)
        Run(Sub() Button().PerformClick())
        ' The report's own message ends the send, so the folder is only looked for after it
        ' appears, with a longer limit than usual.
        WaitFor(Function() Messages.Count > 0, 20)
        Return Directory.GetDirectories(MailDir).Except(Before).SingleOrDefault
    End Function

    Private Function Subject(ByVal Mail As String) As String
        ' This takes the Subject header; the \r? outside the group keeps a trailing carriage
        ' return out of the captured text, which Multiline's $ would otherwise leave in.
        Dim Line = Regex.Match(File.ReadAllText(Path.Combine(Mail, "message.eml")), "^Subject: (.*?)\r?$", RegexOptions.Multiline).Groups(1).Value
        ' Only a subject sent as one whole UTF-8 Q-encoded word is decoded; anything else is
        ' returned as it stands.
        Dim Word = Regex.Match(Line, "^=\?utf-8\?Q\?(.*)\?=$")
        If Not Word.Success Then Return Line
        ' The capture group keeps each =XX escape as a piece of its own. An escape becomes one
        ' byte and other text becomes ASCII bytes with _ turned into a space, so =41 gives the
        ' byte 65.
        Dim Bytes = Regex.Split(Word.Groups(1).Value, "(=[0-9A-F]{2})").SelectMany(Function(Piece) If(Piece.StartsWith("="), {Convert.ToByte(Piece.Substring(1), 16)}, Text.Encoding.ASCII.GetBytes(Piece.Replace("_", " "))))
        Return Text.Encoding.UTF8.GetString(Bytes.ToArray)
    End Function

    Private Function Body(ByVal Mail As String) As String
        ' This takes the base64 block after the blank line that follows the first text/html
        ' header; the character class stops at the first character outside base64, such as the
        ' next boundary's dashes.
        Dim Part = Regex.Match(File.ReadAllText(Path.Combine(Mail, "message.eml")), "text/html.*?\r?\n\r?\n([A-Za-z0-9+/=\r\n]+)", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(Part.Groups(1).Value))
    End Function

    <Fact>
    Public Sub CableReportMailsTheFilesTheViewersReadBack()
        CableTest(Cable(0, CABLE_RESULT.CABLE_NONE, EMarker:=2), EMarker(2), EMarker(3))
        WaitFor(Function() Main.TB_Description.Text = "Emarker读取")
        Dim Mail = Report(Function() Main.BTN_FailReport, "cable looks wrong")
        Assert.Equal({"发布成功"}, Messages)
        ' Ordinal order puts the capitals C and V before the lowercase message.eml; the report
        ' must carry exactly the cable record, its text form and both e-marker files.
        Assert.Equal({"C_DATA.bin", "C_DATA.txt", "V2_Data.bin", "V3_Data.bin", "message.eml"}, Directory.GetFiles(Mail).Select(AddressOf Path.GetFileName).OrderBy(Function(Name) Name, StringComparer.Ordinal))
        Assert.Contains("<div>cable looks wrong</div>", Body(Mail))
        Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), "C_DATA.bin")))

        ' The attachments, as decoded by the server, are fed back to the viewers: the e-marker
        ' viewer must read version 3, and the engineering window must read the text dump.
        Answer(Path.Combine(Mail, "C_DATA.bin"), Path.Combine(Mail, "V2_Data.bin"), Path.Combine(Mail, "V3_Data.bin"))
        Run(Sub()
                WeldaRio.My.MyProject.Forms.EmarkerForm.Show()
                WeldaRio.My.MyProject.Forms.EmarkerForm.BTN_V2_Data.PerformClick()
            End Sub)
        Run(Sub() Assert.Equal("3", WeldaRio.My.MyProject.Forms.EmarkerForm.TB_HD_Ver.Text))
        Answer(File.ReadAllText(Path.Combine(Mail, "C_DATA.txt")))
        Run(Sub()
                Main.EngForm.Show()
                Main.EngForm.Btn_Org.PerformClick()
            End Sub)
        Run(Sub() Assert.Equal("无响应", Main.EngForm.TB_RESULT.Text))
    End Sub

    <Fact>
    Public Sub AdapterReportMailsTheRecordAndLogTheIdentificationWindowReads()
        ' PD_Error_Flag 3 is later expected to appear as PD_Error_Flag:3 in the mailed log.
        AdapterTest(Adapter(Vendor_Typedefine.AD_Vendor.AD_Vendor_MDV_20W, 66), PD_Error_Flag:=3)
        WaitFor(Function() Main.TB_AD_Result.Text = "台　湾")
        Dim Mail = Report(Function() Main.BTN_AdapterFailReport, "adapter report")
        Assert.Equal({"发布成功"}, Messages)
        Assert.Equal("MF001：[][20W]：", Subject(Mail))

        Run(Sub() Main.VenderForm.Show())
        Dim Count = Run(Function() CInt(Main.VenderForm.LB_TestCount.Text))
        Answer(Path.Combine(Mail, "AD_INFO.bin"))
        Run(Sub() Main.VenderForm.BTN_FactoryCode_Input_BIN.PerformClick())
        Run(Sub() Assert.Equal(CStr(Count + 1), Main.VenderForm.LB_TestCount.Text))
        Answer(Path.Combine(Mail, "AD_Test_Log.bin"))
        Run(Sub() Main.VenderForm.BTN_AD_Test_Log.PerformClick())
        ' The log window is found as the last open form with that title; its list is the first
        ' control inside its first control.
        Dim Log = Run(Function() Application.OpenForms.Cast(Of Form).Last(Function(F) F.Text = "AD_Test_Log"))
        Assert.Contains("PD_Error_Flag:3", Run(Function() CType(Log.Controls(0).Controls(0), ListBox).Items.Cast(Of String).ToArray))
    End Sub

    <Fact>
    Public Sub NothingIsSentBeforeAResultOrWithoutAMessageAndTheSubjectNamesTheModel()
        ' Before any result (as at the start) neither report asks for a message.
        Run(Sub() Main.ReportChk = False)
        Dim Mails = Directory.GetDirectories(MailDir)
        Answer("before a test")
        Run(Sub() Main.BTN_FailReport.PerformClick())
        Run(Sub() Main.BTN_AdapterFailReport.PerformClick())
        Assert.Equal({"before a test"}, Unused())
        CableTest(Cable(61, CABLE_RESULT.CABLE_ORG))
        WaitFor(Function() Main.TB_RESULT.Text = "原装")
        Messages.Clear()
        ' An empty message stops the report: no message is shown, and no new mail folder appears
        ' within 500 ms.
        Answer("")
        Run(Sub() Main.BTN_FailReport.PerformClick())
        Threading.Thread.Sleep(500)
        Assert.Empty(Messages)
        Assert.Equal(Mails, Directory.GetDirectories(MailDir))

        Dim Info As New CABLE_INFO_OBJ
        Dim Data = Cable(61, CABLE_RESULT.CABLE_ORG)
        ' Only the byte at the marshalled offset of ID_TYPE is set, which adds [C94] to the
        ' subject.
        Data(Runtime.InteropServices.Marshal.OffsetOf(GetType(CABLE_INFO), "ID_TYPE").ToInt32) = CA_ID_TYPES.CA_C94
        Info.FromByte(Data)
        ' This sends directly through MailObject under the given model and returns the subject of
        ' the one new mail; Single fails if none arrived or if several did.
        Dim Send = Function(Model As ConnectDevice)
                       Dim Before = Directory.GetDirectories(MailDir)
                       MainForm.SW_ConnectDeviece = Model
                       Dim Attached = Path.GetTempFileName
                       Call New MailObject().Send("x", New List(Of String) From {Attached}, Info, New Firmware_Version, New Firmware_Version, 1)
                       Return Subject(Directory.GetDirectories(MailDir).Except(Before).Single)
                   End Function
        Try
            Run(Sub()
                    Assert.Equal("MF001：[][61][C94]", Send(ConnectDevice.MF001))
                    Assert.Equal("MF003_Previous：[][61][C94]", Send(ConnectDevice.MF003))
                    Assert.Equal("MF003_V5：[][61][C94]", Send(ConnectDevice.MF003_V5_For_MF001))
                    ' MF003_V5_For_MF003 is the only model whose subject gets no prefix.
                    Assert.Equal("[][61][C94]", Send(ConnectDevice.MF003_V5_For_MF003))
                End Sub)
        Finally
            MainForm.SW_ConnectDeviece = ConnectDevice.MF001
        End Try
    End Sub

    <Fact>
    Public Sub NoServerMeansFailure()
        WeldaRio.My.MySettings.Default("SmtpHost") = "127.0.0.2"
        Try
            Messages.Clear()
            Run(Sub() Call New MailObject().SendAdapterINFO("x", "20", {Path.GetTempFileName}, New Firmware_Version, New Firmware_Version, 1))
            Assert.Equal({"发布失败"}, Messages)
        Finally
            WeldaRio.My.MySettings.Default("SmtpHost") = "localhost"
        End Try
    End Sub
End Class
