Imports System.IO
Imports WeldaRio
Imports WeldaRio.Vendor_Typedefine

Public Class AdapterTests
    <Fact>
    Public Sub AdapterTestShowsTheRecordAndItsCodeReachesTheIdentificationWindow()
        AdapterTest(Adapter(AD_Vendor.AD_Vendor_APPLE_20W, 92))
        Run(Sub()
                Assert.Equal("原　装", Main.TB_AD_Result.Text)
                Assert.Equal("20  W", Main.TB_Watt.Text)
                Assert.Equal("DCP", Main.TB_PortType.Text)
                Assert.Equal("苹   果   兼   容", Main.LB_AppleVerify.Text)
                Assert.StartsWith("Power Adapter", Main.TB_ProductName.Text)
                Assert.Equal("9.00 V 2.22 A", Main.FLP_PD_SupVolt.Controls(1).Text)
                Assert.NotNull(Main.PB_Adapter_Score_1.Image)
            End Sub)
        ' The code box opens the window and adds nothing; the code as the page shows it is typed
        ' into 輸入工程代碼, and once with a typing error.
        Dim Code = Run(Function() Main.TB_AdapterEngineerCode.Text)
        ' The count is read before any code is entered, so the later checks measure against it:
        ' the good code must add exactly one, and the mistyped code none.
        Dim Count = Run(Function() CInt(Main.VenderForm.LB_TestCount.Text))
        ' Clicking twice and then checking only that the window is visible shows that a repeated
        ' click does not fail; the count check after the first input also shows that the clicks
        ' add nothing.
        Click(Function() Main.TB_AdapterEngineerCode)
        Click(Function() Main.TB_AdapterEngineerCode)
        Assert.True(Run(Function() Main.VenderForm.Visible))
        Answer(Code)
        Run(Sub() Main.VenderForm.BTN_FactoryCode_Input.PerformClick())
        Assert.Equal(Count + 1, Run(Function() CInt(Main.VenderForm.LB_TestCount.Text)))
        Messages.Clear()
        ' Swapping the first two characters for ZZ keeps the length but spoils the code; exactly
        ' one message, naming FormatException, is expected, and the count must stay at one more
        ' than before.
        Answer("ZZ" & Code.Substring(2))
        Run(Sub() Main.VenderForm.BTN_FactoryCode_Input.PerformClick())
        Assert.Contains("FormatException", Messages.Single)
        Assert.Equal(Count + 1, Run(Function() CInt(Main.VenderForm.LB_TestCount.Text)))

        ' 要求測試結果 asks the tester for its record, which is added.
        Run(Sub() Main.VenderForm.BTN_Get_EngineerCode.PerformClick())
        ' The tester answers asynchronously, so the count is polled. Count + 2 is the code
        ' accepted earlier plus this record.
        WaitFor(Function() Main.VenderForm.LB_TestCount.Text = CStr(Count + 2))

        ' A PD_INFO file shorter than its structure is reported, and the page stays as it was.
        Dim ShortFile = Path.Combine(TesterDir, "short.bin")
        ' New Byte(9) {} has ten zero bytes (upper bound 9), which is shorter than the structure;
        ' the read is expected to report this as an OverflowException message.
        File.WriteAllBytes(ShortFile, New Byte(9) {})
        Messages.Clear()
        Answer(ShortFile)
        Run(Sub() Main.VenderForm.BTN_PD_INFO_Input.PerformClick())
        Assert.Contains("OverflowException", Messages.Single)
        ' The product name still starting with Power Adapter shows that the failed read left the
        ' earlier record's page in place.
        Run(Sub() Assert.StartsWith("Power Adapter", Main.TB_ProductName.Text))
    End Sub

    <Fact>
    Public Sub AnEngineeringCodeGivesBackEveryByte()
        ' Each byte value from 0 to 255 appears once, so a round trip that loses or alters any
        ' value fails the comparison.
        Dim Data = Enumerable.Range(0, 256).Select(Function(Value) CByte(Value)).ToArray
        Dim Code = EngineeringCode_Define.EngineeringEncrypt(Data).ToList
        ' This pads the encrypted bytes with zeros to the marshalled size of FactoryCode so that
        ' FromByte gets a whole structure; New Byte(n - 1) {} has n elements, so a size of 300 and
        ' 260 code bytes adds 40 zeros.
        Code.AddRange(New Byte(Runtime.InteropServices.Marshal.SizeOf(GetType(Adapter_TypeDefine.FactoryCode)) - Code.Count - 1) {})
        Dim Back = EngineeringCode_Define.EngineeringDecrypt(StructureConverter.FromByte(Of Adapter_TypeDefine.FactoryCode)(Code))
        ' Only the first 256 bytes are compared, since Data in the decrypted structure may run
        ' longer than the input.
        Assert.Equal(Data, Back.Data.Take(Data.Length))
    End Sub

    <Fact>
    Public Sub PDErrorBit64ForcesScoreZero()
        ' A PD_Error_Flag of 64 sets bit 6 alone; with only that bit set, the score image is
        ' expected to be empty even though the record itself names a result.
        AdapterTest(Adapter(AD_Vendor.AD_Vendor_FAKE, 77), PD_Error_Flag:=64)
        Run(Sub()
                Assert.Equal("山　寨", Main.TB_AD_Result.Text)
                Assert.Null(Main.PB_Adapter_Score_1.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub PagesFollowTheMaskAndWrap()
        ' PD and PD_INFO only (mask 9): right from PD goes to PD_INFO and wraps back; left wraps too.
        Run(Sub()
                ' Mask 9 is binary 1001, bits 0 and 3, which is why the only tab indices reached
                ' by the arrows are 0 and 3.
                Main.AD_INFO_TO_UI(Adapter(AD_Vendor.AD_Vendor_OTH, 50, ChargeType:=2))
                Dim Pages = Main.TabCtrl_Adapter_OpenVolt_Page
                Assert.Equal({0, 9}, {Pages.SelectedIndex, Main.AD_PageMask})
                Assert.Equal({Color.White, Color.FromArgb(64, 64, 64)}, {Main.LB_PD_Page.ForeColor, Main.LB_QC2_0_Page.ForeColor})
                Main.BTN_Right.PerformClick()
                Assert.Equal(3, Pages.SelectedIndex)
                Main.BTN_Right.PerformClick()
                Assert.Equal(0, Pages.SelectedIndex)
                Main.BTN_Left.PerformClick()
                Assert.Equal(3, Pages.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub VoltagesShowAsTheConnectedModelMeasuresThem()
        Dim Info = Adapter(AD_Vendor.AD_Vendor_OTH, 50)
        ' 10 << 6 is 640, which places the value 10 from bit 6 upward; this is the 9 V load flag
        ' that the V5 case below reads.
        Info.PD_LOAD_FLAG = 10 << 6
        Dim Shown = Function(Model As ConnectDevice)
                        ' SW_ConnectDeviece is shared on MainForm, so each call changes the model
                        ' for everything that follows; the Finally block restores MF001 so that
                        ' other tests see the default.
                        MainForm.SW_ConnectDeviece = Model
                        Main.AD_INFO_TO_UI(Info)
                        Return {Main.TB_OpenVolt.Text, Main.TB_LoadVolt.Text, Main.TB_LoadCurt.Text}
                    End Function
        Try
            Run(Sub()
                    Assert.Equal({"5.05 V", "", ""}, Shown(ConnectDevice.MF001))
                    ' MF003: QC load slot 3, and the 9 V / 2.22 A PD load beside it.
                    Assert.Equal({"5.05 | 9.05 V", "4.70 | 8.80 V", "3.00 | 2.20 A"}, Shown(ConnectDevice.MF003))
                    ' V5: the 9 V load flag picks the 9 V PD entry and load slot 1.
                    Assert.Equal({"5.05 | 9.05 V", "5.00 | 4.90 V", "1.00 | 2.00 A"}, Shown(ConnectDevice.MF003_V5_For_MF001))
                End Sub)
        Finally
            MainForm.SW_ConnectDeviece = ConnectDevice.MF001
        End Try
    End Sub

    <Fact>
    Public Sub ErrorDataShowsEachVoltageOfTheChosenAdapter()
        ' Two entries are given for the same vendor, one per supply voltage, so each pair of
        ' labels must pick its entry by Sup_Volt.
        Dim Errors = StructureConverter.StructureInit(Of STR_AD_ERR_INFO)()
        Errors.Data(0) = New STR_Adapter_Error With {.VendorType = AD_Vendor.AD_Vendor_MDV_18W, .Sup_Volt = AD_Support_Volt_TYPE.AD_110V, .Error_Mask = Adapter_Error_Mask_List.ER_OCP_Mask, .Test_Value = 1.5}
        Errors.Data(1) = New STR_Adapter_Error With {.VendorType = AD_Vendor.AD_Vendor_MDV_18W, .Sup_Volt = AD_Support_Volt_TYPE.AD_220V, .Error_Mask = Adapter_Error_Mask_List.ER_Rasing_Mask, .Test_Value = 2.5}
        Run(Sub()
                Main.AD_ERR_INFO = Errors
                Main.VenderForm.Show()
                ' The list index is set as the vendor value minus one, so this picks MDV_18W.
                Main.VenderForm.CB_ER_Adapter.SelectedIndex = AD_Vendor.AD_Vendor_MDV_18W - 1
                Assert.Equal({"ER_OCP_Mask", "1.5000", "ER_Rasing_Mask", "2.5000"}, {Main.VenderForm.LB_110V_ErrOption.Text, Main.VenderForm.LB_110V_TestValue.Text, Main.VenderForm.LB_220V_ErrOption.Text, Main.VenderForm.LB_220V_TestValue.Text})
                Main.VenderForm.CB_ER_Adapter.SelectedIndex = AD_Vendor.AD_Vendor_APPLE_18W - 1
                ' APPLE_18W has no entry, so its 220 V label must be emptied rather than keep the
                ' text left by MDV_18W.
                Assert.Equal("", Main.VenderForm.LB_220V_ErrOption.Text)
            End Sub)
    End Sub
End Class
