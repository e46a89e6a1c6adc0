''' <summary>
''' Sends the 02 and 06 commands through SCsend1 and treats any exception as a failure. On failure
''' each command stores a message in Runss and returns False. On success it advances the AFRW
''' progress bar when PGV is above zero. With Disp set, the reply in RRss is logged through DSTFF.
''' </summary>
Module SC_Send02
    Public Function Send02(ByVal Disp As Boolean, ByVal PGV As Integer) As Boolean
        Try
            Runcode = SCsend1(TX2, 1, RwLatency, RWCycles, 8, "")
        Catch
            Runcode = False
        End Try
        If Disp = True Then DSTFF(True, "02   << " & RRss & "  T" & TT1, Tnow9, False)
        ' The model text and rr(5) are read even when the send failed. If reading rr(5) throws,
        ' ModeType is set to 0.
        ModelInfomation = RRss
        Try
            ModeType = rr(5)
        Catch
            ModeType = 0
        End Try
        If Runcode = False Then
            Runss = "02 返回失败 " & RRss
            Return False
        End If
        If PGV > 0 Then AFRW.PG.Value += 1
        Return True
    End Function
End Module
Module SC_Send06
    Public Function Send06(ByVal Disp As Boolean, ByVal PGV As Integer, ByVal CS As String) As Boolean

        Try
            Runcode = SCsend1(TX6, 1, RwLatency, RWCycles, 1, CS)
        Catch
            Runcode = False
        End Try
        If Disp = True Then DSTFF(True, "06   << " & RRss & "  T" & TT1, Tnow9, False)
        If Runcode = False Then
            Runss = "06 返回失败 " & RRss
            Return False
        End If
        If PGV > 0 Then AFRW.PG.Value += 1
        Return True
    End Function

End Module
