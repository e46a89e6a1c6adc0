' Module-level byte frames, address tables and counters shared by the command setup and serial
' send routines; CommandLoad fills ReadAddr and resets WriteBuffn.
Option Strict Off
Option Explicit On

Module SC

    Public SD01 As String = "02 50 52 4F 47 52 41 4D"

    Public TX1() As Byte = New Byte() {&H50, &HBB, &HFF, &H20, &H12, 7, &H25}
    Public TX1n As Integer = 7

    Public TX2() As Byte = New Byte() {&H2}
    Public TX6() As Byte = New Byte() {6}
    Public TX45() As Byte = New Byte() {69}


    ''' <summary>
    ''' Matches the value CommandLoad assigns: 48 rows times 10 plus 1.
    ''' </summary>
    Public WriteBuffn As Integer = 481 '写缓冲数组元素数
    ''' <summary>
    ''' CommandLoad fills rows 1 to 128; row 0 and rows above 128 stay zero.
    ''' </summary>
    Public ReadAddr(300, 4) As Byte

    Public ReadAddr0() As Byte = New Byte() {83, 0, 0, 64}
    Public W1FC0() As Byte = New Byte() {&H58, 31, &HC0, &H10, 1, 1, 54, 1, &H74, 1, 4, 0, 4, &H79, 1, &HE, 15, &H10, &H11, &H15, 6}
    Public W1EC0() As Byte = New Byte() {&H58, 30, &HC0, &H10, 66, 65, 79, 70, 69, 78, 71, 32, 85, 86, 45, 53, 82, 32, 0, 0}
    Public W1EE0() As Byte = New Byte() {&H58, 30, &HE0, &H10, 32, 75, 65, 73, 76, 73, 32, 32, 85, 86, 45, 53, 82, 32, 32, 32}

    Public ROtherAddr() As Byte = New Byte() {83, 31, 0, 64}

    Public RD(63, 10) As Byte

    Public WW5() As Byte = New Byte() {&H58, 0, 0, 1, &HFF}

End Module
