' Loads a cable-info record and PD e-marker records from binary files and shows their decoded
' fields in text boxes. Each file is read byte by byte into a buffer sized to the marshalled
' structure, then converted into that structure. The cable-info record sets the shared
' ThunderBoltCable flag and chooses which e-marker record fills the report. The flag must be set
' before a report method runs, because both report methods read it to format the SuperSpeed text.
' Closing the form only hides it.
Imports System.IO
Imports System.Runtime.InteropServices
Imports WeldaRio.Cable_USBAC_TypeDefine

Public Class EmarkerForm
    ''' <summary>
    ''' Blanks every TextBox that is a direct child of Obj. TextBoxes inside nested panels or group
    ''' boxes of Obj are left as they are, because only Obj.Controls is walked.
    ''' </summary>
    Private Sub DataClear(Obj As Control)
        For Each Item As Object In Obj.Controls
            If TypeOf Item Is TextBox Then
                CType(Item, TextBox).Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Scans SVID in order and returns True at the first entry equal to &amp;H8087, so the position
    ''' and duplicates do not matter. An empty array gives False, and Nothing throws when Length is
    ''' read.
    ''' </summary>
    Private Function isThunderBoltCble(ByVal SVID As UShort()) As Boolean
        For i As Integer = 0 To SVID.Length - 1
            If SVID(i) = &H8087 Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Form-wide flag read by both report methods when formatting SuperSpeed. Callers assign it
    ''' just before calling a report method, so a stale value from an earlier load would mislabel
    ''' the speed.
    ''' </summary>
    Dim ThunderBoltCable As Boolean = False
    ''' <summary>
    ''' Each lane gets its own Try, so a failure describing one direction shows "N/A" for that box
    ''' only and the other three are still filled.
    ''' </summary>
    Private Sub SSTXRX_Show(Data As Cable_USBAC_TypeDefine.PD_EMarker)
        Try
            TB_SSTX1.Text = Data.PC_V2_VDO.SSTX1_Dirt.GetEnumDescription
        Catch ex As Exception
            TB_SSTX1.Text = "N/A"
        End Try

        Try
            TB_SSTX2.Text = Data.PC_V2_VDO.SSTX2_Dirt.GetEnumDescription
        Catch ex As Exception
            TB_SSTX2.Text = "N/A"
        End Try

        Try
            TB_SSRX1.Text = Data.PC_V2_VDO.SSRX1_Dirt.GetEnumDescription
        Catch ex As Exception
            TB_SSRX1.Text = "N/A"
        End Try

        Try
            TB_SSRX2.Text = Data.PC_V2_VDO.SSRX2_Dirt.GetEnumDescription
        Catch ex As Exception
            TB_SSRX2.Text = "N/A"
        End Try

    End Sub
    ''' <summary>
    ''' Fills the VBUS box from the V2 VDO layout only; the button handler calls it with the V2
    ''' record whatever PD version the cable reports.
    ''' </summary>
    Private Sub VbusThrough_Show(Data As Cable_USBAC_TypeDefine.PD_EMarker)
        Try
            TB_LineVBUS.Text = Data.PC_V2_VDO.VbusThrough.GetEnumDescription
        Catch ex As Exception
            TB_LineVBUS.Text = "N/A"
        End Try
    End Sub
    ''' <summary>
    ''' Fills the report from the V2 passive-cable VDO. The plain assignments at the top have no
    ''' Try, so an exception there stops the method and leaves later boxes unchanged. Each described
    ''' field falls back to "N/A" on its own.
    ''' </summary>
    Private Sub ErrReportShow_PD_Emarker_V2(Data As Cable_USBAC_TypeDefine.PD_EMarker)
        TB_XID.Text = Data.C_VDO.XID.ToString
        TB_bcdDevice.Text = Data.P_VDO.bcdDevice.ToString
        TB_HD_Ver.Text = Data.PC_V2_VDO.HW_Version
        TB_FW_Ver.Text = Data.PC_V2_VDO.FW_Version
        ' Hex gives no leading zeros, so PadLeft widens short IDs. For example, VID &H1A becomes
        ' "1A" and then "001A". IDs already four digits or longer are not cut.
        TB_VendorID.Text = Hex(Data.ID_VDO.VID).PadLeft(4, "0")
        TB_PID.Text = Data.P_VDO.PID
        Try
            ' The raw VID is cast to the vendor enum; any exception while describing it shows
            ' "UnKnown" instead of "N/A".
            TB_Vendor.Text = CType(Data.ID_VDO.VID, Cable_USBAC_TypeDefine.EMarker_VendorName).GetEnumDescription()
        Catch ex As Exception
            TB_Vendor.Text = "UnKnown"
        End Try

        Try
            TB_Length.Text = Data.PC_V2_VDO.Cable_Latency.GetEnumDescription
        Catch ex As Exception
            TB_Length.Text = "N/A"
        End Try

        Try
            TB_PlugType.Text = Data.PC_V2_VDO.PlugType.GetEnumDescription
        Catch ex As Exception
            TB_PlugType.Text = "N/A"
        End Try

        Try
            TB_Current.Text = Data.PC_V2_VDO.Current_Handling_Capability.GetEnumDescription
        Catch ex As Exception
            TB_Current.Text = "N/A"
        End Try

        ' The V2 path reads no voltage field, so the box is blanked rather than keeping text from
        ' an earlier V3 report.
        TB_Voltage.Text = ""
        Try
            TB_Termination_Type.Text = Data.PC_V2_VDO.Cable_Termination.GetEnumDescription
        Catch ex As Exception
            TB_Termination_Type.Text = "N/A"
        End Try

        Try
            TB_HostType.Text = Data.ID_VDO.HostType.GetEnumDescription
        Catch ex As Exception
            TB_HostType.Text = "N/A"
        End Try

        Try
            TB_DeviceType.Text = Data.ID_VDO.DeviceType.GetEnumDescription
        Catch ex As Exception
            TB_DeviceType.Text = "N/A"
        End Try

        Try
            TB_ModelOperation.Text = Data.ID_VDO.ModelOperation.GetEnumDescription
        Catch ex As Exception
            TB_ModelOperation.Text = "N/A"
        End Try

        ' EPR mode is set to a fixed string here because this path reads no EPR field; the V3
        ' method reads EPR_Support instead.
        TB_EPR_Mode.Text = "无"

        Try
            TB_SOP_PP.Text = Data.PC_V2_VDO.SOP2_Support.GetEnumDescription
        Catch ex As Exception
            TB_SOP_PP.Text = "N/A"
        End Try

        Try
            TB_PD_Ver.Text = Data.PD_Ver.GetEnumDescription
        Catch ex As Exception
            TB_PD_Ver.Text = "N/A"
        End Try

        Try
            ' When the flag is set, only two speed values get a label: Gen2 shows "TBT3 20Gbs" and
            ' Gen3 shows "TBT4 40Gbs". Any other value shows "TBT Error" rather than the enum
            ' description.
            If ThunderBoltCable = True Then
                If (Data.PC_V2_VDO.SuperSpeed = USB_SuperSpeed_Type.USB_SuperSpeed_USB3_2_USB4_Gen2) Then
                    TB_SuperSpeed.Text = "TBT3 20Gbs"
                ElseIf (Data.PC_V2_VDO.SuperSpeed = USB_SuperSpeed_Type.USB_SuperSpeed_USB4_Gen3) Then
                    TB_SuperSpeed.Text = "TBT4 40Gbs"
                Else
                    TB_SuperSpeed.Text = "TBT Error"
                End If
            Else
                TB_SuperSpeed.Text = Data.PC_V2_VDO.SuperSpeed.GetEnumDescription
            End If

        Catch ex As Exception
            TB_SuperSpeed.Text = "N/A"
        End Try
    End Sub
    ''' <summary>
    ''' Same layout as the V2 report, but every cable field comes from PC_V3_VDO, which adds
    ''' Maximum_Voltage and EPR_Support. The ID, product and cert VDO fields are read the same way.
    ''' </summary>
    Private Sub ErrReportShow_PD_Emarker_V3(Data As Cable_USBAC_TypeDefine.PD_EMarker)
        TB_XID.Text = Data.C_VDO.XID.ToString
        TB_bcdDevice.Text = Data.P_VDO.bcdDevice.ToString
        TB_HD_Ver.Text = Data.PC_V3_VDO.HW_Version
        TB_FW_Ver.Text = Data.PC_V3_VDO.FW_Version
        TB_VendorID.Text = Hex(Data.ID_VDO.VID).PadLeft(4, "0")
        TB_PID.Text = Data.P_VDO.PID
        Try
            TB_Vendor.Text = CType(Data.ID_VDO.VID, Cable_USBAC_TypeDefine.EMarker_VendorName).GetEnumDescription()
        Catch ex As Exception
            TB_Vendor.Text = "UnKnown"
        End Try

        Try
            TB_Length.Text = Data.PC_V3_VDO.Cable_Latency.GetEnumDescription
        Catch ex As Exception
            TB_Length.Text = "N/A"
        End Try

        Try
            TB_PlugType.Text = Data.PC_V3_VDO.PlugType.GetEnumDescription
        Catch ex As Exception
            TB_PlugType.Text = "N/A"
        End Try

        Try
            TB_Current.Text = Data.PC_V3_VDO.Current_Handling_Capability.GetEnumDescription
        Catch ex As Exception
            TB_Current.Text = "N/A"
        End Try

        Try
            TB_Voltage.Text = Data.PC_V3_VDO.Maximum_Voltage.GetEnumDescription
        Catch ex As Exception
            TB_Voltage.Text = "N/A"
        End Try

        Try
            TB_Termination_Type.Text = Data.PC_V3_VDO.Cable_Termination.GetEnumDescription
        Catch ex As Exception
            TB_Termination_Type.Text = "N/A"
        End Try

        Try
            TB_HostType.Text = Data.ID_VDO.HostType.GetEnumDescription
        Catch ex As Exception
            TB_HostType.Text = "N/A"
        End Try

        Try
            TB_DeviceType.Text = Data.ID_VDO.DeviceType.GetEnumDescription
        Catch ex As Exception
            TB_DeviceType.Text = "N/A"
        End Try

        Try
            TB_ModelOperation.Text = Data.ID_VDO.ModelOperation.GetEnumDescription
        Catch ex As Exception
            TB_ModelOperation.Text = "N/A"
        End Try

        Try
            TB_EPR_Mode.Text = Data.PC_V3_VDO.EPR_Support.GetEnumDescription
        Catch ex As Exception
            TB_EPR_Mode.Text = "N/A"
        End Try
        Try
            TB_SOP_PP.Text = Data.PC_V3_VDO.SOP2_Support.GetEnumDescription
        Catch ex As Exception
            TB_SOP_PP.Text = "N/A"
        End Try
        Try
            TB_PD_Ver.Text = Data.PD_Ver.GetEnumDescription
        Catch ex As Exception
            TB_PD_Ver.Text = "N/A"
        End Try
        Try

            If ThunderBoltCable = True Then
                If (Data.PC_V3_VDO.SuperSpeed = USB_SuperSpeed_Type.USB_SuperSpeed_USB3_2_USB4_Gen2) Then
                    TB_SuperSpeed.Text = "TBT3 20Gbs"
                ElseIf (Data.PC_V3_VDO.SuperSpeed = USB_SuperSpeed_Type.USB_SuperSpeed_USB4_Gen3) Then
                    TB_SuperSpeed.Text = "TBT4 40Gbs"
                Else
                    TB_SuperSpeed.Text = "TBT Error"
                End If
            Else
                TB_SuperSpeed.Text = Data.PC_V3_VDO.SuperSpeed.GetEnumDescription
            End If
        Catch ex As Exception
            TB_SuperSpeed.Text = "N/A"
        End Try

    End Sub
    ''' <summary>
    ''' Asks for three files in a fixed order. Cancelling any dialog ends the chain quietly, with
    ''' nothing cleared or shown.
    ''' </summary>
    Private Sub BTN_V2_Data_Click(sender As Object, e As EventArgs) Handles BTN_V2_Data.Click
        Dim ofb As New OpenFileDialog()
        Dim Cable_C_DATA As New CABLE_INFO_OBJ
        Dim fs As FileStream
        Dim PD_Emarker_Data_V2 As Cable_USBAC_TypeDefine.PD_EMarker = Nothing
        Dim PD_Emarker_Data_V3 As Cable_USBAC_TypeDefine.PD_EMarker = Nothing
        Dim readdata() As Byte

        ofb.Title = "選擇C_DATA"
        ofb.Filter = "bin|*.bin"
        If ofb.ShowDialog = DialogResult.OK Then
            ' Any exception in the chain is shown in a message box, and the fields keep whatever
            ' they showed before. DataClear only runs after all three files have been read.
            Try
                fs = New FileStream(ofb.FileName, FileMode.Open, FileAccess.Read)
                ' The buffer length is taken from the marshalled size of CABLE_INFO. Bytes past
                ' that size in the file are ignored. A shorter file makes ReadByte return -1, the
                ' conversion to Byte throws, and the Catch reports it.
                ReDim readdata(Marshal.SizeOf(GetType(CABLE_INFO)) - 1)
                For i As Integer = 0 To readdata.Length - 1
                    readdata(i) = fs.ReadByte
                Next
                fs.Close()
                Cable_C_DATA.FromByte(readdata)

                ofb = New OpenFileDialog()
                ofb.Title = "選擇V2_Data"
                ofb.Filter = "bin|*.bin"
                If ofb.ShowDialog = DialogResult.OK Then
                    fs = New FileStream(ofb.FileName, FileMode.Open, FileAccess.Read)

                    ReDim readdata(Marshal.SizeOf(GetType(Cable_USBAC_TypeDefine.PD_EMarker)) - 1)
                    For i As Integer = 0 To readdata.Length - 1
                        readdata(i) = fs.ReadByte
                    Next
                    fs.Close()

                    ' The V2 record is converted as soon as it is read, but it only reaches the
                    ' screen once the third dialog also succeeds.
                    PD_Emarker_Data_V2 = StructureConverter.FromByte(Of Cable_USBAC_TypeDefine.PD_EMarker)(readdata)

                    ofb = New OpenFileDialog()
                    ofb.Title = "選擇V3_Data"
                    ofb.Filter = "bin|*.bin"

                    If ofb.ShowDialog = DialogResult.OK Then
                        fs = New FileStream(ofb.FileName, FileMode.Open, FileAccess.Read)

                        ReDim readdata(Marshal.SizeOf(GetType(Cable_USBAC_TypeDefine.PD_EMarker)) - 1)
                        For i As Integer = 0 To readdata.Length - 1
                            readdata(i) = fs.ReadByte
                        Next
                        fs.Close()

                        PD_Emarker_Data_V3 = StructureConverter.FromByte(Of Cable_USBAC_TypeDefine.PD_EMarker)(readdata)

                        ' Here the flag comes from the cable-info record, not from scanning the
                        ' SVID list.
                        ThunderBoltCable = Cable_C_DATA.obj.ThunderBoltCable
                        ' Clearing happens only after all three reads succeed, so a failed load
                        ' never leaves the tab blank.
                        DataClear(TabPage3)
                        ' The lane and VBUS boxes always come from the V2 record, even when the
                        ' version check below picks the V3 record for the rest.
                        SSTXRX_Show(PD_Emarker_Data_V2)
                        VbusThrough_Show(PD_Emarker_Data_V2)

                        ' The version value decides the record: 1 shows the V2 data, and any other
                        ' value (0, 2 and so on) shows the V3 data.
                        If Cable_C_DATA.obj.E_Marker_PD_Ver = 1 Then
                            ErrReportShow_PD_Emarker_V2(PD_Emarker_Data_V2)
                        Else
                            ErrReportShow_PD_Emarker_V3(PD_Emarker_Data_V3)
                        End If

                    End If
                End If

            Catch ex As Exception
                ' fs is still Nothing if the first FileStream constructor threw, so the
                ' null-conditional call avoids a second exception inside the handler.
                fs?.Close()
                MainForm.Msg_Box(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Loads a single V3 record with no cable-info file. The flag comes from that record's SVID
    ''' list, and no DataClear runs first.
    ''' </summary>
    Private Sub BTN_V3_Data_Click(sender As Object, e As EventArgs)
        Dim ofb As New OpenFileDialog()
        ofb.Filter = "bin|*.bin"
        If ofb.ShowDialog = DialogResult.OK Then
            Try
                Dim fs As New FileStream(ofb.FileName, FileMode.Open, FileAccess.Read)
                Dim readdata(Marshal.SizeOf(GetType(Cable_USBAC_TypeDefine.PD_EMarker)) - 1) As Byte
                For i As Integer = 0 To readdata.Length - 1
                    readdata(i) = fs.ReadByte
                Next
                fs.Close()

                Dim PD_Emarker_Data As New Cable_USBAC_TypeDefine.PD_EMarker
                PD_Emarker_Data = StructureConverter.FromByte(Of Cable_USBAC_TypeDefine.PD_EMarker)(readdata)
                ' Sets the shared flag from the loaded record before the report reads it.
                ThunderBoltCable = isThunderBoltCble(PD_Emarker_Data.SVID)
                ErrReportShow_PD_Emarker_V3(PD_Emarker_Data)
            Catch ex As Exception


            End Try
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding keeps this form instance alive, so it can be shown again
    ''' with its fields intact.
    ''' </summary>
    Private Sub EmarkerForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub EmarkerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

End Class
