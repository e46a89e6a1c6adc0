Public Class AFMsg

    ''' <summary>
    ''' FormMsgBox returns MsgKey as the pressed button leaves it: 1 for Button1, 0 for Button1ng.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgKey = 1
        Close()
    End Sub

    Private Sub Button1ng_Click(sender As Object, e As EventArgs) Handles Button1ng.Click
        MsgKey = 0
        Close()
    End Sub
End Class
