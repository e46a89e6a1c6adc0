Public Class AFdebug
    ''' <summary>
    ''' Empties the run log list and the status text; the load handler does the same reset, so the
    ''' form opens empty.
    ''' </summary>
    Private Sub BNclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNclear.Click
        RunInformationLB.Items.Clear()
        Status.Text = ""
    End Sub

    Private Sub AFdebug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RunInformationLB.Items.Clear()
        Status.Text = ""
    End Sub

    Private Sub AFdebug_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the log list 50 pixels narrower than the form whenever it resizes.
        RunInformationLB.Width = (Me.Width - 50)
    End Sub

    Private Sub BNctcToD0D1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNctcToD0D1.Click
        ' The data init runs first, then DCS_init2 with the current CTCIndex, 43 and an empty
        ' string, then the D0D1 conversion of ToneN.
        Call SC_CTCSS.CTCSS_dataInit2
        SC_CTCSS.DCS_init2(SC_CTCSS.CTCIndex, 43, "")
        SC_CTCSS.CTCSS_str_D0D1(A_dim.ToneN)    '方式2
    End Sub

    ''' <summary>
    ''' Runs the same three-step sequence as BNctcToD0D1, then calls CTCVVtoindex last.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call SC_CTCSS.CTCSS_dataInit2
        SC_CTCSS.DCS_init2(SC_CTCSS.CTCIndex, 43, "")
        SC_CTCSS.CTCSS_str_D0D1(A_dim.ToneN)    '方式2
        Call SC_CTCSS.CTCVVtoindex
    End Sub
End Class
