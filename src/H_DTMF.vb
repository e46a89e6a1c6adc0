''' <summary>
''' Resets the DTMF form to fixed defaults and mirrors each code string into WD rows 176 to 190,
''' five bytes per row.
''' </summary>
Module H_DTMF
    Sub DTMF_Default()
        ' Code rows 176 to 190 match grid rows 0 to 14.
        Dim RID As Integer = 176

        Forminit = True
        With AFDTMF
            .ComboBox1.SelectedIndex = 3
            .ComboBox2.SelectedIndex = 3
            .TextBoxID.Text = "80808"
            WD(2, 204) = 3
            WD(3, 204) = 3
            WD(10, 203) = 8
            WD(11, 203) = 0
            WD(12, 203) = 8
            WD(13, 203) = 0
            WD(14, 203) = 8
            WD(15, 203) = 2

            Forminit = False

            .DGV.Item(1, 0).Value = "20202"
            DTMFtoWD(RID, "20202")

            For ROW_i As Integer = 1 To 13
                .DGV.Item(1, ROW_i).Value = ""
                DTMFtoWD(RID + ROW_i, "")
            Next

            .DGV.Item(1, 14).Value = "30303"
            DTMFtoWD(RID + 14, "30303")


        End With
    End Sub

    Sub DTMFtoWD(Z As Integer, S As String)
        Dim XX As String
        For JJ As Integer = 0 To 4
            ' All five cells start as 255 and each character overwrites one in order, so "20202"
            ' fills cells 0 to 4 while "" leaves all five at 255; Val turns a non-digit into 0.
            WD(JJ, Z) = 255
        Next
        If S.Length > 0 Then
            For jj As Integer = 1 To S.Length
                XX = Mid(S, jj, 1)
                WD(jj - 1, Z) = Val(XX)
            Next
        End If
    End Sub

End Module
