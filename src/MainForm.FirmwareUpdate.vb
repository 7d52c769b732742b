' Runs a device firmware update as a state machine held in g_FimeUpdate_ST. FirmwareUpdate arms it
' at FW_Init, and each call to BW_FWUpdate performs one step, returns, and reports progress
' through BackgroundWrite. The APROM image is sent first, while the device is connected as LDROM,
' as a 13-byte header followed by 60-byte packets. Once the device is back as APROM, an optional
' sale date and then the Flash resource follow. Replies and reconnections arrive through
' g_UpdateWaitRSP, g_FW_RSP, g_UpdateSaleDateRSP and PlugIN_Flag, which the steps poll, arming the
' reply flags before each send. The form also collects tool archive names from a web page, guards
' message boxes and loads HIDLibrary from resources.
Imports System.IO
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private ForceBurn As Boolean
    Private PCBAFastBurn As Boolean
    ''' <summary>
    ''' ZendaVo selects the PCBA APROM image in FW_SetINFO and installs the manufacturing-date write
    ''' action in FactoryEvent.
    ''' </summary>
    Public Factory_Mode As Factory_Type
    Private ForceUpdateSaleDate As Boolean
    Private FastMode As Boolean
    Private WebBrowser1 As WebBrowser
    ''' <summary>
    ''' Connection mode, APROM or LDROM, polled by the update steps to follow the device as it
    ''' restarts between application and bootloader.
    ''' </summary>
    Public PlugIN_Flag As ConnectType
    Private gM_Ver As Firmware_Version      'APROM 固件較舊版本
    Private gS_Ver As Firmware_Version      'APROM 最新版本
    Private gS_Flash_Ver As Firmware_Version
    Private gM_Flash_Ver As Firmware_Version
    ''' <summary>
    ''' Set True just before a command is sent; the wait states move on only after it reads False
    ''' again.
    ''' </summary>
    Private g_UpdateWaitRSP As Boolean
    ''' <summary>
    ''' Reply code to CMD_UPDATE_FIRMWARE, read only after g_UpdateWaitRSP has gone False.
    ''' </summary>
    Private g_FW_RSP As Byte
    Private g_UpdateSaleDateRSP As Boolean
    Private NowDate As UInteger
    ''' <summary>
    ''' True while an update is armed; FirmwareUpdate ignores new requests until FW_Error or FW_Done
    ''' clears it.
    ''' </summary>
    Private FW_UPDATE_FLAG As Boolean
    Private ST_Update As UpdateState
    Private FindSowareVerResult As Boolean
    Private NewSoftWareFileName As String
    Private WebSoftWareVer As String
    'FW
    Private g_tmp_FimeUpdate_ST As FirmeUpdare_State
    Private g_FimeUpdate_ST As FirmeUpdare_State
    Private g_Message As String

    ''' <summary>
    ''' Read position in the image being sent. It starts at 13 for APROM, just past the header, and
    ''' at 0 for Flash, counted after its 4-byte address.
    ''' </summary>
    Private g_offset As UInteger
    ''' <summary>
    ''' End offset in g_FW_Data during the APROM stage, byte count during the Flash stage.
    ''' </summary>
    Private g_Size As UInteger
    ''' <summary>
    ''' Progress denominator covering both stages together.
    ''' </summary>
    Private g_Total As UInteger
    ''' <summary>
    ''' Bytes counted for the progress bar; the Flash stage keeps adding to it, so one bar spans the
    ''' whole update.
    ''' </summary>
    Private g_Poffset As UInteger

    Private g_FW_Data As Byte()
    Private g_FA_Data As Byte()
    ''' <summary>
    ''' Receives the first 13 bytes of the APROM image in FW_SetINFO, which fills it but never
    ''' allocates it, so it must already hold at least 13 bytes.
    ''' </summary>
    Private FW_INFO As Byte()
    Private g_Timer1 As DateTime
    Private g_Timer2 As DateTime
    Private tmp_FA_Ver As Firmware_Version
    Private FType_Try As Byte
    Private DispMSG As Boolean
    Enum UpdateState
        ST_Update_Init
        ST_Update_TryWebResponse
        ST_Update_GetNewSoftwareName
        ST_Update_CheckVersion
        ST_Update_Done
    End Enum

    ''' <summary>
    ''' Step codes passed as ProgressPercentage to Background_GetSoftware; they are not percentages.
    ''' </summary>
    Enum BackgroundUpdateProgress

        ST_Back_GetHtml
        ST_UpdateForm

    End Enum

    Private Delegate Sub ChangeSWVerText(ByVal SW_Ver As String, ByVal SW_VerDate As String)


    ''' <summary>
    ''' Parsing and label updates happen here rather than in the worker, which only sends a step
    ''' code. Any exception is swallowed, so a failed parse leaves NewSoftWareFileName and ST_Update
    ''' unchanged.
    ''' </summary>
    Private Sub Background_GetSoftware_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles Background_GetSoftware.ProgressChanged
        Try
            Dim IdxF, IdxR As Integer
            Select Case e.ProgressPercentage
                Case BackgroundUpdateProgress.ST_Back_GetHtml
                    Dim SD_Data, tmpStr As String
                    tmpStr = ""
                    Dim sr As System.IO.StreamReader
                    ' Collects each text between data-name=" (11 characters) and .rar", one per
                    ' line. Example: data-name="Tool_V1.2.rar" gives Tool_V1.2. Cutting after
                    ' .rar" (5 characters) moves the search past the match.
                    sr = New System.IO.StreamReader(WebBrowser1.DocumentStream, System.Text.Encoding.UTF8)
                    SD_Data = sr.ReadToEnd
                    While True
                        If SD_Data = "" Then
                            Exit While
                        End If
                        If Not SD_Data.Contains("data-name=") Then
                            Exit While
                        Else
                            While SD_Data.Contains("data-name=")
                                IdxF = SD_Data.IndexOf("data-name=""")
                                IdxR = SD_Data.IndexOf(".rar""", IdxF)
                                If Not IdxF = -1 And Not IdxR = -1 Then
                                    tmpStr = tmpStr + SD_Data.Substring(IdxF + 11, IdxR - (IdxF + 11)) + vbCrLf
                                    SD_Data = SD_Data.Substring(IdxR + 5)
                                Else
                                    SD_Data = ""
                                    Exit While
                                End If
                            End While
                        End If
                    End While
                    ' Holds the names separated by CRLF, or stays empty when none are found; the
                    ' check still moves on to ST_Update_CheckVersion.
                    NewSoftWareFileName = tmpStr
                    ST_Update = UpdateState.ST_Update_CheckVersion
                Case BackgroundUpdateProgress.ST_UpdateForm
                    If FindSowareVerResult = True Then
                        LB_WebVersion.Text = WebSoftWareVer
                    Else
                        LB_WebVersion.Text = "获取失败"
                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FWUpdateState()
        ' Records the state current at the start of each step.
        If g_tmp_FimeUpdate_ST <> g_FimeUpdate_ST Then
            g_tmp_FimeUpdate_ST = g_FimeUpdate_ST
        End If

    End Sub

    ''' <summary>
    ''' Does one step per call, and no step blocks. Timeouts compare DateTime ticks, at 10,000,000
    ''' ticks per second, with a timer that was reset on entering the wait. A caller has to keep
    ''' calling this until the state reaches FW_Exit.
    ''' </summary>
    Public Sub BW_FWUpdate()
        Dim g_Cunt As Byte
        Dim idx As Int32
        Dim tmpV2 As UInteger
        Dim tmpByte, tmpByte1, tmpByte2 As Byte()

        FWUpdateState()
        Select Case g_FimeUpdate_ST

            Case FirmeUpdare_State.FW_Init
                FType_Try = 0
                g_FimeUpdate_ST = FirmeUpdare_State.FW_SetINFO

            Case FirmeUpdare_State.FW_SetINFO
                g_Timer1 = Now
                g_offset = 0
                Select Case Factory_Mode
                    Case Factory_Type.ZendaVo
                        g_FW_Data = My.Resources.PCBA_APROM_s
                    Case Else
                        Select Case FType_Try
                            Case 0
                                g_FW_Data = My.Resources.APROM_s1
                            Case 1
                                g_FW_Data = My.Resources.APROM_s2
                            Case Else
                                g_FW_Data = My.Resources.APROM_s1
                        End Select
                End Select
                ' The first 4 bytes of the Flash resource are a target address; the rest is data.
                g_FA_Data = My.Resources.Flash
                tmp_FA_Ver = New Firmware_Version
                tmp_FA_Ver.tDate = gM_Flash_Ver.tDate
                tmp_FA_Ver.B = gM_Flash_Ver.B
                FastMode = False
                ' Equal flash dates select FastMode, and the progress total counts 4096 bytes for
                ' Flash instead of the whole resource.
                If Date.Compare(gS_Flash_Ver.tDate, tmp_FA_Ver.tDate) = 0 Then
                    FastMode = True
                    g_Total = g_FW_Data.Length + 4096
                Else
                    g_Total = g_FW_Data.Length + g_FA_Data.Length
                End If
                ' Copies bytes 0 to 12 into the header, leaving g_offset at 13, where the data
                ' packets start.
                For idx = 0 To 12 'size
                    FW_INFO(idx) = g_FW_Data(idx)
                    g_offset += 1
                Next
                ' Updates when the image version is higher, when it is equal but the device
                ' already sits in LDROM, or when ForceBurn is set.
                If ((gS_Ver.GetLong > gM_Ver.GetLong) Or (PlugIN_Flag = ConnectType.CST_LDROM And (gS_Ver.GetLong = gM_Ver.GetLong)) Or ForceBurn = True) Then
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_SendCmd
                    ' BackgroundWrite calls pass a WBK_Report code as the percentage and the value
                    ' as user state.
                    BackgroundWrite.ReportProgress(WBK_Report.FWUpdate, FirmeUpdare_State.FW_Init)
                Else
                    g_Message = "固件较新或同版本，无须更新"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                    GoTo Exit_BW_FWUpdate
                End If

            Case FirmeUpdare_State.FW_SendCmd

                ' Bytes 8 to 11 form a little-endian end offset. Example: 00 10 00 00 gives 4096,
                ' so bytes 13 to 4095 are sent.
                g_Size = (CUInt(FW_INFO(11)) << 24) + (CUInt(FW_INFO(10)) << 16) + (CUInt(FW_INFO(9)) << 8) + FW_INFO(8)
                g_UpdateWaitRSP = True
                g_USB.WriteData(EP_Def.CMD_UPDATE_FIRMWARE, FW_INFO)
                g_Timer1 = Now
                g_FimeUpdate_ST = FirmeUpdare_State.FW_WaitFW_RSP

            Case FirmeUpdare_State.FW_WaitFW_RSP
                If g_UpdateWaitRSP = False Then
                    Select Case g_FW_RSP
                        ' The device answers FW_GO_BOOT before it is in LDROM. The tool waits for
                        ' it to reconnect, resends the header, and sends data only after a
                        ' FW_GO_BOOT received while in LDROM.
                        Case FW_RSP.FW_GO_BOOT
                            If (PlugIN_Flag <> ConnectType.CST_LDROM) Then
                                g_FimeUpdate_ST = FirmeUpdare_State.FW_WaitLDRom
                                g_Timer1 = Now
                            Else
                                g_FimeUpdate_ST = FirmeUpdare_State.FW_SendData
                            End If
                        Case FW_RSP.FW_VERSION_ERR
                            g_Message = "固件已是最新版本，不必更新"
                            g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                            GoTo Exit_BW_FWUpdate
                        Case FW_RSP.FW_FORMAT_ERR
                            ' A format error retries once with the second image. The second
                            ' failure aborts. In ZendaVo mode both tries load the same PCBA
                            ' image.
                            FType_Try = FType_Try + 1
                            If FType_Try >= 2 Then
                                g_Message = "韧体格式有误"
                                g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                                GoTo Exit_BW_FWUpdate
                            Else
                                g_FimeUpdate_ST = FirmeUpdare_State.FW_SetINFO
                            End If
                        Case Else
                            g_Message = "无响应，请重新连线"
                            g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                            GoTo Exit_BW_FWUpdate
                    End Select
                Else
                    ' After 10 seconds with no reply the header is sent again rather than failing,
                    ' so this wait can repeat without limit.
                    If DateAndTime.Now.Ticks - g_Timer1.Ticks >= 100000000 Then
                        g_Message = "E6 - 超时连接"
                        g_FimeUpdate_ST = FirmeUpdare_State.FW_SendCmd
                    End If
                End If
            Case FirmeUpdare_State.FW_WaitLDRom
                ' Allows 10 seconds for the device to reappear as LDROM.
                If DateAndTime.Now.Ticks - g_Timer1.Ticks >= 100000000 Then
                    g_Message = "E7 - 超时连接"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                Else
                    If PlugIN_Flag = ConnectType.CST_LDROM Then
                        g_FimeUpdate_ST = FirmeUpdare_State.FW_SendCmd
                    End If
                End If
            Case FirmeUpdare_State.FW_SendData
                If PlugIN_Flag <> ConnectType.CST_LDROM Then
                    g_Message = "E8 - 侦测不到 Bootloader"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                    GoTo Exit_BW_FWUpdate
                End If
                ' The packet is always 60 bytes long. Only the last one is shortened in count.
                ' Example: g_Size 100 and g_offset 73 copy 27 bytes, and the other 33 stay zero.
                g_Cunt = 60
                tmpByte = New Byte(g_Cunt - 1) {}
                If (g_offset + g_Cunt) > g_Size Then
                    g_Cunt = g_Size - g_offset
                End If
                For idx = 0 To g_Cunt - 1
                    tmpByte(idx) = g_FW_Data((g_offset) + idx)
                Next
                g_USB.WriteData(EP_Def.CMD_UPDATE_FW_DATA, tmpByte)
                g_offset += g_Cunt
                g_Poffset = g_offset
                ' Example: g_Poffset 73 and g_Total 8192 report about 0.89, as a Double user
                ' state.
                BackgroundWrite.ReportProgress(WBK_Report.PROGRAM_BAR, (g_Poffset * 100) / g_Total)
                If g_offset >= g_Size Then
                    g_Timer1 = Now
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_WaitAPROM
                End If
            Case FirmeUpdare_State.FW_WaitAPROM
                ' Allows 15 seconds for the device to restart into APROM after the last packet.
                If DateAndTime.Now.Ticks - g_Timer1.Ticks >= 150000000 Then
                    g_Message = "E3 - 超时连接"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                Else
                    If PlugIN_Flag <> ConnectType.CST_LDROM Then
                        If PlugIN_Flag = ConnectType.CST_APROM Then
                            g_FimeUpdate_ST = FirmeUpdare_State.FW_WriteSaleDate
                        End If
                    End If
                End If
            Case FirmeUpdare_State.FW_WriteSaleDate
                If ForceUpdateSaleDate = True Then
                    g_UpdateSaleDateRSP = False
                    ' NowDate goes out as 4 bytes in the machine's byte order.
                    Dim tmpRSP_Date() As Byte = BitConverter.GetBytes(NowDate)
                    g_USB.WriteData(EP_Def.CMD_UPDATE_SaleDate, tmpRSP_Date)
                    g_Timer1 = Now
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Wait_SaleRSP
                Else
                    g_Timer1 = Now
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_FlashInit
                    BackgroundWrite.ReportProgress(WBK_Report.FWUpdate, FirmeUpdare_State.FW_FlashInit)
                End If
            Case FirmeUpdare_State.FW_Wait_SaleRSP
                ' Allows 3 seconds for the sale-date reply.
                If DateAndTime.Now.Ticks - g_Timer1.Ticks >= 30000000 Then
                    g_Message = "E4 - 超时连接"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                Else
                    If g_UpdateSaleDateRSP = True Then
                        g_Timer1 = Now
                        g_FimeUpdate_ST = FirmeUpdare_State.FW_FlashInit
                        BackgroundWrite.ReportProgress(WBK_Report.FWUpdate, FirmeUpdare_State.FW_FlashInit)
                    End If
                End If
            Case FirmeUpdare_State.FW_FlashInit
                ' A fixed 3-second pause before the flash header, not a timeout; it never fails.
                If DateAndTime.Now.Ticks - g_Timer1.Ticks >= 30000000 Then
                    g_FimeUpdate_ST = FirmeUpdare_State.FA_SendWrtieInfo
                    g_Timer1 = Now
                End If
            Case FirmeUpdare_State.FA_SendWrtieInfo
                ' The flash header is 9 bytes: bytes 0 to 3 carry the address taken from the
                ' resource, bytes 4 to 7 the length, and byte 8 stays zero.
                tmpV2 = BitConverter.ToUInt32(g_FA_Data, 0)
                g_offset = 0
                If FastMode Then
                    g_Size = 4096
                Else
                    g_Size = g_FA_Data.Length - 4
                End If
                ' A zero length is chosen when the flash dates still match in FastMode or when
                ' PCBAFastBurn is set. Then only the header goes out and the update finishes
                ' without waiting for a reply.
                If (FastMode = True And Date.Compare(gS_Flash_Ver.tDate, tmp_FA_Ver.tDate) = 0) Or PCBAFastBurn = True Then
                    g_Size = 0
                End If
                tmpByte1 = BitConverter.GetBytes(tmpV2)
                tmpByte2 = BitConverter.GetBytes(g_Size)
                tmpByte = New Byte(8) {}
                For idx = 0 To 3
                    tmpByte(idx) = tmpByte1(idx) '位置;[3]~[0]
                Next
                For idx = 0 To 3
                    tmpByte(idx + 4) = tmpByte2(idx) '长度[7]~[4]
                Next
                g_UpdateWaitRSP = True
                g_USB.WriteData(EP_Def.CMD_UPDATE_FA_DATA, tmpByte)
                g_Timer2 = Now
                If g_Size = 0 Then
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Done
                Else
                    g_FimeUpdate_ST = FirmeUpdare_State.FA_Wait_RSP
                End If
            Case FirmeUpdare_State.FA_Wait_RSP
                ' g_Timer1 is not reset on resends, so the whole wait is capped at 7 seconds. The
                ' header is repeated each 3 seconds through g_Timer2, at most three sends in all.
                If DateAndTime.Now.Ticks - g_Timer1.Ticks >= 70000000 Then
                    g_Message = "E5 - 超时连接"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                Else
                    If DateAndTime.Now.Ticks - g_Timer2.Ticks >= 30000000 Then
                        g_FimeUpdate_ST = FirmeUpdare_State.FA_SendWrtieInfo
                    End If
                    ' A reply that arrives in the same call as a resend wins over it.
                    If g_UpdateWaitRSP = False Then
                        If FastMode And gS_Flash_Ver.GetLong = tmp_FA_Ver.GetLong Then
                            g_FimeUpdate_ST = FirmeUpdare_State.FW_Done
                        Else
                            If PlugIN_Flag <> ConnectType.CST_LDROM Then
                                g_FimeUpdate_ST = FirmeUpdare_State.FA_WriteData
                            End If
                        End If
                    End If
                End If
            Case FirmeUpdare_State.FA_WriteData
                ' Flash data is written only while the device is in APROM. A drop in the
                ' connection aborts the update.
                If PlugIN_Flag <> ConnectType.CST_APROM Then
                    g_Message = "无响应，请重新连线"
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Error
                    GoTo Exit_BW_FWUpdate
                End If
                g_Cunt = 60
                tmpByte = New Byte(g_Cunt - 1) {}
                ' Example: a 1028-byte resource gives g_Size 1024, sent as 17 packets of 60 bytes
                ' and a final packet carrying 4.
                If (g_Size - g_offset) < g_Cunt Then g_Cunt = g_Size - g_offset
                For idx = 0 To g_Cunt - 1
                    tmpByte(idx) = g_FA_Data(4 + (g_offset) + idx)
                Next
                g_USB.WriteData(EP_Def.CMD_UPDATE_FA_WRITE, tmpByte)
                g_offset += g_Cunt
                g_Poffset += g_Cunt
                BackgroundWrite.ReportProgress(WBK_Report.PROGRAM_BAR, (g_Poffset * 100) / g_Total)
                If (g_offset >= g_Size) Then
                    g_FimeUpdate_ST = FirmeUpdare_State.FW_Done
                End If

            Case FirmeUpdare_State.FW_Error
                FW_UPDATE_FLAG = False
                BackgroundWrite.ReportProgress(WBK_Report.FWUpdate, FirmeUpdare_State.FW_Error)
                g_FimeUpdate_ST = FirmeUpdare_State.FW_Exit
            Case FirmeUpdare_State.FW_Done
                FW_UPDATE_FLAG = False
                BackgroundWrite.ReportProgress(WBK_Report.FWUpdate, FirmeUpdare_State.FW_Done)
                g_FimeUpdate_ST = FirmeUpdare_State.FW_Exit
            ' Idle; later calls do nothing until FirmwareUpdate sets FW_Init again.
            Case FirmeUpdare_State.FW_Exit
        End Select
Exit_BW_FWUpdate:
    End Sub

    ''' <summary>
    ''' Codes passed as ProgressPercentage to BackgroundWrite. PROGRAM_BAR carries a percentage and
    ''' FWUpdate a FirmeUpdare_State, both as user state.
    ''' </summary>
    Public Enum WBK_Report
        PROGRAM_BAR = 16
        FWUpdate = 32
    End Enum
    Sub FirmwareUpdate()
        ' An update can start only while the device is connected in APROM or LDROM.
        If PlugIN_Flag = ConnectType.CST_APROM Or PlugIN_Flag = ConnectType.CST_LDROM Then
        Else
            Msg_Box("仪器未连线")
            Exit Sub
        End If
        ' A second request while one is running is dropped, not queued.
        If FW_UPDATE_FLAG = True Then
            Exit Sub
        End If
        g_FimeUpdate_ST = FirmeUpdare_State.FW_Init
        FW_UPDATE_FLAG = True
    End Sub

    ''' <summary>
    ''' Only ZendaVo installs a write action. Otherwise Nothing is passed and the loop is skipped.
    ''' The loop waits until g_USB reports no pending event or the read worker is cancelled.
    ''' </summary>
    Public Sub FactoryEvent()
        Dim tmpAction As Action = Nothing
        Select Case Factory_Mode
            Case Factory_Type.ZendaVo
                tmpAction = AddressOf BW_SEND_WRITE_MFG_DATE
        End Select

        g_USB.SetWriteEvent(tmpAction)

        If IsNothing(tmpAction) = False Then
            Do
                If BackgroundRead.CancellationPending = True Then Exit Do
            Loop While (g_USB.HaveEvent)
        End If

    End Sub

    Sub Msg_Box(ByVal str As String)
        ' While a box is showing, further Msg_Box calls return at once and their text is lost.
        If DispMSG = True Then
            Exit Sub
        Else
            DispMSG = True
        End If
        MsgBox(str)
        DispMSG = False
    End Sub
    Public Function Message_Box(ByVal str As String, ByVal Title As String, ByVal tp As MessageBoxButtons) As DialogResult
        ' Sets DispMSG during the dialog, so Msg_Box calls made meanwhile are dropped. This method
        ' itself always shows its box.
        DispMSG = True
        Dim tmpR As DialogResult = MessageBox.Show(str, Title, tp)
        DispMSG = False
        Return tmpR
    End Function

    ''' <summary>
    ''' Answers a request for HIDLibrary with the embedded copy, loaded once; any other request is
    ''' left to the runtime.
    ''' </summary>
    Private Function OnAssemblyResolve(ByVal sender As Object, ByVal args As System.ResolveEventArgs) As System.Reflection.Assembly
        ' Only the simple name is compared, so any version or culture in the request matches.
        If New System.Reflection.AssemblyName(args.Name).Name <> "HIDLibrary" Then Return Nothing
        If HIDLibraryAssembly Is Nothing Then HIDLibraryAssembly = System.Reflection.Assembly.Load(My.Resources.HIDLibrary)
        Return HIDLibraryAssembly
    End Function
    Private HIDLibraryAssembly As System.Reflection.Assembly

End Class
