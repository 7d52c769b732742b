Imports System.IO
Imports WeldaRio

''' <summary>
''' The PCBA fixture mode (Factory_Mode ZendaVo with PCBA_Version). In this process the running
''' main window is switched into the mode and back; the mode's start from its .config runs as a
''' process of its own.
''' </summary>
Public Class PCBATests
    ''' <summary>
    ''' My.Forms default instances are kept per thread in Visual Basic, so this property yields the
    ''' window the program actually shows only when it is read on the UI thread; every use below
    ''' therefore sits inside Run or a WaitFor condition.
    ''' </summary>
    Private ReadOnly Property Fixture As PCBA_Form
        Get
            Return WeldaRio.My.MyProject.Forms.PCBA_Form
        End Get
    End Property

    ''' <summary>
    ''' The flags are set on the UI thread. The main window is then hidden and shown again so it
    ''' reacts to them, and the first test checks that it hides itself and shows the fixture
    ''' instead. The Finally block restores the normal mode even when Work fails, so later tests in
    ''' this process find the main window back in charge.
    ''' </summary>
    Private Sub InPCBAMode(ByVal Work As Action)
        Run(Sub()
                Main.Factory_Mode = Factory_Type.ZendaVo
                Main.PCBA_Version = True
                Main.Hide()
                Main.Show()
            End Sub)
        Try
            Work()
        Finally
            Run(Sub()
                    Main.Factory_Mode = Factory_Type.NONE
                    Main.PCBA_Version = False
                    Fixture.Hide()
                    Main.Show()
                End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Flattens all given byte arrays into two-digit upper-case hex separated by single spaces, the
    ''' line format the result files use; for example, Hex({2}, {&amp;H0F, &amp;HA0}) gives "02 0F
    ''' A0".
    ''' </summary>
    Private Function Hex(ParamArray Values()() As Byte) As String
        Return String.Join(" ", Values.SelectMany(Function(V) V).Select(Function(B) B.ToString("X2")))
    End Function

    ''' <summary>
    ''' Each value becomes two bytes through CUShort in BitConverter order, so on a little-endian
    ''' machine 4095 becomes FF 0F. CUShort throws on values outside 0 to 65535; all values used
    ''' here fit.
    ''' </summary>
    Private Function Words(ParamArray Values() As Integer) As Byte()
        Return Values.SelectMany(Function(V) BitConverter.GetBytes(CUShort(V))).ToArray
    End Function

    ''' <summary>
    ''' Each Single becomes four bytes in BitConverter order, so Floats(5, 1) yields eight bytes.
    ''' </summary>
    Private Function Floats(ParamArray Values() As Single) As Byte()
        Return Values.SelectMany(Function(V) BitConverter.GetBytes(V)).ToArray
    End Function

    ''' <summary>
    ''' The tester's result reports for a whole board: code, then the values its handler reads.
    ''' A bad board has every checked value out of its range.
    ''' </summary>
    Private Function Board(ByVal Good As Boolean) As String()
        ' G picks the good or bad value, so each result line is written once for both boards.
        Dim G = Function(GoodValue As Integer, BadValue As Integer) If(Good, GoodValue, BadValue)
        ' Each entry is one line: its code byte or bytes first, then the payload. Codes 19 and 22
        ' carry no payload; their values are read from the adapter record that TestBoard writes
        ' first.
        Return {
            Hex({2}, Words(Enumerable.Range(0, 16).Select(Function(I) If(Not Good, 0, If(I = 7, 3571, If(I = 13, 2400, If(I >= 14, 2040, 4095))))).ToArray)),
            Hex({3}, Words(Enumerable.Range(0, 16).Select(Function(I) If(Not Good, 4095, If(I = 2, 120, If(I = 13, 2400, If(I >= 14, 2040, 0))))).ToArray)),
            Hex({4}, Words(If(Good, {2010, 385, 128, 64, 2010, 385, 128, 64}, {0, 0, 0, 0, 0, 0, 0, 0}))),
            Hex({5}, BitConverter.GetBytes(G(&HEF16, 0))),
            Hex({6}, BitConverter.GetBytes(G(&H5549, 0))),
            Hex({7}, BitConverter.GetBytes(G(&H91, 0))),
            Hex({8}, Words(If(Good, {0, 0, 745, 745, 4095, 4095, 0, 0, 745, 745, 4095, 4095}, Enumerable.Repeat(2000, 12).ToArray))),
            Hex({9}, Words(If(Good, {5, 5, 4077, 4077, 5, 5, 4077, 4077}, Enumerable.Repeat(2000, 8).ToArray))),
            Hex({10}, Words(G(4078, 0)), {G(1, 0)}, Words(G(2047, 0), G(2047, 0))),
            Hex({11}, Enumerable.Repeat(CByte(G(0, 1)), 8).ToArray),
            Hex({13}, {G(7, 0)}),
            Hex({16}, Words(Enumerable.Range(0, 9).Select(Function(I) If(Not Good, 0, If(I < 5, 3814, 3368))).ToArray), {G(1, 0)}),
            Hex({19}), Hex({22}),
            Hex({26}, Floats(G(5, 0), G(1, 0))),
            Hex({31, 0}, Floats(G(5, 0), G(1, 0))),
            Hex({32, 1}, Floats(G(9, 0), G(1, 0))),
            Hex({37}, Floats(G(5, 0), G(1, 0))),
            Hex({42, 0}, Floats(G(5, 0), G(1, 0))),
            Hex({43, 1}, Floats(G(9, 0), G(1, 0)))}
    End Function

    ''' <summary>
    ''' The adapter record that steps 19 and 22 read: loads near the fixture's adapter.
    ''' </summary>
    Private Function FixtureAdapter(ByVal Good As Boolean) As Adapter_TypeDefine.Adapter_INFO
        ' Starts from the shared Adapter sample and overwrites only the load and QC arrays. A bad
        ' record multiplies the first checked entries by 2, so 4.7 becomes 9.4, 27.5 becomes 55
        ' and 5 becomes 10, which moves them out of range.
        Dim Info = Adapter(Vendor_Typedefine.AD_Vendor.AD_Vendor_OTH, 0)
        Dim Scale As Single = If(Good, 1, 2)
        Info.LD_VOL = New Single() {0, 0, 0, 0, 0, 4.7 * Scale, 8.6, 12, 14.6, 19.6}
        Info.LD_CUR = New Single() {0, 0, 0, 0, 0, 2, 2.1, 2, 2.15, 1.7}
        Info.LD_Sigma = New Single() {27.5 * Scale, 30, 25, 23, 0}
        Info.QC2_0_OPV = New Single() {5 * Scale, 9, 12, 0}
        Return Info
    End Function

    ''' <summary>
    ''' One value label of each result step, named as on the form.
    ''' </summary>
    Private ReadOnly Checked() As String = {"LB_LIMIT_1_1", "LB_FLASH_VAL", "LB_INA_VAL", "LB_PD_VAL", "LB_TypeC_Dp_0V", "LB_TypeC_CC1_0V",
        "LB_GND_VAL", "LB_SH_VAL", "LB_SH_GND", "LB_BTN_UP", "LB_CB_CNN_ID1", "LB_CB_CNN_SH", "LB_C_5V_Volt", "LB_C_5V_S_Diff", "LB_TypeC_QC_5V",
        "LB_LG_5V_Volt", "LB_LG_5V_S_Diff", "LB_LG_QC_5V", "LB_TypeC_A_Curt", "LB_TypeC_R_Vol_5V", "LB_TypeC_D_Vol_9V", "LB_LG_A_Volt", "LB_LG_R_Cur_5V", "LB_LG_D_Vol_9V"}

    ''' <summary>
    ''' Recursive: the direct labels of Parent come first, then the labels from each child control's
    ''' subtree. This finds labels inside group boxes, such as LB_ADC_GND_7 in GB_GND_SHORT. The
    ''' controls must be read on the UI thread.
    ''' </summary>
    Private Function Labels(ByVal Parent As Control) As IEnumerable(Of Label)
        Return Parent.Controls.OfType(Of Label).Concat(Parent.Controls.Cast(Of Control).SelectMany(AddressOf Labels))
    End Function

    Private Function RedOf(ByVal Names() As String) As String()
        ' The whole search runs on the UI thread. Names come back in control-tree order, not in
        ' the order of Names, which is why the bad-board test sorts both sides.
        Return Run(Function() Labels(Fixture).Where(Function(L) Names.Contains(L.Name) AndAlso L.BackColor = Color.Red).Select(Function(L) L.Name).ToArray)
    End Function

    Private Sub TestBoard(ByVal Good As Boolean)
        ' Resetting first puts the two awaited labels back to "N / A". Without the reset, a second
        ' board in the same test would end its wait at once on the first board's texts.
        Run(Sub() Fixture.Form_UI_Init())
        ' The tester sends its adapter record ahead of the results.
        TesterFile("Adapter_INFO.bin", StructureConverter.GetBytes(FixtureAdapter(Good)))
        File.WriteAllLines(Path.Combine(TesterDir, "pcba_rsl.txt"), Board(Good))
        ' The wait ends only when both of these labels have left "N / A"; the test treats them as
        ' the last values filled.
        WaitFor(Function() Fixture.LB_TypeC_D_Vol_9V.Text <> "N / A" AndAlso Fixture.LB_LG_D_Vol_9V.Text <> "N / A")
    End Sub

    <Fact>
    Public Sub TheFixtureTakesTheMainWindowsPlaceAndShowsTheTester()
        ' Replug makes the program connect afresh with Defaults. The fixture then shows
        ' Firmware=2024.5.7.3 as "2024/5/7[3]" and Serial=100234 as "100234" in its labels.
        InPCBAMode(Sub()
                       Run(Sub()
                               Assert.False(Main.Visible)
                               Assert.True(Fixture.Visible)
                           End Sub)
                       Replug(Defaults)
                       WaitFor(Function() Fixture.LB_Connect_STS.Text = "已連線 - 2024/5/7[3]" AndAlso Fixture.LB_SN.Text = "序号:100234")
                   End Sub)
    End Sub

    <Fact>
    Public Sub ResultsFillTheLabelsRedWhereOutOfRangeAndTheResetKeepsCaptions()
        InPCBAMode(Sub()
                       WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
                       ' The good board leaves no checked label red. The values shown trace back
                       ' to Board: word 7 of the code 2 line is 3571, and &H5549 in the code 6
                       ' line shows as "0x5549".
                       TestBoard(True)
                       Assert.Empty(RedOf(Checked))
                       Run(Sub() Assert.Equal({"3571", "0x5549", "OK"}, {Fixture.GB_GND_SHORT.Controls("LB_ADC_GND_7").Text, Fixture.LB_INA_VAL.Text, Fixture.LB_BTN_UP.Text}))
                       TestBoard(False)
                       ' The bad board turns every listed label red. Both sides are sorted because
                       ' RedOf returns names in control order.
                       Assert.Equal(Checked.OrderBy(Function(N) N), RedOf(Checked).OrderBy(Function(N) N))
                       ' A reset clears values and colours; captions and channel numbers stay.
                       Run(Sub()
                               ' Form_UI_Init resets the values and colours; captions such as "
                               ' 7:" and "序号" keep their text.
                               Fixture.Form_UI_Init()
                               Assert.Equal({"N / A", " 7:", "序号"}, {Fixture.LB_FLASH_VAL.Text, Fixture.Controls.Find("Label_GND_7", True)(0).Text, Fixture.LB_SN.Text})
                           End Sub)
                       Assert.Empty(RedOf(Checked))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PromptsAndSkipButtons()
        InPCBAMode(Sub()
                       WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
                       ' Each write replaces the prompt file. The prompt label's ending tells
                       ' which of the two lines the program read last.
                       File.WriteAllLines(Path.Combine(TesterDir, "pcba_prompt.txt"), {"0C 01"})
                       WaitFor(Function() Fixture.LB_Prompt_Text.Text.EndsWith("[下]"))
                       File.WriteAllLines(Path.Combine(TesterDir, "pcba_prompt.txt"), {"10 00"})
                       WaitFor(Function() Fixture.LB_Prompt_Text.Text.EndsWith("[右]"))
                       Run(Sub()
                               Fixture.BTN_SHT_CABLE_BK.PerformClick()
                               ' The log check below expects ED data=10 directly followed by ED
                               ' data=24, so the two clicks must reach the tester in this order.
                               ' Waiting for the second entry is enough to know both have arrived.
                               Fixture.BTN_INA_L_A_BK.PerformClick()
                           End Sub)
                       WaitFor(Function() File.ReadAllText(Path.Combine(TesterDir, "tester.log")).Contains("cmd=ED data=24"))
                       Assert.Contains("cmd=ED data=10" & Environment.NewLine & "cmd=ED data=24", File.ReadAllText(Path.Combine(TesterDir, "tester.log")))
                   End Sub)
    End Sub
End Class
