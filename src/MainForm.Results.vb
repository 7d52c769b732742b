' Fills and clears the adapter and cable result pages of the main form from device data.
' AD_INFO_TO_UI stores an Adapter_INFO record in AD_INFO and then draws the voltages, score,
' ratings and PD and QC voltage lists. AdapterInfoToUI wraps that with a firmware-version check,
' the engineering code and a tab switch, and Cable_InfoToUI does the same for a cable record after
' a version and checksum test. The voltage lists use text boxes whose TabIndex is the index into
' the matching data array. Scores are drawn as up to three digit images.
Imports WeldaRio.Vendor_Typedefine
Imports WeldaRio.Adapter_TypeDefine
Imports WeldaRio.EngineeringCode_Define
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Shows each PD supply level as volts and amps. Voltage is stored in tenths and current in
    ''' hundredths, so 90 and 222 display as "9.00 V 2.22 A". A slot whose current is zero is
    ''' blanked.
    ''' </summary>
    Private Sub AdapterPage_PD_Update_SupVolt(ByVal PD_SupVolt() As Byte, ByVal PD_SupCurt() As UInt16)
        For Each ctrl In FLP_PD_SupVolt.Controls
            If ctrl.GetType Is GetType(TextBox) Then
                Dim TB As TextBox = DirectCast(ctrl, TextBox)
                ' TabIndex doubles as the array index, so each box must have been created with
                ' TabIndex equal to its slot number.
                Dim Index As Integer = TB.TabIndex
                If PD_SupCurt(Index) <> 0 AndAlso PD_SupCurt(Index) Then
                    TB.Text = String.Format("{0:0.00} V {1:0.00} A", PD_SupVolt(Index) / 10, PD_SupCurt(Index) / 100)
                Else
                    TB.Text = ""
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds six read-only, borderless boxes for PD open-circuit voltages. TabIndex 0 to 5 is what
    ''' AdapterPage_PD_Update_OpenVolt uses to pick the array entry, and TabStop is off so this
    ''' numbering never affects keyboard focus.
    ''' </summary>
    Private Sub AdapterPage_PD_OpenVolt_Init()
        Dim i As Integer
        For i = 0 To 5
            Dim TB As New TextBox
            TB.Name = String.Format("{0}_{1}", PD_OpenVolt_Name, i)
            TB.Text = ""
            TB.ReadOnly = True
            TB.TabStop = False
            TB.BorderStyle = BorderStyle.None
            TB.Size = New Size(120, 26)
            TB.Font = Main_AdapterPage.Font
            TB.Margin = OPV_Padding
            TB.TabIndex = i
            TB.BackColor = Main_AdapterPage.BackColor
            TB.ForeColor = Main_AdapterPage.ForeColor
            FLP_PD_OpenVolt.Controls.Add(TB)
        Next
    End Sub

    ''' <summary>
    ''' A zero voltage converts to False, so that slot is left blank instead of showing "0.00 V".
    ''' </summary>
    Private Sub AdapterPage_PD_Update_OpenVolt(ByVal PD_OpenVolt() As Single)
        For Each ctrl In FLP_PD_OpenVolt.Controls
            If ctrl.GetType Is GetType(TextBox) Then
                Dim TB As TextBox = DirectCast(ctrl, TextBox)
                Dim Index As Integer = TB.TabIndex
                If PD_OpenVolt(Index) Then
                    TB.Text = String.Format("{0:0.00} V", PD_OpenVolt(Index))
                Else
                    TB.Text = ""
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds four boxes for the QC2.0 supply levels, wider than the open-voltage boxes because
    ''' they show label text from QC_SupVolt_Arr, not a number.
    ''' </summary>
    Private Sub AdapterPage_QC_SupVolt_Init()
        Dim i As Integer
        For i = 0 To 3
            Dim TB As New TextBox
            TB.Name = String.Format("{0}_{1}", QC_SupVolt_Name, i)
            TB.Text = ""
            TB.TabStop = False
            TB.ReadOnly = True
            TB.BorderStyle = BorderStyle.None
            TB.Size = New Size(170, 26)
            TB.Font = Main_AdapterPage.Font
            TB.Margin = OPV_Padding
            TB.TabIndex = i
            TB.BackColor = Main_AdapterPage.BackColor
            TB.ForeColor = Main_AdapterPage.ForeColor
            FLP_QC2_0_SupVolt.Controls.Add(TB)
        Next
    End Sub
    ''' <summary>
    ''' A non-zero flag in QC_SupVolt(i) shows the fixed label QC_SupVolt_Arr(i), and zero blanks
    ''' the box. The data array and the label array must therefore line up index for index.
    ''' </summary>
    Private Sub AdapterPage_QC_Update_SupVolt(ByVal QC_SupVolt() As Byte)
        For Each ctrl In FLP_QC2_0_SupVolt.Controls
            If ctrl.GetType Is GetType(TextBox) Then
                Dim TB As TextBox = DirectCast(ctrl, TextBox)
                Dim Index As Integer = TB.TabIndex
                If QC_SupVolt(Index) Then
                    TB.Text = QC_SupVolt_Arr(Index)
                Else
                    TB.Text = ""
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds four boxes for QC2.0 open-circuit voltages, indexed by TabIndex 0 to 3 like the other
    ''' lists.
    ''' </summary>
    Private Sub AdapterPage_QC_OpenVolt_Init()
        Dim i As Integer
        For i = 0 To 3
            Dim TB As New TextBox
            TB.Name = String.Format("{0}_{1}", QC_OpenVolt_Name, i)
            TB.Text = ""
            TB.TabStop = False
            TB.ReadOnly = True
            TB.BorderStyle = BorderStyle.None
            TB.Size = New Size(120, 26)
            TB.Font = Main_AdapterPage.Font
            TB.Margin = OPV_Padding
            TB.TabIndex = i
            TB.BackColor = Main_AdapterPage.BackColor
            TB.ForeColor = Main_AdapterPage.ForeColor
            FLP_QC2_0_OpenVolt.Controls.Add(TB)
        Next
    End Sub
    ''' <summary>
    ''' Same rule as the PD open-voltage list: a zero reading leaves the box empty.
    ''' </summary>
    Private Sub AdapterPage_QC_Update_OpenVolt(ByVal QC_OpenVolt() As Single)
        For Each ctrl In FLP_QC2_0_OpenVolt.Controls
            If ctrl.GetType Is GetType(TextBox) Then
                Dim TB As TextBox = DirectCast(ctrl, TextBox)
                Dim Index As Integer = TB.TabIndex
                If QC_OpenVolt(Index) Then
                    TB.Text = String.Format("{0:0.00} V", QC_OpenVolt(Index))
                Else
                    TB.Text = ""
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only QC version 3 shows the QC3.0 panel. Entry 0 of the array is drawn as the lowest voltage
    ''' and entry 1 as the highest, and any other version hides the panel and leaves its boxes
    ''' untouched.
    ''' </summary>
    Private Sub AdapterPage_QC3_0_Update_OpenVolt(ByVal QC_Version As Byte, ByVal QC3_0_OpenVolt() As Single)
        If QC_Version <> 3 Then
            PN_QC3_0.Hide()
            Return
        End If
        TB_QC3_0_LowestVolt.Text = String.Format("{0:0.00} V", QC3_0_OpenVolt(0))
        TB_HighestVolt.Text = String.Format("{0:0.00} V", QC3_0_OpenVolt(1))
        TB_QC3_0_RangeBar.Text = "|"
        PN_QC3_0.Show()
    End Sub
    ''' <summary>
    ''' Draws the score as three digit images, hundreds first. For 100 the images are 1, 0, 0. For
    ''' 87 the byte becomes the string "87", so Mid gives "8" and "7" and the hundreds image is
    ''' cleared. For 5 only the units image is set.
    ''' </summary>
    Sub SetAdapterScore(ByVal Score As Byte)
        If Score = 100 Then
            Me.PB_Adapter_Score_0.Image = sADNumber(1)
            Me.PB_Adapter_Score_1.Image = sADNumber(0)
            Me.PB_Adapter_Score_2.Image = sADNumber(0)
        ElseIf Score >= 10 Then
            Me.PB_Adapter_Score_0.Image = Nothing
            Me.PB_Adapter_Score_1.Image = sADNumber(CInt(Mid(Score, 1, 1)))
            Me.PB_Adapter_Score_2.Image = sADNumber(CInt(Mid(Score, 2, 1)))
        Else
            Me.PB_Adapter_Score_0.Image = Nothing
            Me.PB_Adapter_Score_1.Image = Nothing
            Me.PB_Adapter_Score_2.Image = sADNumber(CInt(Mid(Score, 1, 1)))
        End If

    End Sub
    ''' <summary>
    ''' Recursively blanks result text under Ctrl. Every TextBox is cleared, but a Label is cleared
    ''' only when its name contains "TB", except inside FLP_Frame1, where all labels are cleared.
    ''' The engineering code and score are reset again on each recursive call.
    ''' </summary>
    Sub Clear_ADResult(ByVal Ctrl As Control)
        Try

            Me.TB_AdapterEngineerCode.Text = Nothing
            SetAdapterScore(0)
            For Each C In Ctrl.Controls
                If TypeOf C Is Label Then
                    Dim L As Label = C
                    If L.Name.Contains("TB") Then
                        L.Text = ""
                    End If


                End If
                If TypeOf C Is TextBox Then
                    Dim T As TextBox = C
                    T.Text = ""
                End If
                ' TabPage and FlowLayoutPanel both derive from Panel, so this branch also recurses
                ' into them.
                If TypeOf C Is Panel Then
                    Clear_ADResult(C)
                End If
                If TypeOf C Is TabControl Then
                    Dim T As TabControl = C

                    For Each tp In T.Controls
                        Clear_ADResult(tp)
                    Next

                End If
                If TypeOf C Is FlowLayoutPanel Then
                    Dim FP As FlowLayoutPanel = C
                    If FP.Name = "FLP_Frame1" Then
                        For Each P In FP.Controls
                            If TypeOf P Is Label Then
                                Dim L As Label = P
                                L.Text = ""
                            End If
                        Next
                    End If
                End If
            Next
        Catch ex As Exception
            ' An exception stops the loop at this level, so the remaining sibling controls stay
            ' uncleared; it is only written to debug output.
            Debug.Print(ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Rounds a current down to the nearest of the fixed steps 3, 2, 1 and 0.1 A. For example 2.5
    ''' gives "&gt; 2 A", and anything at or below 0.1 gives "0 A".
    ''' </summary>
    Private Function Get_MaxCurrent(ByVal Current As Single) As String
        Dim R As String = ""
        If Current > 3 Then
            R = String.Format("> {0}　A", 3)
        ElseIf Current > 2 Then
            R = String.Format("> {0}　A", 2)
        ElseIf Current > 1 Then
            R = String.Format("> {0}　A", 1)
        ElseIf Current > 0.1 Then
            R = String.Format("> {0}　A", 0.1)
        Else
            R = String.Format("{0}　A", 0)
        End If
        Return R
    End Function
    ''' <summary>
    ''' A percentage of 0 is shown as "&lt; 1 %" rather than zero, and any other value is printed as
    ''' it is.
    ''' </summary>
    Private Function Get_Per_Fromat(ByVal Value As UInt16) As String
        Dim R As String = ""
        If Value = 0 Then
            R = String.Format("< 1  %")
        Else
            R = String.Format("{0}  %", Value)
        End If
        Return R

    End Function
    ''' <summary>
    ''' Clamps the displayed decibel value to ±99. For example 120 gives "&gt; 99 dB", -150 gives
    ''' "&lt; -99 dB", and 0 or 42 print as they are.
    ''' </summary>
    Private Function Get_dB_Fromat(ByVal Value As Int16) As String
        Dim R As String = ""
        R = String.Format("{0}　dB", Value)
        If Value > 0 Then
            If Value > 99 Then R = String.Format("> 99　dB")
        Else
            If Value < -99 Then R = String.Format("< -99　dB")
        End If
        Return R

    End Function
    ''' <summary>
    ''' Logs the vendor description, then maps vendor types to one of four fixed labels: the listed
    ''' APPLE wattages, the two MDV wattages, FAKE, and every other value.
    ''' </summary>
    Private Function Get_AD_Result(ByVal AD_VendorType As AD_Vendor) As String
        Dim R As String = ""
        Printf("Vendor:" & AD_VendorType.GetEnumDescription)
        Select Case AD_VendorType
            Case AD_Vendor.AD_Vendor_APPLE_18W, AD_Vendor.AD_Vendor_APPLE_20W, AD_Vendor.AD_Vendor_APPLE_29W, AD_Vendor.AD_Vendor_APPLE_30W, AD_Vendor.AD_Vendor_APPLE_61W, AD_Vendor.AD_Vendor_APPLE_35W
                R = "原　装"
            Case AD_Vendor.AD_Vendor_MDV_18W, AD_Vendor.AD_Vendor_MDV_20W
                R = "台　湾"
            Case AD_Vendor.AD_Vendor_FAKE
                R = "山　寨"
            Case Else
                R = "其　他"

        End Select
        Return R
    End Function
    ''' <summary>
    ''' A non-zero Verify byte yields the compatible text in yellow, and zero yields the
    ''' incompatible text in red. The colour goes back through the ByRef argument.
    ''' </summary>
    Private Function Get_AppleVerify(ByVal Verify As Byte, ByRef FontColor As Color)
        Dim R As String = ""
        If Verify Then
            R = "苹   果   兼   容"
            FontColor = Color.FromArgb(255, 212, 31)
        Else
            R = "苹 果 不 兼 容"
            FontColor = Color.FromArgb(237, 28, 36)
        End If
        Return R
    End Function
    ''' <summary>
    ''' Tests the bits in priority order 2, 4, then 8 and returns the first match. For example Type
    ''' = 6 reports SDP even though bit 4 is set too, and a value with none of these bits returns
    ''' "".
    ''' </summary>
    Private Function Get_PortType(ByVal Type As Byte)
        Dim R As String = ""
        If Type And 2 Then
            R = AD_PORT_TYPE.AD_PORT_SDP.GetEnumDescription
            Return R
        End If
        If Type And 4 Then
            R = AD_PORT_TYPE.AD_PORT_CDP.GetEnumDescription

            Return R
        End If
        If Type And 8 Then
            R = AD_PORT_TYPE.AD_PORT_DCP.GetEnumDescription
            Return R
        End If
        Return R
    End Function
    ''' <summary>
    ''' Zero blanks the watt box instead of showing "0 W".
    ''' </summary>
    Private Sub Draw_Watt(ByVal Value)
        If (Value = 0) Then
            TB_Watt.Text = ""
            Return
        End If
        TB_Watt.Text = String.Format("{0}  W", Value)
    End Sub
    ''' <summary>
    ''' Fills the open-voltage, load-voltage and load-current boxes from AD_INFO according to the
    ''' connected device. When a second PD test point applies (TPD), each box shows two values
    ''' separated by "|". MF001 shows only the open voltage.
    ''' </summary>
    Private Sub TPD_Draw_Volatge_Data()
        Dim TPD As Boolean = 0
        Dim OpenVolt As Single = Me.AD_INFO.OpenVolt
        Dim tmp_LoadVolt As Single
        Dim tmp_LoadCurr As Single
        Dim tmp_TPD_LoadVolt As Single
        Dim tmp_TPD_OpenVolt As Single
        Dim tmp_TPD_LoadCurr As Single
        Select Case SW_ConnectDeviece
            Case ConnectDevice.MF001
                Me.TB_OpenVolt.Text = String.Format("{0:0.00} V", OpenVolt)
                Me.TB_LoadVolt.Text = ""
                Me.TB_LoadCurt.Text = ""
            Case ConnectDevice.MF003
                ' Chooses which load-test slot to show: ChargeType bit 2 uses slot 3, otherwise
                ' PortType bit 64 uses slot 2 and bit 32 uses slot 1, with slot 0 as the fallback.
                If Me.AD_INFO.ChargeType And 2 Then
                    tmp_LoadVolt = Me.AD_INFO.LD_VOL(3)
                    tmp_LoadCurr = Me.AD_INFO.LD_CUR(3)
                ElseIf Me.AD_INFO.PortType And 64 Then
                    tmp_LoadVolt = Me.AD_INFO.LD_VOL(2)
                    tmp_LoadCurr = Me.AD_INFO.LD_CUR(2)
                ElseIf Me.AD_INFO.PortType And 32 Then
                    tmp_LoadVolt = Me.AD_INFO.LD_VOL(1)
                    tmp_LoadCurr = Me.AD_INFO.LD_CUR(1)
                Else
                    tmp_LoadVolt = Me.AD_INFO.LD_VOL(0)
                    tmp_LoadCurr = Me.AD_INFO.LD_CUR(0)
                End If

                ' The second value is used only when PD level 1 is 90 (9 V). At least 2.22 A takes
                ' load slot 5, and 2.00 to 2.21 A takes slot 4. Below 2 A, TPD stays 0 and only
                ' single values are drawn.
                If Me.AD_INFO.ChargeType And 2 Then
                    If Me.AD_INFO.PD_SupVolt(1) = 90 Then
                        If Me.AD_INFO.PD_SupCurt(1) / 100 >= 2.22 Then
                            TPD = 1
                            tmp_TPD_OpenVolt = Me.AD_INFO.PD_OPV(1)
                            tmp_TPD_LoadVolt = Me.AD_INFO.LD_VOL(5)
                            tmp_TPD_LoadCurr = Me.AD_INFO.LD_CUR(5)
                        ElseIf Me.AD_INFO.PD_SupCurt(1) / 100 >= 2 Then
                            TPD = 1
                            tmp_TPD_OpenVolt = Me.AD_INFO.PD_OPV(1)
                            tmp_TPD_LoadVolt = Me.AD_INFO.LD_VOL(4)
                            tmp_TPD_LoadCurr = Me.AD_INFO.LD_CUR(4)
                        End If
                    End If
                End If
                If TPD = 0 Then
                    Me.TB_OpenVolt.Text = String.Format("{0:0.00} V", OpenVolt)
                    Me.TB_LoadVolt.Text = String.Format("{0:0.00} V", tmp_LoadVolt)
                    Me.TB_LoadCurt.Text = String.Format("{0:0.00} A", tmp_LoadCurr)
                Else
                    Me.TB_OpenVolt.Text = String.Format("{0:0.00} | {1:0.00} V", OpenVolt, tmp_TPD_OpenVolt)
                    Me.TB_LoadVolt.Text = String.Format("{0:0.00} | {1:0.00} V", tmp_LoadVolt, tmp_TPD_LoadVolt)
                    Me.TB_LoadCurt.Text = String.Format("{0:0.00} | {1:0.00} A", tmp_LoadCurr, tmp_TPD_LoadCurr)
                End If
            ' With ChargeType bit 2 set, TPD is forced on. The PD_LOAD_FLAG masks are tried in a
            ' fixed order (&H2A8000, then 10 << 10 = 10240, then 10 << 6 = 640), choosing load
            ' slot 4, 3 or 1 and a 20, 15 or 9 V target level.
            Case ConnectDevice.MF003_V5_For_MF001
                tmp_LoadVolt = Me.AD_INFO.LD_VOL(0)
                tmp_LoadCurr = Me.AD_INFO.LD_CUR(0)
                If Me.AD_INFO.ChargeType And 2 Then
                    TPD = 1
                    If Me.AD_INFO.PD_LOAD_FLAG And &H2A8000 Then
                        ' Searches the PD levels downward from PD_Capability for one equal to 200
                        ' (20 V in tenths). If none matches, ind ends at 0 and the open voltage of
                        ' PD entry 0 is shown.
                        Dim ind As Int16 = Me.AD_INFO.PD_Capability
                        While ind >= 1
                            If Me.AD_INFO.PD_SupVolt(ind) = 20 * 10 Then Exit While
                            ind -= 1
                        End While
                        tmp_TPD_OpenVolt = Me.AD_INFO.PD_OPV(ind)
                        tmp_TPD_LoadVolt = Me.AD_INFO.LD_VOL(4)
                        tmp_TPD_LoadCurr = Me.AD_INFO.LD_CUR(4)
                    ElseIf Me.AD_INFO.PD_LOAD_FLAG And 10 << 10 Then
                        Dim ind As Int16 = Me.AD_INFO.PD_Capability
                        While ind >= 1
                            If Me.AD_INFO.PD_SupVolt(ind) = 15 * 10 Then Exit While
                            ind -= 1
                        End While
                        tmp_TPD_OpenVolt = Me.AD_INFO.PD_OPV(ind)
                        tmp_TPD_LoadVolt = Me.AD_INFO.LD_VOL(3)
                        tmp_TPD_LoadCurr = Me.AD_INFO.LD_CUR(3)
                    ElseIf Me.AD_INFO.PD_LOAD_FLAG And 10 << 6 Then
                        Dim ind As Int16 = Me.AD_INFO.PD_Capability
                        While ind >= 1
                            If Me.AD_INFO.PD_SupVolt(ind) = 9 * 10 Then Exit While
                            ind -= 1
                        End While
                        tmp_TPD_OpenVolt = Me.AD_INFO.PD_OPV(ind)
                        tmp_TPD_LoadVolt = Me.AD_INFO.LD_VOL(1)
                        tmp_TPD_LoadCurr = Me.AD_INFO.LD_CUR(1)
                    End If
                End If

                If TPD = 0 Then
                    Me.TB_OpenVolt.Text = String.Format("{0:0.00} V", OpenVolt)
                    Me.TB_LoadVolt.Text = String.Format("{0:0.00} V", tmp_LoadVolt)
                    Me.TB_LoadCurt.Text = String.Format("{0:0.00} A", tmp_LoadCurr)
                Else
                    ' A second open voltage of 10 V or more is printed with one decimal, for
                    ' example "5.02 | 20.1 V", so the dual reading fits the box.
                    If tmp_TPD_OpenVolt >= 10 Then
                        Me.TB_OpenVolt.Text = String.Format("{0:0.00} | {1:0.0} V", OpenVolt, tmp_TPD_OpenVolt)
                        Me.TB_LoadVolt.Text = String.Format("{0:0.00} | {1:0.0} V", tmp_LoadVolt, tmp_TPD_LoadVolt)
                        Me.TB_LoadCurt.Text = String.Format("{0:0.00} | {1:0.00} A", tmp_LoadCurr, tmp_TPD_LoadCurr)
                    Else
                        Me.TB_OpenVolt.Text = String.Format("{0:0.00} | {1:0.00} V", OpenVolt, tmp_TPD_OpenVolt)
                        Me.TB_LoadVolt.Text = String.Format("{0:0.00} | {1:0.00} V", tmp_LoadVolt, tmp_TPD_LoadVolt)
                        Me.TB_LoadCurt.Text = String.Format("{0:0.00} | {1:0.00} A", tmp_LoadCurr, tmp_TPD_LoadCurr)
                    End If

                End If
        End Select

    End Sub
    ''' <summary>
    ''' AD_INFO is replaced from a byte round trip of the argument before anything is drawn, because
    ''' TPD_Draw_Volatge_Data and every step below read Me.AD_INFO, not the parameter.
    ''' </summary>
    Public Sub AD_INFO_TO_UI(ByVal Tmp_AD_INFO As Adapter_INFO)
        Me.AD_INFO = StructureConverter.FromByte(Of Adapter_INFO)(StructureConverter.GetBytes(Of Adapter_INFO)(Tmp_AD_INFO))
        TPD_Draw_Volatge_Data()
        Get_PageMask(Me.AD_INFO.ChargeType, Me.AD_INFO.Version, Me.AD_INFO.VDM_Time)
        AdapterOpenVolt_Menu_Init(Me.AD_PageMask)
        ' Bit 64 of the PD error flag forces the displayed score to 0 whatever AD_INFO.Score
        ' holds.
        If Me.AD_Test_Log.PD_Error_Flag And 64 Then
            Me.SetAdapterScore(0)
        Else
            Me.SetAdapterScore(Me.AD_INFO.Score)
        End If
        Select Case SW_ConnectDeviece
            Case ConnectDevice.MF001
                Me.TB_IntRes.Text = ""
                Me.TB_OutputPower_Watt.Text = ""
                Me.TB_OutputPower.Text = ""
                Me.TB_OpenSigma.Text = ""
                Me.TB_LoadSigma.Text = ""
            Case ConnectDevice.MF003, ConnectDevice.MF003_V5_For_MF001
                ' Int_res is scaled by 1000 for display, so 0.0853 shows as "85.3 mΩ".
                Me.TB_IntRes.Text = String.Format("{0:0.0} mΩ", Me.AD_INFO.Int_res * 1000)

                Me.TB_OutputPower_Watt.Text = String.Format("({0:0}W)", Me.AD_INFO.LoadWatt)
                Me.TB_OutputPower.Text = Get_Per_Fromat(Me.AD_INFO.Power_Score)
                Me.TB_OpenSigma.Text = Get_dB_Fromat(Me.AD_INFO.OpenSimga_dB)
                Me.TB_LoadSigma.Text = Get_dB_Fromat(Me.AD_INFO.LDSimga_dB)
        End Select

        ' Rise and fall percentages of zero leave their boxes blank instead of showing "< 1 %".
        If (Me.AD_INFO.Rise_Per > 0) Then
            Me.TB_RisingTime.Text = Get_Per_Fromat(Me.AD_INFO.Rise_Per)
        Else
            Me.TB_RisingTime.Text = ""
        End If
        If (Me.AD_INFO.Fall_Per > 0) Then
            Me.TB_FallingTime.Text = Get_Per_Fromat(Me.AD_INFO.Fall_Per)
        Else
            Me.TB_FallingTime.Text = ""
        End If

        Me.TB_AD_Result.Text = Get_AD_Result(Me.AD_INFO.VendorType)
        ' Passing LB_AppleVerify.ForeColor ByRef lets Get_AppleVerify set the label colour along
        ' with its text.
        Me.LB_AppleVerify.Text = Get_AppleVerify(Me.AD_INFO.Apple_Verify, Me.LB_AppleVerify.ForeColor)
        Draw_Watt(Me.AD_INFO.MaxWatt)
        Me.TB_PortType.Text = Get_PortType(Me.AD_INFO.PortType)

        ' These calls depend on the *_Init methods having built their text boxes, because the
        ' update methods only rewrite the boxes already in each panel.
        AdapterPage_PD_Update_SupVolt(Me.AD_INFO.PD_SupVolt, Me.AD_INFO.PD_SupCurt)
        AdapterPage_PD_Update_OpenVolt(Me.AD_INFO.PD_OPV)
        AdapterPage_QC_Update_SupVolt(Me.AD_INFO.QC2_0)
        AdapterPage_QC_Update_OpenVolt(Me.AD_INFO.QC2_0_OPV)
        AdapterPage_QC3_0_Update_OpenVolt(Me.AD_INFO.Version(0), Me.AD_INFO.QC3_0_OPV)
    End Sub

    ''' <summary>
    ''' Stores the PD identity record through the same byte round trip, converts it to strings, then
    ''' fills the identity boxes. Date_RSL only chooses the date colour: non-zero is white, zero is
    ''' red.
    ''' </summary>
    Public Sub AD_PD_INFO_TO_UI(ByVal Tmp_AD_PD_INFO As PD_INFO_OBJ, ByVal Date_RSL As Byte)

        Me.AP_PD_INFO.obj = StructureConverter.FromByte(Of PD_INFO_Byte)(StructureConverter.GetBytes(Of PD_INFO_Byte)(Tmp_AD_PD_INFO.obj))
        Me.AP_PD_INFO.ConvertToString()
        Me.TB_SerialNumber.Text = Me.AP_PD_INFO.SerialNumber
        Me.TB_ProductName.Text = Me.AP_PD_INFO.ProductName
        Me.TB_PD_ID.Text = Me.AP_PD_INFO.ID_Number
        Me.TB_PD_Vendor.Text = Me.AP_PD_INFO.VendorName
        Me.TB_PD_Date.Text = ""
        If Date_RSL Then
            Me.TB_PD_Date.ForeColor = Color.White
        Else
            Me.TB_PD_Date.ForeColor = Color.Red
        End If
        Me.TB_PD_Date.Text = Me.AP_PD_INFO.PD_Date
        Me.TB_PD_HW_Version.Text = Me.AP_PD_INFO.HardVersion
        Me.TB_PD_FW_Version.Text = Me.AP_PD_INFO.SoftVersion
    End Sub
    Private Sub AdapterInfoToUI()
        ' ZendaVo mode returns at once and skips the engineering code, the tab switch and
        ' ReportChk.
        Select Case Me.Factory_Mode
            Case Factory_Type.ZendaVo
                Return
            Case Else
                ' If gS_Ver is newer than gM_Ver, a message is shown and nothing else happens: no
                ' results, engineering code, tab switch or ReportChk.
                If gS_Ver.GetLong > gM_Ver.GetLong Then
                    Msg_Box("固件版本过旧！无法显示结果，请更新后再试一次。")
                    Return
                End If
                AD_INFO_TO_UI(Me.AD_INFO)
                AD_PD_INFO_TO_UI(Me.AP_PD_INFO, Me.AD_INFO.SN_DATE_RSL)
        End Select
        ' The engineering code is built from the bytes of AD_INFO as it stands after AD_INFO_TO_UI
        ' replaced it.
        Set_AdapterEngineerCode(EngineeringEncrypt(StructureConverter.GetBytes(Of Adapter_INFO)(Me.AD_INFO)))
        TabControl1.SelectTab(2)
        ReportChk = True
    End Sub
    ''' <summary>
    ''' C_INFO is loaded from Data before the version and checksum tests, so a rejected record still
    ''' replaces C_INFO although the page is not updated.
    ''' </summary>
    Public Sub Cable_InfoToUI(ByVal Data() As Byte)
        C_INFO.FromByte(Data)
        If gS_Ver.GetLong > gM_Ver.GetLong Then
            Msg_Box("固件版本过旧！无法显示结果，请更新后再试一次。")
            Return
        End If
        ' Records whose STR_CHKSUM differs from this constant are rejected with a message, and
        ' neither the tab nor ReportChk changes.
        If Me.C_INFO.obj.STR_CHKSUM <> 42348 Then
            Msg_Box("無法解析")
            Return
        End If
        ' A non-zero E_Marker_PD_Ver blanks every cable field and shows only a fixed description.
        ' No score or engineering code is set on this path.
        If Me.C_INFO.obj.E_Marker_PD_Ver Then
            TB_CHIP_ID.Text = ""
            TB_ASN.Text = ""
            TB_MSN.Text = ""
            TB_SMA.Text = ""
            TB_IDSN.Text = ""
            TB_VID.Text = ""
            TB_PID.Text = ""
            TB_REV.Text = ""
            TB_AV.Text = ""
            TB_RESULT.Text = ""
            TB_PW_RESULT.Text = ""
            TB_ProductCode.Text = ""
            TB_Description.Text = "Emarker读取"
        Else
            Me.TB_RESULT.Text = Me.C_INFO.Result
            Dim FLAWS As String = ""
            ' The flaw count is appended to the label text. With ForceBurn set, a positive
            ' CipherCurt is added with three decimals, for example "0.125 uA".
            If Me.C_INFO.obj.Flaw Then
                FLAWS = "瑕疵" & Me.C_INFO.obj.Flaw
            End If
            If ForceBurn Then
                If Me.C_INFO.obj.CipherCurt > 0 Then
                    FLAWS &= String.Format("{0:0.000} uA", Me.C_INFO.obj.CipherCurt)
                End If
            End If

            Me.TB_PW_RESULT.Text = FLAWS
            Me.TB_CHIP_ID.Text = Me.C_INFO.ID
            Me.TB_ASN.Text = Me.C_INFO.ASN
            Me.TB_MSN.Text = Me.C_INFO.MSN
            Me.TB_SMA.Text = Me.C_INFO.SMA
            Me.TB_IDSN.Text = Me.C_INFO.SN
            ' The hex values are padded to at least two digits, so 5 shows as "05" and wider
            ' values such as &H5AC keep all their digits.
            Me.TB_VID.Text = Convert.ToString(Me.C_INFO.obj.VID, 16).PadLeft(2, "0").ToUpper
            Me.TB_PID.Text = Convert.ToString(Me.C_INFO.obj.PID, 16).PadLeft(2, "0").ToUpper
            Me.TB_REV.Text = Convert.ToString(Me.C_INFO.obj.REV, 16).PadLeft(2, "0").ToUpper
            Me.TB_AV.Text = Convert.ToString(Me.C_INFO.obj.AV, 16).PadLeft(2, "0").ToUpper

            TB_ProductCode.Text = C_INFO.CIPH2

            TB_Description.Text = C_INFO.CIPH3
            Me.SetCableScore(Me.C_INFO.obj.Score)
            ' The same encrypted bytes feed the cable code box and, when EngForm is open, its
            ' decoded view, so both show one record.
            Dim CipherData() As Byte = EngineeringEncrypt(StructureConverter.GetBytes(Of CABLE_INFO)(Me.C_INFO.obj))
            Set_CableEngineerCode(CipherData)
            If EngForm.Visible Then EngForm.DecreptData_ToUI(CipherData)
        End If
        TabControl1.SelectTab(1)
        ReportChk = True
    End Sub
    ''' <summary>
    ''' Clears only the text boxes placed directly on TabPage3, not those nested in child
    ''' containers, and resets the cable score images.
    ''' </summary>
    Public Sub Clear_CableResult()
        For Each C In TabPage3.Controls
            If TypeOf C Is TextBox Then
                DirectCast(C, TextBox).Text = ""
            End If
        Next
        SetCableScore(0)
    End Sub
    ''' <summary>
    ''' Uses the same digit layout as SetAdapterScore with the sNumber images: H3 holds hundreds, H2
    ''' tens and H1 units.
    ''' </summary>
    Sub SetCableScore(ByVal Score As Byte)
        If Score = 100 Then
            Me.PB_Cable_Score_H3.Image = sNumber(1)
            Me.PB_Cable_Score_H2.Image = sNumber(0)
            Me.PB_Cable_Score_H1.Image = sNumber(0)
        ElseIf Score >= 10 Then
            Me.PB_Cable_Score_H3.Image = Nothing
            Me.PB_Cable_Score_H2.Image = sNumber(CInt(Mid(Score, 1, 1)))
            Me.PB_Cable_Score_H1.Image = sNumber(CInt(Mid(Score, 2, 1)))
        Else
            Me.PB_Cable_Score_H3.Image = Nothing
            Me.PB_Cable_Score_H2.Image = Nothing
            Me.PB_Cable_Score_H1.Image = sNumber(CInt(Mid(Score, 1, 1)))
        End If
    End Sub
    ''' <summary>
    ''' Sets the console flag and the USB write handler on every call. Enabling adds Console_Page,
    ''' and disabling removes the fourth tab after storing it in Console_Page so it can be added
    ''' again later. The Count &gt; 3 guard skips removal when that tab is absent.
    ''' </summary>
    Public Sub VisibleConsole(ByVal EN As Boolean)
        USB_PRINTF_EN = EN
        g_USB.SetWriteEvent(AddressOf BW_SEND_LOG_PRINT)
        If EN Then
            TabControl1.TabPages.Add(Console_Page)
        Else
            If TabControl1.TabPages.Count > 3 Then
                Console_Page = TabControl1.TabPages.Item(3)
                TabControl1.TabPages.RemoveAt(3)
            End If

        End If
    End Sub
End Class
