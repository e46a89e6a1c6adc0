''' <summary>
''' Finds the serial port on which the device answers the handshake. It first refreshes the port
''' list. It then tries the port already set on SerialPort1 up to three times. If that fails, it
''' opens each listed port in turn and tries each one three times. The first port that answers stays
''' open, is shown in A.TSS3 and is stored in SaveComport; if no port answers, the port is closed
''' and the function returns False.
''' </summary>
Module SC_SendHand握手

    Public Function SendHand(ByVal Disp As Boolean, ByVal pgv As Integer) As Boolean
        Get_PortName()
        If RwLatency > 400 Then RwLatency = 20
        With A.SerialPort1
            AFRW.Label1.Text = LSS(1648)
            If .PortName <> vbNullString Then
                Try
                    If .IsOpen = True Then .Close()
                    .Open()
                    For i As Integer = 1 To 3
                        Runcode = SCsend1(TX1, TX1n, RwLatency, RWCycles, 1, "06")
                        If Runcode = True Then
                            AFRW.Label1.Text = vbNullString
                            A.TSS3.Text = .PortName
                            ' SaveComport keeps the text after "COM", e.g. "COM12" gives "12".
                            SaveComport = Mid(.PortName, 4, Len(.PortName) - 3)
                            If pgv > 0 Then AFRW.PG.Value += 1
                            Return True
                        End If
                    Next
                Catch ex As Exception
                    Runcode = False
                End Try
            End If
            '-----------------------------------------------------------
            If Runcode = False Then
                ' The scan runs only while Runcode is False after the first phase. It walks
                ' indices 0 to ComListn inclusive. An exception on one port sets Runcode to False
                ' and moves on to the next port.
                For i As Integer = 0 To ComListn
                    Try
                        If .IsOpen = True Then .Close()
                        If ComList(i) = "" Then Continue For
                        .PortName = ComList(i)
                        .Open()
                        For kk = 1 To 3
                            Runcode = SCsend1(TX1, TX1n, RwLatency, RWCycles, 1, "06")
                            If Runcode = True Then
                                AFRW.Label1.Text = vbNullString
                                ComListp = i
                                A.TSS3.Text = ComList(i)
                                SaveComport = Mid(.PortName, 4, Len(.PortName) - 3)
                                AFcom.ListBox1.SelectedIndex = i
                                If pgv > 0 Then AFRW.PG.Value += 1
                                Return True
                            End If
                        Next kk
                    Catch ex As Exception
                        Runcode = False
                    End Try
                Next i
            End If
            If .IsOpen = True Then .Close()
        End With

        Return False
    End Function
End Module
