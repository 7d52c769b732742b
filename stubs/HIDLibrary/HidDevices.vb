' Stand-in for the USB HID library that the program drives its tester with: no USB here, so
' these classes hand the program's reports to the stand-in tester (Tester.vb) and back. Only the
' members that USB_Driver.vb calls are here.
Namespace HIDLibrary

    Public Class HidDevices
        ''' <summary>
        ''' The stand-in tester, while it is plugged in and has this VID/PID; else nothing.
        ''' </summary>
        Public Shared Function Enumerate(ByVal vendorId As Integer, ByVal productId As Integer) As HidDevice()
            Dim Device As Tester = Tester.Plugged()
            If Device Is Nothing OrElse Device.VendorId <> vendorId OrElse Device.ProductId <> productId Then
                Return New HidDevice() {}
            End If
            Return New HidDevice() {New HidDevice(Device)}
        End Function
    End Class

    Public Class HidDeviceCapabilities
        Public ReadOnly Property OutputReportByteLength As Short = 65
    End Class

    Public Class HidDeviceData
        Public Property Data As Byte()
    End Class

    Public Class HidDevice
        Private ReadOnly Device As Tester

        Public Sub New(ByVal Device As Tester)
            Me.Device = Device
        End Sub

        Public ReadOnly Property Capabilities As New HidDeviceCapabilities
        Public ReadOnly Property IsOpen As Boolean
        Public ReadOnly Property ReadHandle As Integer

        Public Sub OpenDevice()
            _IsOpen = True
        End Sub

        Public Function Write(ByVal Data As Byte()) As Boolean
            If Not (IsOpen AndAlso Device.IsPlugged) Then Return False
            ' One report at a time, as over the cable, whichever thread writes.
            SyncLock Device
                Device.Receive(Data)
            End SyncLock
            Return True
        End Function

        ''' <summary>
        ''' Waits for the tester's next report; no data once the cable is pulled.
        ''' </summary>
        Public Function Read() As HidDeviceData
            Return New HidDeviceData With {.Data = Device.NextReport()}
        End Function
    End Class

End Namespace
