''' <summary>
''' Lets the user pick a serial port from ListBox1 and applies it to A.SerialPort1. Each time the
''' form is activated it reruns the refresh handler, which calls Get_PortName and then looks at how
''' many entries the list has. With exactly two entries, it selects the second when the first is
''' COM1 and the first otherwise, and enables OK. With no entries, focus goes to the refresh button.
''' With any other count, it selects the entry equal to the current port name, if there is one. OK
''' calls COM_change and then closes. COM_change does nothing when nothing is selected. Otherwise it
''' sets the port name and the status text, and stores the text after the first three characters in
''' SaveComport, so COM12 gives 12. It then rewrites the settings file and logs the change, and any
''' exception is discarded. F4 in the port selector and Cancel both close the form without applying
''' anything.
''' </summary>
Public Class AFcom

    Private Sub AFcom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub AFcom_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        BNrefind_Click(sender, e)
    End Sub

    Private Sub COMSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles COMSelect.KeyDown
        If e.KeyCode = Keys.F4 Then Close()
    End Sub

    Private Sub COMSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMSelect.SelectedIndexChanged
        If Forminit Then
        End If
    End Sub

    Private Sub BNok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNok.Click
        COM_change()
        Close()
    End Sub

    Public Sub COM_change()
        Dim PortText As String
        Dim Index As Integer = ListBox1.SelectedIndex
        If Not Index = -1 Then
            Try
                PortText = ListBox1.Text
                A.SerialPort1.PortName = PortText
                A.TSS3.Text = PortText
                SaveComport = Mid(PortText, 4, Len(PortText) - 3)
                Setting_Resave()
                DSTFF(True, "回存Setting.ini , Comport=" & PortText, 0, False)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub BNrefind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNrefind.Click
        Get_PortName()
        With ListBox1
            Select Case .Items.Count
                Case 2
                    If .Items(0) = "COM1" Then
                        .SelectedIndex = 1
                    Else
                        .SelectedIndex = 0
                    End If
                    BNok.Enabled = True
                    BNok.Focus()
                Case 0
                    BNrefind.Focus()
                Case Else
                    Dim i As Integer = 0
                    For Each PortItem As String In .Items
                        If PortItem = A.SerialPort1.PortName Then
                            .SelectedIndex = i
                            Exit For
                        End If
                        i += 1
                    Next
                    .Focus()
            End Select
        End With
    End Sub

    Private Sub BNcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNcancel.Click
        Close()
    End Sub

End Class
