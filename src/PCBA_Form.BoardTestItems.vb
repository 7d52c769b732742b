' Resets the board-test screen and fills its result labels from test replies. Each reply-parsing
' routine skips byte 0 of the buffer, reads its values from offset 1 on, shows each value and
' paints the label red when it is out of tolerance. Nothing turns a red label back except
' PCBA_UI_Reset, so Form_UI_Init must run before each new board. Create_GPIO_ADC_Label must run
' before the two pin-short routines, because they index the label arrays it fills. The Type-C
' adapter routine takes its values from MainForm.AD_INFO instead of the buffer.
Partial Public Class PCBA_Form
    Inherits Form

    ''' <summary>
    ''' Walks the control tree recursively through GroupBox and Panel containers. Each label goes
    ''' back to its idle text and colour, so red marks and values from the last board are cleared.
    ''' </summary>
    Private Sub PCBA_UI_Reset(ByVal FormCtol As Control)
        For Each Ctol As Object In FormCtol.Controls
            If TypeOf Ctol Is GroupBox Then
                ' The whole connection-status group and its children are left as they are, so the
                ' link state survives a reset.
                If CType(Ctol, GroupBox).Name = "GB_ConnectStatus" Then Continue For
                PCBA_UI_Reset(CType(Ctol, GroupBox))
            End If
            If TypeOf Ctol Is Panel Then PCBA_UI_Reset(CType(Ctol, Panel))
            If TypeOf Ctol Is Label Then
                With CType(Ctol, Label)
                    Select Case .Name
                        Case "LB_Prompt_Text"
                            ' Continue For here skips to the next control of the For Each, not
                            ' just out of the Select.
                            Continue For
                        Case "LB_SN"
                            ' The four info labels get their bare caption back, without the colon
                            ' and value that the LB_*_Text setters add.
                            LB_SN.Text = "序号"
                        Case "LB_SALL"
                            LB_SALL.Text = "销售日期"
                        Case "LB_MFG"
                            LB_MFG.Text = "出厂日期"
                        Case "LB_HD_VER"
                            LB_HD_VER.Text = "硬件版本"
                        Case Else
                            ' Static captions are skipped, including the Label_GND_n and
                            ' Label_VDD_n index captions made by Create_GPIO_ADC_Label, so they
                            ' keep their numbers.
                            If .Name.Contains("Label") Then Continue For
                            .Text = "N / A"
                            Select Case .Name
                                Case "LB_FLASH_RSL", "LB_INA_TPA_RES", "LB_PD_RSL"
                                    .BackColor = Color.Gray
                                Case Else
                                    ' BackColor here is the form's own colour, which clears any
                                    ' red set by a test routine.
                                    .BackColor = BackColor
                            End Select

                    End Select


                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds two 16-cell grids, five columns of 70 px and rows of 17 px, each cell a 20 px index
    ''' caption followed by a 45 px value label. For example, i = 7 gives column 2 and row 1, so
    ''' StartX = 165 and StartY = 37, with the caption at x = 145. Sixteen cells fill three rows and
    ''' put only i = 15 in the fourth row. The four label arrays must accept indices 0 to 15.
    ''' </summary>
    Public Sub Create_GPIO_ADC_Label()
        For i = 0 To 15
            LB_ADC_GND(i) = New Label
            LB_ADC_GND(i).Name = "LB_ADC_GND_" & i
            LB_ADC_GND(i).Text = "N / A"
            Dim StartX As Int16 = 25 + (i Mod 5) * 70
            Dim StartY As Int16 = 20 + (i \ 5) * 17
            LB_ADC_GND_Num(i) = New Label
            LB_ADC_GND_Num(i).Name = "Label_GND_" & i
            ' Padding turns "0:" into " 0:", so one- and two-digit captions line up.
            LB_ADC_GND_Num(i).Text = i.ToString().PadLeft(2, " "c) + ":"
            LB_ADC_GND_Num(i).Location = New Point(StartX - 20, StartY)
            LB_ADC_GND_Num(i).Size = New Size(20, 17)
            GB_GND_SHORT.Controls.Add(LB_ADC_GND_Num(i))

            LB_ADC_GND(i).Location = New Point(StartX, StartY)
            LB_ADC_GND(i).Size = New Size(45, 17)
            GB_GND_SHORT.Controls.Add(LB_ADC_GND(i))
        Next

        For i = 0 To 15
            LB_ADC_VDD(i) = New Label
            LB_ADC_VDD(i).Name = "LB_ADC_VDD_" & i
            LB_ADC_VDD(i).Text = "N / A"

            Dim StartX As Int16 = 25 + (i Mod 5) * 70
            Dim StartY As Int16 = 20 + (i \ 5) * 17

            LB_ADC_VDD_Num(i) = New Label
            LB_ADC_VDD_Num(i).Name = "Label_VDD_" & i
            LB_ADC_VDD_Num(i).Text = i.ToString().PadLeft(2, " "c) + ":"
            LB_ADC_VDD_Num(i).Location = New Point(StartX - 20, StartY)
            LB_ADC_VDD_Num(i).Size = New Size(20, 17)
            GB_VDD_SHORT.Controls.Add(LB_ADC_VDD_Num(i))

            LB_ADC_VDD(i).Location = New Point(StartX, StartY)
            LB_ADC_VDD(i).Size = New Size(45, 17)
            GB_VDD_SHORT.Controls.Add(LB_ADC_VDD(i))
        Next

    End Sub
    Public Sub Form_UI_Init()
        ' The prompt label is set here because PCBA_UI_Reset skips it.
        LB_Prompt_Text.Text = "提示文字"
        PCBA_UI_Reset(Me)
    End Sub
    Public Sub ConnectVersionInit()
        LB_Connect_STS.Text = "未连线"
    End Sub
    Public Sub ConnectVersionUpdate(ByVal gM_Ver As Firmware_Version)
        LB_Connect_STS.Text = "已連線 - " + gM_Ver.GetString()
    End Sub
    Public Sub ProgressBarValue(ByVal Value As UInt16)
        TB_ProgressBar.Value = Value
    End Sub
    Public Sub ProgressPercentText(ByVal Value As String)
        TB_Percent.Text = Value
    End Sub
    Public Sub ProgressBarVisible(ByVal Value As Boolean)
        TB_ProgressBar.Visible = Value
    End Sub
    Public Sub ProgressPercentVisible(ByVal Value As Boolean)
        TB_Percent.Visible = Value
    End Sub

    ''' <summary>
    ''' The four setters prepend the caption and a colon to the value. A reset puts back the caption
    ''' alone.
    ''' </summary>
    Public Sub LB_SN_Text(ByVal Val As String)
        LB_SN.Text = "序号:" + Val
    End Sub
    Public Sub LB_SALLSN_Text(ByVal Val As String)
        LB_SALL.Text = "销售日期:" + Val
    End Sub
    Public Sub LB_MFG_Text(ByVal Val As String)
        LB_MFG.Text = "出厂日期:" + Val
    End Sub
    Public Sub LB_HD_VER_Text(ByVal Val As String)
        LB_HD_VER.Text = "硬件版本:" + Val
    End Sub

    Private Sub PCBA_PromptText(ByVal Idx As Integer, Optional ByVal TestSide As Byte = 0)
        ' Indices above TestDone leave the prompt unchanged.
        If Idx > PCBA_PROMPT.TestDone Then Exit Sub
        Select Case Idx
            ' The two prompts for a C load add a side tag: TestSide 0 gives the right-side tag,
            ' any other value the lower one.
            Case PCBA_PROMPT.Charge_CtoCPlugIn, PCBA_PROMPT.Charge_LtoCPlugIn
                If TestSide = 0 Then
                    LB_Prompt_Text.Text = PLUG_PROMPT_STR(Idx) + "[右]"
                Else
                    LB_Prompt_Text.Text = PLUG_PROMPT_STR(Idx) + "[下]"
                End If

            Case Else
                ' Idx is used directly as the index into PLUG_PROMPT_STR, so its entries must
                ' follow the order of the PCBA_PROMPT values up to TestDone.
                LB_Prompt_Text.Text = PLUG_PROMPT_STR(Idx)
        End Select
    End Sub

    ''' <summary>
    ''' Both ends are inclusive: with 2200 and 2630, both limits pass and 2631 fails.
    ''' </summary>
    Private Function InRange(ByVal Value As Double, ByVal Min As Double, ByVal Max As Double) As Boolean
        If Value > Max Then Return False
        If Value < Min Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Reads 16 unsigned 16-bit values at offsets 1, 3 … 31, so RBuf needs at least 33 bytes. A
    ''' shorter buffer throws inside the loop, and the exception is only printed, so labels already
    ''' written keep their values and the rest stay unchanged.
    ''' </summary>
    Private Sub PCBA_PIN_SHORT_GND_TEST(ByVal RBuf() As Byte)
        Try
            For i = 0 To 15
                Dim TmpVal As UInt16 = 0
                With LB_ADC_GND(i)
                    TmpVal = BitConverter.ToUInt16(RBuf, 1 + (i * 2))
                    .Text = TmpVal
                    Select Case i
                        Case 7
                            ' UInt16 minus an Integer literal widens to Integer, so the difference
                            ' can go negative before Math.Abs. For example, 3540 gives 31 > 30 and
                            ' turns red, while 3541 passes.
                            If Math.Abs(TmpVal - 3571) > 30 Then .BackColor = Color.Red
                        Case 13
                            If Not (InRange(TmpVal, 2200, 2630)) Then .BackColor = Color.Red
                        Case 14
                            If Math.Abs(TmpVal - 2040) > 30 Then .BackColor = Color.Red
                        Case 15
                            If Math.Abs(TmpVal - 2040) > 60 Then .BackColor = Color.Red
                        Case Else
                            ' Every channel without its own rule must read 4000 or more.
                            If (TmpVal < 4000) Then .BackColor = Color.Red
                    End Select
                End With
            Next
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same layout and buffer length as the ground test. Here the default rule flips: an unlisted
    ''' channel fails above 30. Channel 2 has its own 120 ± 30 window, and 13 to 15 share the ground
    ''' test's limits.
    ''' </summary>
    Private Sub PCBA_PIN_SHORT_VDD_TEST(ByVal RBuf() As Byte)
        Try
            For i = 0 To 15
                Dim TmpVal As UInt16 = 0
                With LB_ADC_VDD(i)
                    TmpVal = BitConverter.ToUInt16(RBuf, 1 + (i * 2))
                    .Text = TmpVal
                    Select Case i
                        Case 2
                            If Math.Abs(TmpVal - 120) > 30 Then .BackColor = Color.Red
                        Case 13
                            If Not (InRange(TmpVal, 2200, 2630)) Then .BackColor = Color.Red
                        Case 14
                            If Math.Abs(TmpVal - 2040) > 30 Then .BackColor = Color.Red
                        Case 15
                            If Math.Abs(TmpVal - 2040) > 60 Then .BackColor = Color.Red
                        Case Else
                            If (TmpVal > 30) Then .BackColor = Color.Red
                    End Select
                End With
            Next
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Eight 16-bit readings at offsets 1 to 15, as two groups of four with the same targets: 2010
    ''' ± 30, 385 ± 20, 128 ± 20 and 64 ± 10. Unlike the pin-short tests there is no Try, so a short
    ''' buffer throws to the caller.
    ''' </summary>
    Private Sub PCBA_ID_TEST(ByVal RBuf() As Byte)
        Dim ADC_ReadVal As UInt16
        Dim gArray() As Label = {LB_LIMIT_1_1, LB_LIMIT_1_2, LB_LIMIT_1_3, LB_LIMIT_1_4, LB_LIMIT_2_1, LB_LIMIT_2_2, LB_LIMIT_2_3, LB_LIMIT_2_4}
        For i = 0 To gArray.Length - 1
            ADC_ReadVal = BitConverter.ToUInt16(RBuf, 1 + (i * 2))
            gArray(i).Text = ADC_ReadVal
            Select Case i
                Case 0, 4
                    If Math.Abs(ADC_ReadVal - 2010) > 30 Then gArray(i).BackColor = Color.Red
                Case 1, 5
                    If Math.Abs(ADC_ReadVal - 385) > 20 Then gArray(i).BackColor = Color.Red
                Case 2, 6
                    If Math.Abs(ADC_ReadVal - 128) > 20 Then gArray(i).BackColor = Color.Red
                Case 3, 7
                    If Math.Abs(ADC_ReadVal - 64) > 10 Then gArray(i).BackColor = Color.Red
                Case Else
            End Select
        Next
    End Sub

    Private Sub PCBA_FLASH_TEST(ByVal RBuf() As Byte)
        Dim FlashID As UInt32 = BitConverter.ToUInt32(RBuf, 1)
        ' Hex pads to at least four digits, so 0xEF16 shows as is, and any wider value shows in
        ' full.
        LB_FLASH_VAL.Text = String.Format("0x{0}", Hex(FlashID).PadLeft(4, "0"c))
        ' Reads four bytes from offset 1, so a pass needs the two higher bytes to be zero. On a
        ' little-endian machine the bytes 16 EF 00 00 give exactly &HEF16.
        If FlashID <> &HEF16 Then LB_FLASH_VAL.BackColor = Color.Red

    End Sub
    Private Sub PCBA_INA226_TPA626_TEST(ByVal RBuf() As Byte)
        Dim ID = BitConverter.ToUInt32(RBuf, 1)
        LB_INA_VAL.Text = String.Format("0x{0}", Hex(ID).PadLeft(4, "0"c))
        ' Either of two IDs passes. Both comparisons are always evaluated, which is harmless here.
        If (ID <> &H5449) And (ID <> &H5549) Then
            LB_INA_VAL.BackColor = Color.Red
        End If
    End Sub
    Private Sub PCBA_FUSB302_TEST(ByVal RBuf() As Byte)
        Dim ID = BitConverter.ToUInt32(RBuf, 1)
        ' The padding shows a one-byte ID as four digits, for example 0x0081.
        LB_PD_VAL.Text = String.Format("0x{0}", Hex(ID).PadLeft(4, "0"c))
        If (ID <> &H81) And (ID <> &H91) Then
            LB_PD_VAL.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Twelve 16-bit readings at offsets 1 to 23, so at least 25 bytes are needed. Indices 0 to 5
    ''' are the Type-C D+/D− pairs and 6 to 11 the Lightning pairs, each at three drive levels
    ''' checked against 0, 745 and 4095, all ± 20.
    ''' </summary>
    Private Sub PCBA_AZAW2211F_U7_TEST(ByVal RBuf() As Byte)
        Dim ADC_ReadVal As UInt16
        Dim gArray() As Label = {LB_TypeC_Dp_0V, LB_TypeC_Dn_0V, LB_TypeC_Dp_0_6V, LB_TypeC_Dn_0_6V,
                                 LB_TypeC_Dp_3_3V, LB_TypeC_Dn_3_3V,
                                 LB_Lightning_Dp_0V, LB_Lightning_Dn_0V, LB_Lightning_Dp_0_6V, LB_Lightning_Dn_0_6V,
                                 LB_Lightning_Dp_3_3V, LB_Lightning_Dn_3_3V}
        For i = 0 To gArray.Length - 1
            ADC_ReadVal = BitConverter.ToUInt16(RBuf, 1 + (i * 2))
            gArray(i).Text = ADC_ReadVal.ToString()
            Select Case i
                Case 0, 1, 6, 7
                    ' The subtraction of 0 still widens to Integer, so this simply fails any
                    ' reading above 20.
                    If Math.Abs(ADC_ReadVal - 0) > 20 Then gArray(i).BackColor = Color.Red
                Case 2, 3, 8, 9
                    If Math.Abs(ADC_ReadVal - 745) > 20 Then gArray(i).BackColor = Color.Red
                Case 4, 5, 10, 11
                    If Math.Abs(ADC_ReadVal - 4095) > 20 Then gArray(i).BackColor = Color.Red
                Case Else
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Eight CC readings at offsets 1 to 15. The low-level pair of each connector must be near 5
    ''' and the high-level pair near 4077, both ± 30.
    ''' </summary>
    Private Sub PCBA_AZAW2211F_U11_TEST(ByVal RBuf() As Byte)
        Dim ADC_ReadVal As UInt16

        Dim gArray() As Label = {LB_TypeC_CC1_0V, LB_TypeC_CC2_0V, LB_TypeC_CC1_3_3V, LB_TypeC_CC2_3_3V,
                                 LB_Lightning_CC1_0V, LB_Lightning_CC2_0V, LB_Lightning_CC1_3_3V, LB_Lightning_CC2_3_3V}
        For i = 0 To gArray.Length - 1
            ADC_ReadVal = BitConverter.ToUInt16(RBuf, 1 + (i * 2))
            gArray(i).Text = ADC_ReadVal.ToString()
            Select Case i
                Case 0, 1, 4, 5
                    If Math.Abs(ADC_ReadVal - 5) > 30 Then gArray(i).BackColor = Color.Red
                Case 2, 3, 6, 7
                    If Math.Abs(ADC_ReadVal - 4077) > 30 Then gArray(i).BackColor = Color.Red
                Case Else
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The fields are packed unevenly: bytes 1–2 hold a 16-bit value, byte 3 a single flag, and
    ''' bytes 4–5 and 6–7 two more 16-bit values, so RBuf needs 8 bytes.
    ''' </summary>
    Private Sub PCBA_OTHER_TEST(ByVal RBuf() As Byte)
        Dim ADC_ReadVal As UInt16
        Dim gArray() As Label = {LB_GND_VAL, LB_SH_VAL, LB_Dac1_VAL, LB_Dac2_VAL}
        For i = 0 To gArray.Length - 1
            Select Case i
                Case 0
                    ADC_ReadVal = BitConverter.ToUInt16(RBuf, 1)
                    gArray(i).Text = ADC_ReadVal
                    If Math.Abs(ADC_ReadVal - 4078) > 20 Then gArray(i).BackColor = Color.Red
                Case 1
                    ' A single byte that must equal exactly 1.
                    ADC_ReadVal = RBuf(3)
                    gArray(i).Text = ADC_ReadVal
                    If (ADC_ReadVal <> 1) Then gArray(i).BackColor = Color.Red

                Case 2, 3
                    ' Slot 2 reads offset 4 and slot 3 reads offset 6. Both are checked against
                    ' 2047 ± 30.
                    ADC_ReadVal = BitConverter.ToUInt16(RBuf, 4 + ((i - 2) * 2))
                    gArray(i).Text = ADC_ReadVal
                    If Math.Abs(ADC_ReadVal - 2047) > 30 Then gArray(i).BackColor = Color.Red
            End Select
        Next
    End Sub

    Private Sub PCBA_SHORT_TEST(ByVal RBuf() As Byte)
        Dim ADC_ReadVal As Byte
        Dim gArray() As Label = {LB_SH_GND, LB_SH_ID1, LB_SH_ID2, LB_SH_P5V, LB_SH_DP1, LB_SH_DN1, LB_SH_DP2, LB_SH_DN2}
        For i = 0 To gArray.Length - 1
            ' One byte per line at offsets 1 to 8. Any non-zero byte is shown in hex and marked
            ' red.
            ADC_ReadVal = RBuf(1 + (i * 1))
            gArray(i).Text = String.Format("0x{0}", Hex(ADC_ReadVal).PadLeft(2, "0"c))
            If ADC_ReadVal <> 0 Then gArray(i).BackColor = Color.Red
        Next
    End Sub
    Private Sub PCBA_BTN_TEST(ByVal RBuf() As Byte)
        Dim StsVal As Byte = RBuf(1)
        ' Bit 0 is the up key, bit 1 OK and bit 2 down. In a single-line If, every statement after
        ' Else and its colon belongs to the Else, so red is set only for NG.
        If (StsVal And &H1) Then LB_BTN_UP.Text = "OK" Else LB_BTN_UP.Text = "NG" : LB_BTN_UP.BackColor = Color.Red
        If (StsVal And &H2) Then LB_BTN_OK.Text = "OK" Else LB_BTN_OK.Text = "NG" : LB_BTN_OK.BackColor = Color.Red
        If (StsVal And &H4) Then LB_BTN_DOWN.Text = "OK" Else LB_BTN_DOWN.Text = "NG" : LB_BTN_DOWN.BackColor = Color.Red
    End Sub
    Private Sub PCBA_CABLE_CONN_TEST(ByVal RBuf() As Byte)
        Dim ADC_ReadVal As UInt16
        Dim gArray() As Label = {LB_CB_CNN_ID1, LB_CB_CNN_ID2, LB_CB_CNN_R1K, LB_CB_CNN_R10K, LB_CB_CNN_R150,
                                 LB_CB_CNN_DP1, LB_CB_CNN_DN1, LB_CB_CNN_DP2, LB_CB_CNN_DN2,
                                 LB_CB_CNN_SH}
        ' The first nine values are 16-bit words at offsets 1 to 17. The last is one byte at
        ' offset 19, so RBuf needs 20 bytes.
        For i = 0 To gArray.Length - 1
            If i <> gArray.Length - 1 Then
                ADC_ReadVal = BitConverter.ToUInt16(RBuf, 1 + (i * 2))
            Else
                ADC_ReadVal = RBuf(1 + (i * 2))
            End If

            gArray(i).Text = ADC_ReadVal
            Select Case i
                Case 0, 1, 2, 3, 4
                    ' The five ID and resistor lines share a 3814 ± 30 target, and the four data
                    ' lines share 3368 ± 30. The last value must be exactly 1.
                    If Math.Abs(ADC_ReadVal - 3814) > 30 Then gArray(i).BackColor = Color.Red
                Case 5, 6, 7, 8
                    If Math.Abs(ADC_ReadVal - 3368) > 30 Then gArray(i).BackColor = Color.Red
                Case 9
                    If ADC_ReadVal <> 1 Then gArray(i).BackColor = Color.Red
                Case Else
            End Select
        Next
    End Sub
    Private Sub PCBA_AD_TYPEC_TEST(ByVal RBuf() As Byte)

        ' The values come from the adapter data held on MainForm, not from the reply buffer.
        Dim AD_INFO As Adapter_TypeDefine.Adapter_INFO = MainForm.AD_INFO
        Const TCStartIndex As Integer = 5

        ' Slot 2 of each array is a fresh label that is never placed on the form, so its text and
        ' colour are not shown.
        Dim gArrayVol() As Label = {LB_C_5V_Volt, LB_C_9V_Volt, New Label, LB_C_15V_Volt, LB_C_20V_Volt}
        Dim gArrayCur() As Label = {LB_C_5V_Curt, LB_C_9V_Curt, New Label, LB_C_15V_Curt, LB_C_20V_Curt}
        Dim gArrayVsC() As Label = {LB_C_5V_S_Diff, LB_C_9V_S_Diff, New Label, LB_C_15V_S_Diff, LB_C_20V_S_Diff}
        Dim Qgrray() As Label = {LB_TypeC_QC_5V, LB_TypeC_QC_9V, LB_TypeC_QC_12V}

        Dim gCnt As Integer = 0

        ' LD_VOL index 5 maps to slot 0 through gCnt. The arrays have five slots, so LD_VOL may
        ' have at most ten entries before the indexing overflows.
        For i = TCStartIndex To AD_INFO.LD_VOL.Length - 1
            gArrayVol(gCnt).Text = String.Format("{0:0.00}", AD_INFO.LD_VOL(i))
            gArrayCur(gCnt).Text = String.Format("{0:0.00}", AD_INFO.LD_CUR(i))
            Select Case i
                Case TCStartIndex
                    If Math.Abs(AD_INFO.LD_VOL(i) - 4.8) > 0.5 Then gArrayVol(gCnt).BackColor = Color.Red
                    If Math.Abs(AD_INFO.LD_CUR(i) - 2) > 0.2 Then gArrayCur(gCnt).BackColor = Color.Red
                    ' The V/I ratio is checked as well. For example, 4.8 V at 2 A gives 2.4, which
                    ' is 0.16 from 2.24 and passes. A ratio failure marks both the voltage and the
                    ' current label.
                    If Math.Abs((AD_INFO.LD_VOL(i) / AD_INFO.LD_CUR(i)) - 2.24) > 0.3 Then
                        gArrayVol(gCnt).BackColor = Color.Red
                        gArrayCur(gCnt).BackColor = Color.Red
                    End If
                Case TCStartIndex + 1
                    If Math.Abs(AD_INFO.LD_VOL(i) - 8.8) > 0.5 Then gArrayVol(gCnt).BackColor = Color.Red
                    If Math.Abs(AD_INFO.LD_CUR(i) - 2.1) > 0.2 Then gArrayCur(gCnt).BackColor = Color.Red
                    If Math.Abs((AD_INFO.LD_VOL(i) / AD_INFO.LD_CUR(i)) - 4.08) > 0.3 Then
                        gArrayVol(gCnt).BackColor = Color.Red
                        gArrayCur(gCnt).BackColor = Color.Red
                    End If
                ' The third load step has no check, matching its hidden labels.
                Case TCStartIndex + 2
                Case TCStartIndex + 3
                    If Math.Abs(AD_INFO.LD_VOL(i) - 14.7) > 0.5 Then gArrayVol(gCnt).BackColor = Color.Red
                    If Math.Abs(AD_INFO.LD_CUR(i) - 2.15) > 0.2 Then gArrayCur(gCnt).BackColor = Color.Red
                    If Math.Abs((AD_INFO.LD_VOL(i) / AD_INFO.LD_CUR(i)) - 6.66) > 0.4 Then
                        gArrayVol(gCnt).BackColor = Color.Red
                        gArrayCur(gCnt).BackColor = Color.Red
                    End If
                Case TCStartIndex + 4
                    If Math.Abs(AD_INFO.LD_VOL(i) - 19.6) > 0.5 Then gArrayVol(gCnt).BackColor = Color.Red
                    If Math.Abs(AD_INFO.LD_CUR(i) - 1.7) > 0.2 Then gArrayCur(gCnt).BackColor = Color.Red
                    If Math.Abs((AD_INFO.LD_VOL(i) / AD_INFO.LD_CUR(i)) - 12) > 0.8 Then
                        gArrayVol(gCnt).BackColor = Color.Red
                        gArrayCur(gCnt).BackColor = Color.Red
                    End If
            End Select

            gCnt = gCnt + 1
        Next

        ' LD_Sigma entry i goes straight to slot i, without the offset used above. Only entries 0
        ' to 3 get a range check.
        For i = 0 To AD_INFO.LD_Sigma.Length - 1
            gArrayVsC(i).Text = String.Format("{0:0.00}", AD_INFO.LD_Sigma(i))
            Select Case i
                Case 0
                    If Math.Abs(AD_INFO.LD_Sigma(i) - 30) > 5 Then gArrayVsC(i).BackColor = Color.Red
                Case 1
                    If Math.Abs(AD_INFO.LD_Sigma(i) - 30) > 5 Then gArrayVsC(i).BackColor = Color.Red
                Case 2
                    If Math.Abs(AD_INFO.LD_Sigma(i) - 25) > 5 Then gArrayVsC(i).BackColor = Color.Red
                Case 3
                    If Math.Abs(AD_INFO.LD_Sigma(i) - 23) > 5 Then gArrayVsC(i).BackColor = Color.Red
            End Select
        Next

        ' The loop stops one short of the end, so the last QC2_0_OPV entry is never shown. With
        ' three labels, the array may hold at most four entries.
        For i = 0 To AD_INFO.QC2_0_OPV.Length - 2
            Qgrray(i).Text = String.Format("{0:0.00}", AD_INFO.QC2_0_OPV(i))
            Select Case i
                Case 0
                    If Math.Abs(AD_INFO.QC2_0_OPV(i) - 5) > 0.2 Then Qgrray(i).BackColor = Color.Red
                Case 1
                    If Math.Abs(AD_INFO.QC2_0_OPV(i) - 9) > 0.2 Then Qgrray(i).BackColor = Color.Red
                Case 2
                    If Math.Abs(AD_INFO.QC2_0_OPV(i) - 12) > 0.2 Then Qgrray(i).BackColor = Color.Red
            End Select
        Next

    End Sub
End Class
