''' <summary>
''' Stores a date and a build byte, and packs them into one 32-bit value (years since 2000, month,
''' day, build) or a display string.
''' </summary>
Public Class Firmware_Version
    Public tDate As Date
    Public B As Byte


    Public Function GetLong() As UInt32

        Return CUInt(((tDate.Year - 2000) << 24) + (tDate.Month << 16) + (tDate.Day << 8) + B)

    End Function

    Public Function GetString() As String

        Return String.Format("{0}/{1}/{2}[{3}]", tDate.Year, tDate.Month, tDate.Day, B)

    End Function

End Class
