''' <summary>
''' Drives a radio read or write from a small dialog whose caption picks the mode: the read caption
''' runs ReadFromRadio, and the write caption repeats RW2_write.WriteFromWT. ReadFromRadio first
''' runs a handshake through Connect_Read. It then pulls 64-byte blocks over the serial link and
''' unpacks each reply into the shared WD grid with RRtoWD or RRtoWD1, advancing the progress bar
''' PG. The shared flags Runcode, MsgKey and RunClose carry results between these steps and the
''' click handler, and both exits of ReadFromRadio save settings and close the port with COMclose.
''' </summary>
Public Class AFRW
    Private Sub AFRW_Load(sender As Object, e As EventArgs) Handles Me.Load
        If AFCH.Visible = True Then AFCH.DGV.Rows.Item(0).Cells.Item(0).Selected = True
        ' Places the dialog 100 pixels right of and below form A.
        Me.Location = New System.Drawing.Point(A.Location.X + 100, A.Location.Y + 100)
        Me.BNok.Enabled = True
        Me.BNcancel.Enabled = True
        Me.PG.Value = 0

        ' The OK button caption follows the mode, read or write, held in the form caption.
        If Me.Text = LSS(1132) Then
            Me.BNok.Text = LSS(1676)
        End If
        If Me.Text = LSS(1133) Then
            Me.BNok.Text = LSS(1675)
        End If
        Label1.Text = ""
        BNok.Focus()
        RunClose = True

    End Sub
    Private Sub AFRW_Activated(sender As Object, e As EventArgs) Handles Me.Activated


    End Sub
    Private Sub AFRW_Closing(sender As Object, e As EventArgs) Handles Me.Closing
        RunClose = True
        COMclose()
    End Sub
    Private Sub AFRW_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then Me.Close()
    End Sub
    ''''''''''''''''''写击下''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub BNok_Click(sender As Object, e As EventArgs) Handles BNok.Click
        Dim i As Integer
        Dim x As Integer = 275
        Me.PanelBN.Enabled = False
        Me.Label1.Text = ""
        Select Case Me.Text

            Case LSS(1132) '读表示
                MsgKey = 9
                Try
                    Runcode = ReadFromRadio()
                Catch
                    Runcode = False
                End Try
                Try
                    If LSp = 0 Then x = 350
                    If Runcode = True Then
                        i = 1643
                        Me.Label1.Text = LSS(i)
                        Sleep(100)
                        FormMsgBox(LSS(1628), 51, LSS(1637), x, 170)
                        A.TSS2.Text = LSS(i)
                        ReadToLoad()
                    Else
                        i = 1647 '读写失败
                        Me.PanelBN.Enabled = True
                        ' While RunClose is still set from Load or Closing, a failure clears it
                        ' and returns before any failure message is shown.
                        If RunClose = True Then RunClose = False : Exit Sub
                        Me.Label1.Text = LSS(i)
                        FormMsgBox(LSS(1628), 52, LSS(i), x, 170)
                        A.TSS2.Text = LSS(i)
                        Forminit = False
                        Exit Sub
                    End If
                Catch

                End Try
            Case LSS(1133) '写表
                ' MsgKey is reset to 9 before each attempt, and writing repeats until something in
                ' the write path sets it to 0 or 1; a False result or an exception re-enables the
                ' buttons and leaves.
                Do
                    MsgKey = 9
                    Try
                        Runcode = RW2_write.WriteFromWT
                        Me.Label1.Text = LSS(1674)
                    Catch
                        Runcode = False
                    End Try
                    If Runcode = False Then
                        Me.PanelBN.Enabled = True
                        If RunClose = True Then RunClose = False : Exit Sub
                        Me.Label1.Text = LSS(1646)
                        Exit Sub
                    End If
                Loop Until MsgKey = 0 Or MsgKey = 1
                COMclose()
        End Select
        Me.PanelBN.Enabled = True
        Forminit = False

        ' The dialog closes only when MsgKey ended at 0 or 1; otherwise it stays open with its
        ' buttons enabled.
        If MsgKey = 1 Or MsgKey = 0 Then Me.Close()

        Exit Sub
    End Sub

    Private Sub BNcancel_Click(sender As Object, e As EventArgs) Handles BNcancel.Click
        Me.Close()
    End Sub
    Function WriteToRadio() As Boolean
        WriteToRadio = True

        Try
            ' An exception from Connect_UV5R sets RunNG; the port is closed either way before
            ' Runcode is returned.
            Runcode = Connect_UV5R(3)
        Catch
            RunNG = True
        End Try
        COMclose()
        Return Runcode
    End Function
    Function Connect_Read() As Boolean
        ' The three handshake steps run in order, each only if the previous one succeeded, with a
        ' 300 ms pause after the first; any failure shows one message and returns False.
        Runcode = SendHand(True, 1)
        Sleep(300)
        If Runcode = True Then Runcode = Send02(True, 1)
        If Runcode = True Then Runcode = Send06(True, 1, "06")
        If Runcode = False Then
            FormMsgBox(LSS(1628), 61, LSS(1647), 275, 175)
        End If
        Return Runcode
    End Function
    Function ReadFromRadio() As Boolean
        Dim cnt As Integer
        ' Block request template: bytes 2 and 3 get the high and low byte of each block's start
        ' address, and the last byte, 0x40, equals the 64-byte block step.
        Dim rb() As Byte = {&H6, &H53, 0, 0, &H40}
        ReadFromRadio = True
        PG.Maximum = 99
        PG.Value = 0

        Array.Clear(DAT3, 0, DAT3.Length)
        If Connect_Read() = False Then
            A.TSS2.Text = LSS(1646)
            GoTo err1
        End If
        A.TSS2.Text = LSS(1636)

        Try
            ' The first block uses its own request, ReadAddr0, and must answer with 68 bytes; its
            ' 64 data bytes fill WD columns 0 to 3.
            If SCsend1(ReadAddr0, 4, RwLatency + 40, RWCycles, 68, "") = False Then Runcode = False
            If RRn <> 68 Then Runcode = False

        Catch
            Runcode = False
        End Try
        If Runcode = False Then
            ' ReadFromRadio is set True at the top and never changed, so on failure the sent and
            ' received strings are always passed to DSTFF.
            If ReadFromRadio = True Then DSTFF(Runcode, ">>" + WWss + " ,<<" + RRss, Tnow9, False)
            GoTo err1
        End If
        If RRn = 68 Then
            If RRtoWD(0) = False Then GoTo err1
        End If

        PG.Value += 1
        For cnt = 2 To 96
            ' Only blocks 2 to 4 and 33 to 68 are fetched, so 39 requests follow the first one.
            If cnt > 4 And cnt <= 32 Or (cnt > 68) And cnt <= 96 Then Continue For

            ' Example: cnt 33 gives address 32*64 = 2048, so rb(2)=8 and rb(3)=0, and the reply
            ' fills WD columns 128 to 131.
            rb(2) = ((cnt - 1) * 64) \ 256
            rb(3) = ((cnt - 1) * 64) Mod 256
            Try
                If SCsend1(rb, 5, RwLatency + 40, RWCycles, 69, "") = False Then Runcode = False
                If RRn = 69 Then
                    If RRtoWD1((cnt - 1) * 4) = False Then GoTo err1
                    ' The 40 blocks bring the bar only to 40 of 99; it is set to its maximum after
                    ' the loop.
                    If PG.Value < PG.Maximum Then
                        PG.Value += 1
                    End If
                Else
                    Runcode = False
                End If

            Catch
                Runcode = False
            End Try
            If Runcode = False Then
                If ReadFromRadio = True Then DSTFF(Runcode, ">>" + WWss + " ,<<" + RRss, Tnow9, False)
                Exit For
            End If
        Next
        If Runcode = True Then
            PG.Value = PG.Maximum
            ' After all blocks, TX6 is sent expecting a 1-byte reply; its result lands in Runcode,
            ' but the function still returns True.
            Runcode = SCsend1(TX6, 1, RwLatency, RWCycles, 1, "")
        Else
            GoTo err1
        End If
        If RWTSave = 1 Then
            RWTime_Resave()
        End If

        RWCount = 0
        Setting_Resave()

        COMclose()
        Return True
err1:
        ' The failure exit repeats the saving and port closing of the success path, so RWCount and
        ' the settings are reset either way.
        If RWTSave = 1 Then
            RWTime_Resave()
        End If
        RWCount = 0

        Setting_Resave()

        COMclose()
        Return False

    End Function

    Public Function RRtoWD(Z As Integer) As Boolean
        Try
            ' Each of the 16 rows i gets four columns from consecutive 16-byte runs of rr starting
            ' at index 4, e.g. rr(20) lands in WD(0, Z+1); any index error returns False.
            For i = 0 To 15
                WD(i, Z) = rr(i + 4)
                WD(i, Z + 1) = rr(i + 20)
                WD(i, Z + 2) = rr(i + 36)
                WD(i, Z + 3) = rr(i + 52)
            Next
            Return True
        Catch
        End Try
        Return False
    End Function
    Public Function RRtoWD1(Z As Integer) As Boolean
        Try
            For i = 0 To 15
                ' Same layout as RRtoWD but shifted one byte, since these 69-byte replies carry
                ' data from rr(5) to rr(68).
                WD(i, Z) = rr(5 + i)
                WD(i, Z + 1) = rr(i + 21)
                WD(i, Z + 2) = rr(i + 37)
                WD(i, Z + 3) = rr(i + 53)
            Next
            Return True
        Catch
        End Try
        Return False

    End Function
End Class
