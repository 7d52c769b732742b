' Stand-in for the USB HID tester itself (a device, not rebuilt here). Its folder, named by the
' environment variable TESTER_DIR, holds what a real tester would hold: tester.ini (model, image,
' versions, serial number, dates), the result files it sends back, and what it receives (the
' firmware and flash images, uploads, and tester.log for every other command). It never judges a
' cable or an adapter: it only sends the results its folder holds. See README.md.
Imports System.Collections.Concurrent
Imports System.IO

Public Class Tester
    Private Shared Instance As Tester

    Public ReadOnly Folder As String
    Private ReadOnly Reports As New ConcurrentQueue(Of Byte())
    Private Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private Image As Byte                   ' as MF001_ConnectType: 1 APROM, 2 LDROM
    Private WasUnplugged As Boolean = True
    Private NextImage As Byte               ' the image it comes back with once its reports are read
    Private AwayUntil As Date               ' re-enumerating after a change of image
    Private Incoming As New List(Of Byte)   ' firmware or flash data being received
    Private IncomingSize As Integer
    Private IncomingFile As String
    Private ReadOnly Uploads As New Dictionary(Of Byte, List(Of Byte))
    Private LastUpload As Date
    Private PrintsOn As Boolean
    Private LastLook As Date

    ''' <summary>
    ''' VID/PID of each model, as the program looks for them.
    ''' </summary>
    Private Shared ReadOnly Models As New Dictionary(Of String, Integer())(StringComparer.OrdinalIgnoreCase) From {
        {"MF001", {&H316, &H4020}}, {"MF003", {&H316, &H403A}},
        {"MF003_V5_For_MF001", {&H316, &H403E}}, {"MF003_V5_For_MF003", {&H316, &H403F}}}

    Private Sub New(ByVal Folder As String)
        Me.Folder = Folder
    End Sub

    ''' <summary>
    ''' The tester, when its folder exists and the cable is in; a replug reads tester.ini again.
    ''' </summary>
    Public Shared Function Plugged() As Tester
        Dim Dir As String = Environment.GetEnvironmentVariable("TESTER_DIR")
        If String.IsNullOrEmpty(Dir) OrElse Not Directory.Exists(Dir) Then Return Nothing
        If Instance Is Nothing OrElse Instance.Folder <> Dir Then Instance = New Tester(Dir)
        If Not Instance.IsPlugged Then Return Nothing
        If Instance.WasUnplugged Then Instance.PlugIn()
        Return Instance
    End Function

    Public Function IsPlugged() As Boolean
        If File.Exists(Path.Combine(Folder, "unplugged")) Then WasUnplugged = True
        Return Not File.Exists(Path.Combine(Folder, "unplugged")) AndAlso Now >= AwayUntil
    End Function

    Private Sub PlugIn()
        WasUnplugged = False
        Settings.Clear()
        Dim Ini As String = Path.Combine(Folder, "tester.ini")
        If File.Exists(Ini) Then
            For Each Line In File.ReadAllLines(Ini)
                Dim Pair = Line.Split(New Char() {"="c}, 2)
                If Pair.Length = 2 AndAlso Not Line.StartsWith("#") Then Settings(Pair(0).Trim) = Pair(1).Trim
            Next
        End If
        Image = If(Setting("Image", "APROM").ToUpper = "LDROM", 2, 1)
        NextImage = 0
        Dim Report() As Byte = Nothing
        While Reports.TryDequeue(Report)
        End While
    End Sub

    Private Function Setting(ByVal Name As String, ByVal DefaultValue As String) As String
        Return If(Settings.ContainsKey(Name), Settings(Name), DefaultValue)
    End Function

    Public ReadOnly Property VendorId As Integer
        Get
            Return Models(Setting("Model", "MF001"))(0)
        End Get
    End Property

    Public ReadOnly Property ProductId As Integer
        Get
            Return Models(Setting("Model", "MF001"))(1)
        End Get
    End Property

    ''' <summary>
    ''' A version as the program packs it: "2024.5.7.3" gives year-2000, month, day, build.
    ''' </summary>
    Private Function Version(ByVal Name As String) As Byte()
        Dim P = Setting(Name, "2024.1.1.1").Split("."c).Select(Function(S) CInt(S)).ToArray
        Return BitConverter.GetBytes(CUInt(((P(0) - 2000) << 24) + (P(1) << 16) + (P(2) << 8) + P(3)))
    End Function

    Private Function Number(ByVal Name As String) As Byte()
        Return BitConverter.GetBytes(CUInt(Setting(Name, "0")))
    End Function

    ''' <summary>
    ''' Queues a report in the program's layout: report id, command, payload length + 2, payload.
    ''' </summary>
    Private Sub Send(ByVal Command As Byte, ParamArray Payload()() As Byte)
        Dim Data = Payload.SelectMany(Function(P) P).ToArray
        Dim Report(64) As Byte
        Report(1) = Command
        Report(2) = Data.Length + 2
        Array.Copy(Data, 0, Report, 3, Math.Min(Data.Length, 62))
        Reports.Enqueue(Report)
    End Sub

    Private Sub Log(ByVal Text As String)
        File.AppendAllText(Path.Combine(Folder, "tester.log"), Text & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Leaves the bus for a moment and comes back running the other image.
    ''' </summary>
    Private Sub Reenumerate(ByVal NewImage As Byte)
        NextImage = NewImage
    End Sub

    ''' <summary>
    ''' Sends a result file as SEND_USB_DATA_RES packets: data type, index, packet count, bytes
    ''' used, then up to 58 bytes.
    ''' </summary>
    Private Sub SendResult(ByVal DataType As Byte, ByVal FileName As String)
        Dim FullName As String = Path.Combine(Folder, FileName)
        If Not File.Exists(FullName) Then Return
        SendResult(DataType, File.ReadAllBytes(FullName))
    End Sub

    Private Sub SendResult(ByVal DataType As Byte, ByVal Data() As Byte)
        Dim Count As Integer = (Data.Length + 57) \ 58
        For Index = 0 To Count - 1
            Dim Part = Data.Skip(Index * 58).Take(58).ToArray
            Send(&HE0, {DataType, CByte(Index), CByte(Count), CByte(Part.Length)}, Part)
        Next
    End Sub

    Private Sub Expect(ByVal Start As IEnumerable(Of Byte), ByVal Size As Integer, ByVal FileName As String)
        Incoming = New List(Of Byte)(Start)
        IncomingSize = Size
        IncomingFile = FileName
    End Sub

    ''' <summary>
    ''' Keeps the image or flash data up to the length it was told; the last chunk's padding is
    ''' dropped. A whole firmware image is run at once: back to APROM, with its header's version.
    ''' </summary>
    Private Sub Take(ByVal Data() As Byte)
        If IncomingFile Is Nothing Then Return
        Incoming.AddRange(Data.Take(IncomingSize - Incoming.Count))
        If Incoming.Count < IncomingSize Then Return
        File.WriteAllBytes(Path.Combine(Folder, IncomingFile), Incoming.ToArray)
        Log(IncomingFile & " written, " & IncomingSize & " bytes")
        If IncomingFile = "APROM.bin" Then
            Settings("Firmware") = String.Format("{0}.{1}.{2}.{3}", 2000 + Incoming(3), Incoming(2), Incoming(1), Incoming(0))
            Reenumerate(1)
        End If
        IncomingFile = Nothing
    End Sub

    ''' <summary>
    ''' Reports it has to tell, each from a file in its folder, sent once (the file is then renamed
    ''' .sent): log_print.txt, a line of text a report, while its prints are on; pd_messages.txt,
    ''' pcba_rsl.txt and pcba_prompt.txt, a report's payload in hex a line.
    ''' </summary>
    Private Sub SendFiles()
        LastLook = Now
        If Image <> 1 Then Return
        For Each Item In {Tuple.Create("log_print.txt", CByte(&HEA)), Tuple.Create("pd_messages.txt", CByte(&HFC)), Tuple.Create("pcba_rsl.txt", CByte(&HEB)), Tuple.Create("pcba_prompt.txt", CByte(&HEC))}
            Dim FullName As String = Path.Combine(Folder, Item.Item1)
            If Not File.Exists(FullName) OrElse (Item.Item2 = &HEA AndAlso Not PrintsOn) Then Continue For
            ' The fixture's adapter steps read the adapter record, which comes first.
            If Item.Item2 = &HEB Then SendResult(4, "Adapter_INFO.bin")
            For Each Line In File.ReadAllLines(FullName).Where(Function(L) L.Trim <> "")
                If Item.Item2 = &HEA Then
                    Send(Item.Item2, Text.Encoding.UTF8.GetBytes(Line))
                Else
                    Send(Item.Item2, Line.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(Hex) Convert.ToByte(Hex, 16)).ToArray)
                End If
            Next
            File.Delete(FullName & ".sent")
            File.Move(FullName, FullName & ".sent")
        Next
    End Sub

    ''' <summary>
    ''' Takes one report from the program.
    ''' </summary>
    Public Sub Receive(ByVal Report() As Byte)
        Dim Command As Byte = Report(1)
        Dim Data() As Byte = Report.Skip(3).Take(Math.Max(0, Report(2) - 2)).ToArray
        Select Case Command
            Case &H10   ' CONNECT_CHK
                Send(&H11, {Image}, Version("Firmware"), Version("Flash"))
            Case &H66   ' SEND_READ_INFO
                Send(&H67, Number("Serial"), Number("MfgDate"), Number("SalesDate"), Number("HwVersion"))
            Case &HE1   ' SEND_USB_DATA_ASK: the program has a packet
            Case &HEA   ' SEND_LOG_PRINT: 1 on, 0 off
                PrintsOn = Data(0) = 1
                Log(String.Format("cmd={0:X2} data={1}", Command, BitConverter.ToString(Data)))
            Case &H30   ' FIRMWARE_UP, with the image's 13-byte header
                If Image = 1 Then
                    Send(&H31, {1})     ' FW_GO_BOOT: off to the boot loader
                    Reenumerate(2)
                Else
                    Dim Answer As Byte = If(Setting("FirmwareAnswer", "") = "VERSION", 2, If(Setting("FirmwareAnswer", "") = "FORMAT", 3, 1))
                    Send(&H31, {Answer})
                    If Answer = 1 Then Expect(Data.Take(13), BitConverter.ToInt32(Data, 8), "APROM.bin")
                End If
            Case &H32, &H42 ' FIRMWARE_DATA, SEND_Flash_Write_Data
                Take(Data)
            Case &H64   ' SEND_WRITE_SALES_DATE
                Settings("SalesDate") = BitConverter.ToUInt32(Data, 0)
                Log("sales date " & Settings("SalesDate"))
                Send(&H65, {1})
            Case &H40   ' SEND_Flash_Write: address, then length (0: nothing follows)
                Send(&H41, {1})
                If BitConverter.ToInt32(Data, 4) > 0 Then Expect(Data.Take(4), 4 + BitConverter.ToInt32(Data, 4), "Flash.bin")
            Case &H20   ' SEND_TEST: 1 cable, 2 adapter; each result goes out as it is in the folder
                If Data(0) = 1 Then
                    SendResult(2, "E_V2.bin")
                    SendResult(3, "E_V3.bin")
                    SendResult(0, "CABLE_INFO.bin")
                Else
                    SendResult(8, "AD_Test_Log.bin")
                    SendResult(7, "AD_ERR_INFO.bin")
                    SendResult(5, "PD_INFO.bin")
                    SendResult(4, "Adapter_INFO.bin")
                End If
            Case &HE2   ' SEND_GET_AdatperData: the last adapter record
                SendResult(4, "Adapter_INFO.bin")
            Case &HFA, &HFB, &HFC   ' uploads in 60-byte slices: slice index, then 59 bytes
                SyncLock Uploads
                    If Data(0) = 0 OrElse Not Uploads.ContainsKey(Command) Then Uploads(Command) = New List(Of Byte)
                    Uploads(Command).AddRange(Data.Skip(1).Take(59))
                    LastUpload = Now
                End SyncLock
            Case Else
                Log(String.Format("cmd={0:X2} data={1}", Command, BitConverter.ToString(Data)))
        End Select
    End Sub

    ''' <summary>
    ''' Once no slice has come for a while, writes each upload to the folder and sends it back as a
    ''' result. A real tester judges the uploaded record again; the stand-in cannot, and answers
    ''' with the record as it came.
    ''' </summary>
    Private Sub UploadDone()
        SyncLock Uploads
            If Uploads.Count > 0 AndAlso Now > LastUpload.AddMilliseconds(150) Then UploadsDone()
        End SyncLock
    End Sub

    Private Sub UploadsDone()
        ' The PD record (&HFC) goes ahead of the adapter record (&HFB), as after a test.
        For Each Upload In Uploads.OrderByDescending(Function(Item) Item.Key)
            Dim Name As String = If(Upload.Key = &HFA, "RCV_TEST_INFO", If(Upload.Key = &HFB, "RCV_AD_INFO", "RCV_PD_INFO"))
            File.WriteAllBytes(Path.Combine(Folder, Name & ".bin"), Upload.Value.ToArray)
            Log(Name & " received; sent back as it came (the stand-in does not judge it)")
            SendResult(If(Upload.Key = &HFA, 0, If(Upload.Key = &HFB, 4, 5)), Upload.Value.ToArray)
        Next
        Uploads.Clear()
    End Sub

    ''' <summary>
    ''' The next report for the program; waits while there is none, and gives no data once the
    ''' cable is pulled.
    ''' </summary>
    Public Function NextReport() As Byte()
        Do While IsPlugged()
            Dim Report() As Byte = Nothing
            If Reports.TryDequeue(Report) Then Return Report
            UploadDone()
            If Now > LastLook.AddMilliseconds(500) Then SendFiles()
            If NextImage <> 0 Then
                Image = NextImage
                NextImage = 0
                AwayUntil = Now.AddMilliseconds(300)
            End If
            Threading.Thread.Sleep(10)
        Loop
        Return New Byte() {}
    End Function
End Class
