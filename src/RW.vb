''' <summary>
''' Declares five public fields shared across modules and holds no logic.
''' </summary>
Module RW读写频
    Public MSCOMMFlag As Boolean
    Public ReceivedType As Integer
    Public ModeType As Byte
    Public ModelInfomation As String
    Public RWCount As Integer = 0

End Module
