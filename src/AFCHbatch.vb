''' <summary>
''' Batch-fills a range of rows in the AFCH grid from a starting receive and transmit frequency, a
''' channel spacing, a direction, and tone, power, bandwidth and flag choices. The two frequency
''' boxes are parsed and reformatted through FreqSStoCheck when they lose focus or on Enter. Enter
''' in the receive box also copies its value to the transmit box. RadioButton2 enables two up-down
''' controls for a custom channel range, whose minimums are kept linked. The OK button first fills
''' the shared CHB array, then steps through the rows writing frequencies and tones until a
''' frequency falls outside the CHUV band.
''' </summary>
Public Class AFCHbatch
    Private Sub AFCHbatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every activation, so each return to this form resets the combo boxes to their first
    ''' entries, checks RadioButton3 and sets the range back to 1..CHnum.
    ''' </summary>
    Private Sub AFCHbatch_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        UPCHno.Enabled = RadioButton2.Checked
        UPCHNomax.Enabled = RadioButton2.Checked

        CBdecode.SelectedIndex = 0
        CBencode.SelectedIndex = 0
        CBwn.SelectedIndex = 0
        CBTXpower.SelectedIndex = 0
        RadioButton3.Checked = True
        ComboBox1.SelectedIndex = 0
        UPCHno.Value = 1
        UPCHNomax.Value = CHnum
        UPCHno.Minimum = 1
        UPCHNomax.Minimum = 1
        UPCHno.Maximum = CHnum
        UPCHNomax.Maximum = CHnum
    End Sub

#Region "起始接收频率相关"
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
    End Sub
    Public Function CheckTextbox1() As Boolean
        Dim Gvalue As Double
        ' FreqSStoCheck validates the text and returns the parsed value in Gvalue. On success the
        ' box is rewritten with three integer and five decimal digits, so 12.5 becomes 012.50000.
        ' On failure the box is reset to 0.
        If FreqSStoCheck(TextBox1.Text, Gvalue) Then
            TextBox1.Text = Format(Gvalue, "000.00000")
            Return True
        Else
            TextBox1.Text = "0"
            Return False
        End If
    End Function
    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
    End Sub
    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        CheckTextbox1()
    End Sub
    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' KeyPressMHz may replace the typed character based on the current text, and the Enter
        ' test below sees the replaced character.
        e.KeyChar = KeyPressMHz(e.KeyChar, TextBox1.Text)

        If e.KeyChar = Chr(13) Then
            If CheckTextbox1() = True Then
                ' Forminit is raised only while the validated receive frequency is copied into the
                ' transmit box, so both start equal unless the transmit box is edited afterwards.
                Forminit = True

                TextBox2.Text = TextBox1.Text

                Forminit = False
            End If
        End If
    End Sub
#End Region
#Region "起始发射频率相关"
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
    End Sub
    Private Sub TextBox2_GotFocus(sender As Object, e As EventArgs) Handles TextBox2.GotFocus
    End Sub
    Public Function CheckTextbox2() As Boolean
        Dim Gvalue As Double
        If FreqSStoCheck(TextBox2.Text, Gvalue) Then
            TextBox2.Text = Format(Gvalue, "000.00000")
            Return True
        Else
            TextBox2.Text = "0"
            Return False
        End If
    End Function
    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        CheckTextbox2()
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        e.KeyChar = KeyPressMHz(e.KeyChar, TextBox2.Text)
        If e.KeyChar = Chr(13) Then
            ' Enter here only validates and reformats; nothing is copied back to the receive box.
            CheckTextbox2()
        End If
    End Sub

#End Region
    Private Sub CBwn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBwn.SelectedIndexChanged

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, and either way the range is reset to
        ' 1..CHnum. Setting UPCHno to 1 also lowers UPCHNomax.Minimum through UPCHno_ValueChanged.
        UPCHno.Enabled = RadioButton2.Checked
        UPCHNomax.Enabled = RadioButton2.Checked

        UPCHno.Value = 1
        UPCHNomax.Minimum = 1
        UPCHNomax.Maximum = CHnum
        UPCHNomax.Value = CHnum
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        UPCHno.Enabled = RadioButton2.Checked
        UPCHNomax.Enabled = RadioButton2.Checked
    End Sub

    Private Sub UPCHno_ValueChanged(sender As Object, e As EventArgs) Handles UPCHno.ValueChanged
        Try
            ' Keeps the range end no lower than its start, because raising Minimum above the
            ' current value pulls UPCHNomax up to it. Any failure here is ignored.
            UPCHNomax.Minimum = UPCHno.Value
        Catch ex As Exception
        End Try

    End Sub

    Private Sub BNCHcls_Click(sender As Object, e As EventArgs) Handles BNCHcls.Click
        DGV_cls()
    End Sub

    Private Sub AFCHbatch_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then Close()
    End Sub

    Private Sub BNok_Click(sender As Object, e As EventArgs) Handles BNok.Click
        Dim TXF, RXF As Double
        Dim fzh, fzhmax, k As Integer
        Dim chj, TXFk, RXFk As Double
        Dim jiasub As Double = 1
        Dim Offset As Double
        ' Clears CHB(0..10) first, so any index not assigned below stays 0.
        For i As Integer = 0 To 10
            CHB(i) = 0
        Next
        Try
            If FreqSStoCheck(TextBox1.Text, RXF) = False Then Exit Sub
            If FreqSStoCheck(TextBox2.Text, TXF) = False Then Exit Sub
            chj = Val(ComboBox1.Text)   '频道间隔
            If RadioButton4.Checked = True Then jiasub = -1
            CHB(3) = CBdecode.SelectedIndex
            CHB(4) = CBencode.SelectedIndex
            CHB(5) = CBTXpower.SelectedIndex
            CHB(6) = CBwn.SelectedIndex '0 narwow  1  wide
            ' These three flags are inverted: an unchecked box stores 1, and a checked box leaves
            ' 0.
            If CKscanadd.Checked = False Then CHB(7) = 1
            If CKbeatshift.Checked = False Then CHB(8) = 1
            If CKbusylockout.Checked = False Then CHB(9) = 1

            ' The up-down values are 1-based channel numbers, while grid rows are 0-based, so
            ' channel 3 is row 2.
            fzh = UPCHno.Value - 1
            fzhmax = UPCHNomax.Value - 1
            With AFCH
                For k = fzh To fzhmax
                    ' The offset counts from channel 1, not from the start of the range. Row k
                    ' gets k steps, so channel 1 gets the start frequency. Example: 25.0 kHz,
                    ' increasing, start 400.00000 MHz, range 3..5 gives 400.050, 400.075 and
                    ' 400.100.
                    Offset = chj * k / 1000.0
                    RXFk = RXF + Offset * jiasub
                    TXFk = TXF + Offset * jiasub
                    ' The first frequency outside the CHUV band ends the loop, and rows already
                    ' written keep their new values.
                    If FreqRangeCheck(RXFk, CHUV) = False Then Exit For
                    If FreqRangeCheck(TXFk, CHUV) = False Then Exit For
                    .DGV(1, k).Value = RXFk
                    .DGV(2, k).Value = TXFk
                    ' CTCtoWD is called with columns 4 and 6, row k and the decode and encode
                    ' indexes. Columns 3 and 4 then receive the tone texts as displayed.
                    CTCtoWD(4, k, CHB(3))
                    CTCtoWD(6, k, CHB(4))
                    .DGV(3, k).Value = CBdecode.Text
                    .DGV(4, k).Value = CBencode.Text
                Next
            End With
        Catch ex As Exception
            ' Any error stops the batch quietly, leaving the rows filled so far in place.
            Exit Sub
        End Try

    End Sub


End Class
