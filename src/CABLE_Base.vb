' Converts raw byte buffers into marshaled structures by pinning the array and reading a structure
' from its address, then turns a CABLE_INFO structure into display strings. Cable.StructureInit
' builds a default instance of T by the same means, from a zero-filled buffer.
' CABLE_Base.FromByte(Of T) does the conversion and keeps the result in obj.
' CABLE_INFO_OBJ.FromByte calls it with CABLE_INFO, stores the result in its own typed obj, and
' then fills every string property from that. The private helpers read obj, so they only give
' meaningful results after FromByte has stored it.
Imports System.Runtime.InteropServices

Public Class Cable
    Public Function StructureInit(Of T)() As T
        ' Marshal.SizeOf gives the unmanaged size of T, and New Byte(n - 1) makes n zero bytes, so
        ' a size of 8 gives indices 0 to 7.
        Dim data As Byte() = New Byte(Marshal.SizeOf(GetType(T)) - 1) {}
        ' Pinning stops the garbage collector from moving the array while its raw address is read,
        ' and Free releases the pin once PtrToStructure has built the value.
        Dim pinnedData As GCHandle = GCHandle.Alloc(data, GCHandleType.Pinned)
        Dim [structure] As T = DirectCast(Marshal.PtrToStructure(pinnedData.AddrOfPinnedObject(), GetType(T)), T)
        pinnedData.Free()
        Return [structure]
    End Function
End Class

Public MustInherit Class CABLE_Base
    Inherits Cable

    ''' <summary>
    ''' Derived classes override this to choose the concrete structure type passed to FromByte(Of
    ''' T).
    ''' </summary>
    Public Overridable Sub FromByte(ByVal Data As Byte())
        FromByte(Of Object)(Data)

    End Sub
    Public Property obj As Object

    Protected Overridable Function FromByte(Of T)(ByVal Data As Byte()) As T
        ' Data must hold at least Marshal.SizeOf(T) bytes, because PtrToStructure reads that many
        ' bytes from the start of the pinned array.
        Dim pinnedData As GCHandle = GCHandle.Alloc(Data, GCHandleType.Pinned)
        obj = DirectCast(Marshal.PtrToStructure(pinnedData.AddrOfPinnedObject(), GetType(T)), T)
        pinnedData.Free()
        Return DirectCast(obj, T)

    End Function

End Class


#Region "INFO"
Public Class CABLE_INFO_OBJ
    Inherits CABLE_Base

    ''' <summary>
    ''' Overloads hides the base obj with a CABLE_INFO-typed property, so the two obj properties
    ''' have separate storage and Clear resets only this one.
    ''' </summary>
    Public Overloads Property obj As CABLE_INFO

    Public Property ID As String
    Public Property ASN As String
    Public Property MSN As String
    Public Property SMA As String
    Public Property SN As String
    Public Property Result As String
    Public Property ID_Type As String

    Public Property PW_T As String
    Public Property PW_R As String

    Public Property CIPH1 As String
    Public Property CIPH2 As String
    Public Property CIPH3 As String
    Public Sub Clear()
        obj = Nothing


    End Sub

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits and a space, so {&amp;H0A, &amp;HFF} gives "0A FF
    ''' ", and an empty array returns Nothing.
    ''' </summary>
    Private Function GetByteArrayString(data As Byte()) As String
        Dim retData As String = Nothing
        For i As Integer = 0 To data.Length - 1
            retData &= Convert.ToString(data(i), 16).ToUpper().PadLeft(2, "0"c) & " "
        Next
        Return retData
    End Function
    Private Function GetIDType(num As Byte) As String
        Dim idTypes() As String =
       {"OTH",
        "E75",
        "C48",
        "C10D",
        "C68A",
        "C68E",
        "C68H",
        "C100",
        "C52",
        "C68",
        "C91",
        "C89",
        "C94",
        "C189",
        "C91M",
        "",
        "OTH"
       }
        ' num indexes a 17-entry table, so only 0 to 16 are valid, and 15 maps to an empty string.
        Return idTypes(num)
    End Function
    Private Function GetString(Data As Byte(), start As UInt16, length As UInt16) As String
        Dim rdata As String = ""
        ' On a range past the end, the message box is shown and an empty string is returned.
        If (start + length) > Data.Length Then
            MainForm.Msg_Box("GetString_Fail")
            Return ""
        End If

        ' Reading stops at the first zero byte, so bytes 41 42 00 43 with length 4 give "AB".
        For i As Integer = start To (start + length) - 1
            If Data(i) = 0 Then
                Exit For
            End If
            rdata &= Chr(Data(i))
        Next
        Return rdata
    End Function
    Private Function GetResult() As String
        Return GetEnumDescription(obj.Final_Result)

    End Function

    Private Function GetPW_R() As String
        Dim rdata As String = ""

        ' For TP_PW_ORG_Flaw1, a Flaw of 1 gives the first flaw label and any other value gives
        ' the second. A result outside the listed cases falls back to PW_Type, and an unlisted
        ' type leaves "".
        Select Case obj.PW_RESULT
            Case PW_RESULT.TP_PW_ORG
                rdata = "原装"
            Case PW_RESULT.TP_PW_A1105_With_Diode
                rdata = "原装."
            Case PW_RESULT.TP_PW_ORG_Flaw1
                If obj.Flaw = 1 Then
                    rdata = "瑕疵1"
                Else
                    rdata = "瑕疵2"
                End If

            Case PW_RESULT.TP_PW_TW
                rdata = "台系"
            Case PW_RESULT.TP_PW_NG
                rdata = ""
            Case PW_RESULT.TP_PW_QC
                rdata = "QC "
            Case Else
                Select Case obj.PW_Type
                    Case PW_TYPE.TP_PW_MOS
                        rdata = "平仿"

                    Case PW_TYPE.TP_PW_PMU
                        rdata = "高仿"


                End Select


        End Select
        Return rdata
    End Function

    Private Function GetPW_T() As String
        Dim rdata As String = ""
        If obj.PW_RESULT = PW_RESULT.TP_PW_NG Then Return rdata
        Select Case obj.PW_Type
            Case PW_TYPE.TP_PW_MOS
                rdata = "MOS"
            Case PW_TYPE.TP_PW_PMU
                rdata = "PMU"
        End Select

        Return rdata
    End Function

    Public Overrides Sub FromByte(ByVal Data As Byte())
        obj = MyBase.FromByte(Of CABLE_INFO)(Data)
        ID = GetByteArrayString(obj.ID)

        ' All 17 bytes are decoded as GBK, and unlike GetString this does not stop at a zero byte,
        ' so trailing zeros stay in the string as NUL characters.
        MSN = System.Text.Encoding.GetEncoding("GBK").GetString(obj.MSN, 0, 17)
        ASN = System.Text.Encoding.GetEncoding("GBK").GetString(obj.ASN, 0, 17)
        SMA = System.Text.Encoding.GetEncoding("GBK").GetString(obj.SMA, 0, 17)
        SN = GetByteArrayString(obj.SN)

        Result = GetResult()
        ' When RESULT is CB_UNKNOWN, ID_Type is not assigned and keeps whatever an earlier
        ' FromByte call on this instance set.
        If obj.RESULT <> CABLE_TYPE.CB_UNKNOWN Then
            ID_Type = GetIDType(CType(obj.ID_TYPE, Byte))
        End If
        PW_R = GetPW_R()

        ' For an NG result PW_T becomes Nothing, not the empty string GetPW_T would return.
        If (obj.PW_RESULT <> PW_RESULT.TP_PW_NG) Then
            PW_T = GetPW_T()
        Else
            PW_T = Nothing
        End If


        ' Each cipher field is read for up to 32 bytes and ends at its first zero byte.
        CIPH1 = GetString(obj.DAT_CIPHER_0, 0, 32)
        CIPH2 = GetString(obj.DAT_CIPHER_1, 0, 32)
        CIPH3 = GetString(obj.DAT_CIPHER_2, 0, 32)



    End Sub


End Class
#End Region
