' Main window logic for a desktop tool that talks to a USB-attached tester through the shared
' g_USB driver and two background workers. Form load runs MainForm_Init, USB_Event_Init and
' UI_Event_Init in that order, then starts the read and write workers, and optionally a third
' worker that checks for a newer software version. Button handlers check the connection state in
' PlugIN_Flag, set TestFlag and hand BW_SEND_TEST to the driver with SetWriteEvent. Labels are
' reset differently for each Factory_Mode. The bitmask AD_PageMask is built by Get_PageMask and
' read by the adapter menu colouring and the left and right tab buttons.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents AD_PD_INFO_Page As System.Windows.Forms.TabPage
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LB_SerialNumber As System.Windows.Forms.Label
    Friend WithEvents TB_SerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents TB_ProductName As System.Windows.Forms.TextBox
    Friend WithEvents TB_PD_FW_Version As System.Windows.Forms.TextBox
    Friend WithEvents TB_PD_HW_Version As System.Windows.Forms.TextBox
    Friend WithEvents TB_PD_Date As System.Windows.Forms.TextBox
    Friend WithEvents TB_PD_Vendor As System.Windows.Forms.TextBox
    Friend WithEvents TB_PD_ID As System.Windows.Forms.TextBox
    Friend WithEvents LB_PD_FW_Version As System.Windows.Forms.Label
    Friend WithEvents LB_PD_HW_Version As System.Windows.Forms.Label
    Friend WithEvents LB_PD_Date As System.Windows.Forms.Label
    Friend WithEvents LB_PD_Vendor As System.Windows.Forms.Label
    Friend WithEvents LB_PD_ID As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PN_Bottom As System.Windows.Forms.Panel
    Friend WithEvents TB_AdapterEngineerCode As System.Windows.Forms.TextBox
    Friend WithEvents BTN_VendorCheck As System.Windows.Forms.Button
    Friend WithEvents BTN_AdapterFailReport As System.Windows.Forms.Button
    Friend WithEvents BTN_AdapterSendTest As System.Windows.Forms.Button
    Friend WithEvents LK_UpdateLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Background_GetSoftware As System.ComponentModel.BackgroundWorker
    Friend WithEvents LB_WebVersion As System.Windows.Forms.Label
    Friend WithEvents L_WebVersion As System.Windows.Forms.Label
    Friend WithEvents LK_WebSideLink As System.Windows.Forms.LinkLabel
    Friend WithEvents BootKEY_A As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Device type currently selected, shared by every instance; it only changes through
    ''' Main_SW_ConnectDeviceChange, which also re-runs SW_ConnectDeviceInit.
    ''' </summary>
    Public Shared SW_ConnectDeviece As ConnectDevice = ConnectDevice.MF001
    ''' <summary>
    ''' Single driver instance shared by all handlers; the test buttons pass their work to it, and
    ''' closing sends Connect_OFF through it.
    ''' </summary>
    Public Shared g_USB As New USB_Driver

    ''' <summary>
    ''' Writes a per-process DWORD that selects the emulation mode of the embedded WebBrowser,
    ''' picked from the control's major version; IgnoreIDocDirective picks the second value of each
    ''' pair, e.g. major 11 gives 11000 when False and 11001 when True. Any major version outside 8
    ''' to 11 leaves the registry untouched.
    ''' </summary>
    Private Sub CreateBrowserKey(Optional ByVal IgnoreIDocDirective As Boolean = False)
        Dim regname As String = Registry.CurrentUser.ToString
        Dim sAppName As String = My.Application.Info.AssemblyName + ".exe"
        ' A throwaway control is created only to read the installed version, then disposed at
        ' once.
        Dim browserControl As New WebBrowser
        Dim IE_BASEVERSION = browserControl.Version.Major
        browserControl.Dispose()
        Dim IE_Version As Integer
        Select Case IE_BASEVERSION
            Case 8
                IE_Version = If(IgnoreIDocDirective, 8888, 8000)
            Case 9
                IE_Version = If(IgnoreIDocDirective, 9999, 9000)
            Case 10
                IE_Version = If(IgnoreIDocDirective, 10001, 10000)
            Case 11
                IE_Version = If(IgnoreIDocDirective, 11001, 11000)
            Case Else
                Exit Sub
        End Select
        ' The root name plus BrowserKeyPath forms a full key name, which Registry.SetValue creates
        ' if it is missing; RemoveBrowerKey strips the first character of the same path, so the
        ' path is expected to start with a separator.
        Registry.SetValue(Registry.CurrentUser.ToString + BrowserKeyPath, Process.GetCurrentProcess.ProcessName + ".exe", IE_Version, RegistryValueKind.DWord)
    End Sub

    Private Sub RemoveBrowerKey()
        ' OpenSubKey returns Nothing when the key does not exist, which is why the calls below use
        ' the null-conditional operator.
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey(BrowserKeyPath.Substring(1), True)
        ' With False, DeleteValue does nothing when the value is already gone; when CreateBrowserKey
        ' wrote nothing the key may be missing too.
        regkey?.DeleteValue(Process.GetCurrentProcess.ProcessName + ".exe", False)
        regkey?.Close()
    End Sub

    ''' <summary>
    ''' When EN is True the key is written before navigating, so the page loads under the chosen
    ''' emulation mode and with the custom User-Agent header; when False only the value is removed,
    ''' as happens on closing.
    ''' </summary>
    Public Sub BrowserSetting(ByVal Browser As WebBrowser, ByVal EN As Boolean)
        If EN Then
            CreateBrowserKey(False)
            Browser.Navigate("http://www.whatsmybrowser.org", "_top", Nothing, "User-Agent: Mozilla/5.0 (Windows NT 6.3; WOW64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/43.0.2357.130 Safari/537.36")
        Else
            RemoveBrowerKey()
        End If
    End Sub
    ''' <summary>
    ''' The comparison avoids re-running device initialisation when the same device is chosen again;
    ''' the debug line is printed on every call.
    ''' </summary>
    Public Sub Main_SW_ConnectDeviceChange(ByVal Device As ConnectDevice)
        Debug.Print("ConnectDevice:" + Device.GetEnumDescription())
        If Device <> SW_ConnectDeviece Then
            SW_ConnectDeviece = Device
            SW_ConnectDeviceInit()
        End If
    End Sub
    Public Sub MainFrom_UI_Reset()
        ' Only the default branch clears the global device fields; the Shenzhen and ZendaVo
        ' layouts keep them.
        Select Case Factory_Mode
            Case Factory_Type.Shenzhen
                TB_ConnectState_ForceBurn.Text = "连线状态：未连线"
                TB_Version_ForceBurn.Text = "固件版本：N / A"
                LB_SALLS_ForceBurn.Text = "出厂日期：N / A"
            Case Factory_Type.ZendaVo
                PCBA_Form.Form_UI_Init()
                PCBA_Form.ConnectVersionInit()
            Case Else
                TB_ConnectState.Text = "连线状态：未连线"
                TB_Version.Text = "固件版本：N/A              "
                LB_SALLS_DATE.Text = "N/A"
                LB_SN.Text = "NONE"
                LB_MFG_DATE.Text = "NONE"
                LB_HD_VER.Text = "NONE"
                LB_LCD_VER.Text = "NONE"
                ' Zeroing these globals clears the serial number, dates and hardware version read
                ' from the last connected unit.
                gSerialNumber = 0
                gMFG_DATE = 0
                gSALLS_DATE = 0
                gHD_Ver = 0
                TB_CableEngineerCode.Text = ""
                TB_AdapterEngineerCode.Text = ""
        End Select
        CloseMessageBox()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The steps depend on this order, since UI_Event_Init resets labels that MainForm_Init
        ' sets up. An exception skips every later step, such as starting the workers, and is shown
        ' to the user.
        Try
            ' Start time of the program in ticks, recorded before any initialisation runs.
            T_MSEC = Now.Ticks
            MainForm_Init()
            USB_Event_Init()
            UI_Event_Init()
            BackgroundRead.RunWorkerAsync()
            BackgroundWrite.RunWorkerAsync()
            ' With the web check turned off, the web-version labels are hidden rather than left
            ' showing stale text.
            If AutoCheckWebVersion Then
                Background_GetSoftware.RunWorkerAsync()
            Else
                L_WebVersion.Visible = False
                LB_WebVersion.Visible = False
            End If
        Catch ex As Exception
            Debug.Print(ex.ToString)
            Msg_Box(ex.ToString)
        End Try
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            BrowserSetting(WebBrowser1, False)
            If PlugIN_Flag = ConnectType.CST_APROM Then
                ' Connect_OFF is sent only while the device is connected in APROM.
                g_USB.WriteData(CMD.Connect_OFF, Nothing)
            End If
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
        ' CancelAsync only asks the workers to stop; the End statement that follows ends the
        ' process without waiting for them.
        BackgroundRead.CancelAsync()
        BackgroundWrite.CancelAsync()
        Background_GetSoftware.CancelAsync()
        End
    End Sub

    ''' <summary>
    ''' In the PCBA build the main form hides itself as soon as it becomes visible and shows
    ''' PCBA_Form instead; the nested VisibleChanged that this raises sees Visible False and does
    ''' nothing.
    ''' </summary>
    Private Sub MainForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible = True Then
            If PCBA_Version Then
                Me.Visible = False
                PCBA_Form.Show()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Cable test: needs an APROM connection and is refused for MF003. It differs from the adapter
    ''' handler in the results it clears and in TestFlag being 1 instead of 2, while both pass the
    ''' same BW_SEND_TEST routine.
    ''' </summary>
    Private Sub Btn_SendTest_Event(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SendTest.Click
        If PlugIN_Flag <> ConnectType.CST_APROM Then
            Msg_Box("Not Connect Device.")
            Return
        End If
        If SW_ConnectDeviece = ConnectDevice.MF003 Then
            Msg_Box("不支持此功能")
            Exit Sub
        End If
        Clear_CableResult()
        TestFlag = 1
        g_USB.SetWriteEvent(AddressOf BW_SEND_TEST)
    End Sub

    ''' <summary>
    ''' Adapter test: unlike the cable test, this has no MF003 check.
    ''' </summary>
    Private Sub Btn_Adapter_SendTest_Event(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_AdapterSendTest.Click
        If PlugIN_Flag <> ConnectType.CST_APROM Then
            Msg_Box("Not Connect Device.")
            Return
        End If
        Clear_ADResult(Main_AdapterPage)
        TestFlag = 2
        g_USB.SetWriteEvent(AddressOf BW_SEND_TEST)
    End Sub

    ''' <summary>
    ''' Firmware update is allowed in either connection mode, APROM or LDROM; any other state is
    ''' refused before FirmwareUpdate is called.
    ''' </summary>
    Private Sub Btn_FirmwareUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FirmwareUpdate.Click
        If Not (PlugIN_Flag = ConnectType.CST_APROM Or PlugIN_Flag = ConnectType.CST_LDROM) Then
            Msg_Box("仪器未连线")
            Exit Sub
        End If
        FirmwareUpdate()
    End Sub


    ''' <summary>
    ''' The address is opened through an explorer shell command; any failure is swallowed, so a
    ''' click may do nothing visible.
    ''' </summary>
    Private Sub LK_WebSideLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LK_WebSideLink.LinkClicked
        Try
            Shell("explorer " & WebSideURL, AppWinStyle.NormalFocus)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LB_UpdateLink_Clicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LK_UpdateLink.LinkClicked
        Try
            Shell("explorer " & UpdateURL, AppWinStyle.NormalFocus)
        Catch ex As Exception

        End Try

    End Sub

    Sub Printf(ByVal msg As String)
        Debug.Print(msg)
    End Sub

    ''' <summary>
    ''' Lays out the form for the current Factory_Mode. One mode shrinks the window to 327 by 140
    ''' with only GB_INFO filling it; the default mode resets the labels, hides the unit-detail
    ''' fields and builds the adapter voltage boxes. BootKEY_A is hidden in every mode.
    ''' </summary>
    Public Sub UI_Event_Init()
        Select Case Factory_Mode
            Case Factory_Type.Shenzhen
                Me.Size = New Size(327, 140)
                TabControl1.Hide()
                StatusStrip1.Hide()
                VisibleProgressBar(False)
                GB_INFO.Dock = DockStyle.Fill
                GB_INFO.Show()
            Case Factory_Type.ZendaVo
                VisibleProgressBar(False)
            Case Else
                MainFrom_UI_Reset()
                L_SN.Visible = False
                L_MFG_DATE.Visible = False
                L_HD_VER.Visible = False
                L_LCD_VER.Visible = False

                LB_SN.Visible = False
                LB_MFG_DATE.Visible = False
                LB_HD_VER.Visible = False
                LB_LCD_VER.Visible = False

                BTN_ForceLCD.Visible = False

                PB_Adapter_Score_0.Image = Nothing
                PB_Adapter_Score_1.Image = Nothing
                ' The adapter score shows a single 0 in the last digit slot, with the two leading
                ' slots blank.
                PB_Adapter_Score_2.Image = sNumber(0)

                PB_Cable_Score_H1.BackColor = Color.Black
                PB_Cable_Score_H2.BackColor = Color.Black
                PB_Cable_Score_H3.BackColor = Color.Black
                PB_Cable_Score_H1.Image = sNumber(0)

                VisibleConsole(False)
                VisibleProgressBar(False)
                Clear_CableResult()
                Clear_ADResult(Main_AdapterPage)
                PN_Cable_Score.BackColor = Color.White
                AdapterPage_PD_SupVolt_Init()
                AdapterPage_PD_OpenVolt_Init()
                AdapterPage_QC_SupVolt_Init()
                AdapterPage_QC_OpenVolt_Init()
        End Select
        BootKEY_A.Visible = False
    End Sub

    ''' <summary>
    ''' When called from a worker thread, it re-enters itself on the UI thread through Invoke, so
    ''' the labels are only touched by the thread that owns them.
    ''' </summary>
    Public Sub UI_SW_Version_Update(ByVal SW_Ver As String, ByVal SW_VerDate As String)
        If InvokeRequired Then
            Dim CallBack As ChangeSWVerText = New ChangeSWVerText(AddressOf UI_SW_Version_Update)
            Invoke(CallBack, SW_Ver, SW_VerDate)
        Else
            LB_Version.Text = SW_Ver
            LB_SoftWareVersion_ForceBurn.Text = "目前版本：" + SW_Ver
            LB_VersionDate.Text = SW_VerDate
        End If
    End Sub
    ''' <summary>
    ''' Builds AD_PageMask, one bit per adapter tab: bit 0 from ChargeType bit 1, bit 1 from
    ''' ChargeType bit 2, bit 2 only when bit 1 is set and Version(0) is 3, and bit 3 when VDM_Time
    ''' is nonzero. E.g. ChargeType 6, Version(0) 3 and VDM_Time 0 give 1 Or 2 Or 4 = 7.
    ''' </summary>
    Private Sub Get_PageMask(ByVal ChargeType As Byte, ByVal Version() As Byte, ByVal VDM_Time As UInt16)
        AD_PageMask = 0
        If (ChargeType And 2) <> 0 Then AD_PageMask = AD_PageMask Or 1
        If (ChargeType And 4) <> 0 Then
            AD_PageMask = AD_PageMask Or 2
            If Version(0) = 3 Then AD_PageMask = AD_PageMask Or 4
        End If
        If VDM_Time > 0 Then AD_PageMask = AD_PageMask Or 8

    End Sub
#Region "Adapter Page"
    ''' <summary>
    ''' Finds the menu label by TabIndex, so each label's TabIndex must match the tab index and mask
    ''' bit it stands for; any control that is not a Label is skipped.
    ''' </summary>
    Private Sub Adapter_Menu_Set_Color(ByVal color As Color, ByVal idx As Integer)
        Dim ctrl
        For Each ctrl In FLP_AD_ChargeMenu.Controls
            If ctrl.GetType() Is GetType(Label) Then
                Dim lbl As Label = CType(ctrl, Label)
                If idx = lbl.TabIndex Then
                    lbl.ForeColor = color
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Colours come from AD_PageMask: the lowest set bit gets This_Color, the other set bits
    ''' Active_Color, and clear bits NoActive_Color.
    ''' </summary>
    Private Sub AdapterOpenVolt_Menu_Init(ByVal PageMask As Byte)
        Dim OneMore As Boolean = True
        For idx = 0 To 3
            If (AD_PageMask And (1 << idx)) <> 0 Then
                If OneMore Then
                    OneMore = False
                    Adapter_Menu_Set_Color(This_Color, idx)
                Else
                    Adapter_Menu_Set_Color(Active_Color, idx)
                End If
            Else
                Adapter_Menu_Set_Color(NoActive_Color, idx)
            End If
        Next
        ' Only tabs 0 and 1 are selected here; a mask with only bits 2 or 3 set keeps the current
        ' selection.
        If (AD_PageMask And 1) <> 0 Then
            TabCtrl_Adapter_OpenVolt_Page.SelectedIndex = 0
        ElseIf (AD_PageMask And 2) <> 0 Then
            TabCtrl_Adapter_OpenVolt_Page.SelectedIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Steps backward through the tabs with wrap-around, skipping tabs whose mask bit is clear, and
    ''' stops on returning to the start so an empty mask cannot loop forever. E.g. with 4 tabs,
    ''' current tab 0 and mask 0101, it tries 3 (clear) and then settles on 2.
    ''' </summary>
    Private Sub BTN_Left_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Left.Click
        Dim CurrentTabIndex = TabCtrl_Adapter_OpenVolt_Page.SelectedIndex
        Dim NextTabIndex As Byte = IIf(CurrentTabIndex = 0, TabCtrl_Adapter_OpenVolt_Page.TabCount - 1, CurrentTabIndex - 1)
        While True
            If ((AD_PageMask And (1 << NextTabIndex)) <> 0) Or NextTabIndex = CurrentTabIndex Then Exit While
            If NextTabIndex = 0 Then NextTabIndex = TabCtrl_Adapter_OpenVolt_Page.TabCount - 1 Else NextTabIndex -= 1
        End While
        ' Only tabs whose bit is set are recoloured; clear ones keep the NoActive colour from menu
        ' init.
        For idx = 0 To 3
            If (AD_PageMask And (1 << idx)) <> 0 Then
                If idx = NextTabIndex Then
                    Adapter_Menu_Set_Color(This_Color, idx)
                Else
                    Adapter_Menu_Set_Color(Active_Color, idx)
                End If
            End If
        Next
        TabCtrl_Adapter_OpenVolt_Page.SelectedIndex = NextTabIndex
    End Sub

    ''' <summary>
    ''' Mirror of the left button, stepping forward. E.g. with current tab 2 and mask 0101, tab 3 is
    ''' clear, so it wraps to tab 0.
    ''' </summary>
    Private Sub BTN_Right_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BTN_Right.Click
        Dim CurrentTabIndex = TabCtrl_Adapter_OpenVolt_Page.SelectedIndex
        Dim NextTabIndex As Byte = IIf(CurrentTabIndex >= (TabCtrl_Adapter_OpenVolt_Page.TabCount - 1), 0, CurrentTabIndex + 1)
        While True
            If ((AD_PageMask And (1 << NextTabIndex)) <> 0) Or NextTabIndex = CurrentTabIndex Then Exit While
            If NextTabIndex >= (TabCtrl_Adapter_OpenVolt_Page.TabCount - 1) Then NextTabIndex = 0 Else NextTabIndex += 1
        End While
        For idx = 0 To 3
            If (AD_PageMask And (1 << idx)) <> 0 Then
                If idx = NextTabIndex Then
                    Adapter_Menu_Set_Color(This_Color, idx)
                Else
                    Adapter_Menu_Set_Color(Active_Color, idx)
                End If
            End If
        Next
        TabCtrl_Adapter_OpenVolt_Page.SelectedIndex = NextTabIndex

    End Sub

    ''' <summary>
    ''' Adds six read-only, borderless boxes named PD_SupVolt_Name_0 to _5, each with its position
    ''' as TabIndex and the page's font and colours. Every call appends six more, since nothing here
    ''' removes earlier ones.
    ''' </summary>
    Private Sub AdapterPage_PD_SupVolt_Init()
        For idx = 0 To 5
            Dim textBox As New TextBox
            textBox.Name = String.Format("{0}_{1}", PD_SupVolt_Name, idx)
            textBox.Text = ""
            textBox.TabStop = False
            textBox.ReadOnly = True
            textBox.BorderStyle = BorderStyle.None
            textBox.Size = New Size(170, 26)
            textBox.Font = Main_AdapterPage.Font
            textBox.Margin = OPV_Padding
            textBox.TabIndex = idx
            textBox.BackColor = Main_AdapterPage.BackColor
            textBox.ForeColor = Main_AdapterPage.ForeColor
            FLP_PD_SupVolt.Controls.Add(textBox)
        Next
    End Sub

#End Region

End Class
