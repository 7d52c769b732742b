Imports System.Runtime.InteropServices

Public Class EngineeringCode_Define

    ''' <summary>
    ''' Lookup table of six type bytes, read nowhere in this class.
    ''' </summary>
    Private Shared FactoryType As Byte() = {&HA, &HB, &HC, &HD, &HE, &HF}
    ''' <summary>
    ''' One entry per type byte from &amp;HA to &amp;HF, indexed by the type byte minus &amp;HA.
    ''' </summary>
    Private Shared FactoryHash As Byte() = {&H0, &H0, &H0, &H0, &H0, &H0}
    Public Structure FactoryCode_INFO

        Public HashNum As Byte '4bit
        Public Random_Number As Byte '8bit random number

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)>
        Public DataSize As Byte()

        Public H0 As Byte
        Public H1 As Byte
        Public BR As Byte
        Public MergeByte As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)>
        Public Chip_Score As Byte()

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)>
        Public P5V_VAL As UInt16()

        Public ACC2_VAL As UInt16

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)>
        Public TEST_LIMIT As UInt32()

    End Structure

    ''' <summary>
    ''' One index byte followed by a 59-byte payload, so 60 bytes in all when marshalled.
    ''' </summary>
    Public Structure Engineering_INFO_Packet
        Public IDX As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=59)>
        Public Payload() As Byte
    End Structure

    ''' <summary>
    ''' Maps a type byte to its FactoryHash index, for example &amp;HC gives 2.
    ''' </summary>
    Private Shared Function GetHash(Type)
        Return Type - &HA
    End Function

    Public Shared Function EngineeringEncrypt(ByVal Data() As Byte) As Byte()
        ' DataLen is the highest index of Out, which is a 4-byte header plus the data; 10 data
        ' bytes give 13, so Out holds 14 bytes.
        Dim DataLen As UInt16 = Data.Length - 1 + 4

        '4byte Start Code

        Dim Out(DataLen) As Byte

        Dim RND As New Random
        ' Type byte from &HA to &HE, since Next(0, 5) returns 0 to 4.
        Out(0) = RND.Next(0, 5) + &HA
        ' A byte equal to the key would encode as 0 and so decode as 0: draw until no byte is (a key
        ' of 0 leaves every byte as it is).
        Do
            Out(1) = RND.Next(0, 255)
        Loop While Out(1) <> 0 AndAlso Array.IndexOf(Data, CByte(FactoryHash(Out(0) - &HA) Xor Out(1))) >= 0
        ' Header bytes 2 and 3 hold DataLen in BitConverter's machine byte order.
        Out(2) = BitConverter.GetBytes(DataLen)(0)
        Out(3) = BitConverter.GetBytes(DataLen)(1)

        ' The key combines the type's table entry with the random byte; EngineeringDecrypt
        ' rebuilds it from HashType and Random_Number.
        Dim t As Byte = FactoryHash(Out(0) - &HA) Xor Out(1)
        For i = 4 To Out.Length - 1
            If (Data(i - 4) <> 0) Then
                Out(i) = Data(i - 4) Xor t
            Else
                Out(i) = 0
            End If
        Next

        Return Out

    End Function

    Public Shared Function EngineeringDecrypt(ByVal F_INFO As Adapter_TypeDefine.FactoryCode) As Adapter_TypeDefine.FactoryCode
        Try
            Dim Decrypt_Byte As Byte = FactoryHash(GetHash(F_INFO.HashType)) Xor F_INFO.Random_Number

            ' Data must hold at least DataSize bytes; otherwise the exception is only printed and
            ' F_INFO is returned as the loop left it.
            For idx = 0 To F_INFO.DataSize - 1
                If (F_INFO.Data(idx) > 0) Then
                    F_INFO.Data(idx) = F_INFO.Data(idx) Xor Decrypt_Byte
                End If
            Next

        Catch ex As Exception
            Debug.Print(ex.ToString)
        End Try

        Return F_INFO
    End Function


End Class
