Imports WeldaRio

Public Class StartTests
    <Fact>
    Public Sub StartsAndShowsTheConnectedTester()
        ' Serial=100234 from Defaults showing up marks the connection as complete. The other
        ' labels follow the same settings: Firmware=2024.5.7.3 shows as "2024/5/7[3]" and
        ' SalesDate=20240315 as "2024/03/15".
        WaitFor(Function() Main.LB_SN.Text = "100234")
        Run(Sub()
                Assert.Equal("连线状态：已连线", Main.TB_ConnectState.Text)
                Assert.Equal("固件版本：2024/5/7[3]", Main.TB_Version.Text)
                Assert.Equal("2024/03/15", Main.LB_SALLS_DATE.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UnplugResetsAndReplugInLdromConnectsByName()
        Unplug()
        WaitFor(Function() Main.TB_ConnectState.Text = "连线状态：未连线")
        Run(Sub()
                Assert.Equal(ConnectType.CST_NONE, Main.PlugIN_Flag)
                Assert.Equal("NONE", Main.LB_SN.Text)
            End Sub)
        ' The tester names LDROM 2 and ConnectType names it 1: the name decides.
        Plug("Model=MF001", "Image=LDROM", Firmware)
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_LDROM)
        WaitFor(Function() Main.TB_ConnectState.Text = "连线状态：Bootloader")
        Unplug()
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_NONE)
        ' Plugging Defaults back in leaves the tester in APROM, the state the other tests wait
        ' for.
        Plug(Defaults)
        WaitFor(Function() Main.PlugIN_Flag = ConnectType.CST_APROM)
    End Sub
End Class
