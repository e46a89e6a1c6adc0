''' <summary>
''' File > Save and File > Open through the program's own file dialogs, and a file that is not a
''' channel file.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' Each call gives a new name under the temp folder, so no test shares or reuses another test's
    ''' file.
    ''' </summary>
    Private Function TempFile() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "garnovo-" & Guid.NewGuid().ToString("N") & ".dat")
    End Function

    <Fact>
    Sub SaveThenOpenGivesTheSameImageAndGrid()
        UI.Run(Sub()
                   Dim Path = TempFile()
                   F.A.NewToolStripMenuItem.PerformClick()
                   ' A name cell and row 228 position 4 are changed so that the saved image
                   ' differs from the default; File > New between the save and the open shows that
                   ' the open brought them back.
                   F.AFCH.DGV(13, 1).Value = "SAVED"
                   WD(4, 228) = 2
                   Dim Saved = UI.Image()
                   F.A.SFD.FileName = Path
                   UI.Answering(Sub() F.A.SaveToolStripMenuItem.PerformClick(), UI.FileDialog(Path))
                   F.A.NewToolStripMenuItem.PerformClick()
                   Assert.Equal("", F.AFCH.DGV(13, 1).Value)
                   UI.Answering(Sub() F.A.OpenToolStripMenuItem.PerformClick(), UI.FileDialog(Path))
                   Assert.Equal(Saved, UI.Image())
                   Assert.Equal("SAVED", F.AFCH.DGV(13, 1).Value)
                   IO.File.Delete(Path)
               End Sub)
    End Sub

    <Fact>
    Sub OpeningAFileThatIsNotAChannelFileShowsItsMessage()
        UI.Run(Sub()
                   Dim Path = TempFile()
                   ' The file holds a single line of the numbers 1 to 20, unlike the rows of
                   ' sixteen values the image uses, and opening it must show message 1220.
                   IO.File.WriteAllText(Path, String.Join(" ", Enumerable.Range(1, 20)) & vbLf)
                   Dim Shown As String = Nothing
                   UI.Answering(Sub() F.A.OpenToolStripMenuItem.PerformClick(), UI.FileDialog(Path), UI.MessageBox(Sub(T) Shown = T))
                   Assert.Equal(LSS(1220), Shown)
                   ' File > New afterwards shows that the program still gives the default first
                   ' channel after the refused open.
                   F.A.NewToolStripMenuItem.PerformClick()
                   Assert.Equal("446.00625", F.AFCH.DGV(2, 0).Value.ToString())
                   IO.File.Delete(Path)
               End Sub)
    End Sub
End Class
