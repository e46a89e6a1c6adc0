''' <summary>
''' Edits settings held in the shared WD array: the fifteen grid rows map to records 176 to 190, and
''' the ID box, the two PTT check boxes and two combo boxes write into records 203 and 204. Load
''' fills the grid while the shared Forminit flag is set, so the change handlers that check it skip
''' writing back during setup. Column 1 of the grid is edited through the floating TextBox1 instead
''' of the grid's own editor: entering the cell places the box over it, Enter or losing focus copies
''' the text into the cell, and DGV_CellValueChanged then stores it with DTMFtoWD. Escape hides the
''' box without copying, and scrolling or moving to several other controls also hides it.
''' </summary>
Public Class AFDTMF
    Public TextEditCell1 As DataGridViewTextBoxEditingControl
    Public DTMFCI, DTMFRI As Integer


    Private Sub AFDTMF_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.MdiParent = A
        Me.Width = 600
        Me.Height = 550

        DTMFDGV_Clear()
        OBJ_init()

        ' Forminit stays True until the grid is filled, so setting cell values here does not reach
        ' DGV_CellValueChanged's write-back and store the same data again.
        Forminit = True '值改变时不执行某条语句.
        Dim S As String
        For i As Integer = 0 To 14
            ' Row i shows record 176 + i, so rows 0 to 14 cover records 176 to 190, the same
            ' records that DGV_CellValueChanged writes.
            S = WDtoSSS(176 + i, 0, 4)
            DGV.Item(1, i).Value = S
        Next


        Forminit = False
        BNDefault.Focus()
        LangChanged_DTMF()
        ReadToLoad()

    End Sub

    Private Sub AFDTMF_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub BNDefault_Click(sender As Object, e As EventArgs) Handles BNDefault.Click
        DTMF_Default()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Forminit = True Then Exit Sub
        WD(2, 204) = ComboBox1.SelectedIndex
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Forminit = True Then Exit Sub
        WD(3, 204) = ComboBox2.SelectedIndex
    End Sub


    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged

    End Sub

    Private Sub PTTONSend_CheckedChanged(sender As Object, e As EventArgs) Handles PTTONSend.CheckedChanged
        If Forminit = True Then Exit Sub
        ' Bit 0 of byte 15 holds this option: Or 1 sets it and And 254 clears only that bit. For
        ' example, a byte of 2 becomes 3 when checked and returns to 2 when unchecked.
        If PTTONSend.Checked Then WD(15, 203) = WD(15, 203) Or 1 Else WD(15, 203) = WD(15, 203) And 254
    End Sub

    Private Sub PTToffSend_CheckedChanged(sender As Object, e As EventArgs) Handles PTToffSend.CheckedChanged
        If Forminit = True Then Exit Sub
        ' Bit 1 of the same byte belongs to this box: Or 2 sets it and And 253 clears it, leaving
        ' bit 0 from PTTONSend as it was.
        If PTToffSend.Checked Then WD(15, 203) = WD(15, 203) Or 2 Else WD(15, 203) = WD(15, 203) And 253
    End Sub


    Private Sub TextBoxID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxID.TextChanged

    End Sub

    Private Sub TextBoxID_GotFocus(sender As Object, e As EventArgs) Handles TextBoxID.GotFocus
        TextBox1.Visible = False
    End Sub

    Private Sub TextBoxID_LostFocus(sender As Object, e As EventArgs) Handles TextBoxID.LostFocus

        ' An empty ID is replaced by "80808" before it is stored. Each digit's value goes into
        ' record 203 starting at byte 10, so "80808" is written as 8, 0, 8, 0, 8 in bytes 10 to 14,
        ' and 255 follows a shorter ID.
        If TextBoxID.Text = "" Then TextBoxID.Text = "80808"
        Try

            Dim RowCN As Integer = TextBoxID.Text.Length
            For i As Integer = 1 To 5
                ' IIf evaluates both branches, so Mid is called even past the end of the text.
                ' There it returns an empty string, which Val turns into 0 without an error, and
                ' the 255 branch is the one used.
                WD(9 + i, 203) = IIf(i > RowCN, 255, Val(Mid(TextBoxID.Text, i, 1)))
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBoxID_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxID.KeyPress

        e.KeyChar = KeypressNUM(e.KeyChar)
        ' KeyPress fires before the character is inserted, so a sixth key clears the full
        ' five-digit ID and becomes its first digit. A key that KeypressNUM returns as vbNullChar
        ' leaves the text as it is.
        If TextBoxID.Text.Length = 5 And e.KeyChar <> vbNullChar Then TextBoxID.Text = ""
        If e.KeyChar = Chr(13) Then
        End If

    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick


    End Sub

    Private Sub DGV_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGV.DataError
    End Sub

    Private Sub DGV_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DGV.EditingControlShowing

        Dim cindex As Integer = DGV.CurrentCell.ColumnIndex
        Select Case cindex
            Case 1
                ' Only column 1 editors pass their keys through KeypressNUM, the same filter the
                ' ID box uses.
                TextEditCell1 = e.Control
                TextEditCell1.SelectAll()
                AddHandler TextEditCell1.KeyPress, AddressOf Cells_KeyPress22
        End Select
    End Sub

    Private Sub Cells_KeyPress22(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = KeypressNUM(e.KeyChar)
    End Sub

    Private Sub DGV_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellLeave
        If Forminit = True Then Exit Sub

    End Sub
    Private Sub DGV_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellValueChanged
        Dim ColumnI As Integer = e.ColumnIndex
        Dim RowI As Integer = e.RowIndex
        If Forminit = True Then Exit Sub
        Dim RC As Integer = DGV.Rows.Count
        ' RowIndex is -1 when the change is in the header row, which has no record to write.
        If RC = 0 Or RowI = -1 Then Exit Sub '只有DGV高度足够才能正确运行. 条件的顺序不能换，不然会出错.
        Dim EditS As String = DGV.Item(ColumnI, RowI).Value
        Select Case ColumnI
            Case 1
                ' Grid row r is stored in record 176 + r, the way DTMF_Default stores it: "123" is
                ' stored as 1, 2, 3, 255, 255. A cleared cell (Nothing) leaves all five at 255.
                DTMFtoWD(176 + RowI, EditS & "")

        End Select
    End Sub


    Private Sub DGV_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEnter
        Dim ColumnI As Integer = e.ColumnIndex
        Dim RowI As Integer = e.RowIndex
        If DGV.CurrentCell.ReadOnly = True Then Exit Sub


        Select Case DGV.CurrentCell.ColumnIndex
            Case 0
                TextBox1.Visible = False
                Exit Sub

            Case 1

                DGV(1, RowI).ReadOnly = True
                With TextBox1
                    ' GetCellDisplayRectangle gives grid coordinates, so DGV.Top and DGV.Left are
                    ' added to place the box over the cell within the grid's container. The extra
                    ' 5 pixels of height add a margin.
                    .Top = DGV.Top + DGV.GetCellDisplayRectangle(ColumnI, RowI, False).Y
                    .Left = DGV.Left + DGV.GetCellDisplayRectangle(ColumnI, RowI, False).X
                    .Width = DGV.GetCellDisplayRectangle(ColumnI, RowI, False).Width
                    .Height = DGV.GetCellDisplayRectangle(ColumnI, RowI, False).Height + 5
                    .Text = DGV.CurrentCell.Value
                    .Visible = True
                    .Focus()
                End With
        End Select
    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click


    End Sub

    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick
        TextBox1.Text = Trim(TextBox1.Text)
        TextBox1.SelectAll()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress


        Select Case e.KeyChar
            Case vbBack, "_", "(", ")", "-", "A" To "Z", "0" To "9", "a" To "z" '如果是对话框的话下划线是二换一的.
            Case Chr(13) '回车.
                ' The text is copied before the box is hidden. When hiding triggers
                ' TextBox1_LostFocus, the box is no longer visible, so the value is not committed
                ' a second time.
                Textbox1_Chr13()
                TextBox1.Visible = False
                FormDGV_set()
            Case Chr(9)
            Case Chr(27) 'ESC键.
                ' Forminit is raised while the box is hidden so that TextBox1_LostFocus exits at
                ' once and the typed text is dropped instead of written into the cell.
                Forminit = True
                TextBox1.Visible = False
                FormDGV_set()

                Forminit = False
        End Select
    End Sub
    Private Sub Textbox1_Chr13()
        ' Assigning the value raises DGV_CellValueChanged, which is what stores the text in WD.
        DGV.CurrentCell.Value = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Clicking either group box or the panel commits the overlay the same way as losing focus,
    ''' because these handlers share this code.
    ''' </summary>
    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus, GroupBox2.Click, GroupBox1.Click, Panel1.Click
        If Forminit = True Then Exit Sub
        If TextBox1.Visible = True Then
            Textbox1_Chr13()
        End If
        TextBox1.Visible = False
        FormDGV_set()
    End Sub

    Sub FormDGV_set()
        Dim RowI As Integer = DGV.CurrentCell.RowIndex
        Try
            ' A negative row index is clamped to row 0, and any error from selecting the cell is
            ' ignored.
            If RowI < 0 Then RowI = 0
            ' Setting Selected highlights the column 0 cell of the current row, so column 1 no
            ' longer appears selected.
            DGV.Rows(RowI).Cells(0).Selected = True

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' These events hide the overlay without copying its text into the cell.
    ''' </summary>
    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter, LS1667.Click, LS1668.Click, LS1669.Click, Panel1.Click

        TextBox1.Visible = False
    End Sub

    Private Sub DGV_Scroll(sender As Object, e As ScrollEventArgs) Handles DGV.Scroll
        TextBox1.Visible = False

    End Sub

    Private Sub PTTONSend_Enter(sender As Object, e As EventArgs) Handles PTTONSend.Enter, PTToffSend.Enter
        TextBox1.Visible = False

    End Sub

    Private Sub ComboBox1_DropDown(sender As Object, e As EventArgs) Handles ComboBox1.DropDown
        TextBox1.Visible = False
    End Sub

    Private Sub ComboBox2_DropDown(sender As Object, e As EventArgs) Handles ComboBox2.DropDown
        TextBox1.Visible = False

    End Sub
End Class
