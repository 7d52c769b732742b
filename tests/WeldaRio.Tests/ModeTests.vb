Imports System.IO
Imports WeldaRio

''' <summary>
''' Runs the program in a factory mode as its own process, set up the way a station sets it up (its
''' .config file), with a stand-in tester of its own.
''' </summary>
Public Class ModeTests
    Private Function StartProgram(ByVal Mode As String, ByVal PCBA As Boolean, ParamArray Settings() As String) As Process
        Dim Dir = Directory.CreateDirectory(Path.Combine(TesterDir, Mode)).FullName
        Dim Tester = Directory.CreateDirectory(Path.Combine(Dir, "tester")).FullName
        Dim Here = Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
        For Each Name In Directory.GetFiles(Here, "*.dll").Concat({Path.Combine(Here, "WeldaRio.exe")})
            File.Copy(Name, Path.Combine(Dir, Path.GetFileName(Name)), True)
        Next
        File.WriteAllText(Path.Combine(Dir, "WeldaRio.exe.config"), File.ReadAllText(Path.Combine(Here, "WeldaRio.exe.config")).Replace("<value>NONE</value>", "<value>" & Mode & "</value>").Replace("<value>False</value>", "<value>" & PCBA & "</value>"))
        File.WriteAllLines(Path.Combine(Tester, "tester.ini"), Settings)
        Dim Info As New ProcessStartInfo("mono", """" & Path.Combine(Dir, "WeldaRio.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = Dir}
        Info.EnvironmentVariables("TESTER_DIR") = Tester
        Return Process.Start(Info)
    End Function

    ''' <summary>
    ''' Waits up to 40 seconds for the stand-in tester in Dir to log Text.
    ''' </summary>
    Private Sub WaitForLog(ByVal Dir As String, ByVal Text As String)
        Dim Log = Path.Combine(Dir, "tester.log")
        Dim Limit = Now.AddSeconds(40)
        Do Until File.Exists(Log) AndAlso File.ReadAllText(Log).Contains(Text)
            Assert.True(Now < Limit, "not logged: " & Text)
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    <Fact>
    Public Sub TheShenzhenStationBurnsEachTesterOnConnectWithTodayAsItsSalesDate()
        Dim Program = StartProgram("Shenzhen", False, "Model=MF001", Firmware, "Flash=2024.5.7.1")
        Try
            Dim Tester = Path.Combine(TesterDir, "Shenzhen", "tester")
            WaitForLog(Tester, "sales date")
            ' The same version is burnt all the same, and today goes in as the sales date.
            Assert.Equal(WeldaRio.My.Resources.APROM_s1, File.ReadAllBytes(Path.Combine(Tester, "APROM.bin")))
            Assert.Contains("sales date " & Now.ToString("yyyyMMdd"), File.ReadAllText(Path.Combine(Tester, "tester.log")))
        Finally
            Program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ThePCBAStationWritesTheMfgDateAndBurnsThePCBAImageWithoutFlash()
        Dim Program = StartProgram("ZendaVo", True, "Model=MF001", "Firmware=2024.1.2.1", "Flash=2023.1.1.1")
        Try
            Dim Tester = Path.Combine(TesterDir, "ZendaVo", "tester")
            WaitForLog(Tester, "APROM.bin written")
            Assert.Equal(WeldaRio.My.Resources.PCBA_APROM_s, File.ReadAllBytes(Path.Combine(Tester, "APROM.bin")))
            Assert.Contains("cmd=62 data=" & BitConverter.ToString(BitConverter.GetBytes(CUInt(Now.ToString("yyyyMMdd")))), File.ReadAllText(Path.Combine(Tester, "tester.log")))
            ' PCBAFastBurn: the flash is not written, whatever its version.
            Threading.Thread.Sleep(4000)
            Assert.False(File.Exists(Path.Combine(Tester, "Flash.bin")))
        Finally
            Program.Kill()
        End Try
    End Sub
End Class
