' Shows on this form the results of the fixture's PCBA power, adapter and charging test steps, and
' lets the operator skip steps. BR_PCBA_TEST_RSL converts each received USB packet into USB_Data
' and routes it to a handler by the step byte in Data(0). The charging handlers here read Single
' readings from the bytes that follow, print them with two decimals and turn a label red when a
' reading is out of tolerance. The lightning adapter handler reads MainForm.AD_INFO instead of the
' packet. Skip buttons send SEND_PCBA_TEST_SKIP with a step byte, then write "Skip" into that
' step's labels, and nothing in this file sets a label back from red.
Partial Public Class PCBA_Form
    Inherits Form

    ''' <summary>
    ''' Values run from Testing = 0 to TestDone = 18 in declaration order, and Count, kept last,
    ''' equals 19, the number of prompts before it; inserting or reordering members shifts every
    ''' later value.
    ''' </summary>
    Private Enum PCBA_PROMPT
        Testing
        PressUpButton
        PressOkButton
        PressDownButton
        InsertLightningBoard
        PlugoutLightningBoard
        AdapterTestTypeCPlugIn
        AdapterTestTypeCPlugOut
        AdapterTestLightningPlugIn
        AdapterTestLightningPlugOut
        Charge_CtoAPlugIn
        Charge_CtoAPlugOut
        Charge_CtoCPlugIn
        Charge_CtoCPlugOut
        Charge_LtoAPlugIn
        Charge_LtoAPlugOut
        Charge_LtoCPlugIn
        Charge_LtoCPlugOut
        TestDone
        Count
    End Enum
    ''' <summary>
    ''' RBuf is not read; every reading comes from MainForm.AD_INFO. Each five-slot label array
    ''' holds a new, off-form Label at index 2, so a value routed there is stored but never shown;
    ''' the 5V, 9V, 15V and 20V slots are 0, 1, 3 and 4.
    ''' </summary>
    Private Sub PCBA_AD_LIGHTNING_TEST(RBuf() As Byte)

        Dim CurrentAD As Adapter_TypeDefine.Adapter_INFO = MainForm.AD_INFO
        Dim Lb_LightningVolt() As Label = New Label() {LB_LG_5V_Volt, LB_LG_9V_Volt, New Label(), LB_LG_15V_Volt, LB_LG_20V_Volt}
        Dim Lb_LightningCurt() As Label = New Label() {LB_LG_5V_Curt, LB_LG_9V_Curt, New Label(), LB_LG_15V_Curt, LB_LG_20V_Curt}
        Dim Lb_LightningDiff() As Label = New Label() {LB_LG_5V_S_Diff, LB_LG_9V_S_Diff, New Label(), LB_LG_15V_S_Diff, LB_LG_20V_S_Diff}
        Dim Lb_QC() As Label = New Label() {LB_LG_QC_5V, LB_LG_QC_9V, LB_LG_QC_12V}
        Dim i As Integer = 0
        ' Readings start at LD_VOL index 5, so k = 5, 6, 7, 8, 9 fill slots 0 to 4 (5V, 9V,
        ' off-form, 15V, 20V); an LD_VOL longer than 10 runs past the five labels, and LD_CUR must
        ' be at least as long as LD_VOL.
        For k As Integer = 5 To CurrentAD.LD_VOL.Length - 1 Step 1
            Lb_LightningVolt(i).Text = String.Format("{0:0.00}", CurrentAD.LD_VOL(k))
            Lb_LightningCurt(i).Text = String.Format("{0:0.00}", CurrentAD.LD_CUR(k))
            ' Cases 7 and 9 are empty, so the off-form slot and the 20V slot are shown without any
            ' tolerance check.
            Select Case k
                Case 9
                Case 5
                    ' The 5V slot passes from 4.0 to 5.0 V and 1.8 to 2.2 A, and V/I must also be
                    ' within 0.3 of 2.24. For example, 4.5 V at 2.0 A gives 2.25 and passes, while
                    ' 4.9 V at 1.8 A gives about 2.72 and turns both labels red even though each
                    ' reading passes alone.
                    If Math.Abs(CurrentAD.LD_VOL(k) - 4.5) > 0.5 Then
                        Lb_LightningVolt(i).BackColor = Color.Red
                    End If
                    If Math.Abs(CurrentAD.LD_CUR(k) - 2) > 0.2 Then
                        Lb_LightningCurt(i).BackColor = Color.Red
                    End If
                    If Math.Abs((CurrentAD.LD_VOL(k) / CurrentAD.LD_CUR(k)) - 2.24) > 0.3 Then
                        Lb_LightningVolt(i).BackColor = Color.Red
                        Lb_LightningCurt(i).BackColor = Color.Red
                    End If

                ' The 9V slot needs 8.0 to 9.0 V, 1.9 to 2.3 A and a ratio within 0.3 of 4.08; 8.5
                ' V at 2.1 A gives about 4.05 and passes.
                Case 6
                    If Math.Abs(CurrentAD.LD_VOL(k) - 8.5) > 0.5 Then
                        Lb_LightningVolt(i).BackColor = Color.Red
                    End If
                    If Math.Abs(CurrentAD.LD_CUR(k) - 2.1) > 0.2 Then
                        Lb_LightningCurt(i).BackColor = Color.Red
                    End If
                    If Math.Abs((CurrentAD.LD_VOL(k) / CurrentAD.LD_CUR(k)) - 4.08) > 0.3 Then
                        Lb_LightningVolt(i).BackColor = Color.Red
                        Lb_LightningCurt(i).BackColor = Color.Red
                    End If

                ' Case 7 falls to nothing; Case 8 is the 15V slot, needing 14.0 to 15.0 V, 1.95 to
                ' 2.35 A and a ratio within the wider 0.4 of 6.66. For example, 14.5 V at 2.15 A
                ' gives about 6.74 and passes.
                Case 7
                Case 8
                    If Math.Abs(CurrentAD.LD_VOL(k) - 14.5) > 0.5 Then
                        Lb_LightningVolt(i).BackColor = Color.Red
                    End If
                    If Math.Abs(CurrentAD.LD_CUR(k) - 2.15) > 0.2 Then
                        Lb_LightningCurt(i).BackColor = Color.Red
                    End If
                    If Math.Abs((CurrentAD.LD_VOL(k) / CurrentAD.LD_CUR(k)) - 6.66) > 0.4 Then
                        Lb_LightningVolt(i).BackColor = Color.Red
                        Lb_LightningCurt(i).BackColor = Color.Red
                    End If
            End Select
            i += 1
        Next

        ' LD_Sigma uses the same slot order but starts at index 0, so at most five values fit.
        ' Index 3 (15V) is an empty case and index 4 (20V) has none, so neither is checked, and
        ' the index 2 check colours the off-form label.
        For k As Integer = 0 To CurrentAD.LD_Sigma.Length - 1 Step 1
            Lb_LightningDiff(k).Text = String.Format("{0:0.00}", CurrentAD.LD_Sigma(k))
            ' Slots 0 and 2 pass from 20 to 30 and slot 1 from 25 to 35, so a sigma of 31 turns
            ' slot 0 red but passes in slot 1.
            Select Case k
                Case 3
                Case 0
                    If Math.Abs(CurrentAD.LD_Sigma(k) - 25) > 5 Then
                        Lb_LightningDiff(k).BackColor = Color.Red
                    End If
                Case 1
                    If Math.Abs(CurrentAD.LD_Sigma(k) - 30) > 5 Then
                        Lb_LightningDiff(k).BackColor = Color.Red
                    End If
                Case 2
                    If Math.Abs(CurrentAD.LD_Sigma(k) - 25) > 5 Then
                        Lb_LightningDiff(k).BackColor = Color.Red
                    End If
            End Select
        Next


        ' The loop stops at Length - 2, so the last QC2_0_OPV value is never shown here, and with
        ' three labels the array may hold at most four values. Each shown value must be within 0.2
        ' of 5, 9 or 12 V; for example, 9.25 turns the 9V label red.
        For k As Integer = 0 To CurrentAD.QC2_0_OPV.Length - 2 Step 1
            Lb_QC(k).Text = String.Format("{0:0.00}", CurrentAD.QC2_0_OPV(k))
            Select Case k
                Case 0
                    If Math.Abs(CurrentAD.QC2_0_OPV(k) - 5.0) > 0.2 Then
                        Lb_QC(k).BackColor = Color.Red
                    End If
                Case 1
                    If Math.Abs(CurrentAD.QC2_0_OPV(k) - 9.0) > 0.2 Then
                        Lb_QC(k).BackColor = Color.Red
                    End If
                Case 2
                    If Math.Abs(CurrentAD.QC2_0_OPV(k) - 12.0) > 0.2 Then
                        Lb_QC(k).BackColor = Color.Red
                    End If
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Data(0) holds the step id matched by BR_PCBA_TEST_RSL, so the voltage Single occupies bytes
    ''' 1 to 4 and the current bytes 5 to 8. A buffer shorter than 9 bytes makes BitConverter throw,
    ''' and the bytes are read in the machine's byte order.
    ''' </summary>
    Private Sub PCBA_INA_C_IN_AOUT_TEST(RBuf() As Byte)
        Dim TypeCVolt As Single
        Dim TypeCCurt As Single
        TypeCVolt = BitConverter.ToSingle(RBuf, 1)
        LB_TypeC_A_Volt.Text = String.Format("{0:0.00}", TypeCVolt)
        ' Voltage passes from 4.7 to 5.3 V, while current has only a lower bound, so any reading
        ' of 0.2 A or more passes.
        If Math.Abs(TypeCVolt - 5.0) > 0.3 Then
            LB_TypeC_A_Volt.BackColor = Color.Red
        End If

        TypeCCurt = BitConverter.ToSingle(RBuf, 5)
        LB_TypeC_A_Curt.Text = String.Format("{0:0.00}", TypeCCurt)
        If TypeCCurt < 0.2 Then
            LB_TypeC_A_Curt.BackColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Byte 1 selects the label row: 0 fills the R labels and any other value the D labels. Both
    ''' rows read voltage from bytes 2 to 5 and current from bytes 6 to 9, so the buffer needs at
    ''' least 10 bytes. Voltage passes from 4.7 to 5.3 V and current at 0.2 A or more.
    ''' </summary>
    Private Sub PCBA_INA_C_IN_COUT_TEST_5V(RBuf() As Byte)
        Dim D_Type As Byte
        D_Type = RBuf(1)
        Dim TypeCVolt As Single
        Dim TypeCCurt As Single
        If D_Type = 0 Then
            TypeCVolt = BitConverter.ToSingle(RBuf, 2)
            LB_TypeC_R_Vol_5V.Text = String.Format("{0:0.00}", TypeCVolt)
            If Math.Abs(TypeCVolt - 5.0) > 0.3 Then
                LB_TypeC_R_Vol_5V.BackColor = Color.Red
            End If

            TypeCCurt = BitConverter.ToSingle(RBuf, 6)
            LB_TypeC_R_Cur_5V.Text = String.Format("{0:0.00}", TypeCCurt)
            If TypeCCurt < 0.2 Then
                LB_TypeC_R_Cur_5V.BackColor = Color.Red
            End If

        Else
            TypeCVolt = BitConverter.ToSingle(RBuf, 2)
            LB_TypeC_D_Vol_5V.Text = String.Format("{0:0.00}", TypeCVolt)
            If Math.Abs(TypeCVolt - 5.0) > 0.3 Then
                LB_TypeC_D_Vol_5V.BackColor = Color.Red
            End If

            TypeCCurt = BitConverter.ToSingle(RBuf, 6)
            LB_TypeC_D_Cur_5V.Text = String.Format("{0:0.00}", TypeCCurt)
            If TypeCCurt < 0.2 Then
                LB_TypeC_D_Cur_5V.BackColor = Color.Red
            End If

        End If


    End Sub
    ''' <summary>
    ''' Uses the same layout and R/D choice as the 5V handler, but voltage must lie within 0.3 of 9,
    ''' that is 8.7 to 9.3 V.
    ''' </summary>
    Private Sub PCBA_INA_C_IN_COUT_TEST_9V(RBuf() As Byte)
        Dim D_Type As Byte
        D_Type = RBuf(1)
        Dim TypeCVolt As Single
        Dim TypeCCurt As Single
        If D_Type = 0 Then
            TypeCVolt = BitConverter.ToSingle(RBuf, 2)
            LB_TypeC_R_Vol_9V.Text = String.Format("{0:0.00}", TypeCVolt)
            If Math.Abs(TypeCVolt - 9.0) > 0.3 Then
                LB_TypeC_R_Vol_9V.BackColor = Color.Red
            End If

            TypeCCurt = BitConverter.ToSingle(RBuf, 6)
            LB_TypeC_R_Cur_9V.Text = String.Format("{0:0.00}", TypeCCurt)
            If TypeCCurt < 0.2 Then
                LB_TypeC_R_Cur_9V.BackColor = Color.Red
            End If

        Else
            TypeCVolt = BitConverter.ToSingle(RBuf, 2)
            LB_TypeC_D_Vol_9V.Text = String.Format("{0:0.00}", TypeCVolt)
            If Math.Abs(TypeCVolt - 9.0) > 0.3 Then
                LB_TypeC_D_Vol_9V.BackColor = Color.Red
            End If

            TypeCCurt = BitConverter.ToSingle(RBuf, 6)
            LB_TypeC_D_Cur_9V.Text = String.Format("{0:0.00}", TypeCCurt)
            If TypeCCurt < 0.2 Then
                LB_TypeC_D_Cur_9V.BackColor = Color.Red
            End If

        End If

    End Sub
    ''' <summary>
    ''' This is the lightning-input counterpart of PCBA_INA_C_IN_AOUT_TEST, with the same layout
    ''' (voltage at byte 1, current at byte 5) and the same limits, filling the LB_LG_A labels.
    ''' </summary>
    Private Sub PCBA_INA_L_IN_AOUT_TEST(RBuf() As Byte)
        Dim LightningVolt As Single
        Dim LightningCurt As Single
        LightningVolt = BitConverter.ToSingle(RBuf, 1)
        LB_LG_A_Volt.Text = String.Format("{0:0.00}", LightningVolt)
        If Math.Abs(LightningVolt - 5.0) > 0.3 Then
            LB_LG_A_Volt.BackColor = Color.Red
        End If

        LightningCurt = BitConverter.ToSingle(RBuf, 5)
        LB_LG_A_Curt.Text = String.Format("{0:0.00}", LightningCurt)
        If LightningCurt < 0.2 Then
            LB_LG_A_Curt.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Uses the Type-C 5V layout: byte 1 picks the R (0) or D (other) row, voltage starts at byte 2
    ''' and current at byte 6, and readings pass from 4.7 to 5.3 V and at 0.2 A or more.
    ''' </summary>
    Private Sub PCBA_INA_L_IN_COUT_TEST_5V(RBuf() As Byte)
        Dim D_Type As Byte
        D_Type = RBuf(1)
        Dim LightningVolt As Single
        Dim LightningCurt As Single
        If D_Type = 0 Then

            LightningVolt = BitConverter.ToSingle(RBuf, 2)
            LB_LG_R_Vol_5V.Text = String.Format("{0:0.00}", LightningVolt)
            If Math.Abs(LightningVolt - 5.0) > 0.3 Then
                LB_LG_R_Vol_5V.BackColor = Color.Red
            End If

            LightningCurt = BitConverter.ToSingle(RBuf, 6)
            LB_LG_R_Cur_5V.Text = String.Format("{0:0.00}", LightningCurt)
            If LightningCurt < 0.2 Then
                LB_LG_R_Cur_5V.BackColor = Color.Red
            End If

        Else
            LightningVolt = BitConverter.ToSingle(RBuf, 2)
            LB_LG_D_Vol_5V.Text = String.Format("{0:0.00}", LightningVolt)
            If Math.Abs(LightningVolt - 5.0) > 0.3 Then
                LB_LG_D_Vol_5V.BackColor = Color.Red
            End If

            LightningCurt = BitConverter.ToSingle(RBuf, 6)
            LB_LG_D_Cur_5V.Text = String.Format("{0:0.00}", LightningCurt)
            If LightningCurt < 0.2 Then
                LB_LG_D_Cur_5V.BackColor = Color.Red
            End If

        End If

    End Sub
    ''' <summary>
    ''' Works as the 5V lightning handler does, except that voltage must lie from 8.7 to 9.3 V.
    ''' </summary>
    Private Sub PCBA_INA_L_IN_COUT_TEST_9V(RBuf() As Byte)
        Dim D_Type As Byte
        D_Type = RBuf(1)
        Dim LightningVolt As Single
        Dim LightningCurt As Single
        If D_Type = 0 Then
            LightningVolt = BitConverter.ToSingle(RBuf, 2)
            LB_LG_R_Vol_9V.Text = String.Format("{0:0.00}", LightningVolt)
            If Math.Abs(LightningVolt - 9.0) > 0.3 Then
                LB_LG_R_Vol_9V.BackColor = Color.Red
            End If

            LightningCurt = BitConverter.ToSingle(RBuf, 6)
            LB_LG_R_Cur_9V.Text = String.Format("{0:0.00}", LightningCurt)
            If LightningCurt < 0.2 Then
                LB_LG_R_Cur_9V.BackColor = Color.Red
            End If

        Else
            LightningVolt = BitConverter.ToSingle(RBuf, 2)
            LB_LG_D_Vol_9V.Text = String.Format("{0:0.00}", LightningVolt)
            If Math.Abs(LightningVolt - 9.0) > 0.3 Then
                LB_LG_D_Vol_9V.BackColor = Color.Red
            End If

            LightningCurt = BitConverter.ToSingle(RBuf, 6)
            LB_LG_D_Cur_9V.Text = String.Format("{0:0.00}", LightningCurt)
            If LightningCurt < 0.2 Then
                LB_LG_D_Cur_9V.BackColor = Color.Red
            End If
        End If


    End Sub
    ''' <summary>
    ''' Writing "Skip" replaces only the text, so a red BackColor left by an earlier result stays.
    ''' </summary>
    Private Sub PCBA_CABLE_CONN_TEST_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_CB_CNN_ID1, LB_CB_CNN_ID2,
                                                   LB_CB_CNN_R1K, LB_CB_CNN_R10K, LB_CB_CNN_R150,
                                                   LB_CB_CNN_DP1, LB_CB_CNN_DN1, LB_CB_CNN_DP2, LB_CB_CNN_DN2, LB_CB_CNN_SH}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub
    ''' <summary>
    ''' Uses the same slot layout as the adapter result handlers, with an off-form Label at index 2
    ''' of each five-slot array. Twelve visible value labels and three QC labels get "Skip", and
    ''' their colours are left as they are.
    ''' </summary>
    Private Sub PCBA_AD_TYPEC_TEST_SKIP()

        Dim LB_C_VOL() As Label = New Label() {LB_C_5V_Volt, LB_C_9V_Volt, New Label(), LB_C_15V_Volt, LB_C_20V_Volt}
        Dim LB_C_CUR() As Label = New Label() {LB_C_5V_Curt, LB_C_9V_Curt, New Label(), LB_C_15V_Curt, LB_C_20V_Curt}
        Dim LB_C_DIFF() As Label = New Label() {LB_C_5V_S_Diff, LB_C_9V_S_Diff, New Label(), LB_C_15V_S_Diff, LB_C_20V_S_Diff}
        Dim LB_C_QC() As Label = New Label() {LB_TypeC_QC_5V, LB_TypeC_QC_9V, LB_TypeC_QC_12V}

        For i As Integer = 0 To LB_C_VOL.Count - 1 Step 1
            LB_C_VOL(i).Text = "Skip"
        Next i
        'Current
        For i As Integer = 0 To LB_C_CUR.Count - 1 Step 1
            LB_C_CUR(i).Text = "Skip"
        Next i
        'SigmeDifferent
        For i As Integer = 0 To LB_C_DIFF.Count - 1 Step 1
            LB_C_DIFF(i).Text = "Skip"
        Next i
        'QC2.0
        For i As Integer = 0 To LB_C_QC.Count - 1 Step 1
            LB_C_QC(i).Text = "Skip"
        Next i
    End Sub
    ''' <summary>
    ''' This is the lightning counterpart of PCBA_AD_TYPEC_TEST_SKIP, using the label slots filled
    ''' by PCBA_AD_LIGHTNING_TEST.
    ''' </summary>
    Private Sub PCBA_AD_LIGHTNING_TEST_SKIP()

        Dim LB_C_VOL() As Label = New Label() {LB_LG_5V_Volt, LB_LG_9V_Volt, New Label(), LB_LG_15V_Volt, LB_LG_20V_Volt}
        Dim LB_C_CUR() As Label = New Label() {LB_LG_5V_Curt, LB_LG_9V_Curt, New Label(), LB_LG_15V_Curt, LB_LG_20V_Curt}
        Dim LB_C_DIFF() As Label = New Label() {LB_LG_5V_S_Diff, LB_LG_9V_S_Diff, New Label(), LB_LG_15V_S_Diff, LB_LG_20V_S_Diff}
        Dim LB_C_QC() As Label = New Label() {LB_LG_QC_5V, LB_LG_QC_9V, LB_LG_QC_12V}

        For i As Integer = 0 To LB_C_VOL.Count - 1 Step 1
            LB_C_VOL(i).Text = "Skip"
        Next i
        'Current
        For i As Integer = 0 To LB_C_CUR.Count - 1 Step 1
            LB_C_CUR(i).Text = "Skip"
        Next i
        'SigmeDifferent
        For i As Integer = 0 To LB_C_DIFF.Count - 1 Step 1
            LB_C_DIFF(i).Text = "Skip"
        Next i
        'QC2.0
        For i As Integer = 0 To LB_C_QC.Count - 1 Step 1
            LB_C_QC(i).Text = "Skip"
        Next i
    End Sub


    ''' <summary>
    ''' The two output-A skip methods clear a voltage and a current label each, and the R and D skip
    ''' methods clear four each: the 5V and 9V voltage and current.
    ''' </summary>
    Private Sub PCBA_INA_C_IN_AOUT_TEST_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_TypeC_A_Volt, LB_TypeC_A_Curt}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub
    ''' <summary>
    ''' Only the R row is cleared, so the D row of the same step keeps whatever results it shows.
    ''' </summary>
    Private Sub PCBA_INA_C_IN_COUT_TEST_R_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_TypeC_R_Vol_5V, LB_TypeC_R_Cur_5V, LB_TypeC_R_Vol_9V, LB_TypeC_R_Cur_9V}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub
    Private Sub PCBA_INA_C_IN_COUT_TEST_D_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_TypeC_D_Vol_5V, LB_TypeC_D_Cur_5V, LB_TypeC_D_Vol_9V, LB_TypeC_D_Cur_9V}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub

    Private Sub PCBA_INA_L_IN_AOUT_TEST_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_LG_A_Volt, LB_LG_A_Curt}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub
    Private Sub PCBA_INA_L_IN_COUT_TEST_R_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_LG_R_Vol_5V, LB_LG_R_Cur_5V, LB_LG_R_Vol_9V, LB_LG_R_Cur_9V}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub
    Private Sub PCBA_INA_L_IN_COUT_TEST_D_SKIP()

        Dim CabLabelList() As Label = New Label() {LB_LG_D_Vol_5V, LB_LG_D_Cur_5V, LB_LG_D_Vol_9V, LB_LG_D_Cur_9V}
        For i As Integer = 0 To CabLabelList.Count - 1 Step 1
            CabLabelList(i).Text = "Skip"
        Next i
    End Sub
    ''' <summary>
    ''' Each case passes the whole Data array, so a handler finds the step id at index 0 and reads
    ''' its own fields from index 1. A step value that matches no case is ignored without error.
    ''' </summary>
    Public Sub BR_PCBA_TEST_RSL(RBuf() As Byte)

        Dim DataList As USB_Data = WeldaRio.StructureConverter.FromByte(Of USB_Data)(RBuf)
        Select Case DataList.Data(0)
            Case PCBA_TEST_STATE.PCBA_PIN_SHORT_GND_TEST
                PCBA_PIN_SHORT_GND_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_PIN_SHORT_VDD_TEST
                PCBA_PIN_SHORT_VDD_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_ID_TEST
                PCBA_ID_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_FLASH_TEST
                PCBA_FLASH_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA226_TPA626_TEST
                PCBA_INA226_TPA626_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_FUSB302_TEST
                PCBA_FUSB302_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_AZAW2211F_U7_TEST
                PCBA_AZAW2211F_U7_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_AZAW2211F_U11_TEST
                PCBA_AZAW2211F_U11_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_OTHER_TEST
                PCBA_OTHER_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_SHORT_TEST
                PCBA_SHORT_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_BTN_TEST
                PCBA_BTN_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_CABLE_CONN_TEST
                PCBA_CABLE_CONN_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_AD_TYPEC_TEST
                PCBA_AD_TYPEC_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_AD_LIGHTNING_TEST
                PCBA_AD_LIGHTNING_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA_C_IN_AOUT_TEST
                PCBA_INA_C_IN_AOUT_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA_C_IN_COUT_TEST_5V
                PCBA_INA_C_IN_COUT_TEST_5V(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA_C_IN_COUT_TEST_9V
                PCBA_INA_C_IN_COUT_TEST_9V(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA_L_IN_AOUT_TEST
                PCBA_INA_L_IN_AOUT_TEST(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA_L_IN_COUT_TEST_5V
                PCBA_INA_L_IN_COUT_TEST_5V(DataList.Data)
            Case PCBA_TEST_STATE.PCBA_INA_L_IN_COUT_TEST_9V
                PCBA_INA_L_IN_COUT_TEST_9V(DataList.Data)
        End Select
    End Sub

    ''' <summary>
    ''' The first two data bytes go to PCBA_PromptText unchanged, and this method does no checking
    ''' on them.
    ''' </summary>
    Public Sub BR_PCBA_TEST_PROMPT(RBuf() As Byte)

        Dim DataList As USB_Data = WeldaRio.StructureConverter.FromByte(Of USB_Data)(RBuf)

        PCBA_PromptText(DataList.Data(0), DataList.Data(1))

    End Sub



    Private Sub PCBA_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Create_GPIO_ADC_Label()
        Form_UI_Init()
    End Sub


    ''' <summary>
    ''' Closing this form also closes MainForm, which holds the g_USB link used by the skip buttons
    ''' and the AD_INFO read by the lightning adapter handler.
    ''' </summary>
    Private Sub PCBA_Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MainForm.Close()

    End Sub

    ''' <summary>
    ''' One handler serves every skip button. The fixture is told with SEND_PCBA_TEST_SKIP and a single
    ''' step byte.
    ''' </summary>
    Private Sub BTN_TEST_BK_Click_Event(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SHT_CABLE_BK.Click,
                                                                                                BTN_TEST_BK.Click,
                                                                                                BTN_D_INA_C_C_BK.Click,
                                                                                                BTN_R_INA_C_C_BK.Click,
                                                                                                BTN_D_INA_L_C_BK.Click,
                                                                                                BTN_R_INA_L_C_BK.Click,
                                                                                                BTN_INA_C_A_BK.Click,
                                                                                                BTN_INA_L_A_BK.Click,
                                                                                                AD_TEST_L_BK.Click,
                                                                                                AD_TEST_C_BK.Click

        ' CType throws an InvalidCastException if this handler is ever attached to a control that
        ' is not a Button.
        Dim BTN_ = CType(sender, System.Windows.Forms.Button)

        ' Dispatch compares the control's Name string, so a renamed button falls through every
        ' case and its click does nothing.
        Select Case BTN_.Name
            Case "BTN_TEST_BK"
                ' Clears no labels.
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_BTN_TEST})
            Case "BTN_SHT_CABLE_BK"
                ' Labels are set to "Skip" only after WriteData returns, so an exception from the
                ' send leaves them as they were.
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_CABLE_CONN_TEST})
                PCBA_CABLE_CONN_TEST_SKIP()
            Case "AD_TEST_C_BK"
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_AD_TYPEC_TEST})
                PCBA_AD_TYPEC_TEST_SKIP()
            Case "AD_TEST_L_BK"
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_AD_LIGHTNING_TEST})
                PCBA_AD_LIGHTNING_TEST_SKIP()
            Case "BTN_INA_C_A_BK"
                ' The INA skip buttons send the *_WT_PLUGIN step values, not the *_TEST values
                ' that BR_PCBA_TEST_RSL dispatches on.
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_INA_C_IN_AOUT_WT_PLUGIN})
                PCBA_INA_C_IN_AOUT_TEST_SKIP()
            Case "BTN_R_INA_C_C_BK"
                ' The R and D buttons send the same step, so the fixture gets the same message for
                ' either. Only the cleared labels differ.
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_INA_C_IN_COUT_WT_PLUGIN})
                PCBA_INA_C_IN_COUT_TEST_R_SKIP()
            Case "BTN_D_INA_C_C_BK"
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_INA_C_IN_COUT_WT_PLUGIN})
                PCBA_INA_C_IN_COUT_TEST_D_SKIP()
            Case "BTN_INA_L_A_BK"
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_INA_L_IN_AOUT_WT_PLUGIN})
                PCBA_INA_L_IN_AOUT_TEST_SKIP()
            Case "BTN_R_INA_L_C_BK"
                ' The R and D buttons send the same step.
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_INA_L_IN_COUT_WT_PLUGIN})
                PCBA_INA_L_IN_COUT_TEST_R_SKIP()
            Case "BTN_D_INA_L_C_BK"
                MainForm.g_USB.WriteData(CMD.SEND_PCBA_TEST_SKIP, New Byte() {PCBA_TEST_STATE.PCBA_INA_L_IN_COUT_WT_PLUGIN})
                PCBA_INA_L_IN_COUT_TEST_D_SKIP()
        End Select

    End Sub

End Class
