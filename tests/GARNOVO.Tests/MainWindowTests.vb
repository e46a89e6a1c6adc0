Imports GARNOVO.My.Resources

''' <summary>
''' The jobs of the main window: start, File > New, language, About, exit.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub StartShowsTheSixteenDefaultChannels()
        UI.Run(Sub()
                   ' On a fresh start, the channel form sits inside the main window with 16 rows;
                   ' the first and last default frequencies are checked in columns 2 and 3, and
                   ' the frequency header comes from the English table.
                   Assert.True(F.A.Visible)
                   Assert.True(F.AFCH.Visible)
                   Assert.Same(F.A, F.AFCH.MdiParent)
                   Assert.Equal(16, F.AFCH.DGV.RowCount)
                   Assert.Equal("446.00625", F.AFCH.DGV(2, 0).Value.ToString())
                   Assert.Equal("446.19375", F.AFCH.DGV(3, 15).Value.ToString())
                   Assert.Equal(UI.Texts(LS_English)(1010), F.AFCH.DGV.Columns(2).HeaderText)
               End Sub)
    End Sub

    <Fact>
    Sub NewPutsTheDefaultImageBack()
        UI.Run(Sub()
                   ' A grid row and an image byte are spoiled before File > New, so the loop shows
                   ' that New rewrote every image row from DataLoad.
                   DGVclearline(3)
                   WD(4, 228) = 7
                   F.A.NewToolStripMenuItem.PerformClick()
                   ' DataLoad holds the default image as text: one line per image row, with 16
                   ' space-separated decimals; it is split on LF and empty lines are dropped.
                   Dim Lines = DataLoad.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                   For R As Integer = 0 To Lines.Length - 1
                       Dim V = Lines(R).Split(" "c)
                       For P As Integer = 0 To 15
                           Assert.Equal(CByte(V(P)), WD(P, R))
                       Next
                   Next
                   Assert.Equal("446.04375", F.AFCH.DGV(2, 3).Value.ToString())
               End Sub)
    End Sub

    <Fact>
    Sub LanguageRelabelsMenusAndGridFromItsTable()
        UI.Run(Sub()
                   Dim Zh = UI.Texts(LS_Chinese), En = UI.Texts(LS_English)
                   Try
                       ' LangMenuItemClick(1, True) switches to Chinese; each label is compared by
                       ' number with UI.Texts(LS_Chinese), and the same numbers index the English
                       ' table.
                       LangMenuItemClick(1, True)
                       Assert.Equal(Zh(1101), F.A.FileMenu.Text)
                       Assert.Equal(Zh(1110), F.A.ReadMenuItem.Text)
                       Assert.Equal(Zh(1010), F.AFCH.DGV.Columns(2).HeaderText)
                       Assert.Equal(Zh(1020), F.AFCH.DGV.Columns(13).HeaderText)
                       Assert.True(F.A.CHNMenuItem.Checked)
                   Finally
                       ' Switching back through the menu in Finally keeps the window from staying
                       ' in Chinese even when an assert fails.
                       F.A.ENGMenuItem.PerformClick()
                   End Try
                   Assert.Equal(En(1101), F.A.FileMenu.Text)
                   Assert.Equal(En(1010), F.AFCH.DGV.Columns(2).HeaderText)
                   Assert.True(F.A.ENGMenuItem.Checked)
                   Assert.False(F.A.CHNMenuItem.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub AboutShowsNameAndVersion()
        UI.Run(Sub()
                   Dim Title As String = "", Version As String = ""
                   ' AFabout is read and closed from the handler while the About click is still
                   ' running, and its title and version label are kept in locals for the asserts.
                   UI.Answering(Sub() F.A.AboutMenu.PerformClick(),
                                UI.Dialog(Of AFabout)(Sub(D)
                                                          Title = D.Text
                                                          Version = D.LB2.Text
                                                          D.Close()
                                                      End Sub))
                   Assert.Equal("H777D-PMR", Title)
                   Assert.Contains("VER001.01", Version)
               End Sub)
    End Sub

    <Fact>
    Sub ClosingRewritesTheSettingsFile()
        UI.Run(Sub()
                   ' The file calls use SettingPath with backslashes turned into slashes; the
                   ' current text is kept so that Finally can write it back.
                   Dim Kept = File.ReadAllText(SettingPath.Replace("\", "/"))
                   ' Cancelling Closing keeps the main window open, yet the settings file must
                   ' still be rewritten; the file is emptied first, so its four lines can only
                   ' come from this close.
                   Dim KeepOpen As System.ComponentModel.CancelEventHandler = Sub(s, e) e.Cancel = True
                   Try
                       File.WriteAllText(SettingPath.Replace("\", "/"), "")
                       AddHandler F.A.Closing, KeepOpen
                       F.A.Close()
                       Dim Lines = File.ReadAllLines(SettingPath.Replace("\", "/"))
                       Assert.Equal(4, Lines.Length)
                       Assert.Equal("Language = English", Lines(0))
                       Assert.StartsWith("Comport = ", Lines(1))
                       ' The lines come in this order: language, port, latency and RWTSave. The
                       ' latency line must carry the current RwLatency.
                       Assert.Equal("ReadWriteLatency = " & RwLatency, Lines(2))
                       Assert.Equal("RWTSave = 0", Lines(3))
                   Finally
                       File.WriteAllText(SettingPath.Replace("\", "/"), Kept)
                       RemoveHandler F.A.Closing, KeepOpen
                   End Try
                   Assert.True(F.A.Visible)
               End Sub)
    End Sub
End Class
