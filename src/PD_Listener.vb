''' <summary>
''' Decodes captured USB PD frames, lists them one row per message, and shows the selected message's
''' data objects and raw bytes in a second list and a text box. PD_Add_Message is the single entry
''' point for frames: it appends each frame to g_PD_Data_list and adds a matching row to ListView1.
''' Because both grow in step, a row's index in ListView1 is also the frame's index in the list.
''' Selecting a row hands that frame to ListView2_Show and TextView_Show. Button1 clears both the
''' rows and the list together so they stay aligned.
''' </summary>
Public Class PD_Listener
    Private g_PD As New PD_Code
    ''' <summary>
    ''' Tick count taken at form load; each row's time column shows the time elapsed since then.
    ''' </summary>
    Private g_PD_Time As Long
    ''' <summary>
    ''' Running row number shown in the first column; it is reset to zero on load and when Button1
    ''' clears the view.
    ''' </summary>
    Private g_PD_MSG_IDX As ULong = 0
    ''' <summary>
    ''' Holds one entry per ListView1 row, in the same order, so a selected row index can be used
    ''' directly as an index into this list.
    ''' </summary>
    Private g_PD_Data_list As New List(Of Byte())

    Private Sub PD_Listener_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        g_PD_Time = Now.Ticks

        ListView1.FullRowSelect = True
        ListView1.View = View.Details
        ListView1.Items.Clear()
        ListView1.Columns.Clear()
        ListView1.Columns.Add("序號", 50)
        ListView1.Columns.Add("消息類型", 200)
        ListView1.Columns.Add("標頭", 50)
        ListView1.Columns.Add("電源線訊息", 110)
        ListView1.Columns.Add("發生時間", 100)

        g_PD_MSG_IDX = 0

        ListView2.FullRowSelect = True
        ListView2.View = View.Details
        ListView2.Items.Clear()
        ListView2.Columns.Clear()
        ListView2.Columns.Add("對象")
        ListView2.Columns.Add("數據", 120)

    End Sub
    ''' <summary>
    ''' Data(2) holds the index of the frame's last byte, and the last eight bytes are two singles:
    ''' voltage, then current. For example, with Data(2)=11 the voltage is read from bytes 4 to 7
    ''' and the current from bytes 8 to 11.
    ''' </summary>
    Sub PD_Add_Message(Data As Byte())
        Dim idx As Byte
        idx = Data(2)

        ' A hard reset frame only adds a row when Data(3) is 1. Otherwise nothing is added to
        ' either the list or ListView1, which keeps them aligned.
        If idx = 11 Then    'Hard Reset Message; 2021/12/06
            If Data(3) = 1 Then
                ' A one-byte placeholder takes the list slot for the hard reset row; the selection
                ' handler stops on a length of 1 instead of decoding it.
                g_PD_Data_list.Add(New Byte(0) {0})
                g_PD_MSG_IDX += 1

                Dim V, A As String
                V = Strings.Format(BitConverter.ToSingle(Data, idx - 7), "0.00")
                A = Strings.Format(BitConverter.ToSingle(Data, idx - 3), "0.00")

                Dim RowX As New ListViewItem(g_PD_MSG_IDX)
                RowX.SubItems.Add("Hard Reset")
                RowX.SubItems.Add("")
                RowX.SubItems.Add(V & "V | " & A & "A")
                ListView1.Items.Add(RowX)
            End If
        Else
            Dim Header As UInt16
            Dim HEADER_CNT As Byte
            Dim HEADER_TYPE As Byte
            ' The header is little-endian in bytes 3 and 4. For example, Data(3)=&H61 and
            ' Data(4)=&H11 give &H1161.
            Header = (CUShort(Data(4)) << 8) + Data(3)

            HEADER_CNT = g_PD.PD_HEADER_CNT(Header)
            HEADER_TYPE = g_PD.PD_HEADER_TYPE(Header)

            g_PD_Data_list.Add(Data)

            Dim PD_TXT As String
            PD_TXT = Nothing
            ' A nonzero object count selects data message names and a zero count selects control
            ' message names. Any type not matched leaves PD_TXT as Nothing.
            If HEADER_CNT <> 0 Then
                Select Case HEADER_TYPE
                    Case PD_Code.pd_data_msg_type.PD_DATA_BIST
                        PD_TXT = "DATA_BIST"
                    Case PD_Code.pd_data_msg_type.PD_DATA_REQUEST
                        PD_TXT = "DATA_REQUEST"
                    Case PD_Code.pd_data_msg_type.PD_DATA_SINK_CAP
                        PD_TXT = "DATA_SINK_CAP"
                    Case PD_Code.pd_data_msg_type.PD_DATA_SOURCE_CAP
                        PD_TXT = "DATA_SOURCE_CAP"
                    Case PD_Code.pd_data_msg_type.PD_DATA_VENDOR_DEF
                        PD_TXT = "DATA_VENDOR_DEF"
                    Case 5, 6, 7, 8, 9, 10, 11, 12, 13, 14
                        '保留
                End Select
            Else
                Select Case HEADER_TYPE
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_GOOD_CRC
                        PD_TXT = "CTRL_GOOD_CRC"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_GOTO_MIN
                        PD_TXT = "CTRL_GOTO_MIN"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_ACCEPT
                        PD_TXT = "CTRL_ACCEPT"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_REJECT
                        PD_TXT = "CTRL_REJECT"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_PING
                        PD_TXT = "CTRL_PING"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_PS_RDY
                        PD_TXT = "CTRL_PS_RDY"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_GET_SOURCE_CAP
                        PD_TXT = "CTRL_GET_SOURCE_CAP"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_GET_SINK_CAP
                        PD_TXT = "CTRL_GET_SINK_CAP"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_DR_SWAP
                        PD_TXT = "CTRL_DR_SWAP"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_PR_SWAP
                        PD_TXT = "CTRL_PR_SWAP"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_VCONN_SWAP
                        PD_TXT = "CTRL_VCONN_SWAP"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_WAIT
                        PD_TXT = "CTRL_WAIT"
                    Case PD_Code.pd_ctrl_msg_type.PD_CTRL_SOFT_RESET
                        PD_TXT = "CTRL_SOFT_RESET"
                End Select
            End If

            g_PD_MSG_IDX += 1

            Dim Row As New ListViewItem(g_PD_MSG_IDX)
            Row.SubItems.Add(PD_TXT)                               '消息類型
            Row.SubItems.Add(Convert.ToString(Header, 16).PadLeft(4, "0"c).ToUpper) '標頭
            Dim V, A As String
            V = Strings.Format(BitConverter.ToSingle(Data, idx - 7), "0.00")
            A = Strings.Format(BitConverter.ToSingle(Data, idx - 3), "0.00")
            Row.SubItems.Add(V & "V | " & A & "A")                 '電源線訊息
            Dim Time As Date = Now
            ' The elapsed ticks are wrapped in a Date only so that Hour, Minute, Second and
            ' Millisecond can format them. After 24 hours, only the time-of-day part of the
            ' elapsed time is shown.
            Dim StartTime As New Date(Time.Ticks - g_PD_Time)
            Row.SubItems.Add(StartTime.Hour.ToString.PadLeft(2, "0"c) & ":" & StartTime.Minute.ToString.PadLeft(2, "0"c) & ":" & StartTime.Second.ToString.PadLeft(2, "0"c) & "." & StartTime.Millisecond.ToString.PadLeft(3, "0"c))
            '發生時間
            ListView1.Items.Add(Row)
        End If

    End Sub

    ''' <summary>
    ''' Fills ListView2 with the header followed by each 4-byte word that comes after it, using the
    ''' same header decoding as PD_Add_Message.
    ''' </summary>
    Sub ListView2_Show(Info As Byte())

        ListView2.Items.Clear()
        '--標頭處理
        Dim Header As UInt16
        Dim HEADER_CNT As Byte
        Dim HEADER_TYPE As Byte

        Header = (CUShort(Info(4)) << 8) + Info(3)

        HEADER_CNT = g_PD.PD_HEADER_CNT(Header)
        HEADER_TYPE = g_PD.PD_HEADER_TYPE(Header)

        Dim PD_LIST As List(Of String)
        PD_LIST = New List(Of String)

        PD_LIST.Add(Convert.ToString(Header, 16).ToUpper.PadLeft(4, "0"))

        Dim idx As Integer
        ' Word idx occupies bytes idx*4+1 to idx*4+4 and is printed with the high byte first.
        ' HEADER_CNT data objects are followed by one more word. For example, with HEADER_CNT=2
        ' the words are at bytes 5-8, 9-12 and 13-16.
        For idx = 1 To HEADER_CNT + 1
            Dim TXT As String
            TXT = Nothing
            TXT += Convert.ToString(Info(idx * 4 + 4), 16).ToUpper.PadLeft(2, "0")
            TXT += Convert.ToString(Info(idx * 4 + 3), 16).ToUpper.PadLeft(2, "0")
            TXT += Convert.ToString(Info(idx * 4 + 2), 16).ToUpper.PadLeft(2, "0")
            TXT += Convert.ToString(Info(idx * 4 + 1), 16).ToUpper.PadLeft(2, "0")
            PD_LIST.Add(TXT)  'Data Object
        Next

        Dim RowHeader As New ListViewItem("標頭")
        RowHeader.SubItems.Add(PD_LIST.Item(0))
        ListView2.Items.Add(RowHeader)
        ' Only the middle entries become object rows, and the final word is shown as CRC32. When
        ' HEADER_CNT is 0, this loop runs zero times and the only word appears as CRC32.
        For idx = 1 To PD_LIST.Count - 2
            Dim Row As New ListViewItem("對象" & idx)
            Row.SubItems.Add(PD_LIST.Item(idx))
            ListView2.Items.Add(Row)
        Next
        Dim RowCRC32 As New ListViewItem("CRC32")
        RowCRC32.SubItems.Add(PD_LIST.Item(PD_LIST.Count - 1))
        ListView2.Items.Add(RowCRC32)

    End Sub
    ''' <summary>
    ''' Dumps bytes 3 through Info(2)-8 as hex, which leaves out the eight trailing voltage and
    ''' current bytes. For example, with Info(2)=27 it shows bytes 3 to 19.
    ''' </summary>
    Sub TextView_Show(Info As Byte())
        TextBox1.Text = Nothing
        For idx As Integer = 3 To Info(2) - 8
            TextBox1.Text += Convert.ToString(Info(idx), 16).ToUpper.PadLeft(2, "0") & " "
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        TextBox1.Text = Nothing
        g_PD_Data_list.Clear()
        g_PD_MSG_IDX = 0
    End Sub

    ''' <summary>
    ''' Saves the rows as text, one line each, the columns split by tabs.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim obj As New SaveFileDialog() With {.Filter = "txt|*.txt"}
        If obj.ShowDialog() <> DialogResult.OK Then Return
        IO.File.WriteAllLines(obj.FileName, ListView1.Items.Cast(Of ListViewItem).Select(Function(Row) String.Join(vbTab, Row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Item) Item.Text))))
    End Sub

    ''' <summary>
    ''' Shows the selected message's objects and bytes; a hard reset has none.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedIndices.Count = 0 Then Return
        Dim Info() As Byte = g_PD_Data_list(ListView1.SelectedIndices(0))
        If Info.Length = 1 Then Return
        ListView2_Show(Info)
        TextView_Show(Info)
    End Sub

    Private Sub PD_Listener_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' The right-hand column of controls is kept 230 pixels wide; ListView1 takes the remaining
        ' width less a 30-pixel margin.
        ListView1.Size = New Point(Size.Width - 230 - 30, Size.Height - ListView1.Location.Y - 50)
        ListView2.Location = New Point(Size.Width - 230, ListView2.Location.Y)
        TextBox1.Location = New Point(Size.Width - 230, TextBox1.Location.Y)
        Button1.Location = New Point(Size.Width - 230, Button1.Location.Y)
        Button2.Location = New Point(Size.Width - 230, Button2.Location.Y)
    End Sub
End Class
