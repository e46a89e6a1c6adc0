' Sends byte frames through SerialPort1 and judges the replies. SCsend1 clears both port buffers
' and writes the frame. It waits DT, then polls once per millisecond until RN bytes arrive or the
' poll limit passes. It then logs the exchange, adjusts the shared RwLatency and checks the reply
' prefix. SCsendTX writes without waiting for a reply, and SCsendU only copies one WriteBuf row
' into WB1.
Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System.Drawing.Font 'Font Class
Imports System.Drawing.Color

Module SC_Send
    Public WW() As Byte ' read 和 GOICC 时传送的无效数据
    Public RRn As Integer ' 接收的字节数
    Public rr() As Byte
    Public WWss As String  ' 发送的字符串
    Public RRss As String

    Public RRcheck As Boolean ' 在SCsend 中 定义的传送成功标志
    Public WB1() As Byte '定义的写二维数组的一列

    Public TT1 As Long '循环计算 计数
    Public Function SCsend1(b() As Byte, N As Integer, DT As Long, TTN As Integer, RN As Integer, Checkss As String) As Boolean
        'N--------要发送的字节数   DT----发送后的延时  TTN-----最长定时  RN---接收几个后就算成功   Checkss
        RRcheck = False
        Dim ComP As IO.Ports.SerialPort = A.SerialPort1
        Tnow9 = My.Computer.Clock.TickCount
        Try
            WWss = Array_string(b, 0, N - 1) '把字节数组转为字符串 写通讯命令缓冲

            ComP.DiscardOutBuffer()
            ComP.DiscardInBuffer()
            Sleep(1)
            ComP.Write(b, 0, N)
            Sleep(DT)

            ' TT1 counts polls of roughly 1 ms each; with TTN = 100 the loop stops after at most
            ' 101 polls.
            TT1 = 0
            Do
                TT1 = TT1 + 1
                Sleep(1)
                RRn = ComP.BytesToRead
            Loop Until TT1 > TTN Or RRn >= RN
        Catch ex As Exception
            Return 0
        End Try

        Try
            DAT3(RWCount) = WWss & " ----》》  " & "Time = " & DT & " Cycles = " & TT1
            RWCount = RWCount + 1
        Catch ex As Exception
            ' If logging fails, for example by running past the end of DAT3, the log index
            ' restarts at 0.
            RWCount = 0
        End Try

        ' Reaching the limit counts as failure even when bytes arrived on the last poll. With TTN
        ' = 200, a frame not starting with 6 adds 20 to RwLatency.
        If TT1 > TTN Then
            If b(0) <> &H6 Then RwLatency = RwLatency + TTN \ 10 ' 没有读到码元 每10次增加一个周期    
            Return 0
        End If

        ' A reply on the first poll lowers RwLatency by 10, with a floor of 5; a reply needing
        ' more than 50 polls raises it by 20.
        If TT1 = 1 Then
            RwLatency = RwLatency - 10
            If RwLatency < 5 Then RwLatency = 5
        ElseIf TT1 > 50 Then
            RwLatency = RwLatency + 20
        End If

        RRn = ComP.BytesToRead

        If RRn > 0 Then
            Try
                ReDim rr(RRn - 1)
                ComP.Read(rr, 0, RRn) ' 把接收的字节读入rr
                RRss = Array_string(rr, 0, RRn - 1) ' 把接收字节数组转为字符串
            Catch ex As Exception
                Return 0
            End Try
        End If

        ' An empty Checkss accepts any outcome. Otherwise at least RN bytes must be present and
        ' the hex-string form of the reply is compared with Checkss.
        If Checkss = "" Then
            Return 1
        ElseIf RRn < RN Then
            Return 0
        ElseIf Mid(RRss, 1, Checkss.Length) = Checkss OrElse Mid(RRss, 1, Checkss.Length) = 0 Then
            Return 1
        Else
            Return 0
        End If


    End Function




#Region "写二维数组 时出错"

    Public Function SCsendU(U As Integer, N As Integer, DT As Long, TTN As Integer, RN As Integer, Checkss As String) As Boolean
        '发送二维数组一列


        Dim N1 As Integer
        ' Copies columns 0 to 11, so WB1 must already hold at least 12 elements; nothing is sent,
        ' and the current RRcheck is returned.
        For N1 = 0 To 11
            WB1(N1) = WriteBuf(U, N1) ' 向一维数组WB1 赋值
        Next
        Return RRcheck

    End Function

#End Region


    Public Function SCsendTX(b() As Byte, N As Integer, DT As Long, TTN As Integer, RN As Integer, Checkss As String) As Boolean
        'N--------要发送的字节数   DT----发送后的延时  TTN-----最长定时  RN---接收几个后就算成功   Checkss

        RRcheck = False
        Dim ComP As IO.Ports.SerialPort = A.SerialPort1
        Tnow9 = My.Computer.Clock.TickCount
        Try
            WWss = Array_string(b, 0, N - 1) '把字节数组转为字符串 写通讯命令缓冲

            ComP.DiscardOutBuffer()
            ComP.DiscardInBuffer()
            Sleep(1)
            ComP.Write(b, 0, N)
        Catch ex As Exception
            Return 0
        End Try
        Return RRcheck
    End Function

End Module
