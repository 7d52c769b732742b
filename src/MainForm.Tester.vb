Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public AD_INFO As Adapter_INFO = StructureInit(Of Adapter_INFO)()
    Public C_INFO As New CABLE_INFO_OBJ
    Public AP_PD_INFO As New PD_INFO_OBJ
    Public AD_Test_Log As STR_Adapter_Test_Log = StructureInit(Of STR_Adapter_Test_Log)()
    Public AD_ERR_INFO As STR_AD_ERR_INFO = StructureInit(Of STR_AD_ERR_INFO)()
    Public AD_PageMask As Byte
    Public TestFlag As Byte
    Public ReportChk As Boolean
    Public USB_PRINTF_EN As Boolean
    Public gSerialNumber As UInteger
    Public gMFG_DATE As UInteger
    Public gSALLS_DATE As UInteger
    Public gHD_Ver As UInteger
    Public T_MSEC As Long
    Public AutoCheckWebVersion As Boolean
    Public PCBA_Version As Boolean
    Public Console_Page As TabPage
    Public VenderForm As VenCheckForm
    Public EngForm As EnginerringForm
    ''' <summary>
    ''' The last E-marker cable's V2 and V3 dumps, for the fail report.
    ''' </summary>
    Public EM_V2_Data As Byte()
    Public EM_V3_Data As Byte()
    Private Cable_Code As Byte()
    ''' <summary>
    ''' The SEND_USB_DATA_RES packets gathered so far, by data type and index.
    ''' </summary>
    Private USB_Packets As New Dictionary(Of USB_DataType, Byte()())

    Private sNumber() As Image
    Private sADNumber() As Image
    Private This_Color As Color = Color.White
    Private Active_Color As Color = Color.Gray
    Private NoActive_Color As Color = Color.FromArgb(64, 64, 64)
    Private OPV_Padding As New Padding(3, 3, 3, 3)
    Private PD_SupVolt_Name As String = "TB_PD_SupVolt"
    Private PD_OpenVolt_Name As String = "TB_PD_OpenVolt"
    Private QC_SupVolt_Name As String = "TB_QC_SupVolt"
    Private QC_OpenVolt_Name As String = "TB_QC_OpenVolt"
    Private QC_SupVolt_Arr() As String = {"5 V", "9 V", "12 V", "20 V"}

    Private Const BrowserKeyPath As String = "\Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"
    Private Const WebSideURL As String = "http://www.example.com/"
    Private Const UpdateURL As String = "http://www.example.com/update"

    ''' <summary>
    ''' The update commands that BW_FWUpdate sends, by their place in CMD.
    ''' </summary>
    Enum EP_Def As Byte
        CMD_UPDATE_FIRMWARE = CMD.FIRMWARE_UP
        CMD_UPDATE_FW_DATA = CMD.FIRMWARE_DATA
        CMD_UPDATE_SaleDate = CMD.SEND_WRITE_SALES_DATE
        CMD_UPDATE_FA_DATA = CMD.SEND_Flash_Write
        CMD_UPDATE_FA_WRITE = CMD.SEND_Flash_Write_Data
    End Enum

    Public Sub New()
        AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf OnAssemblyResolve
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub MainForm_Init()
        Dim Res = My.Resources.ResourceManager
        sNumber = New Image(9) {}
        sADNumber = New Image(9) {}
        For idx = 0 To 9
            sNumber(idx) = Res.GetObject("_" & idx)
            sADNumber(idx) = Res.GetObject("Score_" & idx)
        Next
        Factory_Mode = My.Settings.Factory_Mode
        PCBA_Version = My.Settings.PCBA_Version
        ' The Shenzhen station burns every tester it sees and writes today as its sales date.
        ForceBurn = (Factory_Mode = Factory_Type.Shenzhen)
        ForceUpdateSaleDate = ForceBurn
        NowDate = CUInt(Now.ToString("yyyyMMdd"))
        PCBAFastBurn = (Factory_Mode = Factory_Type.ZendaVo)
        AutoCheckWebVersion = (Factory_Mode = Factory_Type.NONE)
        VenderForm = New VenCheckForm
        EngForm = New EnginerringForm
        Console_Page = PrintConsole
        If Factory_Mode = Factory_Type.ZendaVo Then VisibleConsole(True)
        PlugIN_Flag = ConnectType.CST_NONE
        gM_Ver = New Firmware_Version
        gM_Flash_Ver = New Firmware_Version
        ' The versions of the images this program carries (APROM_s1 and Flash).
        gS_Ver = ToVersion(BitConverter.ToUInt32(My.Resources.APROM_s1, 0))
        gS_Flash_Ver = ToVersion(&H18050701UI)
        FW_INFO = New Byte(12) {}
        UI_SW_Version_Update(My.Application.Info.Version.ToString, "2024/05/07")
        Try
            WebBrowser1 = New WebBrowser
            BrowserSetting(WebBrowser1, True)
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The inverse of Firmware_Version.GetLong.
    ''' </summary>
    Private Function ToVersion(ByVal Packed As UInt32) As Firmware_Version
        Dim Ver As New Firmware_Version
        Try
            Ver.tDate = New Date(2000 + (Packed >> 24), (Packed >> 16) And &HFF, (Packed >> 8) And &HFF)
        Catch ex As ArgumentOutOfRangeException
        End Try
        Ver.B = Packed And &HFF
        Return Ver
    End Function

    Private Function DateText(ByVal Value As UInteger) As String
        Return String.Format("{0}/{1:00}/{2:00}", Value \ 10000, Value \ 100 Mod 100, Value Mod 100)
    End Function

    ''' <summary>
    ''' Runs Action on the UI thread through the read worker's ProgressChanged.
    ''' </summary>
    Private Sub ToUI(ByVal Action As Action)
        BackgroundRead.ReportProgress(0, Action)
    End Sub

    Private Sub BackgroundRead_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundRead.ProgressChanged
        Try
            DirectCast(e.UserState, Action).Invoke()
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub

    Private Sub USB_Event_Init()
        g_USB.ReadEventAdd(CMD.CONNECT_ASK, AddressOf RCV_Connect)
        g_USB.ReadEventAdd(CMD.SEND_READ_INFO_ASK, AddressOf RCV_ReadInfo)
        g_USB.ReadEventAdd(CMD.FIRMWARE_UP_ASK, Sub(RBuf)
                                                    g_FW_RSP = RBuf(3)
                                                    g_UpdateWaitRSP = False
                                                End Sub)
        g_USB.ReadEventAdd(CMD.SEND_Flash_Write_ASK, Sub(RBuf) g_UpdateWaitRSP = False)
        g_USB.ReadEventAdd(CMD.SEND_WRITE_SALES_DATE_ASK, Sub(RBuf) g_UpdateSaleDateRSP = True)
        g_USB.ReadEventAdd(CMD.SEND_USB_DATA_RES, AddressOf RCV_USB_Data)
        g_USB.ReadEventAdd(CMD.SEND_LOG_PRINT, AddressOf RCV_LogPrint)
        g_USB.ReadEventAdd(CMD.RCV_PD_INFO, AddressOf RCV_PD_Message)
        g_USB.ReadEventAdd(CMD.SEND_PCBA_TEST_RSL, Sub(RBuf) ToUI(Sub() PCBA_Form.BR_PCBA_TEST_RSL(RBuf)))
        g_USB.ReadEventAdd(CMD.SEND_PCBA_TEST_PROMPT, Sub(RBuf) ToUI(Sub() PCBA_Form.BR_PCBA_TEST_PROMPT(RBuf)))
    End Sub

    ''' <summary>
    ''' Connect answer: byte 3 is the running image as MF001_ConnectType, bytes 4..7 the firmware
    ''' version and 8..11 the flash version, each packed as Firmware_Version.GetLong.
    ''' </summary>
    Private Sub RCV_Connect(ByVal RBuf() As Byte)
        gM_Ver = ToVersion(BitConverter.ToUInt32(RBuf, 4))
        gM_Flash_Ver = ToVersion(BitConverter.ToUInt32(RBuf, 8))
        PlugIN_Flag = [Enum].Parse(GetType(ConnectType), CType(RBuf(3), MF001_ConnectType).ToString)
        Dim State As String = If(PlugIN_Flag = ConnectType.CST_LDROM, "连线状态：Bootloader", "连线状态：已连线")
        ToUI(Sub()
                 Select Case Factory_Mode
                     Case Factory_Type.Shenzhen
                         TB_ConnectState_ForceBurn.Text = State
                         TB_Version_ForceBurn.Text = "固件版本：" + gM_Ver.GetString
                         ' The station burns every tester as soon as it is plugged in.
                         FirmwareUpdate()
                     Case Factory_Type.ZendaVo
                         PCBA_Form.ConnectVersionUpdate(gM_Ver)
                         ' The PCBA station burns its own image into each board it is given.
                         If PCBA_Version Then FirmwareUpdate()
                     Case Else
                         TB_ConnectState.Text = State
                         TB_Version.Text = "固件版本：" + gM_Ver.GetString
                 End Select
             End Sub)
        If PlugIN_Flag = ConnectType.CST_APROM Then
            g_USB.SetWriteEvent(Sub() g_USB.WriteData(CMD.SEND_READ_INFO, Nothing))
            ' A tester that was plugged in again has forgotten that its prints are wanted.
            If USB_PRINTF_EN Then g_USB.SetWriteEvent(AddressOf BW_SEND_LOG_PRINT)
            If Factory_Mode = Factory_Type.ZendaVo Then FactoryEvent()
        End If
    End Sub

    ''' <summary>
    ''' Device info answer: serial number, manufacturing date, sales date (dates as yyyyMMdd) and
    ''' hardware version, four bytes each from byte 3.
    ''' </summary>
    Private Sub RCV_ReadInfo(ByVal RBuf() As Byte)
        gSerialNumber = BitConverter.ToUInt32(RBuf, 3)
        gMFG_DATE = BitConverter.ToUInt32(RBuf, 7)
        gSALLS_DATE = BitConverter.ToUInt32(RBuf, 11)
        gHD_Ver = BitConverter.ToUInt32(RBuf, 15)
        ToUI(Sub()
                 Select Case Factory_Mode
                     Case Factory_Type.Shenzhen
                         LB_SALLS_ForceBurn.Text = "出厂日期：" + DateText(gSALLS_DATE)
                     Case Factory_Type.ZendaVo
                         PCBA_Form.LB_SN_Text(gSerialNumber)
                         PCBA_Form.LB_MFG_Text(DateText(gMFG_DATE))
                         PCBA_Form.LB_SALLSN_Text(DateText(gSALLS_DATE))
                         PCBA_Form.LB_HD_VER_Text(gHD_Ver)
                     Case Else
                         LB_SN.Text = gSerialNumber
                         LB_MFG_DATE.Text = DateText(gMFG_DATE)
                         LB_SALLS_DATE.Text = DateText(gSALLS_DATE)
                         LB_HD_VER.Text = gHD_Ver
                 End Select
             End Sub)
    End Sub

    ''' <summary>
    ''' Asks the tester that is now selected which image it runs.
    ''' </summary>
    Private Sub SW_ConnectDeviceInit()
        g_USB.SetWriteEvent(Sub() g_USB.WriteData(CMD.CONNECT_CHK, Nothing))
    End Sub

    Private Sub BackgroundRead_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundRead.DoWork
        Do Until BackgroundRead.CancellationPending
            Try
                If IsNothing(g_USB.HidPIC18) Then
                    Dim Device As ConnectDevice = g_USB.CheckConnectDevice()
                    If Device = ConnectDevice.NONE Then
                        Threading.Thread.Sleep(200)
                        Continue Do
                    End If
                    ' Opened here, so that no write opens it (hid.dll is not to be had here).
                    g_USB.HidPIC18.OpenDevice()
                    If Device <> SW_ConnectDeviece Then
                        Main_SW_ConnectDeviceChange(Device)
                    Else
                        SW_ConnectDeviceInit()
                    End If
                Else
                    Dim RBuf() As Byte = g_USB.ReadData()
                    If RBuf.Length > 3 Then
                        g_USB.Do_ReadEvent(RBuf)
                    ElseIf Not g_USB.Exists() Then
                        ' The tester is gone: forget it and look for it again.
                        g_USB.HidPIC18 = Nothing
                        PlugIN_Flag = ConnectType.CST_NONE
                        ToUI(AddressOf MainFrom_UI_Reset)
                    End If
                End If
            Catch ex As Exception
                Debug.Print(ex.ToString)
            End Try
        Loop
    End Sub

    Private Sub BackgroundWrite_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWrite.DoWork
        Do Until BackgroundWrite.CancellationPending
            g_USB.Do_WriteEvent()
            If FW_UPDATE_FLAG Then BW_FWUpdate()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    Private Sub BackgroundWrite_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWrite.ProgressChanged
        Select Case e.ProgressPercentage
            Case WBK_Report.PROGRAM_BAR
                Dim Percent As Integer = Math.Min(100, CInt(e.UserState))
                Select Case Factory_Mode
                    Case Factory_Type.Shenzhen
                        TB_ProgressBar_ForceBurn.Value = Percent
                        TB_Percent_ForceBurn.Text = Percent & "%"
                    Case Factory_Type.ZendaVo
                        PCBA_Form.ProgressBarValue(Percent)
                        PCBA_Form.ProgressPercentText(Percent & "%")
                    Case Else
                        TB_ProgressBar.Value = Percent
                        TB_Percent.Text = Percent & "%"
                End Select
            Case WBK_Report.FWUpdate
                Select Case e.UserState
                    Case FirmeUpdare_State.FW_Init
                        VisibleProgressBar(True)
                    Case FirmeUpdare_State.FW_Error
                        VisibleProgressBar(False)
                        Msg_Box(g_Message)
                    Case FirmeUpdare_State.FW_Done
                        VisibleProgressBar(False)
                        Msg_Box("固件更新完成")
                End Select
        End Select
    End Sub

    Private Sub VisibleProgressBar(ByVal EN As Boolean)
        Select Case Factory_Mode
            Case Factory_Type.Shenzhen
                TB_ProgressBar_ForceBurn.Value = 0
                TB_ProgressBar_ForceBurn.Visible = EN
                TB_Percent_ForceBurn.Visible = EN
            Case Factory_Type.ZendaVo
                PCBA_Form.ProgressBarValue(0)
                PCBA_Form.ProgressBarVisible(EN)
                PCBA_Form.ProgressPercentVisible(EN)
            Case Else
                TB_ProgressBar.Value = 0
                TB_ProgressBar.Visible = EN
                TB_Percent.Visible = EN
        End Select
    End Sub

    ''' <summary>
    ''' Closes a message box that is still waiting for an answer about a tester that is gone.
    ''' </summary>
    Private Sub CloseMessageBox()
        If DispMSG = False Then Return
        Try
            Dim hWnd As Integer = WinAPI.FindWindow(Nothing, My.Application.Info.Title)
            If hWnd <> 0 Then WinAPI.PostMessage(hWnd, WinAPI.WM_CLOSE, 0, 0)
        Catch ex As Exception
            ' No user32 here: the message box is a form of its own.
            For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList
                If Box.GetType.Name.Contains("MessageBox") Then Box.Close()
            Next
        End Try
    End Sub

    Private Sub BW_SEND_TEST()
        SyncLock USB_Packets
            USB_Packets.Clear()
        End SyncLock
        If TestFlag = 1 Then
            EM_V2_Data = Nothing
            EM_V3_Data = Nothing
        End If
        g_USB.WriteData(CMD.SEND_TEST, New Byte() {TestFlag})
    End Sub

    ''' <summary>
    ''' One packet of a result: kept by its index, answered, and once all of its type have come the
    ''' whole structure is handed on.
    ''' </summary>
    Private Sub RCV_USB_Data(ByVal RBuf() As Byte)
        Dim Packet As USB_Packet = StructureConverter.FromByte(Of USB_Packet)(RBuf, 3)
        g_USB.SetWriteEvent(Sub() g_USB.WriteData(CMD.SEND_USB_DATA_ASK, New Byte() {Packet.DataType, Packet.Index}))
        Dim Parts()() As Byte = Nothing
        SyncLock USB_Packets
            If Not USB_Packets.TryGetValue(Packet.DataType, Parts) OrElse Parts.Length <> Packet.Length Then
                Parts = New Byte(Packet.Length - 1)() {}
                USB_Packets(Packet.DataType) = Parts
            End If
            Parts(Packet.Index) = Packet.Data.Take(Packet.Size).ToArray
            If Parts.Any(Function(Part) Part Is Nothing) Then Return
            USB_Packets.Remove(Packet.DataType)
        End SyncLock
        USB_Data_Done(Packet.DataType, Parts.SelectMany(Function(Part) Part).ToArray)
    End Sub

    Private Sub USB_Data_Done(ByVal DataType As USB_DataType, ByVal Data() As Byte)
        Select Case DataType
            Case USB_DataType.USB_DTP_C_INFO
                ToUI(Sub() Cable_InfoToUI(Data))
            Case USB_DataType.USB_DTP_E_V2_INFO
                EM_V2_Data = Data
            Case USB_DataType.USB_DTP_E_V3_INFO
                EM_V3_Data = Data
            Case USB_DataType.USB_DTP_PD_INFO
                AP_PD_INFO.obj = StructureConverter.FromByte(Of PD_INFO_Byte)(Data)
            Case USB_DataType.USB_DTP_ERR_INFO
                AD_ERR_INFO = StructureConverter.FromByte(Of STR_AD_ERR_INFO)(Data)
            Case USB_DataType.USB_DTP_AD_TEST_LOG
                AD_Test_Log = StructureConverter.FromByte(Of STR_Adapter_Test_Log)(Data)
            Case USB_DataType.USB_DTP_AD_INFO
                ' The record comes last: after a test it is shown, after VenCheckForm's request it is
                ' added there.
                AD_INFO = StructureConverter.FromByte(Of Adapter_INFO)(Data)
                If TestFlag = 0 Then
                    ToUI(Sub() VenderForm.Set_AD_INFO(AD_INFO))
                Else
                    ToUI(AddressOf AdapterInfoToUI)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A line the tester prints, with the seconds since the start, while the console is on.
    ''' </summary>
    Private Sub RCV_LogPrint(ByVal RBuf() As Byte)
        Dim Line As String = String.Format("[{0:0.000}] {1}", (Now.Ticks - T_MSEC) / 10000000.0, System.Text.Encoding.UTF8.GetString(RBuf, 3, RBuf(2) - 2))
        ToUI(Sub()
                 If USB_PRINTF_EN Then TB_Console.AppendText(Line & vbCrLf)
             End Sub)
    End Sub

    Private Sub BTN_Console_Clear_Click(sender As Object, e As EventArgs) Handles BTN_Console_Clear.Click
        TB_Console.Clear()
    End Sub

    ''' <summary>
    ''' A PD message the tester saw goes to PD_Listener, which opens with the first one.
    ''' </summary>
    Private Sub RCV_PD_Message(ByVal RBuf() As Byte)
        ToUI(Sub()
                 If Not PD_Listener.Visible Then PD_Listener.Show()
                 PD_Listener.PD_Add_Message(RBuf)
             End Sub)
    End Sub

    Private Sub BTN_ForceLCD_Click(sender As Object, e As EventArgs) Handles BTN_ForceLCD.Click
        LCD_MenuStrip.Show(BTN_ForceLCD, New Point(0, BTN_ForceLCD.Height))
    End Sub

    ''' <summary>
    ''' Tells the tester which screen it has: the item's place in the menu.
    ''' </summary>
    Private Sub LCD_Item_Click(sender As Object, e As EventArgs) Handles HX8352.Click, S6D04D1.Click, S6D04D2.Click
        Dim Number As Byte = LCD_MenuStrip.Items.IndexOf(sender)
        g_USB.SetWriteEvent(Sub() g_USB.WriteData(CMD.SEND_FORCE_LCD_NUM, New Byte() {Number}))
    End Sub

    Private Sub BootKEY_A_Click(sender As Object, e As EventArgs) Handles BootKEY_A.Click
        g_USB.SetWriteEvent(Sub() g_USB.WriteData(CMD.BOOTLOADER_UP, Nothing))
    End Sub

    ''' <summary>
    ''' Loads the update page, lets ProgressChanged read the file names on it, and reports the
    ''' newest one; "获取失败" when the page does not come within its time.
    ''' </summary>
    Private Sub Background_GetSoftware_DoWork(sender As Object, e As DoWorkEventArgs) Handles Background_GetSoftware.DoWork
        FindSowareVerResult = False
        Try
            ST_Update = UpdateState.ST_Update_TryWebResponse
            Invoke(Sub() WebBrowser1.Navigate(UpdateURL))
            Dim Limit As Date = Now.AddSeconds(10)
            Do Until Now > Limit OrElse Invoke(Function() WebBrowser1.ReadyState = WebBrowserReadyState.Complete)
                Threading.Thread.Sleep(100)
            Loop
            ST_Update = UpdateState.ST_Update_GetNewSoftwareName
            Background_GetSoftware.ReportProgress(BackgroundUpdateProgress.ST_Back_GetHtml)
            Limit = Now.AddSeconds(2)
            Do Until Now > Limit OrElse ST_Update = UpdateState.ST_Update_CheckVersion
                Threading.Thread.Sleep(100)
            Loop
            If ST_Update = UpdateState.ST_Update_CheckVersion Then
                Dim Names() As String = NewSoftWareFileName.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                FindSowareVerResult = Names.Length > 0
                If FindSowareVerResult Then WebSoftWareVer = Names.Max
            End If
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
        ST_Update = UpdateState.ST_Update_Done
        Background_GetSoftware.ReportProgress(BackgroundUpdateProgress.ST_UpdateForm)
    End Sub

    Private Sub BW_SEND_LOG_PRINT()
        g_USB.WriteData(CMD.SEND_LOG_PRINT, New Byte() {If(USB_PRINTF_EN, 1, 0)})
    End Sub

    Private Sub BW_SEND_WRITE_MFG_DATE()
        g_USB.WriteData(CMD.SEND_WRITE_MFG_DATE, BitConverter.GetBytes(CUInt(Now.ToString("yyyyMMdd"))))
    End Sub

    ''' <summary>
    ''' Shows a code as the space-separated hex that the engineering windows read back.
    ''' </summary>
    Private Function CodeText(ByVal Code() As Byte) As String
        Return String.Join(" ", Code.Select(Function(B) B.ToString("X2")))
    End Function

    Private Sub Set_CableEngineerCode(ByVal Code() As Byte)
        Cable_Code = Code
        TB_CableEngineerCode.Text = CodeText(Code)
    End Sub

    ''' <summary>
    ''' Writes one file of a fail report to the temporary folder.
    ''' </summary>
    Private Function ReportFile(ByVal Name As String, ByVal Data() As Byte) As String
        Dim FullName As String = IO.Path.Combine(IO.Path.GetTempPath(), Name)
        Util.WriteFile(FullName, Data)
        Return FullName
    End Function

    ''' <summary>
    ''' Mails the last cable result as the files that read it back: C_DATA.bin with the E-marker
    ''' dumps for EmarkerForm, C_DATA.txt for EnginerringForm's 源碼.
    ''' </summary>
    Private Sub BTN_FailReport_Click(sender As Object, e As EventArgs) Handles BTN_FailReport.Click
        If Not ReportChk Then Return
        Dim Message As String = InputBox("请描述问题", "错误回报")
        If Message = "" Then Return
        Dim Data() As Byte = StructureConverter.GetBytes(C_INFO.obj)
        Dim Files As New List(Of String) From {ReportFile("C_DATA.bin", Data)}
        If EM_V2_Data IsNot Nothing Then Files.Add(ReportFile("V2_Data.bin", EM_V2_Data))
        If EM_V3_Data IsNot Nothing Then Files.Add(ReportFile("V3_Data.bin", EM_V3_Data))
        Files.Add(ReportFile("C_DATA.txt", System.Text.Encoding.ASCII.GetBytes(CodeText(Data))))
        Dim Mail As New MailObject
        Mail.Send(Message, Files, C_INFO, gM_Ver, gS_Ver, gHD_Ver)
        Files.ForEach(AddressOf IO.File.Delete)
    End Sub

    ''' <summary>
    ''' Mails the last adapter record as VenCheckForm's 輸入工程代碼_Bin reads it, and its test log
    ''' as 輸入AD_Test_Log_Bin reads it.
    ''' </summary>
    Private Sub BTN_AdapterFailReport_Click(sender As Object, e As EventArgs) Handles BTN_AdapterFailReport.Click
        If Not ReportChk Then Return
        Dim Message As String = InputBox("请描述问题", "错误回报")
        If Message = "" Then Return
        Dim Files() As String = {
            ReportFile("AD_INFO.bin", EngineeringCode_Define.EngineeringEncrypt(StructureConverter.GetBytes(AD_INFO))),
            ReportFile("AD_Test_Log.bin", Decrypt.EncryptData(StructureConverter.GetBytes(AD_Test_Log)))}
        Dim Mail As New MailObject
        Mail.SendAdapterINFO(Message, AD_INFO.MaxWatt, Files, gM_Ver, gS_Ver, gHD_Ver)
        Array.ForEach(Files, AddressOf IO.File.Delete)
    End Sub

    Private Sub BTN_VendorCheck_Click(sender As Object, e As EventArgs) Handles BTN_VendorCheck.Click, TB_AdapterEngineerCode.Click
        VenderForm.Show()
    End Sub

    Private Sub BTN_CopyCode_Click(sender As Object, e As EventArgs) Handles BTN_CopyCode.Click
        If TB_CableEngineerCode.Text = "" Then Return
        Clipboard.SetText(TB_CableEngineerCode.Text)
        Msg_Box("複製成功")
    End Sub

    ''' <summary>
    ''' Opens the engineering window on the current code, or the E-marker viewer after an E-marker
    ''' cable, which has no code.
    ''' </summary>
    Private Sub TB_CableEngineerCode_Click(sender As Object, e As EventArgs) Handles TB_CableEngineerCode.Click
        If C_INFO.obj.E_Marker_PD_Ver Then
            EmarkerForm.Show()
            Return
        End If
        EngForm.Show()
        If TB_CableEngineerCode.Text <> "" Then EngForm.DecreptData_ToUI(Cable_Code)
    End Sub

    Private Sub Set_AdapterEngineerCode(ByVal Code() As Byte)
        TB_AdapterEngineerCode.Text = CodeText(Code)
    End Sub

End Class
