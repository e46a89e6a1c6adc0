''' <summary>
''' Fills the WD byte table and the LS text table from embedded resources by passing each resource's
''' text through AFdebug.ResText and reading it back line by line. DataLoad_Load turns resource line
''' N into WD(0.., N), Lang_Load fills one column of LS from key=value lines, and LSS reads the
''' column chosen by LSp.
''' </summary>
Module G_LangLoad
    Public LS(2000, 1) As String
    Public LSp As Integer
    Sub DataLoad_Load()
        Dim RC, RE, Er As Integer
        Dim A1, A2 As String
        Dim WF As Byte

        With AFdebug.ResText
            .Text = ""
            .Text = My.Resources.DataLoad
            DATn = .Lines.Length
            For J As Integer = 0 To .Lines.Length - 1
                DAT(J) = .Lines(J).ToString
            Next

            For II As Integer = 0 To DATn - 1
                RE = 0
                A1 = Trim(DAT(II))
                If A1 = "" Then Continue For
                Do
                    ' The line is split at each space and the rest trimmed, so "12 0 7" gives
                    ' WD(0, II) = 12, WD(1, II) = 0, WD(2, II) = 7.
                    RC = InStr(A1, " ")
                    If RC > 0 Then
                        A2 = Mid(A1, 1, RC - 1)
                        A1 = Trim(Mid(A1, RC + 1, A1.Length - RC))
                    Else
                        A2 = A1
                    End If
                    Try
                        WF = CType(A2, Byte)
                    Catch ex As Exception
                        ' A token outside 0 to 255 or not numeric is stored as 255 and counted in
                        ' Er.
                        WF = 255
                        Er = Er + 1
                    End Try

                    WD(RE, II) = WF

                    RE = RE + 1
                Loop Until RC = 0
            Next
        End With
    End Sub

    Sub Lang_Load(ID As Integer)
        Dim RK, RD As Integer
        Dim RB, RC As String

        With AFdebug.ResText
            .Text = ""
            Select Case ID
                Case 0
                    .Text = My.Resources.LS_English
                Case 1
                    .Text = My.Resources.LS_Chinese
                Case 2
                ' IDs 2 to 6 leave the text empty, so nothing is loaded for them.
                Case 3
                Case 4
                Case 5
                Case 6
            End Select

            For J As Integer = 0 To .Lines.Length - 1
                Try
                    RB = .Lines(J).ToString
                    RK = InStr(1, RB, "=")
                    If RK = 0 Then Continue For '"=" not found
                    RC = Trim(Mid(RB, 1, RK - 1))
                    ' A non-numeric key, or a key or ID outside LS's bounds, throws and the line
                    ' is skipped.
                    RD = CType(RC, Integer)
                    LS(RD, ID) = Trim(Mid(RB, RK + 1, RB.Length - RK))
                Catch ex As Exception
                    Continue For
                End Try

            Next
        End With
    End Sub

    Function LSS(P As Integer) As String
        Dim SS As String = ""
        Try
            ' An index outside LS yields an empty string instead of an exception.
            SS = LS(P, LSp)
        Catch ex As Exception
        End Try
        Return SS
    End Function
End Module
