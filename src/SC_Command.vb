' Prepares the command tables for the serial link. CommandLoad writes four-byte write headers into
' WriteBuf rows 0 to 47 and five-byte read requests into ReadAddr rows 1 to 128. StrData turns a
' space-separated hex string into one WriteBuf row and records that row's last used index in ComD.
Option Strict Off
Option Explicit On
Imports System.IO            '文件处理语句
Imports System.IO.Ports

Imports System.Drawing.Font 'Font Class
Imports System.Drawing.Color

Module SC_Command

    Public Sub CommandLoad()

        U_uart.TIMEREAD = 400000 ' 读出的超时时间
        Dim N, N1 As Integer

        '初始化写数组

        For N = 0 To 31
            WriteBuf(N, 0) = &H57 '写 FVR_STEP_SET 
            WriteBuf(N, 1) = 0
            ' Row N gets address byte N*8, so row 5 starts at 40 and row 31 at 248, which still
            ' fits in one byte.
            WriteBuf(N, 2) = N * 8
            WriteBuf(N, 3) = 8
        Next

        WriteBuf(32, 0) = &H57 '写 LCV_STEP_SET 
        WriteBuf(32, 1) = 1
        WriteBuf(32, 2) = 0
        WriteBuf(32, 3) = 8

        WriteBuf(33, 0) = &H57 '写 LCV_STEP_SET2 
        WriteBuf(33, 1) = 1
        WriteBuf(33, 2) = 8 * 1
        WriteBuf(33, 3) = 8

        For N = 34 To 45 '写 DEV_STEP 
            N1 = N - 34
            WriteBuf(N, 0) = &H57
            WriteBuf(N, 1) = &H3
            ' Offsets start at 0x80: row 36 gives N1 = 2, so the address byte is 2*8 + 128 = 144.
            WriteBuf(N, 2) = N1 * 8 + &H80
            WriteBuf(N, 3) = 8
        Next

        WriteBuf(46, 0) = &H57 '写 工作电压
        WriteBuf(46, 1) = &H2
        WriteBuf(46, 2) = &HB0
        WriteBuf(46, 3) = 8

        WriteBuf(47, 0) = &H57 '写 工作电压2
        WriteBuf(47, 1) = &H2
        WriteBuf(47, 2) = &HB8
        WriteBuf(47, 3) = 8


        WriteBuffn = 48 * 10 + 1 '写缓冲数组元素数

        For N = 1 To 128
            N1 = (N - 1) * 64
            ReadAddr(N, 0) = 6
            ReadAddr(N, 1) = &H53
            ' Splits each 64-byte step offset into a high and a low byte; N = 128 gives 8128,
            ' stored as 31 and 192.
            ReadAddr(N, 2) = N1 \ 256 '高位
            ReadAddr(N, 3) = N1 Mod 256
            ReadAddr(N, 4) = &H40
        Next


    End Sub

    Public Sub StrData(P As Integer, S As String)
        Dim S1 As String
        Dim S2 As Integer
        Dim N, N1 As Integer

        S1 = Trim(S)
        N1 = -1
        ' Each pass takes one two-digit hex token. For "0A 1B", 10 goes to column 0, then 27 goes
        ' to column 1, and ComD(P) becomes 1.
        Do
            N = InStr(S1, " ")
            Select Case N
                Case 0
                    If Len(S1) = 2 Then
                        S2 = Val("&H" & S1)
                        N1 = N1 + 1
                        WriteBuf(P, N1) = S2
                    Else
                        Exit Sub
                    End If
                Case 3
                    S2 = Val("&H" & Mid$(S1, 1, 2))
                    N1 = N1 + 1
                    WriteBuf(P, N1) = S2
                    S1 = Trim(Mid$(S1, N + 1, Len(S1) - N))
                Case Else
                    ' Any other token that is not two characters ends the sub the same way.
                    Exit Sub
            End Select
        Loop While N <> 0
        ' Only reached when the whole string parses. An empty or malformed string exits earlier
        ' and leaves ComD(P) unchanged, although tokens before the bad one are already written.
        ComD(P) = N1
    End Sub

End Module
