Imports System.IO
Imports WeldaRio

Public Class FirmwareTests
    Private Function Received(ByVal Name As String) As Byte()
        Dim FullName = Path.Combine(TesterDir, Name)
        Return If(File.Exists(FullName), File.ReadAllBytes(FullName), Nothing)
    End Function

    ''' <summary>
    ''' Plugs in a tester with these settings, presses 固件更新 and returns the message it ends with.
    ''' </summary>
    Private Function Update(ParamArray Settings() As String) As String
        TesterFile("APROM.bin", Nothing)
        TesterFile("Flash.bin", Nothing)
        Replug(Settings)
        Messages.Clear()
        Run(Sub()
                Main.TabControl1.SelectedTab = Main.Main_UpdatePage
                Main.Btn_FirmwareUpdate.PerformClick()
            End Sub)
        WaitFor(Function() Messages.Count > 0, 30)
        Return Messages.Single
    End Function

    <Fact>
    Public Sub AnOlderTesterGetsTheProgramsImageAndFlash()
        Assert.Equal("固件更新完成", Update("Firmware=2024.1.2.1", "Flash=2023.1.1.1"))
        Assert.Equal(WeldaRio.My.Resources.APROM_s1, Received("APROM.bin"))
        Assert.Equal(WeldaRio.My.Resources.Flash, Received("Flash.bin"))
        ' Back in APROM, running the new image.
        Run(Sub() Assert.Equal(ConnectType.CST_APROM, Main.PlugIN_Flag))
        WaitFor(Function() Main.TB_Version.Text = "固件版本：2024/5/7[3]")
        Run(Sub() Assert.False(Main.TB_ProgressBar.Visible))
        Replug(Defaults)
    End Sub

    <Fact>
    Public Sub VersionRulesDecideWhetherToUpdate()
        Assert.Equal("固件较新或同版本，无须更新", Update(Firmware, "Flash=2024.5.7.1"))
        ' The same version in the boot loader is burnt, unless the tester says it has it.
        Assert.Equal("固件已是最新版本，不必更新", Update(Firmware, "Image=LDROM", "FirmwareAnswer=VERSION"))
        ' A format answer tries the second image once.
        Assert.Equal("韧体格式有误", Update(Firmware, "Image=LDROM", "FirmwareAnswer=FORMAT"))
        Assert.Null(Received("APROM.bin"))
        ' The same flash version needs no flash data.
        Assert.Equal("固件更新完成", Update(Firmware, "Image=LDROM", "Flash=2024.5.7.1"))
        Assert.Equal(WeldaRio.My.Resources.APROM_s1, Received("APROM.bin"))
        Assert.Null(Received("Flash.bin"))
        Replug(Defaults)
    End Sub
End Class
