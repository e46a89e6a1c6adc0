' Acts as the program's main MDI parent window: on load it makes the optional, other and DTMF
' forms its children, clears the channel and DTMF grids while the shared Forminit flag is True,
' runs FormLoad, and then shows AFCH filling the client area. Menu items, toolbar buttons and the
' form's Ctrl+R / Ctrl+W keys route to shared routines such as ReadWT, WriteWT, File_Opena,
' FileSave and LangMenuItemClick, or open modal dialogs. The child-window menu items all use the
' same minimized/normal/else switch to bring a window up. Setting_Resave runs when the window
' closes.
Partial Public Class A

    Private m_ChildFormNumber As Integer


    Private Sub A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = ProgName + " Series Program Software."
        ' These three forms become MDI children before anything shows them, so later Show calls
        ' open them inside this window rather than as separate top-level windows.
        AFoptional.MdiParent = Me
        AFother.MdiParent = Me
        AFDTMF.MdiParent = Me
        ' Forminit is True only while the two grid-clearing calls run, and it is set back to False
        ' before FormLoad.
        Forminit = True
        DGV_Clear(True)
        DTMFDGV_Clear()
        Forminit = False
        FormLoad()
        AFCH.Show()
        AFCH.MdiParent = Me
        ' Dock Fill makes AFCH take the parent's whole client area, and the resize handler below
        ' then sizes its grid.
        AFCH.Dock = DockStyle.Fill
    End Sub

    Private Sub A_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Both exit menu items call Close, which raises this event, so the settings are saved on
        ' those paths as well as when the window is closed directly.
        Setting_Resave()
    End Sub


    Private Sub A_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Only when the parent is over 1000 pixels tall does the grid follow it: a height of 1200
        ' gives 1000. At exactly 1000 or less, the grid follows AFCH instead, so an AFCH height of
        ' 600 gives 538.
        If Me.Height > 1000 Then AFCH.DGV.Height = Me.Height - 200 Else AFCH.DGV.Height = AFCH.Height - 62
    End Sub

    Private Sub ExitMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenu.Click
        Close()
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub ShowNewForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        DataLoad_Load()
        ReadToLoad()
    End Sub


    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim saveFileDialog As New SaveFileDialog
        saveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Each filter entry is a label and a pattern separated by a bar, giving two choices: *.txt
        ' first, then *.*.
        saveFileDialog.Filter = "文本文件(*.txt)|*.txt|所有文件(*.*)|*.*"
        saveFileDialog.ShowDialog(Me)

    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub BatchChannelMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BatchChannelMenuItem.Click
        AFCHbatch.ShowDialog()
    End Sub

    Private Sub HelpMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenu.Click

    End Sub

    Private Sub HelptopicsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelptopicsMenuItem.Click
        Dim path As String = "BF_english.chm"
        ' LangFlag True selects the Chinese help file, and otherwise the English one is opened;
        ' the bare file name is passed straight to Process.Start.
        If LangFlag Then path = "BF_chinese.chm"
        Process.Start(path)
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        AFabout.ShowDialog()
    End Sub

    Private Sub ViewMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewMenu.Click
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' The menu item's Checked state after the click decides whether the listed toolbar items
        ' show.
        ToolBar_visible(Me.ToolBarToolStripMenuItem.Checked)
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = Me.StatusBarToolStripMenuItem.Checked
    End Sub
    ''' <summary>
    ''' Shows or hides the named toolbar items one by one rather than the whole strip, so any item
    ''' not listed here keeps its current visibility.
    ''' </summary>
    Sub ToolBar_visible(ByVal b As Boolean)
        Me.NewToolStripButton.Visible = b
        Me.OpenToolStripButton.Visible = b
        Me.SaveToolStripButton.Visible = b
        Me.ToolStripSeparator1.Visible = b
        Me.CHeditStripButton2.Visible = b
        Me.ToolStripSeparator6.Visible = b
        Me.ToolStripREAD.Visible = b
        Me.ToolStripWRITE.Visible = b
        Me.HelpToolStripButton.Visible = b
    End Sub
    Private Sub SetupMenu_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ModelinfoMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModelinfoMenuItem1.Click
        AFmodel.ShowDialog()
    End Sub

    Private Sub LanguageMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageMenuItem1.Click
        AFlang.ShowDialog()
    End Sub

    Private Sub ComportMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComportMenuItem1.Click
        AFcom.ShowDialog()
    End Sub

    Private Sub ReadDDStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripREAD.Click, ReadMenuItem.Click
        ' Menu and toolbar reads hide AFCH's CTCDCS control first, while the Ctrl+R path in
        ' A_KeyDown calls ReadWT without hiding it.
        AFCH.CTCDCS.Visible = False
        ReadWT()
    End Sub


    Private Sub WriteDDStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripWRITE.Click, WriteMenuItem.Click
        ' As with reading, the Ctrl+W shortcut reaches WriteWT without hiding CTCDCS.
        AFCH.CTCDCS.Visible = False
        WriteWT()
    End Sub

    Private Sub MenuStrip_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MenuStrip.KeyDown

    End Sub

    Private Sub MenuStrip_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles MenuStrip.ItemClicked

    End Sub

    ''' <summary>
    ''' The channel menu item and the CHedit toolbar button both run this switch.
    ''' </summary>
    Private Sub CHinfoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHinfoMenuItem.Click, CHeditStripButton2.Click


        Try
            ' A minimized AFCH is restored. A Normal one is cycled through Minimized back to
            ' Normal and then shown, and a Maximized one falls to Case Else and is only shown. Any
            ' exception is swallowed, so a failure leaves the click with no visible effect.
            Select Case AFCH.WindowState
                    Case FormWindowState.Minimized
                        AFCH.WindowState = FormWindowState.Normal
                    Case FormWindowState.Normal
                        AFCH.WindowState = FormWindowState.Minimized
                        AFCH.WindowState = FormWindowState.Normal
                        AFCH.Show()
                    Case Else
                        AFCH.Show()
                    End Select

        Catch ex As Exception

        End Try
    End Sub


    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        File_Opena()
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click, SaveToolStripMenuItem.Click
        FileSave()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
    End Sub

    Private Sub FunctionMenuItem_Click(sender As Object, e As EventArgs) Handles FunctionMenuItem.Click
        AFfunction.ShowDialog()
    End Sub
    Private Sub ToolStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip.ItemClicked

    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
    End Sub

 
    Private Sub ReadMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadMenuItem.Click

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub A_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The two checks are independent, but one key event has a single KeyCode, so at most one
        ' of ReadWT and WriteWT runs per press.
        If e.Control = True AndAlso e.KeyCode = Keys.R Then ReadWT()
        If e.Control = True AndAlso e.KeyCode = Keys.W Then WriteWT()

    End Sub

    Private Sub WriteMenuItem_Click(sender As Object, e As EventArgs) Handles WriteMenuItem.Click

    End Sub

    Private Sub ToolStripREAD_Click(sender As Object, e As EventArgs) Handles ToolStripREAD.Click

    End Sub

    Private Sub SetupMenu1_Click(sender As Object, e As EventArgs) Handles SetupMenu.Click

    End Sub

    Private Sub AboutMenu_Click(sender As Object, e As EventArgs) Handles AboutMenu.Click
        ' This opens the same AFabout dialog as AboutMenuItem.
        AFabout.ShowDialog()
    End Sub

    Private Sub ToneMenuItem_Click(sender As Object, e As EventArgs) Handles ToneMenuItem.Click
        AFTone.ShowDialog()
    End Sub


    Private Sub A_AutoSizeChanged(sender As Object, e As EventArgs) Handles Me.AutoSizeChanged

    End Sub

    Private Sub CHNMenuItem_Click(sender As Object, e As EventArgs) Handles CHNMenuItem.Click
        ' Chinese passes 1 and True, and English passes 0 and False; the two arguments always
        ' change together.
        LangMenuItemClick(1, True)
    End Sub

    Private Sub ENGMenuItem_Click(sender As Object, e As EventArgs) Handles ENGMenuItem.Click
        LangMenuItemClick(0, False)
    End Sub

    Private Sub OFMenuItem_Click(sender As Object, e As EventArgs) Handles OFMenuItem.Click
        ' This applies the same minimized/normal/else switch as the channel window to AFoptional,
        ' and swallows exceptions the same way.
        With AFoptional
            Try
                Select Case .WindowState
                    Case FormWindowState.Minimized
                        .WindowState = FormWindowState.Normal
                    Case FormWindowState.Normal
                        .WindowState = FormWindowState.Minimized
                        .WindowState = FormWindowState.Normal
                        .Show()
                    Case Else
                        .Show()
                End Select
            Catch ex As Exception

            End Try

        End With
    End Sub

    ''' <summary>
    ''' This differs from the other child-window items: MdiParent is assigned again on every click,
    ''' and the Normal branch sets StartPosition to CenterScreen before Show.
    ''' </summary>
    Private Sub DTMFMenuItem_Click(sender As Object, e As EventArgs) Handles DTMFMenuItem.Click
        With AFDTMF
            ' A closed AFDTMF is made anew; like the first, it becomes an MDI child before it shows.
            .MdiParent = Me
            Try
                Select Case .WindowState
                    Case FormWindowState.Minimized
                        .WindowState = FormWindowState.Normal
                    Case FormWindowState.Normal
                        .WindowState = FormWindowState.Minimized
                        .WindowState = FormWindowState.Normal
                        ' StartPosition is set only on this Normal path, so the minimized and Case
                        ' Else branches leave it as it was.
                        .StartPosition = FormStartPosition.CenterScreen
                        .Show()
                    Case Else
                        .Show()
                End Select
            Catch ex As Exception

            End Try

        End With
    End Sub

    Private Sub OTHMenu_Click(sender As Object, e As EventArgs) Handles OTHMenu.Click
        Try
            ' This is the same switch again for AFother; it has no MdiParent reassignment, unlike
            ' the DTMF item.
            Select Case AFother.WindowState
                    Case FormWindowState.Minimized
                        AFother.WindowState = FormWindowState.Normal
                    Case FormWindowState.Normal
                        AFother.WindowState = FormWindowState.Minimized
                        AFother.WindowState = FormWindowState.Normal
                        AFother.Show()
                    Case Else
                        AFother.Show()
                    End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UartMenu_Click(sender As Object, e As EventArgs) Handles UartMenu.Click, TSS3.Click
        ' The UART menu and the TSS3 status item open the same AFcom dialog as ComportMenuItem1,
        ' so all three reach one port dialog.
        AFcom.ShowDialog()
    End Sub

    Private Sub TSModelBand_Click(sender As Object, e As EventArgs) Handles TSModelBand.Click

    End Sub

    Private Sub EditMenu_Click(sender As Object, e As EventArgs) Handles EditMenu.Click

    End Sub

    Private Sub StatusStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip.ItemClicked

    End Sub
End Class
