''' <summary>
''' Pairs a byte R_SND with a callback that receives a byte array.
''' </summary>
Structure ReadFormat
    Dim R_SND As Byte
    Dim CallBack As Action(Of Byte())
End Structure
