''' <summary>
''' Declares shared byte buffers and flags; the Module1_ZFile loaders fill ReadData from row 5
''' upward.
''' </summary>
Module Module1_DataPublic
    Public ComD(500) As Byte
    Public WriteBuf(500, 16) As Byte
    Public ReadData(500, 500) As Byte
    Public CopyReadData(500, 16) As Byte

    Public Write13buf(50, 16) As Byte
    Public RRW() As Byte
    Public Foem2Cancel As Boolean
    Public PassWordFlag As Boolean '密碼判斷用
    Public MiMa As Boolean
End Module
