Imports System.IO
Imports WeldaRio

''' <summary>
''' The main window's console, screen menu, PD listener, web version check and links.
''' </summary>
Public Class WindowTests
    ''' <summary>
    ''' Returns "" while no log exists yet, so Contains and EndsWith checks inside WaitFor do not
    ''' throw before the first command is logged.
    ''' </summary>
    Private Function TesterLog() As String
        Dim FullName = Path.Combine(TesterDir, "tester.log")
        Return If(File.Exists(FullName), File.ReadAllText(FullName), "")
    End Function

    <Fact>
    Public Sub ConsoleShowsTheTestersPrintsAndClears()
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
        ' Each printed line reaches the console with a prefix ending in "] ", which the assertion
        ' below relies on.
        File.WriteAllLines(Path.Combine(TesterDir, "log_print.txt"), {"adc ready", "pd idle"})
        Run(Sub() Main.VisibleConsole(True))
        Try
            WaitFor(Function() Main.TB_Console.Text.Contains("pd idle"))
            Run(Sub()
                    Assert.Contains(Main.PrintConsole, Main.TabControl1.TabPages.Cast(Of TabPage))
                    Assert.Contains("] adc ready", Main.TB_Console.Text)
                    Main.TabControl1.SelectedTab = Main.PrintConsole
                    Main.BTN_Console_Clear.PerformClick()
                    Assert.Equal("", Main.TB_Console.Text)
                End Sub)
            ' Showing the console logs EA data=01. Hiding it in Finally must log EA data=00, and
            ' the final wait checks that this is the last entry.
            Assert.Contains("cmd=EA data=01", TesterLog)
        Finally
            Run(Sub() Main.VisibleConsole(False))
        End Try
        WaitFor(Function() TesterLog.EndsWith("cmd=EA data=00" & Environment.NewLine))
    End Sub

    <Fact>
    Public Sub ScreenMenuAndBootKeyReachTheTester()
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
        Run(Sub()
                ' The log must show these three clicks' commands in order: 14 data=02, 14 data=00,
                ' then 70. Waiting for 70 is enough to know all three have arrived.
                Main.S6D04D2.PerformClick()
                Main.HX8352.PerformClick()
                Main.BootKEY_A.PerformClick()
            End Sub)
        WaitFor(Function() TesterLog.Contains("cmd=70"))
        Assert.Contains("cmd=14 data=02" & Environment.NewLine & "cmd=14 data=00" & Environment.NewLine & "cmd=70", TesterLog)
    End Sub

    ''' <summary>
    ''' Builds one hex line: a 2-byte header, 4 bytes per object with &amp;HCAFEF00D always appended
    ''' as the last object, then 9.01 and 1.5 as Singles. For example, PD_Message(&amp;H363) starts
    ''' "63 03 0D F0 FE CA".
    ''' </summary>
    Private Function PD_Message(ByVal Header As UShort, ParamArray Objects() As UInteger) As String
        Dim Bytes As New List(Of Byte)(BitConverter.GetBytes(Header))
        For Each Item In Objects.Concat({&HCAFEF00DUI})
            Bytes.AddRange(BitConverter.GetBytes(Item))
        Next
        Bytes.AddRange(BitConverter.GetBytes(9.01F))
        Bytes.AddRange(BitConverter.GetBytes(1.5F))
        Return String.Join(" ", Bytes.Select(Function(B) B.ToString("X2")))
    End Function

    <Fact>
    Public Sub PDMessagesLandInTheListenerWhichShowsSavesAndClears()
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
        ' The HardReset line is "01" followed by 4.98 and 0.5 as Singles. NotAReset only swaps the
        ' first byte to "02", and the listener ends up with three rows from four lines, leaving
        ' that line out.
        Dim HardReset = "01 " & String.Join(" ", BitConverter.GetBytes(4.98F).Concat(BitConverter.GetBytes(0.5F)).Select(Function(B) B.ToString("X2")))
        Dim NotAReset = "02" & HardReset.Substring(2)
        File.WriteAllLines(Path.Combine(TesterDir, "pd_messages.txt"), {HardReset, NotAReset, PD_Message(&H2161, &H2191F0UI, &H3C8B4UI), PD_Message(&H363)})
        ' The program's own PD_Listener: the default instance of the UI thread.
        Dim Listener = Function() WeldaRio.My.MyProject.Forms.PD_Listener
        WaitFor(Function() Listener().Visible AndAlso Listener().ListView1.Items.Count = 3)
        Run(Sub()
                Dim Rows = Listener().ListView1.Items.Cast(Of ListViewItem).Select(Function(Row) Row.SubItems(1).Text & "|" & Row.SubItems(3).Text).ToArray
                Assert.Equal({"Hard Reset|4.98V | 0.50A", "DATA_SOURCE_CAP|9.01V | 1.50A", "CTRL_ACCEPT|9.01V | 1.50A"}, Rows)
                Listener().ListView1.Items(1).Selected = True
                ' Selecting row 1 lists its header and then each object as 8-digit hex, including
                ' the appended &HCAFEF00D.
                Assert.Equal({"2161", "002191F0", "0003C8B4", "CAFEF00D"}, Listener().ListView2.Items.Cast(Of ListViewItem).Select(Function(Row) Row.SubItems(1).Text))
            End Sub)
        Dim Saved = Path.Combine(TesterDir, "pd.txt")
        ' The queued path answers the save dialog that Button2 opens. The saved file's last line
        ' starts with row number 3, the message name and its header, separated by tabs.
        Answer(Saved)
        Run(Sub() Listener().Button2.PerformClick())
        Assert.StartsWith("3" & vbTab & "CTRL_ACCEPT" & vbTab & "0363", File.ReadAllLines(Saved).Last)
        Run(Sub()
                ' Button1 empties the listener.
                Listener().Button1.PerformClick()
                Assert.Equal(0, Listener().ListView1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub WebVersionCheckGivesUpWithoutABrowserEngine()
        ' Twenty seconds instead of WaitFor's default ten.
        WaitFor(Function() Main.LB_WebVersion.Text = "获取失败", 20)
    End Sub

    <Fact>
    Public Sub LinksOpenInTheExplorer()
        Dim Here = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
        Dim Log = Path.Combine(TesterDir, "explorer.log")
        ' Puts the explorer folder at the front of PATH, using the Unix ":" separator. Processes
        ' the program starts inherit this process's environment, so they log each opened link to
        ' EXPLORER_LOG.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(Here, "../../../../../stubs/explorer")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("EXPLORER_LOG", Log)
        ' OnLinkClicked is protected, so it is invoked through reflection to raise LinkClicked as
        ' a user click would.
        Dim Clicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Run(Sub()
                Clicked.Invoke(Main.LK_WebSideLink, {New LinkLabelLinkClickedEventArgs(Main.LK_WebSideLink.Links(0))})
                Clicked.Invoke(Main.LK_UpdateLink, {New LinkLabelLinkClickedEventArgs(Main.LK_UpdateLink.Links(0))})
            End Sub)
        WaitFor(Function() File.Exists(Log) AndAlso File.ReadAllLines(Log).Length = 2)
        ' The two launches can log in either order; sorting by length puts the shorter link first.
        Assert.Equal({"http://www.example.com/", "http://www.example.com/update"}, File.ReadAllLines(Log).OrderBy(Function(Line) Line.Length))
    End Sub
End Class
