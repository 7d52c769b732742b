' Shows the contents of a CABLE_INFO record on an engineering form and can send that record back
' over USB. A record arrives in one of two ways. It can be an engineering code of space-separated
' hex bytes, which is padded to a FactoryCode, decrypted by
' EngineeringCode_Define.EngineeringDecrypt and converted. It can also be raw hex bytes, which are
' converted directly. Either way InfoToUI fills the text boxes and list boxes and appends one CSV
' line to TrimLog.txt. The two button handlers keep the last record in Tmp_C_INFO, and
' BTN_DataCheck_Click serializes it and sends it in numbered 59-byte chunks.
Imports System.IO

Public Class EnginerringForm

    ''' <summary>
    ''' Digit images indexed by their value, so sNumber(7) draws a 7; SetScore takes one image per
    ''' digit from it.
    ''' </summary>
    Private sNumber As Image() = New System.Drawing.Image() {My.Resources.Resources._0, My.Resources.Resources._1, My.Resources.Resources._2, My.Resources.Resources._3, My.Resources.Resources._4, My.Resources.Resources._5, My.Resources.Resources._6, My.Resources.Resources._7, My.Resources.Resources._8, My.Resources.Resources._9}
    ''' <summary>
    ''' Raises db to the whole power n through Math.Pow; the Byte type limits n to 0 through 255.
    ''' </summary>
    Public Function pow(ByVal db As Double, ByVal n As Byte) As Double
        Return Math.Pow(db, n)
    End Function

    ''' <summary>
    ''' Builds one character per input byte, "1" or "0", from each byte shifted left by its position
    ''' modulo 8.
    ''' </summary>
    Public Function Bit_To_String(ByVal Data() As Byte) As String
        Dim str As String = ""
        Dim i As Integer
        ' Arrays of more than nine bytes give an empty string.
        If (Data.Length() - 1) > 8 Then
            Return str
        End If

        For i = 0 To Data.Length() - 1
            ' The shift stays within a Byte, so bits pushed past bit 7 are lost, and any nonzero
            ' result counts as True. With Data = {0, 1, &H80} the shifted values are 0, 2 and 0,
            ' so the result is "010".
            If Data(i) << (i And 7) Then
                str = str & "1"
            Else
                str = str & "0"
            End If
        Next
        Return str

    End Function

    ''' <summary>
    ''' Draws Score on three picture boxes: H3 is hundreds, H2 is tens and H1 is units. Unused
    ''' leading positions are cleared to Nothing rather than showing a zero.
    ''' </summary>
    Public Sub SetScore(ByVal Score As Byte)
        If Score = 100 Then
            Me.PB_Score_H3.Image = Me.sNumber(1)
            PB_Score_H2.Image = Me.sNumber(0)
            PB_Score_H1.Image = Me.sNumber(0)
            Exit Sub
        ElseIf Score >= 10 Then
            Me.PB_Score_H3.Image = Nothing
            ' Mid works on the decimal text of Score, so for 47 the tens box gets sNumber(4) and
            ' the units box gets sNumber(7).
            PB_Score_H2.Image = Me.sNumber(CInt(Mid(Score, 1, 1)))
            PB_Score_H1.Image = Me.sNumber(CInt(Mid(Score, 2, 1)))
            Exit Sub
        Else
            Me.PB_Score_H3.Image = Nothing
            PB_Score_H2.Image = Nothing
            PB_Score_H1.Image = Me.sNumber(CInt(Mid(Score, 1, 1)))
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Fills every text box and list box from one record and then appends a summary line to the log
    ''' file. Each list box is cleared first, so repeated calls replace the earlier contents instead
    ''' of adding to them.
    ''' </summary>
    Private Sub InfoToUI(ByVal Data As CABLE_INFO)
        Dim TempInfo As New CABLE_INFO_OBJ
        Dim Str_H0$
        Dim Str_H1$
        Dim Str_BR$
        Dim s As StreamWriter
        Dim TempErr As UInt16
        Dim iVerf As Integer
        Dim VerfStr() As String

        ' The struct is turned into bytes and read into CABLE_INFO_OBJ. That object supplies the
        ' formatted strings such as Result, ID and ASN, and keeps the raw fields under obj.
        TempInfo.FromByte(StructureConverter.GetBytes(Data))

        Me.TB_RESULT.Text = TempInfo.Result
        Me.TB_PW_RESULT.Text = TempInfo.PW_R
        Me.TB_PW_RESULT.Text &= TempInfo.PW_T

        Me.TB_CHIP_ID.Text = TempInfo.ID
        Me.TB_ASN.Text = TempInfo.ASN
        ' Bytes &H11 to &H13 of the ASN, MSN and SMA arrays are shown as uppercase hex padded to
        ' two digits, so 10 appears as 0A.
        Me.TB_ASN_1.Text = Convert.ToString(TempInfo.obj.ASN(&H11), 16).PadLeft(2, "0"c).ToUpper
        Me.TB_ASN_2.Text = Convert.ToString(TempInfo.obj.ASN(&H12), 16).PadLeft(2, "0"c).ToUpper
        Me.TB_ASN_3.Text = Convert.ToString(TempInfo.obj.ASN(&H13), 16).PadLeft(2, "0"c).ToUpper

        Me.TB_MSN.Text = TempInfo.MSN
        Me.TB_MSN_1.Text = Convert.ToString(TempInfo.obj.MSN(&H11), 16).PadLeft(2, "0"c).ToUpper
        Me.TB_MSN_2.Text = Convert.ToString(TempInfo.obj.MSN(&H12), 16).PadLeft(2, "0"c).ToUpper
        Me.TB_MSN_3.Text = Convert.ToString(TempInfo.obj.MSN(&H13), 16).PadLeft(2, "0"c).ToUpper

        Me.TB_SMA.Text = TempInfo.SMA
        Me.TB_SMA_1.Text = Convert.ToString(TempInfo.obj.SMA(&H11), 16).PadLeft(2, "0"c).ToUpper
        Me.TB_SMA_2.Text = Convert.ToString(TempInfo.obj.SMA(&H12), 16).PadLeft(2, "0"c).ToUpper
        Me.TB_SMA_3.Text = Convert.ToString(TempInfo.obj.SMA(&H13), 16).PadLeft(2, "0"c).ToUpper

        Me.TB_IDSN.Text = TempInfo.SN

        ' PadLeft only sets a minimum width of two, so a VID above &HFF keeps all its hex digits.
        Me.TB_VID.Text = Convert.ToString(TempInfo.obj.VID, 16).PadLeft(2, "0"c).ToUpper
        Me.TB_PID.Text = Convert.ToString(TempInfo.obj.PID, 16).PadLeft(2, "0"c).ToUpper
        Me.TB_REV.Text = Convert.ToString(TempInfo.obj.REV, 16).PadLeft(2, "0"c).ToUpper
        Me.TB_AV.Text = Convert.ToString(TempInfo.obj.AV, 16).PadLeft(2, "0"c).ToUpper

        Me.TB_ProductCode.Text = TempInfo.CIPH2
        Me.TB_Description.Text = TempInfo.CIPH3

        Me.SetScore(TempInfo.obj.Score)

        Me.ListBox1.Items.Clear()
        Me.ListBox1.Items.Add("PH_PT :" & Convert.ToString(TempInfo.obj.PH_PT, 16).ToUpper)
        Me.ListBox1.Items.Add("SPH_SPT :" & Convert.ToString(TempInfo.obj.S_PH_PT, 16).ToUpper)
        Me.ListBox1.Items.Add("CRC_CHK :" & TempInfo.obj.CRC_CHK)
        Me.ListBox1.Items.Add("MDV_CHK :" & TempInfo.obj.MDV_CHK)
        Me.ListBox1.Items.Add("DELAY_CHK :" & TempInfo.obj.DELAY_CHK)
        Me.ListBox1.Items.Add("RSP_BRK :" & TempInfo.obj.RSP_BRK_CHK)
        Me.ListBox1.Items.Add("RcvRule_CHK :" & Hex(TempInfo.obj.RcvRule_CHK))
        Me.ListBox1.Items.Add("BIT_TIME_CHK :" & Hex(TempInfo.obj.BIT_TIME_CHK))
        Me.ListBox1.Items.Add("IBT_CHK : " & TempInfo.obj.IBT_CHK)
        Me.ListBox1.Items.Add("P5V_USE :" & TempInfo.obj.P5V_USE)
        Me.ListBox1.Items.Add("ESD : " & TempInfo.obj.ESD_CHK)
        Me.ListBox1.Items.Add("OTP : " & TempInfo.obj.E2_OTP_CHK)
        Me.ListBox1.Items.Add("LongReset_USE : " & TempInfo.obj.LongReset)

        Me.ListBox2.Items.Clear()
        Me.ListBox2.Items.Add("P5V[0]:" & CStr(TempInfo.obj.P5V_VAL(0)))
        Me.ListBox2.Items.Add("P5V[1]:" & CStr(TempInfo.obj.P5V_VAL(1)))
        Me.ListBox2.Items.Add("P5V[2]:" & CStr(TempInfo.obj.P5V_VAL(2)))
        Me.ListBox2.Items.Add("P5V[3]:" & CStr(TempInfo.obj.P5V_VAL(3)))
        Me.ListBox2.Items.Add("P5V[4]:" & CStr(TempInfo.obj.P5V_VAL(4)))
        Me.ListBox2.Items.Add("P5V[5]:" & CStr(TempInfo.obj.P5V_VAL(5)))
        Me.ListBox2.Items.Add("Range[0]:" & CStr(TempInfo.obj.Range(0)))
        Me.ListBox2.Items.Add("Range[1]:" & CStr(TempInfo.obj.Range(1)))
        Me.ListBox2.Items.Add("P5V_CurvMatchPer:" & CStr(TempInfo.obj.P5V_CurvMatchPer))
        Me.ListBox2.Items.Add("P5V_PreviousAvg:" & CStr(TempInfo.obj.P5V_PreviousAvg))
        Me.ListBox2.Items.Add("P5V_Finish:" & CStr(TempInfo.obj.P5V_Finish))

        Me.ListBox3.Items.Clear()

        ' Each row pairs TEST_LIMIT(n) with ID_LIMIT_VAL(n), separated by a tab.
        Me.ListBox3.Items.Add(String.Format("LIMIT[0]:{0} {1} {2}", TempInfo.obj.TEST_LIMIT(0), vbTab, TempInfo.obj.ID_LIMIT_VAL(0)))
        Me.ListBox3.Items.Add(String.Format("LIMIT[1]:{0} {1} {2}", TempInfo.obj.TEST_LIMIT(1), vbTab, TempInfo.obj.ID_LIMIT_VAL(1)))
        Me.ListBox3.Items.Add(String.Format("LIMIT[2]:{0} {1} {2}", TempInfo.obj.TEST_LIMIT(2), vbTab, TempInfo.obj.ID_LIMIT_VAL(2)))
        Me.ListBox3.Items.Add(String.Format("LIMIT[3]:{0} {1} {2}", TempInfo.obj.TEST_LIMIT(3), vbTab, TempInfo.obj.ID_LIMIT_VAL(3)))

        Me.ListBox4.Items.Clear()
        ' These lines only print each measured value beside a fixed threshold. No comparison is
        ' evaluated here, so the reader judges pass or fail from the text.
        Me.ListBox4.Items.Add("P5V[0] : " & CStr(TempInfo.obj.P5V_VAL(0)) & " >= 1700 (PMU_1)")
        Me.ListBox4.Items.Add("P5V[1] : " & CStr(TempInfo.obj.P5V_VAL(1)) & " >= 2800 (PMU_2)")
        ' Range(0) is copied into a UInt16 and shown twice, once against the ORG limit and once
        ' against the A1105 limit.
        TempErr = TempInfo.obj.Range(0)
        Me.ListBox4.Items.Add("ORG_Range : " & CStr(TempErr) & " <= 180")
        Me.ListBox4.Items.Add("P5V[2] : " & CStr(TempInfo.obj.P5V_VAL(2)) & " >= 3800 (ORG_20P3)")
        Me.ListBox4.Items.Add("P5V[2] : " & CStr(TempInfo.obj.P5V_VAL(2)) & " >= 3150 (AS3616)")
        Me.ListBox4.Items.Add("P5V[2] : " & CStr(TempInfo.obj.P5V_VAL(2)) & " <= 3400 (AS3616)")
        Me.ListBox4.Items.Add("A1105_Range : " & CStr(TempErr) & " <= 350")
        Me.ListBox4.Items.Add("P5V[2] : " & CStr(TempInfo.obj.P5V_VAL(2)) & " >= 1500 (A1105)")
        Me.ListBox4.Items.Add("=====FAKE 20P3=====")
        Me.ListBox4.Items.Add("P5V[2] : " & CStr(TempInfo.obj.P5V_VAL(2)) & " > 3800")
        Me.ListBox4.Items.Add("P5V[0] : " & CStr(TempInfo.obj.P5V_VAL(0)) & " < 2200")

        Me.ListBox5.Items.Clear()
        Me.ListBox5.Items.Add("A1101_S　" & vbTab & TempInfo.obj.A1101_S)
        Me.ListBox5.Items.Add("A1103_S　" & vbTab & TempInfo.obj.A1103_S)
        Me.ListBox5.Items.Add("NXP_S　　" & vbTab & TempInfo.obj.NXP_S)
        Me.ListBox5.Items.Add("NXP2_S　" & vbTab & TempInfo.obj.NXP2_S)
        Me.ListBox5.Items.Add("TI_S　　" & vbTab & TempInfo.obj.TI_S)
        Me.ListBox5.Items.Add("C100_S　" & vbTab & TempInfo.obj.C100_S)
        Me.ListBox5.Items.Add("AS3616_S" & vbTab & TempInfo.obj.AS3616_S)
        Me.ListBox5.Items.Add("C89_S　　" & vbTab & TempInfo.obj.C89_S)
        Me.ListBox5.Items.Add("A2100_S　" & vbTab & TempInfo.obj.A2100_S)
        Me.ListBox5.Items.Add("A2103_S　" & vbTab & TempInfo.obj.A2103_S)
        Me.ListBox5.Items.Add("C9419_S　" & vbTab & TempInfo.obj.C9419_S)
        Me.ListBox5.Items.Add("G94_S　　" & vbTab & TempInfo.obj.G94_S)
        Me.ListBox5.Items.Add("GF_AS3616" & vbTab & TempInfo.obj.GF_AS3616)
        Me.ListBox5.Items.Add("YG_C189_S" & vbTab & TempInfo.obj.YG_C189_S)
        Me.ListBox5.Items.Add("Li_C48_S　" & vbTab & TempInfo.obj.Li_C48_S)
        Me.ListBox5.Items.Add("Li_AS3616_S" & vbTab & TempInfo.obj.Li_AS3616_S)

        Me.ListBox8.Items.Clear()
        Me.ListBox8.Items.Add("CTV_TI_S　　　　" & vbTab & TempInfo.obj.CTV_TI_S)
        Me.ListBox8.Items.Add("CTV_NXP_S　　　" & vbTab & TempInfo.obj.CTV_NXP_S)
        Me.ListBox8.Items.Add("CTV_NXP2_S　　　" & vbTab & TempInfo.obj.CTV_NXP2_S)
        Me.ListBox8.Items.Add("CTV_AS3616_S　　" & vbTab & TempInfo.obj.CTV_AS3616_S)
        Me.ListBox8.Items.Add("CTV_C100_S　　　" & vbTab & TempInfo.obj.CTV_C100_S)
        Me.ListBox8.Items.Add("CTV_JT2001_S　　" & vbTab & TempInfo.obj.CTV_JT2001_S)
        Me.ListBox8.Items.Add("CTV_A1103_S　　" & vbTab & TempInfo.obj.CTV_A1103_S)
        Me.ListBox8.Items.Add("CTV_A2100_S　　" & vbTab & TempInfo.obj.CTV_A2100_S)
        Me.ListBox8.Items.Add("CTV_A2103_S　　" & vbTab & TempInfo.obj.CTV_A2103_S)
        Me.ListBox8.Items.Add("CTV_A2103_C89_S" & vbTab & TempInfo.obj.CTV_A2103_C89_S)
        Me.ListBox8.Items.Add("CTV_C9419_S　　" & vbTab & TempInfo.obj.CTV_C9419_S)
        Me.ListBox8.Items.Add("CTV_G94_S　　　" & vbTab & TempInfo.obj.CTV_G94_S)
        Me.ListBox8.Items.Add("CTV_YG_C189_S　" & vbTab & TempInfo.obj.CTV_YG_C189_S)
        Me.ListBox8.Items.Add("CTV_GF_NX　　　" & vbTab & TempInfo.obj.CTV_GF_NX)
        Me.ListBox8.Items.Add("CTV_GF_AS3616　" & vbTab & TempInfo.obj.CTV_GF_AS3616)
        Me.ListBox8.Items.Add("CTV_CIPHER_S　　" & vbTab & TempInfo.obj.CTV_CIPHER_S)
        Me.ListBox8.Items.Add("CTV_Z_CIPHER_S　" & vbTab & TempInfo.obj.CTV_ZHUHAI_CIPHER_S)
        Me.ListBox8.Items.Add("CTV_NXP_CP_S[0]　" & vbTab & TempInfo.obj.CTV_NXP_CIPHER_S(0))
        Me.ListBox8.Items.Add("CTV_NXP_CP_S[1]　" & vbTab & TempInfo.obj.CTV_NXP_CIPHER_S(1))

        Me.ListBox6.Items.Clear()
        ' Each name belongs to one bit of TP_VERIFY, starting with bit 0 for the first name.
        VerfStr = {"M_JTHW_VERF       ", "M_JTSN1_VERF      ", "M_JT99_VERF       ", "M_C48_99_VERF     ", "M_MA2_VERF        ", "M_AS3616_C48_VERF ", "M_A2103_VERF      ", "M_N682_VERF       ", "M_A2106_VERF      ", "M_A2107_VERF      ", "M_JTSN2_VERF      ", "M_JT2101_100_VERF ", "M_HEC_MA3_VERF    ", "M_HEC_SA3_VERF    ", "M_AN9038_VERF     ", "M_AN9098KEY_VERF  ", "M_GF_CSP          ", "M_AS_BURN_NORMAL  ", "M_AS_BURN_LIMIT   ", "M_AS_OTP_READ_FUNC", "M_WEEK_CMD_TEST   "}
        For iVerf = 0 To VerfStr.Count - 1
            ' A name is listed only when its bit is set, so TP_VERIFY = 5 lists M_JTHW_VERF and
            ' M_JT99_VERF. Bits above 20 have no name and are not shown.
            If (TempInfo.obj.TP_VERIFY >> iVerf) And 1UL Then
                Me.ListBox6.Items.Add(VerfStr(iVerf))
            End If
        Next

        Me.ListBox7.Items.Clear()
        Me.ListBox7.Items.Add("認證晶片:" & TempInfo.obj.RESULT.GetEnumDescription())
        Me.ListBox7.Items.Add("MOS Type:" & TempInfo.obj.PW_Type.GetEnumDescription())
        Me.ListBox7.Items.Add("MOS:" & TempInfo.obj.PW_RESULT.GetEnumDescription())
        ' Each TEST_ array becomes a 0/1 string through Bit_To_String, and H1 is listed before H0.
        Str_H0 = Bit_To_String(TempInfo.obj.TEST_H0)
        Str_H1 = Bit_To_String(TempInfo.obj.TEST_H1)
        Str_BR = Bit_To_String(TempInfo.obj.TEST_BR)
        Me.ListBox7.Items.Add("H1:" & Str_H1)
        Me.ListBox7.Items.Add("H0:" & Str_H0)
        Me.ListBox7.Items.Add("BR:" & Str_BR)


        ' Opened in append mode relative to the current working directory, so each displayed
        ' record adds one line and the file is created on first use.
        s = New StreamWriter(".\TrimLog.txt", True)

        ' VerfStr is reused here for the log fields. They are the serial number, the ASN, the
        ' numeric values of the three enums, TP_VERIFY and five ID limit values, of which ListBox3
        ' shows only the first four.
        VerfStr = {TempInfo.SN, TempInfo.ASN, CStr(CByte(TempInfo.obj.RESULT)), CStr(CByte(TempInfo.obj.PW_Type)), CStr(CByte(TempInfo.obj.PW_RESULT)), CStr(TempInfo.obj.TP_VERIFY), CStr(TempInfo.obj.ID_LIMIT_VAL(0)), CStr(TempInfo.obj.ID_LIMIT_VAL(1)), CStr(TempInfo.obj.ID_LIMIT_VAL(2)), CStr(TempInfo.obj.ID_LIMIT_VAL(3)), CStr(TempInfo.obj.ID_LIMIT_VAL(4))}

        ' Score leads the line and each field follows after a comma, giving a line such as
        ' 95,SN,ASN,1,2,0,5,...
        s.Write(CInt(TempInfo.obj.Score))
        For Each word As String In VerfStr
            s.Write("," & word)
        Next
        s.WriteLine()
        s.Close()

    End Sub

    ''' <summary>
    ''' Decrypts an engineering code given as bytes and shows it, following the same path as
    ''' BTN_Decrept_Click. It does not store the result in Tmp_C_INFO, so BTN_DataCheck_Click still
    ''' sends the record last loaded by a button.
    ''' </summary>
    Public Sub DecreptData_ToUI(ByVal NumHashData() As Byte)
        Dim TempHashCode As New Adapter_TypeDefine.FactoryCode
        ' A code is shorter than FactoryCode, whose Data holds up to 1000 bytes: the rest reads as zero.
        ReDim Preserve NumHashData(Math.Max(NumHashData.Length, Runtime.InteropServices.Marshal.SizeOf(TempHashCode)) - 1)
        TempHashCode = StructureConverter.FromByte(Of Adapter_TypeDefine.FactoryCode)(NumHashData)
        ' Only the Data member of the decrypted FactoryCode is converted to CABLE_INFO.
        InfoToUI(StructureConverter.FromByte(Of CABLE_INFO)(EngineeringCode_Define.EngineeringDecrypt(TempHashCode).Data))
    End Sub

    Private Sub BTN_Decrept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Decrept.Click
        Dim InpStr As String
        ' Expects bytes as hex pairs separated by single spaces, such as "0A 1B FF".
        InpStr = InputBox("輸入工程碼", "請輸入工程碼")
        If String.IsNullOrEmpty(InpStr) = True Then
            Exit Sub
        End If

        Dim StrToBytes() As String = InpStr.Split(" "c)
        ' The array is sized Length + 1, so the parsed bytes are followed by one zero byte: "0A
        ' 1B" yields {&H0A, &H1B, 0} before padding.
        Dim DataArray(StrToBytes.Length()) As Byte
        Dim i As Integer
        Dim TempHashCode As New Adapter_TypeDefine.FactoryCode

        For i = 0 To (StrToBytes.Length() - 1)
            ' A token that is not a hex byte makes Convert.ToByte throw, and nothing is shown or
            ' stored.
            DataArray(i) = Convert.ToByte(StrToBytes(i), 16)
        Next

        ' A code is shorter than FactoryCode, whose Data holds up to 1000 bytes: the rest reads as zero.
        ReDim Preserve DataArray(Math.Max(DataArray.Length, Runtime.InteropServices.Marshal.SizeOf(TempHashCode)) - 1)
        TempHashCode = StructureConverter.FromByte(Of Adapter_TypeDefine.FactoryCode)(DataArray)
        ' The decoded record is kept so that BTN_DataCheck_Click can send it later.
        Me.Tmp_C_INFO = StructureConverter.FromByte(Of CABLE_INFO)(EngineeringCode_Define.EngineeringDecrypt(TempHashCode).Data)
        Me.InfoToUI(Me.Tmp_C_INFO)
    End Sub
    ''' <summary>
    ''' Last record loaded by BTN_Decrept_Click or Btn_Org_Click; BTN_DataCheck_Click serializes and
    ''' sends it.
    ''' </summary>
    Private Tmp_C_INFO As CABLE_INFO

    Private Sub EnginerringForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close and hiding the form keeps this instance alive, with Tmp_C_INFO and
        ' the filled controls, for the next time it is shown.
        e.Cancel = True
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Takes CABLE_INFO bytes that are not encrypted, in the same hex format, and converts them
    ''' directly with no FactoryCode padding and no decryption.
    ''' </summary>
    Private Sub Btn_Org_Click(sender As Object, e As EventArgs) Handles Btn_Org.Click
        Dim str As String
        str = InputBox("輸入信件源碼", "輸入信件源碼")
        If String.IsNullOrEmpty(str) = True Then
            Exit Sub
        End If
        Dim StrToBytes() As String = str.Split(" "c)
        Dim DataArray(StrToBytes.Length()) As Byte
        Dim i As Integer

        For i = 0 To (StrToBytes.Length() - 1)
            DataArray(i) = Convert.ToByte(StrToBytes(i), 16)
        Next

        Me.Tmp_C_INFO = StructureConverter.FromByte(Of CABLE_INFO)(DataArray)
        Me.InfoToUI(Me.Tmp_C_INFO)
    End Sub

    ''' <summary>
    ''' Sends Tmp_C_INFO to the connected device as a series of indexed packets through
    ''' CMD.RCV_TEST_INFO.
    ''' </summary>
    Private Sub BTN_DataCheck_Click(sender As Object, e As EventArgs) Handles BTN_DataCheck.Click
        ' Sending only happens while MainForm reports a CST_APROM connection; otherwise a message
        ' is shown and nothing is sent.
        If MainForm.PlugIN_Flag <> ConnectType.CST_APROM Then
            MainForm.Msg_Box("未連線")
            Exit Sub
        End If
        Dim ByteArray() As Byte
        Dim xlen As Byte
        Dim rest As Boolean
        Dim UI_Data() As Byte
        Dim xIndex As UInt32
        Dim sxIndex As Byte

        ByteArray = StructureConverter.GetBytes(Me.Tmp_C_INFO)

        ' Each packet is 60 bytes: byte 0 holds the chunk index and bytes 1 to 59 carry up to 59
        ' bytes of the record.
        ReDim UI_Data(59)
        rest = False
        xlen = 59
        xIndex = 0
        sxIndex = 0

        Do
            UI_Data(0) = sxIndex
            ' When fewer than 59 bytes remain, the last chunk is shortened and the loop ends after
            ' sending it. For a 130-byte record, chunks 0 and 1 carry bytes 0–58 and 59–117, and
            ' chunk 2 carries the remaining 12. If the length is an exact multiple of 59, one more
            ' packet is sent with xlen at 0.
            If xIndex + xlen > ByteArray.Length Then
                xlen = CByte(ByteArray.Length - xIndex)
                rest = True
            End If

            For i As Integer = 0 To xlen - 1
                UI_Data(1 + i) = ByteArray(xIndex + i)
            Next

            xIndex += xlen
            sxIndex += 1
            ' Packets go out in index order, with one WriteData call for each chunk.
            MainForm.g_USB.WriteData(CMD.RCV_TEST_INFO, UI_Data)
            If rest = True Then
                Exit Do
            End If
        Loop
    End Sub
End Class
