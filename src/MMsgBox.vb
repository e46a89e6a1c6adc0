''' <summary>
''' Shows the shared AFMsg form as a modal message box in one of several numbered layouts. Because
''' the same form instance is reused, each call first puts the title, icons and buttons back to a
''' known state, parking unused buttons at Top 300 below the visible area. The Style case then moves
''' the needed controls into view and sizes and places the form. FormMsgBox returns MsgKey after the
''' dialog closes; FormMsgBoxT returns the Style it was given and pauses DT before and after
''' showing.
''' </summary>
Module MMsgBox
    ''' <summary>
    ''' Set to 99 before each FormMsgBox dialog and to 1 for Style 1. FormMsgBox reads it only after
    ''' ShowDialog returns, so any change made while the dialog is open reaches the caller.
    ''' </summary>
    Public MsgKey As Integer
    Public Function FormMsgBox(Title As String, Style As Integer, str As String, Mwidth As Integer, Mheight As Integer) As Integer

        FormMsgBoxbutton1 = 0
        ' DoEvents and the short sleep let pending window messages be handled before the form is
        ' rebuilt.
        Application.DoEvents()
        Sleep(10)
        With AFMsg
            .BNReTry.Text = LSS(1434) '"重试"//Retry
            .Button1.Text = LSS(1001) '"确定"
            .Button1ng.Text = LSS(1001) '"确定"
            MsgKey = 99
            ' These are the defaults every style starts from; styles that use Mwidth and Mheight
            ' override them.
            .Width = 300
            .Height = 160
            .StartPosition = FormStartPosition.CenterScreen
            AFMsg.Text = Title
            .PanelMSG3.Visible = False
            ' Styles 6, 51, 52, 61, 62 and 63 move PictureBox1 out to Y 300 and bring PictureBox2
            ' and Label2 in, so all three are put back here.
            .PictureBox1.Location = New Drawing.Point(14, 15)
            .PictureBox2.Location = New Drawing.Point(14, 300)
            .Label2.Text = ""
            ' FormMsgBoxT may have hidden Button1.
            .Button1.Visible = True
            ' Top 300 lies below the default 160-pixel height, so each button stays out of sight
            ' until a style moves it up.
            .BNcancel4.Top = 300
            .BNReTry.Top = 300
            .Button1.Top = 300
            .BNyes.Top = 300
            .BNno.Top = 300
            .Button1ng.Top = 300
            '是否 Yes No
            Select Case Style
                Case 1
                    .Width = Mwidth
                    .Height = Mheight
                    .StartPosition = FormStartPosition.Manual
                    ' Style 1 anchors the box near the top right of form A. With A at X 100, A's
                    ' width 800 and Mwidth 300, the box opens at X 530, 70 pixels below A's top.
                    .Location = New Drawing.Point(A.Location.X + A.Width - Mwidth - 70, A.Location.Y + 70)
                    .BNno.Top = 88
                    .BNno.Left = 180
                    .BNyes.Top = 88
                    .BNyes.Left = 85
                    .Label1.Text = "         " + str
                    .BNyes.Enabled = True
                    MsgKey = 1

                Case 2
                    .Width = Mwidth
                    .Height = Mheight
                    .StartPosition = FormStartPosition.Manual
                    ' Style 2 opens 70 pixels right of and below AFRW, with a single Button1.
                    .Location = New Drawing.Point(AFRW.Location.X + 70, AFRW.Location.Y + 70)
                    .Button1.Left = 160
                    .Button1.Top = 88
                    .Label1.Text = "         " + str
                Case 21
                    .StartPosition = FormStartPosition.Manual
                    .Location = New Drawing.Point(AFRW.Location.X + 70, AFRW.Location.Y + 70)
                    .Button1.Visible = True
                    .Label1.Text = "         " + str
                    ' Style 21 brings Retry and BNcancel4 into view. Button1 is made visible but
                    ' keeps Top 300, so it stays below the form.
                    .BNcancel4.Top = 88
                    .BNReTry.Top = 88
                    .BNReTry.Left = 85
                    .BNcancel4.Left = 180
                    .BNReTry.Focus()
                Case 213
                    ' A manual start position with no Location set means the form opens wherever
                    ' it was last placed.
                    .StartPosition = FormStartPosition.Manual
                    .Button1.Visible = True
                    ' Label1's Top and Left are never reset at the top, so later calls of styles
                    ' that do not set them keep 25, 25.
                    .Label1.Top = 25
                    .Label1.Left = 25
                    .Label1.Text = str
                Case 3
                    .Width = 320
                    .Height = 160
                    .Label1.Text = str
                    .Label1.Top = 25
                    .Label1.Left = 25
                    ' Within FormMsgBox, only style 3 shows PanelMSG3.
                    .PanelMSG3.Visible = True
                Case 4
                    ' Style 4 brings no button in, so every button stays parked at Top 300.
                    .Width = 300
                    .Height = 160
                    .Label1.Text = str
                    .Label1.Top = 25
                    .Label1.Left = 25
                Case 5
                    .Label1.Top = 25
                    .Height = 170
                    .Button1.Visible = True
                    .Button1.Top = 100
                    .Label1.Text = str
                Case 6 'other in(8槽)+RW=9
                    .StartPosition = FormStartPosition.Manual
                    ' Style 6 swaps the icons, sending PictureBox1 down and bringing PictureBox2
                    ' up. It shows the text in Label2 and clears Label1.
                    .Location = New Drawing.Point(AFother.Location.X + 210, AFother.Location.Y + 190)
                    .Width = Mwidth
                    .Height = Mheight
                    .Label1.Text = ""
                    .Label2.Text = str
                    .Label2.TextAlign = ContentAlignment.TopLeft
                    .Label2.Top = 20
                    .Label2.Left = 60
                    .Label2.Height = 57
                    .Button1.Top = 95
                    .Button1.Left = 360
                    .PictureBox1.Location = New Drawing.Point(14, 300)
                    .PictureBox2.Location = New Drawing.Point(14, 15)
                Case 51 'RW9+3=12
                    .StartPosition = FormStartPosition.Manual
                    .Location = New Drawing.Point(AFRW.Location.X + 110, AFRW.Location.Y + 60)
                    .Height = Mheight
                    .Label1.Text = ""
                    .Label2.Text = str
                    .Label2.Top = 20
                    .Label2.Left = 60
                    .Label2.Height = 30
                    .PictureBox1.Location = New Drawing.Point(14, 300)
                    .PictureBox2.Location = New Drawing.Point(14, 15)
                    .Button1.Top = 90
                    ' LSp chooses the width: 0 gives 375 with Button1 at Left 250, and 1 gives 255
                    ' with Button1 at 120. Any other value keeps width 300 and Button1's previous
                    ' Left. Mwidth is not used here.
                    Select Case LSp
                        Case 0
                            .Button1.Left = 250
                            .Width = 375
                        Case 1
                            .Button1.Left = 120
                            .Width = 255
                    End Select
                Case 52 'RW9+3=12
                    .StartPosition = FormStartPosition.Manual
                    .Location = New Drawing.Point(AFRW.Location.X + 110, AFRW.Location.Y + 60)
                    .Width = Mwidth
                    .Height = Mheight
                    .Label1.Text = ""
                    .Label2.Text = str
                    .Label2.Top = 20
                    .Label2.Left = 60
                    .Label2.Height = 30
                    .PictureBox1.Location = New Drawing.Point(14, 300)
                    .PictureBox2.Location = New Drawing.Point(14, 15)
                    ' Styles 52 and 62 show Button1ng instead of Button1.
                    .Button1ng.Top = 90
                    .Button1ng.Left = 100
                Case 61 'RW9+4=13
                    .StartPosition = FormStartPosition.Manual
                    .Location = New Drawing.Point(AFRW.Location.X + 110, AFRW.Location.Y + 60)
                    .Height = Mheight
                    .Label1.Text = ""
                    .Label2.Text = str
                    .Label2.Top = 20
                    .Label2.Left = 60
                    .Label2.Height = 30
                    .PictureBox1.Location = New Drawing.Point(14, 300)
                    .PictureBox2.Location = New Drawing.Point(14, 15)
                    .Button1.Top = 90
                    ' Style 61 matches style 51 except that its LSp 1 width is 245.
                    Select Case LSp
                        Case 0
                            .Button1.Left = 250
                            .Width = 375
                        Case 1
                            .Button1.Left = 120
                            .Width = 245
                    End Select
                Case 62 'RW9+4=13
                    .StartPosition = FormStartPosition.Manual
                    .Location = New Drawing.Point(AFRW.Location.X + 110, AFRW.Location.Y + 60)
                    .Width = Mwidth
                    .Height = Mheight
                    .Label1.Text = ""
                    .Label2.Text = str
                    .Label2.Top = 20
                    .Label2.Left = 60
                    .Label2.Height = 30
                    .PictureBox1.Location = New Drawing.Point(14, 300)
                    .PictureBox2.Location = New Drawing.Point(14, 15)
                    .Button1ng.Top = 90
                    .Button1ng.Left = 100
                Case 63 'RW9+4=13
                    .StartPosition = FormStartPosition.Manual
                    .Location = New Drawing.Point(AFother.Location.X + 110, AFother.Location.Y + 60)
                    .Width = Mwidth
                    .Height = Mheight
                    .Label1.Text = ""
                    .Label2.Text = str
                    .Label2.Top = 20
                    .Label2.Left = 60
                    .Label2.Height = 30
                    .PictureBox1.Location = New Drawing.Point(14, 300)
                    .PictureBox2.Location = New Drawing.Point(14, 15)
                    ' Button1 at Top 195 is only in view when Mheight leaves room below it.
                    .Button1.Top = 195
                    .Button1.Left = 90
                Case Else
                    ' An unknown style returns 0 without showing the form, though the resets above
                    ' have already been applied.
                    Return 0
            End Select

            ' The dialog is modal, so execution waits here until AFMsg closes.
            .ShowDialog()
        End With
        Application.DoEvents()
        Sleep(10)
        Return MsgKey
    End Function

    ''' <summary>
    ''' Sleep(DT) runs before the form is built and again after it closes. The return is always the
    ''' Style passed in, or 0 for an unknown one, not a button result.
    ''' </summary>
    Public Function FormMsgBoxT(Title As String, Style As Integer, str As String, DT As Double) As Integer
        FormMsgBoxbutton1 = 0
        Application.DoEvents()
        Sleep(DT)
        With AFMsg

            .Width = 300
            .Height = 160
            .StartPosition = FormStartPosition.CenterScreen
            AFMsg.Text = Title
            .PanelMSG3.Visible = False
            ' Button1 starts hidden at Top 70. Only styles 1, 2 and 5 show it, and style 5 moves
            ' it to Top 100.
            .Button1.Visible = False
            .Button1.Top = 70
            ' What FormMsgBox brought in is put back: its other buttons, PictureBox2 and Label2.
            .BNcancel4.Top = 300
            .BNReTry.Top = 300
            .BNyes.Top = 300
            .BNno.Top = 300
            .Button1ng.Top = 300
            .PictureBox1.Location = New Drawing.Point(14, 15)
            .PictureBox2.Location = New Drawing.Point(14, 300)
            .Label2.Text = ""

            ' Button texts are not set here, and style 1 does not place Label1, so both keep
            ' whatever an earlier call left.
            Select Case Style
                Case 1
                    .Height = 150
                    .Button1.Visible = True
                    .Label1.Text = str
                Case 2
                    .Button1.Visible = True
                    .Label1.Top = 25
                    .Label1.Left = 25
                    .Label1.Text = str
                Case 3
                    .Width = 320
                    .Height = 160
                    .Label1.Text = str
                    .Label1.Top = 25
                    .Label1.Left = 25
                    .PanelMSG3.Visible = True

                Case 4
                    .Width = 300
                    .Height = 160
                    .Label1.Text = str
                    .Label1.Top = 25
                    .Label1.Left = 25
                Case 5
                    .Label1.Top = 25
                    .Height = 170
                    .Button1.Visible = True
                    .Button1.Top = 100
                    .Label1.Text = str
                Case Else
                    Return 0
            End Select

            .ShowDialog()
        End With
        Application.DoEvents()
        Sleep(DT)
        Return Style
    End Function

End Module
