Option Strict On
Option Explicit On

''' <summary>
''' Performs a three-stage start handshake over A.SerialPort1, sending single bytes taken from
''' WriteBuf rows 2, 3 and 4. The first reply must hold at least 8 bytes, and its sixth byte selects
''' BandP. The second reply must be the single byte 6, and the third must be exactly 6 bytes. Each
''' stage clears both buffers before writing and polls BytesToRead up to TIMEREAD passes, returning
''' False on timeout. The bytes received at each stage are left in the shared RRW and RRn.
''' </summary>
Module RW_SendStart

    Public MiMa As Boolean  ' 核对出错
    '----------------------------------
    Public Function SendStart() As Boolean

        Dim Lip As Integer
        Dim TTi As Long
        Dim ttss As String

        Dim WW(6) As Byte
        Dim WW2(0) As Byte
        Dim WW3(0) As Byte
        Dim WW6(0) As Byte

        MiMa = True
        ' SendStart starts as True, so passing every stage returns True.
        SendStart = True
        '----------------------------------
        ' 0=55 1=TT1 2=II 3=Data
        For Lip = 0 To 6
            WW(Lip) = WriteBuf(1, Lip)
        Next

        WW2(0) = WriteBuf(2, 0)   '10
        WW3(0) = WriteBuf(3, 0)   '6
        WW6(0) = WriteBuf(4, 0)   '0X0D
        '----------------------------------
        With A.SerialPort1
            ' Clearing both buffers keeps stale bytes from being counted as part of this reply.
            .DiscardOutBuffer()
            .DiscardInBuffer()
            Sleep(2)
            .Write(WW2, 0, 1)                       ' 手动发送
            ' --------------------------------
            TTi = 0
            ' This is a busy poll with no delay, so TIMEREAD counts loop passes, not milliseconds.
            ' It ends once at least 8 bytes are waiting.
            Do
                TTi = TTi + 1
                RRn = .BytesToRead()
            Loop Until TTi > TIMEREAD Or RRn >= 8 ' (TT1 + 3)
            ' Only the counter decides a timeout, so bytes that arrive on the pass that pushes TTi
            ' past TIMEREAD still fail the stage.
            If TTi > TIMEREAD Then
                SendStart = False                               ' 超时退出
                Exit Function
            End If
            '-----------------------------------
            RRn = .BytesToRead()
            ' The count is read again, so bytes that arrived after the poll are included and all
            ' waiting bytes are taken, which can be more than 8.
            ReDim RRW(RRn - 1)
            A.SerialPort1.Read(RRW, 0, RRn)
            '-----------------------------------

            Select Case RRW(5) ' R3
                ' Index 5 always exists because at least 8 bytes were read. Any value other than
                ' 244, 245, 248 or 250 leaves BandP unchanged; for example, 248 sets BandP to 2.
                Case 244 ' Ble
                    BandP = 6
                Case 245 ' CE-802
                    BandP = 6
                Case 248
                    BandP = 2   ' B-31
                Case 250
                    BandP = 3   ' in case GARNOVO
            End Select
            '-----------------------------------
            .DiscardOutBuffer()
            .DiscardInBuffer()
            ' The second stage sends the byte from WriteBuf row 3 and expects a one-byte reply.
            .Write(WW3, 0, 1)
            '-----------------------------------
            TTi = 0
            ' The loop stops early only when the count is exactly 1.
            Do
                TTi = TTi + 1
                RRn = .BytesToRead()
            Loop Until TTi > TIMEREAD Or RRn = 1
            If TTi > TIMEREAD Then
                SendStart = False
                Exit Function
            End If
            ReDim RRW(RRn - 1)
            A.SerialPort1.Read(RRW, 0, RRn)  ' 06
            ' Any byte other than 6 ends the handshake with False.
            If RRW(0) = 6 Then
                SendStart = True
            Else
                SendStart = False
                Exit Function
                ' '09-22
            End If
            '-----------------------------------
            Try
                .DiscardOutBuffer()
                .DiscardInBuffer()
                ' The third stage sends the byte from WriteBuf row 4 and waits for exactly six
                ' reply bytes.
                .Write(WW6, 0, 1)

                TTi = 0
                ' The loop stops early only when the count is exactly 6.
                Do
                    TTi = TTi + 1
                    RRn = .BytesToRead()
                Loop Until TTi > TIMEREAD Or RRn = 6
                If TTi > TIMEREAD Then
                    SendStart = False
                    Exit Function
                End If
                ReDim RRW(RRn - 1)
                .Read(RRW, 0, RRn)
                ttss = ""
                ' Each received byte is passed through MCodeREAD and appended to ttss with spaces
                ' removed.
                For Lip = 0 To UBound(RRW)
                    ttss = Replace(ttss & MCodeREAD(RRW(Lip)), " ", "")
                Next
            Catch ex As Exception
                ' Any exception during the third stage returns False.
                SendStart = False
                Exit Function
            End Try
            '---
        End With

    End Function

End Module
