''' <summary>
''' Fills the combo boxes of several forms with fixed numeric ranges and with language strings from
''' G_LangLoad.LS, looked up in the language column si. It has to run after G_LangLoad.LSp has been
''' set, because every label depends on it. The CTCSS and DCS tone lists on AFTone are rebuilt only
''' when A_dim.ToneN is 258; otherwise their items stay as they are. Entries are added in a fixed
''' order, so each item's index is the setting value that other code reads back.
''' </summary>
Module D_OBJinit
    Public Function OBJ_init() As Boolean
        Dim si As Integer
        ' si is the language column that SelectIni filled (0 English, 1 Chinese). It is also used
        ' as the index of the language selector.
        si = G_LangLoad.LSp
        Dim s As String

        'AF语言12
        AFlang.LangSelect.SelectedIndex = si


        'AFDTMF 1417-1424
        With AFDTMF
            .ComboBox1.Items.Clear()
            ' This adds 196 items from 50 to 2000 in steps of 10, so index n shows (n + 5) * 10.
            ' For example, index 0 is 50 and index 5 is 100.
            For i As Integer = 5 To 200
                .ComboBox1.Items.Add((i * 10).ToString)
            Next
            .ComboBox2.Items.Clear()
            For i As Integer = 5 To 200
                .ComboBox2.Items.Add((i * 10).ToString)
            Next
        End With

        'AFCdit
        With AFCHedit
            .CBwn.Items.Clear()
            .CBwn.Items.Add(G_LangLoad.LS(1411, si))
            .CBwn.Items.Add(G_LangLoad.LS(1412, si))

            .CBTXpower.Items.Clear()
            .CBTXpower.Items.Add(G_LangLoad.LS(1415, si))
            .CBTXpower.Items.Add(G_LangLoad.LS(1416, si))
        End With

        'AF特殊功能 1425-1430
        Dim pp As Integer
        With AFfunction
            .ComboBox2.Items.Clear()
            .ComboBox2.Items.Add(G_LangLoad.LS(1426, si))
            .ComboBox2.Items.Add(G_LangLoad.LS(1428, si))
            .ComboBox2.Items.Add(G_LangLoad.LS(1429, si))
            .ComboBox2.Items.Add(G_LangLoad.LS(1430, si))

            .ComboBox3.Items.Clear()
            .ComboBox3.Items.Add(G_LangLoad.LS(1426, si))
            ' A text entry sits at index 0, followed by the integers 30, 60 through 210. Index 1
            ' is therefore 30 and index 7 is 210.
            For i As Integer = 30 To 210 Step 30
                .ComboBox3.Items.Add(i)
            Next

            .ComboBox4.Items.Clear()
            .ComboBox4.Items.Add(G_LangLoad.LS(1426, si))
            .ComboBox4.Items.Add(G_LangLoad.LS(1427, si))

            .ComboBox5.Items.Clear()
            .ComboBox5.Items.Add(G_LangLoad.LS(1426, si))
            .ComboBox5.Items.Add(G_LangLoad.LS(1427, si))

            .ComboBox6.Items.Clear()
            .ComboBox6.Items.Add(G_LangLoad.LS(1403, si))
            .ComboBox6.Items.Add(G_LangLoad.LS(1402, si))

            .ComboBox7.Items.Clear()
            .ComboBox7.Items.Add(G_LangLoad.LS(1426, si))
            .ComboBox7.Items.Add(G_LangLoad.LS(1427, si))

            .ComboBox8.Items.Clear()
            .ComboBox8.Items.Add(G_LangLoad.LS(1426, si))
            .ComboBox8.Items.Add(G_LangLoad.LS(1427, si))
        End With

        '亚音
        With AFTone
            If A_dim.ToneN = 258 Then
                For i As Integer = 1 To 16
                    s = i.ToString
                    If i < 10 Then
                        s = "0" + i.ToString
                    End If

                    ' CTC1 and CTC2 are overwritten by index, not added to, so each must already
                    ' hold at least 16 items. CTC1 gets tones 1 to 16, and CTC2 gets tones 17 to
                    ' 32 under the label numbers 01 to 16. For example, CTC2 item 3 is "04 "
                    ' followed by CTCIndex(20).
                    .CTC1.Items(i - 1) = s + " " + SC_CTCSS.CTCIndex(i)
                    .CTC2.Items(i - 1) = s + " " + SC_CTCSS.CTCIndex(i + 16)
                Next
                .CTC3.Items.Clear()
                For i As Integer = 1 To 16
                    s = (i + 32).ToString
                    .CTC3.Items.Add(s + " " + SC_CTCSS.CTCIndex(i + 32))
                Next
                .CTC4.Visible = True
                .CTC4.Items.Clear() '集科39码
                ' If A_dim.CTCSSnn is below 49, this loop does not run and CTC4 stays empty.
                For i As Integer = 49 To A_dim.CTCSSnn
                    .CTC4.Items.Add(i.ToString + " " + SC_CTCSS.CTCIndex(i))
                Next

                For i As Integer = 1 To 20
                    s = i.ToString
                    If i < 10 Then
                        ' Labels below 10 get a trailing space, so "3" becomes "3 " and lines up
                        ' with two-digit labels.
                        s = s + " "
                    End If
                    ' Like the CTC lists, DCSI1 and DCSN1 are written by index and must already
                    ' hold 20 items. Each code appears twice, once with the "I" suffix and once
                    ' with "N".
                    .DCSI1.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(i) + "I"
                    .DCSN1.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(i) + "N"
                Next
                For i As Integer = 1 To 20
                    pp = i + 20
                    ' The label s is built once from i + 20 and reused for rows 3 and 4, while
                    ' their codes come from i + 40 and i + 60. For example, when i is 1, DCSI3 is
                    ' labeled "21" but shows DCSss(41).
                    s = pp.ToString
                    .DCSI2.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(pp) + "I"
                    .DCSN2.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(pp) + "N"
                    pp = i + 40
                    .DCSI3.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(pp) + "I"
                    .DCSN3.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(pp) + "N"
                    pp = i + 60
                    .DCSI4.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(pp) + "I"
                    .DCSN4.Items(i - 1) = s + " D" + SC_CTCSS.DCSss(pp) + "N"
                Next
                'DCSI5 81-85
                .DCSI5.Items.Clear()
                .DCSN5.Items.Clear()
                ' These lists are cleared and refilled with codes 81 to 100, twenty items each.
                For i As Integer = 1 To 20
                    s = (i + 80).ToString
                    .DCSI5.Items.Add(s + " D" + SC_CTCSS.DCSss(i + 80) + "I")
                    .DCSN5.Items.Add(s + " D" + SC_CTCSS.DCSss(i + 80) + "N")
                Next

                .DCSI6.Items.Clear()
                .DCSN6.Items.Clear()
                ' Only codes 101 to 104 go into the sixth pair of lists.
                For i As Integer = 1 To 4
                    s = (i + 100).ToString
                    .DCSI6.Items.Add(s + " D" + SC_CTCSS.DCSss(i + 100) + "I")
                    .DCSN6.Items.Add(s + " D" + SC_CTCSS.DCSss(i + 100) + "N")
                Next
                .DCSN6.Visible = True
            End If

        End With

        'GA-AFoptmal Option 126-133语言: AFoptional fills its ComboBox20 when it is made.
        Return True
    End Function
End Module
