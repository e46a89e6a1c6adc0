Imports System.Text

Public Class AFCH

    ''' <summary>
    ''' Cleared rows put "" into the combo cells; the grid would report that as an error.
    ''' </summary>
    Private Sub DGV_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGV.DataError
    End Sub

    ''' <summary>
    ''' A pick in a combo cell is committed at once, so it reaches WD before the cell is left.
    ''' </summary>
    Private Sub DGV_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles DGV.CurrentCellDirtyStateChanged
        If TypeOf DGV.CurrentCell Is DataGridViewComboBoxCell Then DGV.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>
    ''' Stores each edit in WD the way ReadToLoad reads it back.
    ''' </summary>
    Private Sub DGV_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellValueChanged
        If Forminit Then Exit Sub
        Dim R As Integer = e.RowIndex
        If R < 0 Then Exit Sub
        Dim EditS As String = DGV.Item(e.ColumnIndex, R).Value & ""
        Dim K As Integer
        Select Case e.ColumnIndex
            Case 2
                ' Only a cleared row takes a typed frequency; ReadToLoad's own fills find bytes 0-3 set.
                If Not WDCheckFF(R, 0, 3) Then Exit Sub
                Dim F As Double, UV As Integer
                If FreqRangeCheck1(EditS, F, UV) Then
                    ' 10 Hz units as 8 BCD digits, low byte first: 446.00625 gives 25 06 60 44.
                    Dim S As String = Format(Math.Round(F * CHdotN), "00000000")
                    For K = 0 To 3
                        WD(K, R) = CByte(Val("&H" & Mid(S, 7 - 2 * K, 2)))
                    Next
                    ReadToLoad()
                Else
                    DGVclearline(R)
                End If
            Case 6 To 12
                K = CType(DGV.Columns(e.ColumnIndex), DataGridViewComboBoxColumn).Items.IndexOf(EditS)
                If K < 0 Then Exit Sub
                Select Case e.ColumnIndex
                    Case 6
                        WDbits(R, 14, 1, K)
                    Case 7
                        WDbits(R, 15, &H40, IIf(K = 0, &H40, 0))
                    Case 8
                        WDbits(R, 15, 3, K)
                    Case 9
                        WDbits(R, 15, 8, K * 8)
                    Case 10
                        WDbits(R, 15, 4, K * 4)
                    Case 11
                        WDbits(R, 14, 4, K * 4)
                    Case 12
                        WDbits(R, 14, 2, K * 2)
                End Select
            Case 13
                ' At most CHnameLen bytes of code page 936, padded with spaces; an empty name is all 255.
                Dim B() As Byte = Encoding.GetEncoding(936).GetBytes(EditS)
                For K = 0 To CHnameLen - 1
                    If B.Length = 0 Then
                        WD(K, 256 + R) = 255
                    ElseIf K < B.Length Then
                        WD(K, 256 + R) = B(K)
                    Else
                        WD(K, 256 + R) = 32
                    End If
                Next
                CHacN(R) = EditS.Length
        End Select
    End Sub

    ''' <summary>
    ''' The bits of Mask in byte P of row R take V; the other bits stay.
    ''' </summary>
    Private Sub WDbits(R As Integer, P As Integer, Mask As Integer, V As Integer)
        WD(P, R) = (WD(P, R) And Not Mask) Or (V And Mask)
    End Sub

    ''' <summary>
    ''' The decode and encode cells of a valid channel are picked from CTCDCS, laid over the cell;
    ''' it hides again when another cell is entered or it loses the focus.
    ''' </summary>
    Private Sub DGV_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellEnter
        CTCDCS.Visible = False
        If e.ColumnIndex < 4 Or e.ColumnIndex > 5 Or e.RowIndex < 0 Then Exit Sub
        If DGV.Item(e.ColumnIndex, e.RowIndex).ReadOnly Then Exit Sub
        Dim Rc As Rectangle = DGV.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
        Forminit = True
        With CTCDCS
            .SetBounds(DGV.Left + Rc.X, DGV.Top + Rc.Y, Rc.Width, Rc.Height)
            .SelectedItem = DGV.Item(e.ColumnIndex, e.RowIndex).Value
            .Visible = True
            .BringToFront()
        End With
        Forminit = False
    End Sub

    Private Sub CTCDCS_Leave(sender As Object, e As EventArgs) Handles CTCDCS.Leave
        CTCDCS.Visible = False
    End Sub

    ''' <summary>
    ''' Column 4 keeps its tone in bytes 8-9, column 5 in bytes 10-11.
    ''' </summary>
    Private Sub CTCDCS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CTCDCS.SelectedIndexChanged
        If Forminit Then Exit Sub
        Dim I As Integer = CTCDCS.SelectedIndex
        Dim C As Integer = DGV.CurrentCell.ColumnIndex
        Dim R As Integer = DGV.CurrentCell.RowIndex
        If I < 0 Or C < 4 Or C > 5 Then Exit Sub
        DGV.Item(C, R).Value = CTCIndex(I)
        WD(8 + (C - 4) * 2, R) = CTCD0(I)
        WD(9 + (C - 4) * 2, R) = CTCD1(I)
    End Sub
End Class
