Option Strict On
Option Explicit On


''' <summary>
''' Reads the controller's data block by block into the WD table and reports the outcome in the AFRW
''' dialog. ReadWT sets the dialog's title and shows it. ReadFromWT connects, calls ReadWTdata with
''' display turned on, then disconnects and shows a success or failure message. The globals Runcode
''' and RunNG carry the status between these steps, and AFRW.PG advances one step for each block
''' read.
''' </summary>
Module RW2_read
    Public ReadDelay As Integer
    '---------------------------------------------
    Public Sub ReadWT()
        '---
        AFRW.Text = LSS(1132) ' ＂开始读数据ＢＦ４８０系列０Ｌ－１１Ｂ＂
        AFRW.ShowDialog()
        '---------------------------------------------
    End Sub
    Public Function ReadFromWT() As Boolean

        ' The progress bar starts at zero. ReadWTdata adds one for each block, and success jumps
        ' it to Maximum.
        AFRW.PG.Maximum = PGmaxRead
        AFRW.PG.Value = 0
        Runcode = True

        Runcode = Connect()     '----链接控制器---------------------------
        '----------------------------------------------
        If Not RunNG Then
            '----------------------------------------------
            RunNG = Not ReadWTdata(True)
            '----------------------------------------------
            If Runcode Then
                AFRW.PG.Value = AFRW.PG.Maximum
                Runcode = Disconnect()  '---- 退出链接 ---------
                Application.DoEvents()
                ' The result of Disconnect is stored in Runcode, but it does not change the True
                ' return.
                Call FormMsgBox(LS(1432, LSp), 2, LS(1418, LSp), 300, 160)
                Return True
            End If
        End If
        '----------------------------------------------
        If Not Runcode Or RunNG Then
            Call FormMsgBox(LS(1432, LSp), 21, LS(1419, LSp), 600, 160)
            COMclose()
        End If
        Return False
        '----------------------------------------------
    End Function
    '============================================================
    Public Function ReadWTdata(ByVal disp As Boolean) As Boolean
        Dim DW As Integer
        '-------------- 默认读入 4
        '  如出错，不重复读 -----   第一次读入，出错 退出 ----
        Dim ADDR(3) As Byte

        ' When WriteBuffn is 0, nothing is sent and the incoming Runcode is returned.
        For DW = 0 To WriteBuffn - 1
            Try
                For AB As Integer = 0 To 3
                    ' The four address bytes for block DW come from row DW of ReadAddr.
                    ADDR(AB) = ReadAddr(DW, AB)                       ' '11-16
                Next
                ' A failed send, or a reply whose count RRn is not 12, marks the block as failed.
                If Not SCsend1(ADDR, 4, RwLatency, RWCycles, 12, "") Then Runcode = False ' ACK # 11-16
                If RRn <> 12 Then Runcode = False
                If Not Runcode Then
                    If disp Then DSTFF(Runcode, ">>" & WWss & " ,<<" & RRss, Tnow9, False)
                    Return False
                End If
                '-----------------------------
                ' ===================================================
                For RRWTtt As Integer = 4 To CDp
                    ' Bytes 4 through CDp of the reply buffer rr go into column DW of WD. Bytes
                    ' below index 4 are not copied.
                    WD(RRWTtt, DW) = rr(RRWTtt)
                Next
                If disp Then DSTFF(Runcode, ">>" & WWss & " ,<<" & RRss, Tnow9, False)
                AFRW.PG.Value += 1
                ' This acknowledge result decides whether the next block is read.
                Runcode = SCsend1(TX6, 1, RwLatency, RWCycles, 1, "06") ' ACK # 11-16

            Catch ex As Exception           ' '07-10---- 
                ' An exception in any step of a block ends the loop as a failure, and RunNG is
                ' then set below.
                Runcode = False
            End Try
            If Not Runcode Then Exit For

        Next
        RunNG = Not Runcode

        Return Runcode
    End Function

End Module
