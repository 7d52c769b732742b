' Collects shared helpers: a byte cipher that XORs with &HFF and then adds Key with wraparound, an
' enum description lookup, conversions between byte buffers and marshalled structures, and a file
' writer. Each class is independent of the others.
Imports System.IO
Imports System.Runtime.InteropServices

Public Class Decrypt
    '  The key value must be in the range (0-255) but NOT contains 253

    Private Const Key As Byte = 3

    ''' <summary>
    ''' Changes the array in place and returns the same array. For example, 0 XOR &amp;HFF gives
    ''' &amp;HFF, which is above &amp;HFC, so the result wraps to 3-(256-255)=2. Likewise, &amp;H10
    ''' becomes &amp;HEF+3=&amp;HF2.
    ''' </summary>
    Public Shared Function EncryptData(ByVal Data As Byte()) As Byte()
        Dim N As Integer
        For N = 0 To Data.Length - 1
            Data(N) = Data(N) Xor &HFF
            If Data(N) > &HFC Then      'Overflow
                Data(N) = Key - (256 - Data(N))
            Else
                Data(N) += Key
            End If
        Next
        Return Data
    End Function
    ''' <summary>
    ''' Reverses EncryptData into a new array. For example, 2 is below Key, so temp=0, Low becomes
    ''' &amp;HFF, and the XOR gives back 0.
    ''' </summary>
    Public Shared Function DecryptData(ByVal Data As Byte()) As Byte()
        Dim Result(Data.Length - 1) As Byte
        For N = 0 To Result.Length - 1
            Dim Low As Byte = Data(N)
            If Low < Key Then
                Dim temp As Byte = (Key - Low - 1)
                Low = &HFF - temp
            Else
                Low -= Key
            End If
            Result(N) = Low Xor &HFF
        Next
        Return Result
    End Function
    ''' <summary>
    ''' Same steps as the array overload, returning a new list.
    ''' </summary>
    Public Shared Function DecryptData(Data As List(Of Byte)) As List(Of Byte)
        Dim Result As New List(Of Byte)
        For N = 0 To Data.Count - 1
            Dim Low As Byte = Data(N)
            If Low < Key Then
                Dim temp As Byte = (Key - Low - 1)
                Low = &HFF - temp
            Else
                Low -= Key
            End If
            Result.Add(Low Xor &HFF)
        Next
        Return Result
    End Function
End Class

Module Extensions

#Region "*** Enum TypeName.GetEnumDescription() ***"
    ''' <summary>
    ''' When the value has no named field, such as combined flags or an undefined number, GetField
    ''' returns Nothing. The resulting exception is shown through MainForm.Msg_Box, and the function
    ''' returns "". It reads only the DescriptionAttribute class declared below.
    ''' </summary>
    <Runtime.CompilerServices.Extension()>
    Public Function GetEnumDescription(EnumConstant As [Enum]) As String
        ' Flag As Reflection
        Try
            Dim Fi As System.Reflection.FieldInfo
            Fi = EnumConstant.GetType().GetField(EnumConstant.ToString())
            Dim DA() As DescriptionAttribute = CType(Fi.GetCustomAttributes(GetType(DescriptionAttribute), False), DescriptionAttribute())
            Return (If((DA.Length > 0), DA(0).Description, EnumConstant.ToString()))
        Catch ex As Exception
            MainForm.Msg_Box(ex.ToString())
            Return ""
        End Try
    End Function

End Module

NotInheritable Class DescriptionAttribute
    Inherits System.Attribute
    Public Property Description As String

    Public Sub New(Description As String)
        _Description = Description
    End Sub
End Class
#End Region

Public Class StructureConverter

    Public Shared Function StructureInit(Of T)() As T
        ' A zero-filled buffer is marshalled, so every field of the result starts at its zero
        ' value.
        Dim Buffer(Marshal.SizeOf(GetType(T)) - 1) As Byte
        Dim Conn As GCHandle = GCHandle.Alloc(Buffer, GCHandleType.Pinned)
        Dim Data As T = CType(Marshal.PtrToStructure(Conn.AddrOfPinnedObject, GetType(T)), T)
        Conn.Free()
        Return Data
    End Function

    Private Shared Sub CheckLength(Of T)(length As Integer, offset As Integer)
        ' CLng keeps the sum from overflowing Integer before the comparison.
        If CLng(offset) + Marshal.SizeOf(GetType(T)) > length Then
            Throw New ArgumentException("Buffer is too small for the requested structure.")
        End If
    End Sub

    Public Shared Function FromByte(Of T)(Data() As Byte) As T
        CheckLength(Of T)(Data.Length, 0)
        Dim Conn As GCHandle = GCHandle.Alloc(Data, GCHandleType.Pinned)
        Dim Out_Data As T = CType(Marshal.PtrToStructure(Conn.AddrOfPinnedObject, GetType(T)), T)
        Conn.Free()
        Return Out_Data
    End Function

    ''' <summary>
    ''' Because idx is a Byte, this overload can only read a structure starting within the first 256
    ''' bytes.
    ''' </summary>
    Public Shared Function FromByte(Of T)(Data() As Byte, idx As Byte) As T
        CheckLength(Of T)(Data.Length, idx)
        Dim Conn As GCHandle = GCHandle.Alloc(Data, GCHandleType.Pinned)
        Dim pData As IntPtr = New IntPtr(Conn.AddrOfPinnedObject.ToInt64 + idx)
        Dim Out_Data As T = CType(Marshal.PtrToStructure(pData, GetType(T)), T)
        Conn.Free()
        Return Out_Data
    End Function

    Public Shared Function FromByte(Of T)(Data As List(Of Byte)) As T
        Dim DATA_ARRAY() As Byte = Data.ToArray
        CheckLength(Of T)(DATA_ARRAY.Length, 0)
        Dim Conn As GCHandle = GCHandle.Alloc(DATA_ARRAY, GCHandleType.Pinned)
        Dim Out_Data As T = CType(Marshal.PtrToStructure(Conn.AddrOfPinnedObject, GetType(T)), T)
        Conn.Free()
        Return Out_Data
    End Function

    ''' <summary>
    ''' Marshals the value into unmanaged memory and copies out exactly Marshal.SizeOf bytes. False
    ''' is passed because the fresh memory holds no old structure to release.
    ''' </summary>
    Public Shared Function GetBytes(Of T)(ByVal Data As T) As Byte()
        Dim length As Integer = Marshal.SizeOf(Data)
        Dim bytes(length - 1) As Byte
        Dim ptr As IntPtr = Marshal.AllocHGlobal(length)
        Marshal.StructureToPtr(Data, ptr, False)
        Marshal.Copy(ptr, bytes, 0, length)
        Marshal.FreeHGlobal(ptr)
        Return bytes
    End Function

End Class

Public Class Util
    ''' <summary>
    ''' The deletion comes first because FileMode.CreateNew fails when the file already exists.
    ''' </summary>
    Public Shared Sub WriteFile(path As String, Data() As Byte)
        File.Delete(path)
        Dim fStream As New FileStream(path, FileMode.CreateNew, FileAccess.Write)
        For N = 0 To Data.Length - 1
            fStream.WriteByte(Data(N))
        Next
        fStream.Close()
    End Sub
End Class

Public Class WindowsApi

End Class
