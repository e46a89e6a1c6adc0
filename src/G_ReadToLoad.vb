''' <summary>
''' Copies values held in the WD table into the AFCH channel grid, the AFDTMF form and the
''' AFoptional form, and resets out-of-range WD entries along the way. ReadToLoad walks each channel
''' row. Rows that check as all &amp;HFF, or whose value converts to zero, are cleared through
''' DGVclearline. Other rows have their WD bit fields decoded into column items, and each row is
''' then locked. After the channel grid it fills the DTMF controls and ends by calling
''' ReadToLoad_Optional, which handles AFoptional the same way. RangeCheckWD and WDtoSSS are the
''' shared helpers, and Optional_DefaultSetting writes fixed selections into AFoptional.
''' </summary>
Module G_ReadToLoad更新介面控件

    ''' <summary>
    ''' Resets grid row Z to an empty channel. CHac(Z) becomes 0, columns 1 onward are blanked, and
    ''' WD entries 0–15 of row Z plus the name entries of row Z+256 are set to &amp;HFF. Any
    ''' exception is swallowed, so an out-of-range Z leaves the row partly cleared.
    ''' </summary>
    Public Sub DGVclearline(ByVal Z As Integer)
        ' CH清為NULL
        Try

            With AFCH
                Forminit = True
                ' 0 marks the row as empty. ReadToLoad sets 1 for rows it loads.
                CHac(Z) = 0
                .DGV.Rows(Z).Cells(0).Style.BackColor = AFCH_ChannelNo_backcolor
                ' Column 2 is made writable, also where a loaded channel had locked it, so a
                ' frequency can be typed into a cleared row. Every other column is locked until a
                ' frequency exists.
                For AA = 1 To .DGV.Columns.Count - 1
                    .DGV.Item(AA, Z).Value = ""
                    .DGV.Item(AA, Z).ReadOnly = AA <> 2
                Next
                ' &HFF is the pattern that ReadToLoad's WDCheckFF test on entries 0–3 treats as an
                ' empty row.
                For BB = 0 To 15
                    WD(BB, Z) = &HFF
                Next

                ' Name bytes sit 256 rows below the channel row. Ddgv.CHname(256 + z) in
                ' ReadToLoad reads from that same offset.
                For kk = 0 To CHnameLen - 1
                    WD(kk, Z + 256) = &HFF

                Next
                Forminit = False
            End With

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the channel grid, then the DTMF form, then AFoptional, in that order. The whole
    ''' channel section sits in one Try, so an exception in any row stops the remaining rows
    ''' silently and control goes straight to the DTMF part. The DTMF header part is outside any
    ''' Try, so its errors reach the caller.
    ''' </summary>
    Public Sub ReadToLoad()
        ' 開啟檔案_CH設定
        Try
            ' FREQSQ is a scratch index reused for several columns. FVDB holds the flag byte
            ' WD(&HF, z) for the row being decoded.
            Dim Freq As String, TEST As Double, UV As Integer, FVDB As Byte, FREQSQ As Byte
            With AFCH
                Forminit = True
                Dim LastColumn As Integer
                ' Column 13, the name column, is the last one unlocked and filled.
                LastColumn = 13
                ' Only 16 channel rows are loaded; WD row z fills grid row z.
                For z = 0 To CHnum - 1
                    If WDCheckFF(z, 0, 3) Then
                        '判斷WD內容是否0xFF
                        DGVclearline(z)
                        Continue For
                    End If
                    ' Freq is a string. Dividing it by CHdotN relies on VB's implicit
                    ' string-to-Double conversion, and a non-numeric string throws, which the
                    ' Catch turns into 0.
                    Freq = RDtoFreq(z, 3, 0)

                    .DGV.Rows(z).Cells(0).Style.BackColor = AFCH_ChannelNo_backcolor
                    Try
                        TEST = Freq / CHdotN
                    Catch ex As Exception
                        TEST = 0
                    End Try
                    ' A zero result, from a zero value or a failed conversion, empties the row
                    ' instead of loading it.
                    If TEST = 0 Then
                        DGVclearline(z)
                        Continue For
                    Else
                        ' Only the UV output is used here. The return value stored in runcode does
                        ' not affect this row.
                        runcode = FreqRangeCheck(TEST, UV)
                    End If

                    ' FreqRangeCheck reports the matching Column1 item through UV. A value
                    ' of -1 means no item matches, and the cell is left blank.
                    If UV = -1 Then
                        .DGV.Item(1, z).Value = ""
                    Else
                        .DGV.Item(1, z).Value = .Column1.Items(UV)
                    End If

                    ' Columns 2 through 13 are unlocked. Column 1 keeps whatever ReadOnly state it
                    ' already had.
                    For k1 = 1 To LastColumn
                        If k1 = 1 Then
                        Else
                            .DGV.Item(k1, z).ReadOnly = False
                        End If
                    Next
                    .DGV.Item(2, z).Value = TEST
                    ' Marks the row as loaded, the counterpart of the 0 that DGVclearline writes.
                    CHac(z) = 1
                    Freq = RDtoFreq(z, 7, 4)
                    ' An all-F or all-0 second value (8 or 6 characters) means column 3 copies
                    ' column 2. WD entries 4–7 are overwritten with entries 0–3, so the stored
                    ' data matches what is shown. The GoTo then skips the range check below.
                    If Freq = "FFFFFFFF" Or Freq = "00000000" Or Freq = "FFFFFF" Or Freq = "000000" Then
                        .DGV.Item(3, z).Value = .DGV.Item(2, z).Value
                        For k2 = 0 To 3
                            WD(k2 + 4, z) = WD(k2, z)
                        Next
                        GoTo SetTX
                    End If
                    Try
                        TEST = Freq / CHdotN
                    Catch ex As Exception
                        TEST = 0
                    End Try
                    ' If the range check fails, including for a TEST of 0 from a failed
                    ' conversion, column 3 falls back to the column 2 value. UV is overwritten
                    ' here, but column 1 was already set from the first check.
                    If FreqRangeCheck(TEST, UV) Then
                        .DGV.Item(3, z).Value = TEST
                    Else
                        .DGV.Item(3, z).Value = .DGV.Item(2, z).Value
                    End If

SetTX:
                    If .DGV.Item(2, z).Value = Nothing Then
                        Continue For
                    End If
                    Try
                        Forminit = True
                        ' Errors from either CTCSStoSS call are ignored. If the first one throws,
                        ' column 5 is not filled either.
                        .DGV.Item(4, z).Value = CTCSStoSS(&H8, z)
                        .DGV.Item(5, z).Value = CTCSStoSS(&HA, z)
                    Catch ex As Exception

                    End Try

                    ' Bit 0 of WD(&HE, z) selects Column6 item 0 or 1.
                    .DGV.Item(6, z).Value = .Column6.Items(WD(&HE, z) And 1)
                    FVDB = WD(&HF, z)
                    FREQSQ = 0
                    ' The sense is inverted: bit 6 set gives item 0 and bit 6 clear gives item 1.
                    ' For example, FVDB = &H41 gives item 0 and &H01 gives item 1.
                    If FVDB And &H40 Then

                    Else
                        FREQSQ = 1
                    End If
                    .DGV.Item(7, z).Value = .Column7.Items(FREQSQ)
                    Try
                        ' The low two bits give an index from 0 to 3. For example, &H4B And 3 = 3.
                        ' If Column8 has fewer items, the Catch falls back to item 0.
                        FREQSQ = FVDB And 3
                        .DGV.Item(8, z).Value = .Column8.Items(FREQSQ)
                    Catch ex As Exception
                        .DGV.Item(8, z).Value = .Column8.Items(0)
                    End Try
                    Try

                        ' Dividing by 8 isolates bit 3 as 0 or 1. For example, &H4B gives 1, so
                        ' Column9 item 1 is chosen.
                        FREQSQ = (FVDB And 8) \ 8
                        Select Case FREQSQ
                            Case 0
                                .DGV.Item(9, z).Value = .Column9.Items(0)
                            Case Else
                                .DGV.Item(9, z).Value = .Column9.Items(1)
                        End Select
                    Catch ex As Exception
                        .DGV.Item(9, z).Value = .Column9.Items(0)
                    End Try
                    Try

                        ' Bit 2 leaves FREQSQ as 0 or 4, so Case Else covers the set case.
                        FREQSQ = FVDB And 4
                        Select Case FREQSQ
                            Case 0
                                .DGV.Item(10, z).Value = .Column10.Items(0)
                            Case Else
                                .DGV.Item(10, z).Value = .Column10.Items(1)
                        End Select
                    Catch ex As Exception
                        .DGV.Item(10, z).Value = .Column10.Items(0)
                    End Try
                    Try

                        ' Bit 2 of WD(&HE, z) feeds Column11, and bit 1 feeds Column12 below.
                        .DGV.Item(11, z).Value = .Column11.Items((WD(&HE, z) And 4) \ 4)
                    Catch ex As Exception
                        .DGV.Item(11, z).Value = .Column11.Items(0)

                    End Try
                    Try

                        .DGV.Item(12, z).Value = .Column12.Items((WD(&HE, z) And 2) \ 2)
                    Catch ex As Exception
                        .DGV.Item(12, z).Value = .Column12.Items(0)
                        ' On failure the whole byte is zeroed, which also clears the bits already
                        ' shown in columns 6 and 11.
                        WD(&HE, z) = 0

                    End Try

                    .DGV.Item(13, z).Value = Ddgv.CHname(256 + z)

                    ' After loading, columns 2, 3, 6 and 7 are locked and grayed. DGVclearline
                    ' later reopens only column 2.
                    .DGV.Item(2, z).ReadOnly = True
                    .DGV.Rows(z).Cells(2).Style.BackColor = Color.Gray
                    .DGV.Item(3, z).ReadOnly = True
                    .DGV.Rows(z).Cells(3).Style.BackColor = Color.Gray
                    .DGV.Item(6, z).ReadOnly = True
                    .DGV.Rows(z).Cells(6).Style.BackColor = Color.Gray
                    .DGV.Item(7, z).ReadOnly = True
                    .DGV.Rows(z).Cells(7).Style.BackColor = Color.Gray
                Next
                Forminit = False
            End With
        Catch ex As Exception

        End Try
        With AFDTMF
            Dim zzz As String
            Dim num As Byte
            Forminit = True
            ' Entries 10–14 of WD row 203 are read as digits. An empty result falls back to
            ' "80808", which is shown but not written back to WD.
            zzz = WDtoSSS(203, 10, 14)
            If zzz = "" Then

                zzz = "80808"
            End If
            .TextBoxID.Text = zzz

            ' Bit 0 of WD(15, 203) drives PTTONSend, and bit 1 drives PTToffSend.
            If WD(15, 203) And 1 Then
                .PTTONSend.Checked = True
            Else
                .PTTONSend.Checked = False
            End If
            If (WD(15, 203) And 2) = 0 Then
                .PTToffSend.Checked = False
            Else
                .PTToffSend.Checked = True
            End If
            ' An index past the combo's items makes SelectedIndex throw. The Catch then resets
            ' both the selection and the WD entry to 0.
            num = WD(2, 204)
            Try
                .ComboBox1.SelectedIndex = num
            Catch ex As Exception
                .ComboBox1.SelectedIndex = 0
                WD(2, 204) = 0

            End Try
            num = WD(3, 204)
            Try
                .ComboBox2.SelectedIndex = num
            Catch ex As Exception
                .ComboBox2.SelectedIndex = 0
                WD(3, 204) = 0
            End Try
        End With
        With AFDTMF
            'DTMF表列DGV
            Dim txt2 As String
            Forminit = True
            DTMFDGV_Clear()
            ' Forminit is set again after DTMFDGV_Clear, so it is True for the loop whatever that
            ' call leaves.
            Forminit = True
            Try
                ' Grid rows 0–14 take WD rows 176–190, entries 0–4, as digit strings. One failure
                ' stops the remaining rows.
                For DD = 0 To 14
                    txt2 = WDtoSSS(176 + DD, 0, 4)
                    .DGV.Item(1, DD).Value = txt2
                Next
            Catch ex As Exception

            End Try
            .BNDefault.Focus()
        End With
        Forminit = False

        ReadToLoad_Optional()
    End Sub

    ''' <summary>
    ''' Maps WD rows 226–229, 241 and 242 onto AFoptional controls, with Forminit held True during
    ''' the updates. Combo entries go through RangeCheckWD, which zeroes values above the last item
    ''' index. Most checkboxes treat any nonzero value as checked and normalize it to 1. For
    ''' example, WD(8, 228) = 5 checks CheckBox2 and stores 1.
    ''' </summary>
    Public Sub ReadToLoad_Optional()
        With AFoptional
            Dim texty As Byte, textz As Integer
            Forminit = True
            Try
                ' For these first five combos, too-large values are already zeroed by
                ' RangeCheckWD. The empty Catch only matters if a combo has no items: Items.Count
                ' - 1 is then -1, which overflows the Byte parameter.
                .ComboBox1.SelectedIndex = RangeCheckWD(9, 226, .ComboBox1.Items.Count - 1)
            Catch ex As Exception

            End Try

            Try
                .ComboBox2.SelectedIndex = RangeCheckWD(0, 226, .ComboBox2.Items.Count - 1)
            Catch ex As Exception

            End Try
            Try
                .ComboBox3.SelectedIndex = RangeCheckWD(4, 226, .ComboBox3.Items.Count - 1)
            Catch ex As Exception

            End Try
            Try
                .ComboBox4.SelectedIndex = RangeCheckWD(14, 226, .ComboBox4.Items.Count - 1)
            Catch ex As Exception

            End Try
            Try
                .ComboBox5.SelectedIndex = RangeCheckWD(6, 226, .ComboBox5.Items.Count - 1)
            Catch ex As Exception

            End Try
            ' CheckBox10 and CheckBox11 do not write a normalized 1 back, unlike the checkboxes
            ' further down.
            If WD(7, 228) = 0 Then
                .CheckBox10.Checked = False

            Else
                .CheckBox10.Checked = True


            End If
            If WD(5, 226) = 0 Then
                .CheckBox11.Checked = False


            Else
                .CheckBox11.Checked = True


            End If
            ' Zero selects RadioButton1. Any other value selects RadioButton2 and stores 1.
            If WD(12, 228) = 0 Then
                .RadioButton1.Checked = True


            Else
                .RadioButton2.Checked = True
                WD(12, 228) = 1
            End If

            ' This count comes from the AFCH grid, not from WD. Optional_DefaultSetting uses CHnum
            ' instead.
            .TextBox1.Text = AFCH.DGV.RowCount
            ' Bit 0 of WD(10, 228). Bits 4 and 3 of the same byte drive CheckBox7 and CheckBox8
            ' further down.
            If WD(10, 228) And 1 Then
                .CheckBox1.Checked = True


            Else
                .CheckBox1.Checked = False

            End If
            If WD(8, 228) = 0 Then
                .CheckBox2.Checked = False

            Else
                .CheckBox2.Checked = True
                WD(8, 228) = 1
            End If
            Try
                ' Here, if the range check or the assignment throws, both the WD entry and the
                ' selection fall back to 0.
                .ComboBox6.SelectedIndex = RangeCheckWD(5, 227, .ComboBox6.Items.Count - 1)
            Catch ex As Exception
                WD(5, 227) = 0
                .ComboBox6.SelectedIndex = WD(5, 227)
            End Try

            Try
                .ComboBox7.SelectedIndex = RangeCheckWD(6, 227, .ComboBox7.Items.Count - 1)
            Catch ex As Exception
                WD(6, 227) = 0
                .ComboBox7.SelectedIndex = WD(6, 227)
            End Try
            Try
                .ComboBox8.SelectedIndex = RangeCheckWD(0, 227, .ComboBox8.Items.Count - 1)
            Catch ex As Exception
                WD(0, 227) = 0
                .ComboBox8.SelectedIndex = WD(0, 227)
            End Try

            Try
                .ComboBox9.SelectedIndex = RangeCheckWD(3, 226, .ComboBox9.Items.Count - 1)
            Catch ex As Exception
                WD(3, 226) = 0
                .ComboBox9.SelectedIndex = WD(3, 226)
            End Try

            Try
                .ComboBox10.SelectedIndex = RangeCheckWD(2, 227, .ComboBox10.Items.Count - 1)
            Catch ex As Exception
                WD(2, 227) = 0
                .ComboBox10.SelectedIndex = WD(2, 227)
            End Try


            Try
                .ComboBox12.SelectedIndex = RangeCheckWD(4, 227, .ComboBox12.Items.Count - 1)
            Catch ex As Exception
                WD(4, 227) = 0
                .ComboBox12.SelectedIndex = WD(4, 227)
            End Try
            If WD(13, 228) = 0 Then
                .CheckBox3.Checked = False

            Else
                .CheckBox3.Checked = True
                WD(13, 228) = 1
            End If

            If WD(8, 227) = 0 Then
                .CheckBox4.Checked = False

            Else
                .CheckBox4.Checked = True
                WD(8, 227) = 1
            End If

            If WD(7, 227) = 0 Then
                .CheckBox5.Checked = False

            Else
                .CheckBox5.Checked = True
                WD(7, 227) = 1
            End If
            If WD(8, 226) = 0 Then
                .CheckBox6.Checked = False

            Else
                .CheckBox6.Checked = True
                WD(8, 226) = 1
            End If

            Try

                .ComboBox22.SelectedIndex = RangeCheckWD(12, 227, .ComboBox22.Items.Count - 1)
            Catch ex As Exception
                WD(12, 227) = 0
                .ComboBox22.SelectedIndex = WD(12, 227)
            End Try

            Try

                .ComboBox28.SelectedIndex = RangeCheckWD(13, 227, .ComboBox28.Items.Count - 1)
            Catch ex As Exception
                WD(13, 227) = 0
                .ComboBox28.SelectedIndex = WD(13, 227)
            End Try

            Try

                .ComboBox23.SelectedIndex = RangeCheckWD(14, 227, .ComboBox23.Items.Count - 1)
            Catch ex As Exception
                WD(14, 227) = 0
                .ComboBox23.SelectedIndex = WD(14, 227)
            End Try

            Try

                .ComboBox24.SelectedIndex = RangeCheckWD(15, 227, .ComboBox24.Items.Count - 1)
            Catch ex As Exception
                WD(15, 227) = 0
                .ComboBox24.SelectedIndex = WD(15, 227)
            End Try

            Try

                .ComboBox25.SelectedIndex = RangeCheckWD(3, 228, .ComboBox25.Items.Count - 1)
            Catch ex As Exception
                WD(3, 228) = 0
                .ComboBox25.SelectedIndex = WD(3, 228)
            End Try

            Try

                .ComboBox26.SelectedIndex = RangeCheckWD(4, 228, .ComboBox26.Items.Count - 1)
            Catch ex As Exception
                WD(4, 228) = 0
                .ComboBox26.SelectedIndex = WD(4, 228)
            End Try

            Try

                .ComboBox27.SelectedIndex = RangeCheckWD(5, 228, .ComboBox27.Items.Count - 1)
            Catch ex As Exception
                WD(5, 228) = 0
                .ComboBox27.SelectedIndex = WD(5, 228)
            End Try
            If WD(7, 226) = 0 Then
                .CheckBox9.Checked = False

            Else
                .CheckBox9.Checked = True
                WD(7, 226) = 1
            End If
            Try

                .ComboBox29.SelectedIndex = RangeCheckWD(0, 228, .ComboBox29.Items.Count - 1)
            Catch ex As Exception
                WD(0, 228) = 0
                .ComboBox29.SelectedIndex = WD(0, 228)
            End Try
            ' The mask and divide isolate one bit. For example, WD(10, 228) = &H18 checks both
            ' CheckBox7 and CheckBox8.
            If (WD(10, 228) And &H10) \ &H10 = 0 Then

                .CheckBox7.Checked = False
            Else
                .CheckBox7.Checked = True
            End If
            If (WD(10, 228) And &H8) \ &H8 = 0 Then

                .CheckBox8.Checked = False
            Else
                .CheckBox8.Checked = True
            End If
            Try

                .ComboBox30.SelectedIndex = RangeCheckWD(6, 228, .ComboBox30.Items.Count - 1)
            Catch ex As Exception
                WD(6, 228) = 0
                .ComboBox30.SelectedIndex = WD(6, 228)
            End Try
            Try

                .ComboBox31.SelectedIndex = RangeCheckWD(2, 228, .ComboBox31.Items.Count - 1)
            Catch ex As Exception
                WD(2, 228) = 0
                .ComboBox31.SelectedIndex = WD(2, 228)
            End Try


            If WD(1, 229) = 0 Then
                .CheckBox12.Checked = False
            Else
                .CheckBox12.Checked = True
                WD(1, 229) = 1
            End If


            'ABA
            Forminit = True


            ' WD row 241 supplies the following block, and TextBox2 reads ABFREQ at index textz -
            ' 1, which is 240.
            textz = 241
            .TextBox2.Text = ABFREQ(textz - 1)


            ' Zero picks index 0 and the first range text. Any other value is forced to 1 and
            ' shows the second range text.
            If WD(10, textz) = 0 Then
                .ComboBox13.SelectedIndex = 0
                .TextBox3.Text = "136 - 173.99750"

            Else
                WD(10, textz) = 1
                .ComboBox13.SelectedIndex = 1
                .TextBox3.Text = "400 - 519.99750"

            End If

            ' Bit 7 of WD(&HF, 241) becomes index 0 or 1.
            texty = (WD(&HF, textz) And 128) \ 128
            Try
                .ComboBox14.SelectedIndex = texty
            Catch ex As Exception
            End Try

            Try

                .ComboBox15.SelectedItem = CTCSStoSS(6, textz)
            Catch ex As Exception

            End Try
            Try
                .ComboBox16.SelectedItem = CTCSStoSS(8, textz)
            Catch ex As Exception

            End Try

            If (WD(&HF, textz) And &H40) \ &H40 = 0 Then
                .ComboBox17.SelectedIndex = 0
            Else
                .ComboBox17.SelectedIndex = 1
            End If

            Try
                ' The high nibble becomes the index. For example, &H63 gives 6. On failure only
                ' the high nibble is cleared, and the low nibble is kept.
                texty = (WD(14, textz) And &HF0) \ 16
                .ComboBox18.SelectedIndex = texty

            Catch ex As Exception
                WD(14, textz) = WD(14, textz) And &HF

                .ComboBox18.SelectedIndex = 0
            End Try

            Try
                ' Bits 4–5 give an index from 0 to 3. The &HCF mask in the Catch clears just those
                ' bits.
                texty = (WD(12, textz) And &H30) \ 16
                .ComboBox19.SelectedIndex = texty

            Catch ex As Exception
                WD(12, textz) = WD(12, textz) And &HCF

                .ComboBox19.SelectedIndex = 0
            End Try

            Try
                Dim zzz As String
                ' Entries 1–5 are joined as decimal text. For example, 0,1,2,5,0 gives "01250",
                ' and 1250 \ 5 = 250 is the index. A byte above 9 adds several digits. On failure,
                ' entries 0 through 5 are all zeroed.
                zzz = WD(1, textz) & WD(2, textz) & WD(3, textz) & WD(4, textz) & WD(5, textz)
                Dim txt2 As Integer
                txt2 = CInt(zzz) \ 5
                .ComboBox20.SelectedIndex = txt2
            Catch ex As Exception
                For i = 0 To 5
                    WD(i, textz) = 0

                Next
                .ComboBox20.SelectedIndex = 0
            End Try

            Try
                ' The low nibble becomes the index. On failure the &HF0 mask keeps the high nibble
                ' and clears the low one.
                texty = WD(12, textz) And &HF
                .ComboBox21.SelectedIndex = texty

            Catch ex As Exception
                WD(12, textz) = WD(12, textz) And &HF0

                .ComboBox21.SelectedIndex = 0
            End Try

            ' ComboBox37, 36, 33 and 32 below read entries 10, 11, 14 and 15 of row 242.
            textz = 242

            Try
                ' Values 0–3 pass through unchanged, and 5, 11 and 12 map to indexes 4, 5 and 6.
                ' Any other value matches no Case and leaves ComboBox39's selection as it was. The
                ' same mapping is used for ComboBox38, 35 and 34.
                Select Case WD(1, 226)
                    Case Is < 4
                        .ComboBox39.SelectedIndex = WD(1, 226)
                    Case 5
                        .ComboBox39.SelectedIndex = 4
                    Case 11
                        .ComboBox39.SelectedIndex = 5
                    Case 12
                        .ComboBox39.SelectedIndex = 6
                End Select
            Catch ex As Exception
                .ComboBox39.SelectedIndex = 0

            End Try

            Try
                Select Case WD(3, 227)
                    Case Is < 4
                        .ComboBox38.SelectedIndex = WD(3, 227)
                    Case 5
                        .ComboBox38.SelectedIndex = 4
                    Case 11
                        .ComboBox38.SelectedIndex = 5
                    Case 12
                        .ComboBox38.SelectedIndex = 6
                End Select
            Catch ex As Exception
                .ComboBox38.SelectedIndex = 0

            End Try
            Try


                ' There is no range check here. An out-of-range value throws, and the selection
                ' falls back to 0 while WD is left unchanged.
                .ComboBox37.SelectedIndex = WD(10, textz)
            Catch ex As Exception
                .ComboBox37.SelectedIndex = 0
            End Try
            Try


                .ComboBox36.SelectedIndex = WD(11, textz)
            Catch ex As Exception
                .ComboBox36.SelectedIndex = 0
            End Try

            Try
                Select Case WD(2, 226)
                    Case Is < 4
                        .ComboBox35.SelectedIndex = WD(2, 226)
                    Case 5
                        .ComboBox35.SelectedIndex = 4
                    Case 11
                        .ComboBox35.SelectedIndex = 5
                    Case 12
                        .ComboBox35.SelectedIndex = 6
                End Select

            Catch ex As Exception
                .ComboBox35.SelectedIndex = 0

            End Try
            Try
                Select Case WD(4, 227)
                    Case Is < 4
                        .ComboBox34.SelectedIndex = WD(4, 227)
                    Case 5
                        .ComboBox34.SelectedIndex = 4
                    Case 11
                        .ComboBox34.SelectedIndex = 5
                    Case 12
                        .ComboBox34.SelectedIndex = 6
                End Select
            Catch ex As Exception
                .ComboBox34.SelectedIndex = 0

            End Try

            Try


                .ComboBox33.SelectedIndex = WD(14, textz)
            Catch ex As Exception
                .ComboBox33.SelectedIndex = 0
            End Try
            Try


                .ComboBox32.SelectedIndex = WD(15, textz)
            Catch ex As Exception
                .ComboBox32.SelectedIndex = 0
            End Try
        End With
        Forminit = False

    End Sub

    ''' <summary>
    ''' Sets AFoptional to fixed selections and texts without reading WD. Forminit is only set False
    ''' at the end, never set True here. ComboBox11, ComboBox40, TextBox4 and TextBox5 are set here,
    ''' but ReadToLoad_Optional does not load them.
    ''' </summary>
    Public Sub Optional_DefaultSetting()
        With AFoptional
            .ComboBox1.SelectedIndex = 12
            .ComboBox2.SelectedIndex = 3
            .ComboBox3.SelectedIndex = 4
            .ComboBox4.SelectedIndex = 1
            .ComboBox5.SelectedIndex = 5
            .CheckBox10.Checked = False
            .CheckBox11.Checked = False
            .RadioButton1.Checked = True
            .RadioButton2.Checked = False
            .TextBox1.Text = CHnum
            .CheckBox1.Checked = True
            .CheckBox2.Checked = True
            .ComboBox6.SelectedIndex = 2
            .ComboBox7.SelectedIndex = 2
            .ComboBox8.SelectedIndex = 3
            .ComboBox9.SelectedIndex = 1

            .ComboBox10.SelectedIndex = 1
            .ComboBox11.SelectedIndex = 0


            '----
            .ComboBox12.SelectedIndex = 5

            .CheckBox3.Checked = False

            .CheckBox4.Checked = False

            .CheckBox5.Checked = False

            .CheckBox6.Checked = True

            .ComboBox22.SelectedIndex = 4

            .ComboBox23.SelectedIndex = 1

            .ComboBox24.SelectedIndex = 2


            .ComboBox28.SelectedIndex = 3


            .ComboBox25.SelectedIndex = 1


            .ComboBox26.SelectedIndex = 5


            .ComboBox27.SelectedIndex = 0

            .CheckBox9.Checked = False


            .ComboBox29.SelectedIndex = 1

            .CheckBox7.Checked = True

            .CheckBox8.Checked = True

            .ComboBox30.SelectedIndex = 0

            .ComboBox31.SelectedIndex = 0

            .ComboBox13.SelectedIndex = 0

            .TextBox3.Text = "136 - 173.99750"

            .TextBox2.Text = "150.12500"

            .ComboBox14.SelectedIndex = 0
            .ComboBox15.SelectedIndex = 0
            .ComboBox16.SelectedIndex = 0

            .ComboBox17.SelectedIndex = 0


            .ComboBox18.SelectedIndex = 6

            .ComboBox19.SelectedIndex = 0

            .ComboBox20.SelectedIndex = 0

            .ComboBox21.SelectedIndex = 0


            '--------
            .ComboBox40.SelectedIndex = 0

            .TextBox4.Text = "136 - 173.99750"
            .TextBox5.Text = "137.00000"
            .ComboBox39.SelectedIndex = 0
            .ComboBox38.SelectedIndex = 1
            .ComboBox37.SelectedIndex = 0
            .ComboBox36.SelectedIndex = 0
            .ComboBox35.SelectedIndex = 0
            .ComboBox34.SelectedIndex = 0
            .ComboBox33.SelectedIndex = 0
            .ComboBox32.SelectedIndex = 0
        End With
        Forminit = False

    End Sub

    ''' <summary>
    ''' Returns WD(P, Z) after zeroing it if it exceeds MX; a value equal to MX is kept. For
    ''' example, a value of 20 with MX = 11 is stored and returned as 0. Because MX is a Byte, a
    ''' caller passing -1 gets an OverflowException before the body runs.
    ''' </summary>
    Public Function RangeCheckWD(ByVal P As Integer, ByVal Z As Integer, ByVal MX As Byte) As Byte


        '範圍檢查
        If WD(P, Z) > MX Then
            WD(P, Z) = 0
        End If
        Return WD(P, Z)

    End Function

    ''' <summary>
    ''' Builds a digit string from WD(P1..P2, Z). Each value from 0 to 9 becomes the character '0'
    ''' to '9' through Chr(Digit + 48), and the first value outside that range ends the string. For
    ''' example, entries 1, 2, &amp;HFF, 4 give "12", and a non-digit first entry gives "".
    ''' </summary>
    Public Function WDtoSSS(ByVal Z As Integer, ByVal P1 As Integer, ByVal P2 As Integer) As String
        '自動累加轉換
        Dim zzz As String = "", Digit As Byte
        For i = P1 To P2
            Digit = WD(i, Z)
            Select Case Digit
                Case &HFF
                    Exit For
                Case &H0 To &H9
                    zzz = zzz & Chr(Digit + 48)
                Case Else
                    Exit For
            End Select

        Next

        Return zzz
    End Function


End Module
