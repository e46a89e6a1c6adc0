' Decodes WD cells into numbers and display strings: two-byte tone codes, five-digit values,
' frequency and hex text, a check for all-255 ranges, plus a reset of the DTMF grid. Apart from
' CTCSS_VV, none of these writes to WD.
Imports System.IO.Ports
Module H_ReadToLoad
    Function CTCSS_VV(K As Integer, P As Integer) As Integer
        ' Low byte then high byte, e.g. 50 and 3 give 50 + 3 × 256 = 818; a zero code is rewritten
        ' as 255, 255 and looked up as 65535.
        Dim XX As Integer = WD(K, P) + WD(K + 1, P) * 256

        If XX = 0 Then
            WD(K, P) = 255
            WD(K + 1, P) = 255
            XX = 65535
        End If
        Return CTCVV(XX)
    End Function

    Function CTCSStoSS(K As Integer, P As Integer) As String
        Dim VV As Integer
        Try
            VV = CTCSS_VV(K, P)
            Select Case VV
                ' Results below 0 or above 2000 + 2 × DCSnn, and any exception from the lookup,
                ' give CTCoff.
                Case Is < 0, Is > 2000 + (DCSnn * 2)
                    Return CTCoff
                Case Else
                    Return CTCIndex(VV)
            End Select
        Catch ex As Exception
            Return CTCoff
        End Try
    End Function

    Function FreqDD(L As Integer) As Integer
        Dim RD, RX As Long
        Dim XX As Byte
        RD = 0

        XX = WD(0, L)
        If XX > 0 Then RD = XX * 10000
        XX = WD(1, L)
        If XX > 0 Then RD = RD + XX * 1000
        XX = WD(2, L)
        If XX > 0 Then RD = RD + XX * 100
        XX = WD(3, L)
        If XX > 0 Then RD = RD + XX * 10
        RD = RD + WD(4, L)

        ' Cells 0 to 4 are weighted 10000 down to 1, e.g. 0, 0, 0, 2, 5 give 25 and 25 / 5 = 5;
        ' assigning the quotient to a Long rounds it, and 10 is returned as 1.
        RX = RD / 5

        If RX = 10 Then RX = 1
        Return RX
    End Function

    Function ABFREQ(L As Integer) As String
        Dim AB As String
        ' For example cells 1, 4, 5 and 5, 0, 0, 0, 0 give "145.50000".
        AB = WD(8, L).ToString & WD(9, L).ToString & WD(10, L).ToString
        AB = AB & "."
        For II As Integer = 11 To 15
            AB = AB & WD(II, L).ToString
        Next
        Return AB
    End Function

    Function WDtoSS(L As Integer, P1 As Integer, P2 As Integer) As String
        Dim SS As String = ""
        ' Cells run from P1 down to P2, so P1 below P2 gives an empty string.
        For II As Integer = P1 To P2 Step -1
            SS = SS & NUMtoHEX(WD(II, L))
        Next
        Return SS
    End Function

    Function WDCheckFF(Z As Integer, P1 As Integer, P2 As Integer) As Boolean
        For II As Integer = P1 To P2
            If WD(II, Z) <> 255 Then Return False
        Next
        Return True
    End Function

    Function RDtoFreq(L As Integer, P1 As Integer, P2 As Integer) As String
        Dim SS As String = ""
        For II As Integer = P1 To P2 Step -1
            SS = SS & HEXss(WD(II, L))
        Next
        Return SS
    End Function

    Sub DTMFDGV_Clear()
        Dim ROWi As Integer
        With AFDTMF
            Forminit = True
            Try
                ROWi = .DGV.Rows.Count
                If ROWi = 0 Then .DGV.Rows.Add(15)

                For R As Integer = 0 To 14
                    .DGV.Item(0, R).Value = R + 1
                    .DGV.Item(1, R).ReadOnly = False
                    .DGV.Item(1, R).Value = ""
                Next
            Catch ex As Exception
            End Try
            Forminit = False
        End With
    End Sub

    Function WDtoCTC(S As String) As String
        Dim DD As Double
        Dim CTCS As String = Left(S, 1)
        ' The first character picks the form: "8" and "C" take the next three hex digits through
        ' TenToEight with suffix N or I, "0" reads tenths so "0885" gives "88.5", and other text
        ' shows one decimal unless it reads as 0, which like "F" gives LSS(1414).
        Select Case CTCS
            Case "F"
                S = LSS(1414)
            Case "8"
                S = Replace("D" & TenToEight(CInt(Val("&H" & Mid(S, 2, 3)))) & "N", " ", "")
            Case "C"
                S = Replace("D" & TenToEight(CInt(Val("&H" & Mid(S, 2, 3)))) & "I", " ", "")
            Case "0"
                S = Format(Val(S) / 10, "0.0")
            Case Else
                Try
                    DD = Val(S)
                Catch ex As Exception
                    DD = 0
                End Try
                If DD = 0 Then
                    S = LSS(1414)
                Else
                    S = DD.ToString("F1")
                End If
        End Select
        Return S
    End Function

End Module
