' Writes a set of configuration lines to a connected device and reports the result. WriteWT titles
' and shows the AFRW dialog, and WriteFromWT connects, calls WriteWTdata, then saves timing and
' settings and shows a success or error box. WriteWTdata walks fixed ranges of line numbers,
' sending each as a 16-byte frame through WriteLine or as a short frame through WriteFF, and stops
' at the first failure. All of these share the Runcode flag, the WW and WW5 send buffers and the
' AFRW progress bar.
Option Strict On
Option Explicit On


Module RW2_write

    Public Sub WriteWT()
        '---
        AFRW.Text = LS(1133, LSp) ' ＂开始写数据ＢＦ４８０系列＂
        AFRW.ShowDialog()
        '---

    End Sub


    Public Function WriteFromWT() As Boolean
        Dim msglen As Integer
        ' msglen is the message box width passed to FormMsgBox: 375 when LSp is 0, otherwise 250.
        msglen = 250
        If LSp = 0 Then msglen = 375 '11-25

        AFRW.PG.Maximum = PGmaxRead
        AFRW.PG.Value = 0
        Runcode = True

        '----------------------------------------------
        Array.Clear(DAT3, 0, DAT3.Length)            ' ' 清除接收缓冲区 '05-27
        '----------------------------------------------
        Runcode = Connect()     '----链接控制器---------------------------
        '---------------------------------------
        If Not Runcode Then                         ' sub disp --2
            A.TSS2.Text = LSS(1646) '    ＂与控制器通信不上＂
        Else                                        '----------22
            A.TSS2.Text = LSS(1636) '    ＂开始写入＂
            Runcode = WriteWTdata(True)
            '-----------------------------------
            If Runcode Then            ' Runcode  '------------写入了
                ' Forces the bar full, since WriteLine and WriteFF only step it while it is below
                ' Maximum.
                AFRW.PG.Value = AFRW.PG.Maximum
                Application.DoEvents()
                If RWTSave = 1 Then Call RWTime_Resave()  ' 读写时记录
                RWCount = 0             ' '11-17
                Call Setting_Resave()   ' '-----------保存最后一次读写时间
                Call FormMsgBox(LSS(1432), 61, LSS(1673), msglen, 165) ' 写入ＢＦ４８０结束0L-11A ＂写入ＢＦ４８０系列结束＂
                Return True
            End If
        End If
        '----------------------------------------------
        If Not Runcode Then         ' NEW  ----------
            If RWTSave = 1 Then Call RWTime_Resave()  ' 读写时记录
            RWCount = 0             ' '11-17
            Call Setting_Resave()   ' '-----------保存最后一次读写时间
            If RunClose Then RunClose = False : Return Runcode
            Call FormMsgBox(LSS(1432), 62, LSS(1647), msglen, 165) ' 写入ＢＦ４８０出错0L-11 ＂写入ＢＦ４８０出错＂
        End If
        '----------------------------------------------
        Return Runcode
    End Function

    '============================================================
    Public Function WriteWTdata(ByVal disp As Boolean) As Boolean
        ' WW gets indexes 0 to 20; WriteLine fills 0 to 19 and sends 20 bytes.
        ReDim WW(20) ' 拟急用
        Dim K As Integer
        Dim I As Integer

        AFRW.PG.Maximum = PGmaxRead    '  88+6 +  16+134+ (33+33=66) = 244 + 70
        ' Channel K is sent to address K*16 from WD column K, so K=3 goes to address 48. Any
        ' channel but 0 whose CHac entry is 0 gets WriteFF instead; channel 0 always gets
        ' WriteLine.
        For K = 0 To CHnum - 1
            I = K * 16
            '-----------------------------------
            If CHac(K) = 0 And K > 0 Then        ' CHac(K) = 0--------FF行 开始地址取最后一行内容 '6-22
                If Not WriteFF(I, disp) Then GoTo WriteEnd
            Else
                If Not WriteLine(I, K, disp) Then GoTo WriteEnd
            End If
        Next
        If Not WriteLine(2048, 128, disp) Then
            GoTo WriteEnd
        End If

        For I = 160 To 191              ' '10-27
            K = I * 16
            If Not WriteLine(K, I, disp) Then GoTo WriteEnd
        Next
        For I = 192 To 207
            K = I * 16
            If Not WriteLine(K, I, disp) Then GoTo WriteEnd
        Next
        For I = 224 To 232
            K = I * 16
            If Not WriteLine(K, I, disp) Then GoTo WriteEnd
        Next
        For I = 240 To 246
            K = I * 16
            If Not WriteLine(K, I, disp) Then GoTo WriteEnd
        Next
        '------------------------- w6500 (256=111 )-------软件版本（属于版本,不属于设定内容）
        For I = 256 To 272              ' '
            K = I * 16
            If CHacN(I - 256) = 0 Then              ' '06-30 ---- 
                If Not WriteFF(K, disp) Then GoTo WriteEnd
            Else
                If Not WriteLine(K, I, disp) Then GoTo WriteEnd
            End If
        Next
        ' The result is ignored, so a failure here still reaches Runcode = True.
        If Not WriteFF(6144, disp) Then '  24*256(4000)+ 8*16(80) = 6016+128 =6144 00 08 00 00
        End If

        Runcode = True                  ' '----------写入结束
' Every failed write jumps here with Runcode already False, and RunNG is set to the opposite of
' Runcode.
WriteEnd:
        RunNG = Not Runcode

        Return Runcode
    End Function
    '-------------------------------------------
    Public Function WriteLine(ByVal P As Integer, ByVal I As Integer, ByVal Disp As Boolean) As Boolean
        'P = address  | I = line   |
        Dim Bi As Integer
        '---
        Try '
            WW(0) = 88 'B0=X=0x58 (Key)
            ' The address is split into a high and a low byte, so P=2048 gives 8 and 0.
            WW(1) = CByte(P \ 256)
            WW(2) = CByte(P Mod 256)
            WW(3) = 16
            For Bi = 0 To 15
                WW(Bi + 4) = WD(Bi, I)
            Next
            ' The frame is key 88, two address bytes, count 16 and then the 16 bytes. It waits
            ' RwLatency+15, longer than the 5-byte WriteFF frame.
            Runcode = SCsend1(WW, 20, RwLatency + 15, RWCycles, 1, "06") ' 11-10, 11-17, 12-10
            If Disp Then DSTFF(Runcode, ">>" & WWss & " ,<<" & RRss, Tnow9, False)
            If Not Runcode Then Exit Try
            If AFRW.PG.Value < AFRW.PG.Maximum Then AFRW.PG.Value += 1
            WriteLine = True
            Exit Function
        Catch ex As Exception           ' '07-10---- 
        End Try
        ' Any failed send or exception ends here, and Runcode is set False so WriteWTdata stops.
        Runcode = False
        WriteLine = False
    End Function

    Public Function WriteFF(ByVal P As Integer, ByVal Disp As Boolean) As Boolean
        Try '
            ' Only bytes 1 and 2 of WW5 are set here; the other frame bytes are whatever WW5
            ' already holds.
            WW5(1) = CByte(P \ 256)
            WW5(2) = CByte(P Mod 256)
            Runcode = SCsend1(WW5, 5, RwLatency, RWCycles, 1, "06")
            If Disp Then DSTFF(Runcode, ">>" & WWss & " ,<<" & RRss, Tnow9, False)
            If Not Runcode Then Exit Try
            If AFRW.PG.Value < AFRW.PG.Maximum Then AFRW.PG.Value += 1
            WriteFF = True
            Exit Function
        Catch ex As Exception           ' '07-10---- 
            ' On an exception Runss keeps the last sent and received text.
            Runss = ">>" & WWss & " ,<<" & RRss     ' for Catch
        End Try
        Runcode = False
        WriteFF = False
    End Function
End Module
