''' <summary>
''' Edits a block of settings held in the shared arrays W1FC0, W1EE0 and column 229 of WD, and moves
''' that block to and from the link opened by Connect_UV5R. Each text box checks its entry on Leave,
''' and Enter calls the same Leave handler. The Leave handler encodes the value straight into those
''' arrays, so the arrays, not the controls, are what Button2 sends. Button1 fills the arrays from a
''' chain of SCsend1 requests, then repaints the check boxes and several text boxes from them. Both
''' buttons share the ER1/ER2 labels: ER1 closes the link and reports failure, while ER2 re-enables
''' PanelBN.
''' </summary>
Public Class AFother
    Private Sub AFother_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = A
        ' Setting both SelectedIndex values raises the ComboBox handlers, which fill the range
        ' labels and default limits before the form is used.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
    End Sub
    Private Sub AFother_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The status text is cleared each time the form comes to the front, so a message from an
        ' earlier read or write does not linger.
        Button1.Focus()
        OtherRmsg.Text = ""
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
    End Sub
    ''' <summary>
    ''' Lets through printable ASCII (space up to character 127), backspace and Enter; any other key
    ''' has its character overwritten. Enter runs the Leave handler at once, so the text is
    ''' committed without moving focus.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If (e.KeyChar >= " ") And (e.KeyChar <= Chr(127)) Or (e.KeyChar = Chr(8)) Or (e.KeyChar = Chr(13)) Then
            If e.KeyChar = Chr(13) Then TextBox5_Leave(sender, e)
        Else
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Strips spaces and rejects the whole entry if any character is outside printable ASCII. It
    ''' then rewrites W1EE0(4..10) as a seven-slot field: every slot is set to 32 (space) and the
    ''' text is placed after the pad from TBLengthP. Example: "AB" gives i1 = 2, so 'A' goes to
    ''' W1EE0(6) and 'B' to W1EE0(7), with spaces on both sides.
    ''' </summary>
    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        Dim ss1, TextStr As String, i, n, i1 As Integer
        TextStr = TextBox5.Text
        TextStr = Replace(TextStr, " ", "") '去掉空格
        n = Len(TextStr)
        For i = 1 To n
            ss1 = Mid(TextStr, i, 1)
            If (ss1 >= " ") And (ss1 <= Chr(127)) Or (ss1 = Chr(8)) Or (ss1 = Chr(13)) Then Continue For
            MsgBox(LSS(1448), , ProgName)
            ' Clearing the text makes n zero, so the field below is left as all spaces.
            TextStr = ""
            n = Len(TextStr)
            Exit For
        Next
        TextBox5.Text = TextStr
        ' The field is blanked first so characters from a longer earlier entry do not survive.
        For i = 4 To 10
            W1EE0(i) = 32
        Next
        If n > 0 Then
            i1 = TBLengthP(n)
            For i = 1 To n
                W1EE0(i + i1 + 3) = Asc(Mid(TextStr, i, 1))
            Next
        End If
    End Sub
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
    End Sub
    ''' <summary>
    ''' Same scheme as TextBox5_Leave, but the target is W1EE0(11..17); e.g. a single character goes
    ''' to index 1 + 3 + 10 = 14.
    ''' </summary>
    Private Sub TextBox6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Leave
        Dim ss1, TextStr As String, i, n, i1 As Integer

        TextStr = TextBox6.Text
        TextStr = Replace(TextStr, " ", "") '去掉空格
        n = Len(TextStr)
        For i = 1 To n
            ss1 = Mid(TextStr, i, 1)
            If (ss1 >= " ") And (ss1 <= Chr(127)) Or (ss1 = Chr(8)) Or (ss1 = Chr(13)) Then Continue For
            MsgBox(LSS(1448), , ProgName)
            TextStr = ""
            n = Len(TextStr)
            Exit For
        Next
        TextBox6.Text = TextStr
        For i = 11 To 17
            W1EE0(i) = 32
        Next
        If n > 0 Then
            i1 = TBLengthP(n)
            For i = 1 To n
                W1EE0(i + i1 + 10) = Asc(Mid(TextStr, i, 1))
            Next
        End If
    End Sub
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If (e.KeyChar >= " ") And (e.KeyChar <= Chr(127)) Or (e.KeyChar = Chr(8)) Or (e.KeyChar = Chr(13)) Then
            If e.KeyChar = Chr(13) Then TextBox6_Leave(sender, e)
        Else
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Returns the leading pad for a string of length L in a seven-slot field: 1 gives 3, 2–3 give
    ''' 2, 4–5 give 1, and 6 or more give 0. This keeps short text roughly centred, and seven
    ''' characters fill the field exactly.
    ''' </summary>
    Private Function TBLengthP(ByVal L As Integer) As Integer
        Select Case L
            Case 1
                Return 3
            Case 2 To 3
                Return 2
            Case 4 To 5
                Return 1
            Case 6
                Return 0
            Case Else
                Return 0
        End Select
    End Function

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged

    End Sub

    ''' <summary>
    ''' Accepts only the digits 1 to 9 plus backspace and Enter, so 0 cannot be typed.
    ''' </summary>
    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        If (e.KeyChar >= "1") And (e.KeyChar <= "9") Or (e.KeyChar = Chr(8)) Or (e.KeyChar = Chr(13)) Then
            If e.KeyChar = Chr(13) Then TextBox7_Leave(sender, e)
        Else
            e.KeyChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Stores the decimal number in WD(2,229) and WD(3,229), high byte first. Hex converts the
    ''' digit string to hexadecimal, which is left-padded with zeros and split into two-character
    ''' bytes. Example: "1234" becomes "4D2", then "04D2", giving WD(2,229) = &amp;H04 and WD(3,229)
    ''' = &amp;HD2.
    ''' </summary>
    Private Sub TextBox7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Leave
        Dim ss1 As String, i, n As Integer

        Dim TextStr As String
        TextStr = TextBox7.Text
        TextStr = Replace(TextStr, " ", "")    '去掉空格
        n = Len(TextStr)
        For i = 1 To n
            ss1 = Mid(TextStr, i, 1)
            If (ss1 >= "1") And (ss1 <= "9") Or (ss1 = Chr(8)) Or (ss1 = Chr(13)) Then Continue For
            MsgBox(LSS(1448), , ProgName) '字符错误
            TextStr = ""
            n = Len(TextStr)
            Exit For
        Next
        TextBox7.Text = TextStr
        ' Both bytes are zeroed first, so an empty entry stores 0.
        For i = 2 To 3
            WD(i, 229) = 0
        Next
        If n > 0 Then
            TextStr = Hex(TextStr)
            n = Len(TextStr)
            If n < 3 Then
                TextStr = "00" & TextStr
            ElseIf n < 4 Then
                TextStr = "0" & TextStr
            End If
            For i = 0 To 1
                WD(i + 2, 229) = CByte("&H" & Mid(TextStr, i + i + 1, 2))
            Next
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
    End Sub
    ''' <summary>
    ''' W1FC0(15) mirrors this box, and Button1 sets the box from the same byte after a read.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged    '发射允许
        If CheckBox3.Checked = True Then
            W1FC0(15) = 1
        Else
            W1FC0(15) = 0
        End If
    End Sub
    ''' <summary>
    ''' Each choice shows its range and resets TextBox1 and TextBox2 to that range's ends.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.SelectedIndex
            Case 0
                Label5.Text = "136 - 174"
                TextBox1.Text = 136
                TextBox2.Text = 174
            Case 1
                Label5.Text = "245 - 246"
                TextBox1.Text = 245
                TextBox2.Text = 246
        End Select
    End Sub
    ''' <summary>
    ''' Sets the band range in Label6 and the default limits in TextBox3 and TextBox4. Both Leave
    ''' handlers test the same SelectedIndex to choose their bounds.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case ComboBox2.SelectedIndex
            Case 0
                Label6.Text = "350 - 390"
                TextBox3.Text = 350
                TextBox4.Text = 390
            Case 1
                Label6.Text = "400 - 520"
                TextBox3.Text = 400
                TextBox4.Text = 479
        End Select
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
    End Sub
    ''' <summary>
    ''' KeyPressNumber decides what character survives, and Enter then commits through
    ''' TextBox3_Leave.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        e.KeyChar = KeyPressNumber(e.KeyChar, TextBox3.Text)
        If e.KeyChar = Chr(13) Then TextBox3_Leave(sender, e)
    End Sub
    ''' <summary>
    ''' Checks the low limit against the band floor NN1 and the high limit in TextBox4, resetting it
    ''' to NN1 with a message if it falls outside. If either box fails to parse, bb1 becomes 0 and
    ''' is reset to the floor.
    ''' </summary>
    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        Dim bb1, MM1, NN1, MNN1 As Integer
        Dim bs1 As String
        If ComboBox2.SelectedIndex = 0 Then
            NN1 = 350
            MNN1 = 390
        Else
            NN1 = 400
            MNN1 = 520
        End If
        Try
            MM1 = CInt(TextBox4.Text)
            bb1 = CInt(TextBox3.Text)
        Catch ex As Exception
            bb1 = 0
            MM1 = 479
        End Try
        Select Case bb1
            Case Is < NN1
                bb1 = NN1
                FormMsgBox(LSS(1628), 6, LS(1629, LSp), 400, 160)
            Case Is > MM1
                bb1 = NN1
                FormMsgBox(LSS(1628), 6, LS(1630, LSp), 400, 160)
            Case Else
        End Select
        TextBox3.Text = bb1
        ' Only the second and third decimal digits are kept and read as hex digits: 435 becomes
        ' "35", then &H35 in W1FC0(11). Button1 rebuilds the text by putting W1FC0(10) before
        ' NUMtoHEX of this byte.
        bs1 = bb1.ToString
        bs1 = "&H" & Mid(bs1, 2, 2)
        W1FC0(11) = CByte(bs1)
    End Sub
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
    End Sub
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        e.KeyChar = KeyPressNumber(e.KeyChar, TextBox4.Text)
        If e.KeyChar = Chr(13) Then TextBox4_Leave(sender, e)
    End Sub
    ''' <summary>
    ''' Checks the high limit: above the band ceiling MNN1, or below the low limit in TextBox3, it
    ''' is reset to MNN1 with a message. W1FC0(13) gets the same digit encoding as in
    ''' TextBox3_Leave, e.g. 470 becomes &amp;H70.
    ''' </summary>
    Private Sub TextBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
        Dim mm1, NN1 As Integer, bb1 As Integer, bs1 As String
        Dim MNN1 As Integer
        If ComboBox2.SelectedIndex = 0 Then
            NN1 = 350
            MNN1 = 390
        Else
            NN1 = 400
            MNN1 = 520
        End If
        Try
            mm1 = CInt(TextBox3.Text)
            bb1 = CInt(TextBox4.Text)
        Catch ex As Exception
            bb1 = 0
        End Try
        Select Case bb1
            Case Is > MNN1
                bb1 = MNN1
                FormMsgBox(LSS(1628), 6, LS(1631, LSp), 400, 160)
            Case Is < mm1
                bb1 = MNN1
                FormMsgBox(LSS(1628), 6, LS(1630, LSp), 400, 160)
            Case Else
        End Select
        TextBox4.Text = bb1
        bs1 = bb1.ToString
        bs1 = "&H" & Mid(bs1, 2, 2)
        W1FC0(13) = CByte(bs1)
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' After Connect_UV5R, SCsend1 requests go out with ROtherAddr bytes 1F00, 1F40, 1F80 and 1FC0,
    ''' then 1EC0 and 0E40. Each request is logged through DSTFF, and any failed one jumps to ER1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click   '读取
        PG.Value = 0
        PG.Maximum = 25
        PG.Visible = True
        OtherRmsg.Text = LS(1639, LSp)
        Try
            PanelBN.Enabled = False
            PG.Value += 1
            Runcode = Connect_UV5R(3)
            If RunNG Then GoTo ER1
            ROtherAddr(1) = &H1F : ROtherAddr(2) = 0
            If Not SCsend1(ROtherAddr, 4, RwLatency, RWCycles, &H44, "") Then GoTo ER1
            DSTFF(True, ">> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            PG.Value += 1
            ROtherAddr(2) = &H40
            If Not SCsend1(ROtherAddr, 4, RwLatency, RWCycles, &H44, "") Then GoTo ER1
            DSTFF(True, ">> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            PG.Value += 1
            ROtherAddr(2) = &H80
            If Not SCsend1(ROtherAddr, 4, RwLatency, RWCycles, &H44, "") Then GoTo ER1
            DSTFF(True, ">> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            PG.Value += 1
            ROtherAddr(2) = &HC0
            If Not SCsend1(ROtherAddr, 4, RwLatency, RWCycles, &H44, "") Then Runss = "握手命令失败 " & RRss : GoTo ER1
            DSTFF(True, ">> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            PG.Value += 1
            ' Only the rr contents after the 1FC0 request are kept here: rr(4..19) lands in
            ' W1FC0(4..19).
            For I As Integer = 0 To 15
                W1FC0(I + 4) = rr(I + 4)
            Next I
            ' Byte 2 is still &HC0, so this request uses 1EC0; afterwards rr(36..51) fills
            ' W1EE0(4..19).
            ROtherAddr(1) = &H1E
            If Not SCsend1(ROtherAddr, 4, RwLatency, RWCycles, &H44, "") Then Runss = "握手命令失败 " & RRss & WWss : GoTo ER1
            DSTFF(True, ">> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            PG.Value += 1
            For I As Integer = 0 To 15
                W1EE0(I + 4) = rr(I + 36)
            Next I
            ROtherAddr(1) = &HE : ROtherAddr(2) = &H40 '读取第2行
            If Not SCsend1(ROtherAddr, 4, RwLatency, RWCycles, &H44, "") Then Runss = "握手命令失败 " & RRss & WWss : GoTo ER1
            DSTFF(True, ">> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            PG.Value += 1
            ' rr(20..35) fills WD(0..15, 229), which includes the two bytes shown in TextBox7.
            For I As Integer = 0 To 15
                WD(I, 229) = rr(I + 20)
            Next I

            ' TX45 is sent only when Runcode from Connect_UV5R is set; otherwise the read counts
            ' as failed even though every request succeeded.
            If Runcode Then
                PG.Value = PG.Maximum
                Runcode = SCsend1(TX45, 1, RwLatency, RWCycles, 1, "")
            Else
                GoTo ER1
            End If
            ' The controls are repainted from the arrays just filled. The CheckBox1 and CheckBox2
            ' handlers write the same values back unless Forminit is set.
            If W1FC0(4) = 0 Then
                CheckBox1.Checked = 0
            Else
                CheckBox1.Checked = 1
            End If
            If W1FC0(9) = 0 Then
                CheckBox2.Checked = 0
            Else
                CheckBox2.Checked = 1
            End If
            Dim mmHx As String
            TextBox1.Text = "1" & NUMtoHEX(W1FC0(6))
            TextBox2.Text = "1" & NUMtoHEX(W1FC0(8))
            mmHx = W1FC0(10).ToString & NUMtoHEX(W1FC0(11))
            ' A low limit under 400 ticks the dual-band option. The above-480 option follows
            ' W1FC0(15).
            If CInt(mmHx) < 400 Then
                CheckBox4.Checked = 1
            Else
                CheckBox4.Checked = 0
            End If
            CheckBox3.Checked = (W1FC0(15) = 1)
            Dim TextStr As String = ""
            ' Rebuilds the two text fields from their seven-slot ranges, skipping zero bytes; Trim
            ' then drops the space padding written by the Leave handlers.
            For I As Integer = 4 To 10
                If W1EE0(I) <> 0 Then TextStr = TextStr & Chr(W1EE0(I))
            Next
            TextBox5.Text = Trim(TextStr.ToUpper)
            TextStr = ""
            For I As Integer = 11 To 17
                If W1EE0(I) <> 0 Then TextStr = TextStr & Chr(W1EE0(I))
            Next
            TextBox6.Text = Trim(TextStr.ToUpper)
            TextStr = ""
            ' Joins WD(2,229) and WD(3,229) as two-digit hex: &H04 and &HD2 give "04D2", which
            ' CInt("&H04D2") turns back into 1234.
            For I As Integer = 2 To 3
                If WD(I, 229) <> 0 Or TextStr <> "" Then TextStr = TextStr & Hex(WD(I, 229)).PadLeft(2, "0"c)
            Next
            ' A zero high byte was left out before the hex string is turned back into decimal.
            If TextStr <> Nothing Then TextStr = CInt("&H" & TextStr)
            TextBox7.Text = Trim(TextStr)
            PG.Value = PG.Maximum
            COMclose()
            A.TSS2.Text = LS(1636, LSp)
            OtherRmsg.Text = LS(1643, LSp)
            FormMsgBox(LS(1628, LSp), 62, LS(1637, LSp), 275, 175)
        Catch ex As Exception
            GoTo ER1
        End Try
        ' Success skips ER1, so the failure message is not shown.
        GoTo ER2
ER1:
        ' Errors from COMclose are swallowed so the failure report below always appears.
        Try
            COMclose()
        Catch ex As Exception
        End Try
        A.TSS2.Text = LS(1644, LSp)
        FormMsgBox(LS(1628, LSp), 62, LS(1644, LSp), 275, 175)
        PG.Value = 0
        PG.Visible = False
        OtherRmsg.Text = ""
ER2:
        PanelBN.Enabled = True
        ' PG.Value is non-zero here only after success, so focus returns to Button1 only in that
        ' case.
        If PG.Value <> 0 Then
            Button1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Sends W1FC0 with count &amp;H15, pauses with Sleep(200), then sends W1EE0 with count
    ''' &amp;H14, then calls WriteLine(&amp;HE50, &amp;HE5, True). Both SCsend1 calls are always
    ''' attempted.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click   '写入
        PG.Value = 0
        PG.Maximum = 25
        PG.Visible = True
        OtherRmsg.Text = LS(1639, LSp)
        PanelBN.Enabled = False
        PG.Value += 1

        Try
            Runcode = Connect_UV5R(3)
            If RunNG Then GoTo ER1
            Runcode = SCsend1(W1FC0, &H15, RwLatency, RWCycles, 1, "06") '校正参数
            DSTFF(True, " 握手 >> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            Sleep(200)
            ' ANDing Runcode means a failure of either send makes the whole write fail at the
            ' check below.
            Runcode = SCsend1(W1EE0, &H14, RwLatency, RWCycles, 1, "06") And Runcode '校正参数
            DSTFF(True, " 握手 >> " & WWss & "  << " & RRss & "  T" & TT1, Tnow9, False)
            ReDim WW(&H14)
            If Not WriteLine(&HE50, &HE5, True) Then GoTo ER1
            If Runcode Then
                PG.Value = PG.Maximum
                Runcode = SCsend1(TX45, 1, RwLatency, RWCycles, 1, "")
            Else
                GoTo ER1
            End If
            PG.Value = PG.Maximum
            COMclose()
            A.TSS2.Text = LS(1636, LSp)
            OtherRmsg.Text = LS(1638, LSp)
            FormMsgBox(LSS(1628), 61, LS(1638, LSp), 275, 175)
        Catch ex As Exception
            GoTo ER1
        End Try
        GoTo ER2
ER1:
        Try
            COMclose()
        Catch ex As Exception
        End Try
        A.TSS2.Text = LS(1644, LSp)
        FormMsgBox(LSS(1628), 61, LS(1644, LSp), 275, 175)
        PG.Visible = False
        OtherRmsg.Text = ""
ER2:
        PanelBN.Enabled = True
        ' PG stays visible only on success, so focus goes to Button3 only in that case.
        If PG.Visible Then
            Button3.Focus()
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged   'U185
        ' Forminit keeps this handler from changing W1FC0(4) while the form is being set up.
        If Forminit Then Exit Sub
        If CheckBox1.Checked = True Then
            W1FC0(4) = 1
        Else
            W1FC0(4) = 0

        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged  'U185
        ' Forminit keeps this handler from changing W1FC0(9) while the form is being set up, just
        ' as in CheckBox1.
        If Forminit Then Exit Sub
        If CheckBox2.Checked = True Then
            W1FC0(9) = 1
        Else
            W1FC0(9) = 0
        End If
    End Sub
End Class
