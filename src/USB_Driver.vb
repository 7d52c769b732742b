' Finds one of several known HID devices by vendor and product ID, keeps the first match in
' HidPIC18 and exchanges reports with it. CheckConnectDevice sets Connect_VID and Connect_PID,
' which Exists later uses to find the device again. WriteData frames a command into an output
' report, and ReadData returns a copy of an input report. Do_ReadEvent hands incoming reports to
' the callbacks registered with ReadEventAdd, matching on byte 1. Outgoing work is queued with
' SetWriteEvent and run in order by Do_WriteEvent.
Imports HIDLibrary

Public Class USB_Driver

    ''' <summary>
    ''' Pairs the value expected in byte 1 of an incoming report with the callback that should
    ''' receive that report.
    ''' </summary>
    Structure ReadFormat
        Public R_SND As Byte
        Public CallBack As Action(Of Byte())
    End Structure

    ''' <summary>
    ''' These fields have no As clause, so they are typed Object; all four devices share one vendor
    ''' ID and differ only in product ID.
    ''' </summary>
    Public MF001_VID = &H316
    Public MF001_PID = &H4020

    Public MF003_VID = &H316
    Public MF003_PID = &H403A

    Public MF003_V5_ForMF001_VID = &H316
    Public MF003_V5_ForMF001_PID = &H403E

    Public MF003_V5_ForMF003_VID = &H316
    Public MF003_V5_ForMF003_PID = &H403F

    ''' <summary>
    ''' These start as the MF001 pair and are overwritten by whichever device CheckConnectDevice
    ''' finds.
    ''' </summary>
    Public Connect_VID = &H316
    Public Connect_PID = &H4020

    Public HidDeviceList() As HidDevice
    Public HidPIC18 As HidDevice
    Private ReadList As New List(Of ReadFormat)
    Private WriteList As New List(Of Action)

    Public Declare Function HidD_SetNumInputBuffers Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByVal NumberBuffers As Integer) As Boolean

    Public Declare Function HidD_FlushQueue Lib "hid.dll" (ByVal HidDeviceObject As Integer) As Boolean

    ''' <summary>
    ''' Probes the known devices in a fixed order and returns on the first hit, so if several are
    ''' present the earlier one in this order wins; enumeration errors are swallowed and give NONE.
    ''' </summary>
    Public Function CheckConnectDevice() As ConnectDevice
        Try
            '檢查是否為MF001
            HidDeviceList = HIDLibrary.HidDevices.Enumerate(MF001_VID, MF001_PID)
            If HidDeviceList.Length > 0 Then
                HidPIC18 = HidDeviceList(0)
                Connect_VID = MF001_VID
                Connect_PID = MF001_PID
                Return ConnectDevice.MF001
            End If

            '檢查是否為MF003
            HidDeviceList = HIDLibrary.HidDevices.Enumerate(MF003_VID, MF003_PID)
            If HidDeviceList.Length > 0 Then
                HidPIC18 = HidDeviceList(0)
                Connect_VID = MF003_VID
                Connect_PID = MF003_PID
                Return ConnectDevice.MF003
            End If

            '檢查是否為MF003_V5_ForMF001
            HidDeviceList = HIDLibrary.HidDevices.Enumerate(MF003_V5_ForMF001_VID, MF003_V5_ForMF001_PID)
            If HidDeviceList.Length > 0 Then
                HidPIC18 = HidDeviceList(0)
                Connect_VID = MF003_V5_ForMF001_VID
                Connect_PID = MF003_V5_ForMF001_PID
                Return ConnectDevice.MF003_V5_For_MF001
            End If

            '檢查是否為MF003_V5_ForMF003
            HidDeviceList = HIDLibrary.HidDevices.Enumerate(MF003_V5_ForMF003_VID, MF003_V5_ForMF003_PID)
            If HidDeviceList.Length > 0 Then
                HidPIC18 = HidDeviceList(0)
                Connect_VID = MF003_V5_ForMF003_VID
                Connect_PID = MF003_V5_ForMF003_PID
                Return ConnectDevice.MF003_V5_For_MF003
            End If

        Catch ex As Exception

        End Try

        Return ConnectDevice.NONE

    End Function

    ''' <summary>
    ''' Looks again with the IDs from the last detection and refreshes HidPIC18; a False result
    ''' leaves the old HidPIC18 in place.
    ''' </summary>
    Public Function Exists() As Boolean
        Try
            HidDeviceList = HIDLibrary.HidDevices.Enumerate(Connect_VID, Connect_PID)
            If HidDeviceList.Length > 0 Then
                HidPIC18 = HidDeviceList(0)
                Return True
            End If
        Catch ex As Exception

        End Try

        Return False

    End Function

    Public Function WriteData(ByVal CMD As Byte, ByVal data() As Byte) As Boolean

        If IsNothing(HidPIC18) Then
            Return False
        End If
        ' The buffer is sized to the device's output report length; byte 0 holds the report ID,
        ' byte 1 the command, byte 2 the length and the payload starts at byte 3.
        Dim SBuf(HidPIC18.Capabilities.OutputReportByteLength - 1) As Byte
        Try
            If HidPIC18.IsOpen = False Then
                HidPIC18.OpenDevice()
                ' This runs only when the device is first opened, ending with a request for &H200
                ' (512) input buffers.
                HidD_SetNumInputBuffers(HidPIC18.ReadHandle, &H0)
                HidD_SetNumInputBuffers(HidPIC18.ReadHandle, &H200)
            End If


            SBuf(0) = &H0
            SBuf(1) = CMD
            ' A Nothing payload becomes one zero byte, so a command with no data still sends a
            ' length byte of 3.
            If IsNothing(data) Then
                Dim tmp(0) As Byte
                tmp(0) = &H0
                data = tmp
            End If


            '資料填入
            If data.Length > 0 Then
                For cnt = 0 To data.Length - 1
                    ' A payload longer than the report length minus 3 overruns SBuf, which is
                    ' caught below and gives False.
                    SBuf(&H3 + cnt) = data(cnt)
                Next
            End If
            ' The length byte is the payload length plus 2, so a 4-byte payload gives 6.
            SBuf(2) = data.Length + 2
            HidPIC18.Write(SBuf)

            Return True
        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try
        Return False
    End Function

    Public Function ReadData() As Byte()

        ' With no device, this returns the one-byte array {0} instead of reading.
        If IsNothing(HidPIC18) Then
            Dim tmp(0) As Byte
            tmp(0) = 0
            Return tmp
        End If

        If HidPIC18.IsOpen = False Then
            HidPIC18.OpenDevice()
        End If

        Dim HidData As HidDeviceData = HidPIC18.Read

        ' Copies the report data, including the report ID in byte 0, so the command echo sits at
        ' index 1, where Do_ReadEvent matches it.
        Dim RDat(HidData.Data.Length - 1) As Byte
        For cnt = 0 To RDat.Length - 1
            RDat(cnt) = HidData.Data(cnt)
        Next

        Return RDat

    End Function

    ''' <summary>
    ''' Several callbacks may be registered for the same value, and each one stays in the list.
    ''' </summary>
    Public Sub ReadEventAdd(ByVal val As Byte, ByVal Evt As Action(Of Byte()))
        Dim readfmt As New ReadFormat
        readfmt.R_SND = val
        readfmt.CallBack = Evt
        ReadList.Add(readfmt)
    End Sub

    ''' <summary>
    ''' Invokes every callback whose value matches RBuf(1), in registration order, and returns
    ''' whether any matched; RBuf needs at least two bytes, so the one-byte array ReadData returns
    ''' when there is no device throws here.
    ''' </summary>
    Public Function Do_ReadEvent(ByVal RBuf() As Byte) As Boolean

        Dim ExistEvent As Boolean = False
        For cnt = 0 To ReadList.Count - 1
            Dim ReadFmt As ReadFormat = ReadList.Item(cnt)
            '判斷回傳值符合
            If ReadFmt.R_SND = RBuf(1) Then
                '執行對應的Read Evt
                ReadList(cnt).CallBack.Invoke(RBuf)
                ExistEvent = True
            End If
        Next

        Return ExistEvent

    End Function

    Public Function HaveEvent() As Boolean

        If WriteList.Count = 0 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Called from the UI and the read worker while the write worker takes writes off the list,
    ''' so adding and removing share a lock.
    ''' </summary>
    Public Sub SetWriteEvent(ByVal Evt As Action)

        SyncLock WriteList
            WriteList.Add(Evt)
        End SyncLock

    End Sub

    ''' <summary>
    ''' Empties the queue in FIFO order, running the head and then removing it, so actions queued
    ''' while it runs are handled in the same loop.
    ''' </summary>
    Public Sub Do_WriteEvent()

        If WriteList.Count = 0 Then
            Exit Sub
        End If

        Try
            Do
                ' The action runs outside the lock, so other threads can still enqueue while a
                ' slow write is in progress.
                WriteList(0).Invoke()
                SyncLock WriteList
                    WriteList.Remove(WriteList(0))
                End SyncLock
            Loop While WriteList.Count > 0
        Catch ex As Exception
            ' An exception from an action happens before its removal, so that action stays at the
            ' head and runs first on the next Do_WriteEvent.
            Debug.Print(String.Format("WriteList.Count:{0}", WriteList.Count))
            Debug.Print(ex.ToString)
        End Try


    End Sub

End Class
