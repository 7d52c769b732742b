Imports System.IO
Imports System.Text
Imports WeldaRio

''' <summary>
''' Results as the tester would send them, made with the program's own structures.
''' </summary>
Public Module Samples
    Public Function Cable(ByVal Score As Byte, ByVal Result As CABLE_RESULT, Optional ByVal EMarker As Byte = 0, Optional ByVal Checksum As UShort = 42348) As Byte()
        Dim Info = StructureConverter.StructureInit(Of CABLE_INFO)()
        Info.Score = Score
        Info.Final_Result = Result
        Info.E_Marker_PD_Ver = EMarker
        Info.STR_CHKSUM = Checksum
        Info.VID = 5
        Encoding.ASCII.GetBytes("ASN-A2002").CopyTo(Info.ASN, 0)
        Encoding.ASCII.GetBytes("PC-ORG-60W").CopyTo(Info.DAT_CIPHER_1, 0)
        Return StructureConverter.GetBytes(Info)
    End Function

    Public Function EMarker(ByVal HW_Version As Byte) As Byte()
        Dim Info = StructureConverter.StructureInit(Of Cable_USBAC_TypeDefine.PD_EMarker)()
        Info.PC_V2_VDO.HW_Version = HW_Version
        Info.PC_V3_VDO.HW_Version = HW_Version
        Return StructureConverter.GetBytes(Info)
    End Function

    ''' <summary>
    ''' Puts a result file in the stand-in tester's folder; Nothing removes it.
    ''' </summary>
    Public Sub TesterFile(ByVal Name As String, ByVal Data() As Byte)
        Start()
        Dim FullName = Path.Combine(TesterDir, Name)
        If Data Is Nothing Then File.Delete(FullName) Else File.WriteAllBytes(FullName, Data)
    End Sub
End Module
