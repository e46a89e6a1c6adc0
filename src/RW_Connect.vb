''' <summary>
''' Opens and checks the serial link. Connect_open opens the port named in TSS3 with retries.
''' Connect and Connect_UV5R run the handshake, 02 and 06 exchanges, each only when the step before
''' it succeeded, and keep the outcome in the shared Runcode. On failure, those two log Runss
''' through DSTFF, set RunNG and close the port with COMclose.
''' </summary>
Module RW_Connect

    Public Function Connect() As Boolean
        Runcode = SendHand(True, 1)
        Sleep(300)
        If Runcode Then Runcode = Send02(True, 1)
        If Runcode Then Runcode = Send06(True, 1, "06")  '傳送.接收

        If Runcode = False Then
            RunNG = True
            DSTFF(Runcode, Runss, Tnow9, DebugFilesave)
            COMclose()
        End If
        Return Runcode
    End Function

    Public Function Connect_UV5R(TryN As Integer) As Boolean
        A.TSS2.Text = LS(1639, LSp)
        Runcode = SendHand(True, 0)
        Dim GG As Integer
        If Runcode = False Then

        Else
            DSTFF(True, GG & " 握手 >> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            Sleep(300)
            If Runcode Then Runcode = Send02(True, 0)
            Try

                ' This step runs only if Send02 succeeded.
                If Runcode Then Runcode = SCsend1(SC.TX6, 1, RwLatency, RWCycles, 1, "06")  '傳送.接收
            Catch
                Runcode = False
            End Try
            DSTFF(True, GG & " >>06   << " & RRss & "  T" & TT1, Tnow9, False)
            If Runcode Then
                ' A successful connection advances AFother's progress bar by one.
                AFother.PG.Value += 1
                A.TSS2.Text = LS(1636, LSp)
            Else
                Runss = "06 返回失败 " & RRss
            End If
        End If
        If Runcode = False Then
            RunNG = True
            DSTFF(Runcode, Runss, Tnow9, DebugFilesave)
            COMclose()
        Else
            RunNG = False
        End If
        ' Returns True on both paths, so the result is carried by Runcode and RunNG.
        Return True
    End Function

    Public Function Connect_open(TryN As Integer, TD As Long, disp As Boolean) As Boolean
        With A
            .TSS2.Text = LS(1639, LSp)
            Dim I As Integer
            For I = 1 To TryN
                Try
                    .SerialPort1.PortName = A.TSS3.Text
                    ' A port that is already open is closed first, so Open can run again with the
                    ' name now in TSS3.
                    If .SerialPort1.IsOpen Then .SerialPort1.Close()
                    .SerialPort1.Open()
                    Return True
                Catch
                End Try
                ' The TD ms wait also follows the last failed try. A TryN of 0 or less skips
                ' straight to the failure path.
                If TD > 0 Then Sleep(TD)
            Next
            .TSS2.Text = LS(1647, LSp)
            If disp = True Then

                DSTFF(False, "端口" & .TSS3.Text & LS(1647, LSp), 0, DebugFilesave)
                FormMsgBox(LS(1628, LSp), 61, LS(1647, LSp), 275, 175) '"错误"//ERROR
            End If
            Return False
        End With
    End Function

    Public Function Connect_Handcode(TryN As Integer, TD As Long, disp As Boolean) As Boolean
        '傳送06 AA 30 76 04 00 05 20 DD
        Dim I As Integer
        For I = 1 To TryN
            Try
                ' Nine reply bytes are expected. A reply text equal to the expected bytes without
                ' the leading 06 also counts as success, even when SCsend1 returned False.
                Runcode = SCsend1(SC.TX1, SC.TX1n, RwLatency, RWCycles, 9, "06 AA 30 76 04 00 05 20 DD")  '傳握手
                DSTFF(True, I & " 握手 >> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
                If RRss = "AA 30 76 04 00 05 20 DD" Then Runcode = True
                If Runcode = True Then Return True

            Catch
            End Try
            If TD > 0 Then Sleep(TD)

        Next
        If disp = True Then FormMsgBox(LSS(1628), 61, LS(1647, LSp), 275, 175) '"错误"//ERROR
        Return False

    End Function

    Public Function Connect_06(TryN As Integer, TD As Long, disp As Boolean) As Boolean

        Dim I As Integer
        For I = 1 To TryN
            Try
                ' Uses the same retry pattern with a single 06 byte and a one-byte reply;
                ' exceptions are swallowed and the send is retried.
                Runcode = SCsend1(SC.TX6, 1, RwLatency, RWCycles, 1, "06")  '傳送.接收
                DSTFF(True, I & " >>06   << " & RRss & "  T" & TT1, Tnow9, False)
                If Runcode = True Then Return True

            Catch
            End Try
            If TD > 0 Then Sleep(TD)
        Next
        If disp = True Then FormMsgBox(LSS(1628), 61, LS(1647, LSp), 275, 175) '"错误"//ERROR
        Return False
    End Function

    Public Function Disconnect() As Boolean
        COMclose()
        ' Always True, because COMclose's outcome is not checked.
        Runcode = True
        Return Runcode
    End Function
End Module
