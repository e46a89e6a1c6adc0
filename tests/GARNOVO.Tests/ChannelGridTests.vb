''' <summary>
''' What the user types or picks in the channel grid reaches the memory image, as ReadToLoad reads it.
''' </summary>
Public Class ChannelGridTests
    ''' <summary>Types Text into a cell and leaves it, as a user does.</summary>
    Private Sub Type(C As Integer, R As Integer, Text As String)
        ' Making the target cell current before BeginEdit puts that cell into edit mode, and
        ' EndEdit commits the typed text the way leaving the cell does, so the grid's end-of-edit
        ' handling runs just as it does for a user.
        With F.AFCH.DGV
            .CurrentCell = .Item(C, R)
            .BeginEdit(True)
            .EditingControl.Text = Text
            .EndEdit()
        End With
    End Sub

    '''<summary>Picks item K of a combo cell's drop-down, as a user does.</summary>
    Private Sub Pick(C As Integer, R As Integer, K As Integer)
        ' The edit is left open here; the next Type or CurrentCell change moves the grid off the
        ' cell, and that commits the pick.
        With F.AFCH.DGV
            .CurrentCell = .Item(C, R)
            .BeginEdit(True)
            CType(.EditingControl, ComboBox).SelectedIndex = K
        End With
    End Sub

    ''' <summary>
    ''' Row 5 is cleared first, so only the typed frequency can make it a channel: the same four
    ''' bytes are expected in positions 0–3 and again in 4–7 of image row 5, CHac(5) becomes 1,
    ''' column 3 repeats the text, and column 2 turns read-only while column 13 stays editable.
    ''' </summary>
    <Fact>
    Sub FrequencyTypedIntoAClearedRowMakesAChannel()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   DGVclearline(5)
                   Type(2, 5, "446.5")
                   Assert.Equal(New Byte() {&H0, &H0, &H65, &H44, &H0, &H0, &H65, &H44}, Enumerable.Range(0, 8).Select(Function(P) WD(P, 5)).ToArray())
                   Assert.Equal(1, CInt(CHac(5)))
                   Assert.Equal("446.5", F.AFCH.DGV(3, 5).Value.ToString())
                   Assert.Equal("UHF1", F.AFCH.DGV(1, 5).Value)
                   Assert.True(F.AFCH.DGV(2, 5).ReadOnly)
                   Assert.False(F.AFCH.DGV(13, 5).ReadOnly)
               End Sub)
    End Sub

    ''' <summary>
    ''' The three inputs are empty text, a non-number and 300; 300 parses as a number, so it checks
    ''' that a parseable value can still be refused.
    ''' </summary>
    <Theory>
    <InlineData("")>
    <InlineData("abc")>
    <InlineData("300")>
    Sub RefusedFrequencyLeavesTheRowCleared(Text As String)
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   DGVclearline(6)
                   Type(2, 6, Text)
                   ' After a refusal, row 6 must stay as DGVclearline left it: WDCheckFF holds for
                   ' positions 0 to 15, CHac is 0, the cell is empty and column 4 is still
                   ' read-only.
                   Assert.True(WDCheckFF(6, 0, 15))
                   Assert.Equal(0, CInt(CHac(6)))
                   Assert.Equal("", F.AFCH.DGV(2, 6).Value)
                   Assert.True(F.AFCH.DGV(4, 6).ReadOnly)
               End Sub)
    End Sub

    ''' <summary>
    ''' Tone cells use the shared CTCDCS combo, not a grid editor: making a column 4 or 5 cell
    ''' current shows it, and its SelectedIndex sets that cell's tone; moving to column 8 hides it.
    ''' </summary>
    <Fact>
    Sub ToneFlagAndNameStandInTheImageAndComeBack()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   Dim G = F.AFCH.DGV
                   G.CurrentCell = G(4, 2)
                   Assert.True(F.AFCH.CTCDCS.Visible)
                   Assert.Equal("OFF", F.AFCH.CTCDCS.Text)
                   F.AFCH.CTCDCS.SelectedIndex = 9
                   G.CurrentCell = G(5, 2)
                   F.AFCH.CTCDCS.SelectedIndex = 60
                   G.CurrentCell = G(8, 2)
                   Assert.False(F.AFCH.CTCDCS.Visible)
                   Pick(8, 2, 3)
                   Type(13, 2, "Base 1")

                   ' Each tone takes two bytes, from CTCD0 and CTCD1 at the chosen index: the
                   ' column 4 tone, index 9, goes to positions 8–9 and the column 5 tone, index
                   ' 60, to 10–11.
                   Assert.Equal(New Byte() {CTCD0(9), CTCD1(9), CTCD0(60), CTCD1(60)}, {WD(8, 2), WD(9, 2), WD(10, 2), WD(11, 2)})
                   ' Picking item 3 in column 8 is expected to leave 7 in position 15 of image row
                   ' 2.
                   Assert.Equal(7, CInt(WD(15, 2)))
                   ' Names are kept in image row 256 plus the grid row, here 258 for row 2 and 260
                   ' for row 4 below, as 12 ASCII bytes padded with spaces.
                   Assert.Equal("Base 1      ", Text.Encoding.ASCII.GetString(Enumerable.Range(0, 12).Select(Function(P) WD(P, 258)).ToArray()))
                   ' CHacN(2) is expected to be 6, the length of "Base 1"; once the name is
                   ' emptied it is 0.
                   Assert.Equal(6, CInt(CHacN(2)))

                   ' ReadToLoad rebuilds the grid from the image, so these values come back from
                   ' the bytes: tone index 9 is displayed as 88.5, and the name loses its padding
                   ' spaces.
                   ReadToLoad()
                   Assert.Equal("88.5", G(4, 2).Value)
                   Assert.Equal(CTCIndex(60), G(5, 2).Value)
                   Assert.Equal("3", G(8, 2).Value)
                   Assert.Equal("Base 1", G(13, 2).Value)
               End Sub)
    End Sub

    ''' <summary>
    ''' Typing a name and then clearing it proves that emptying resets row 260's bytes 0–11 and
    ''' CHacN(4), rather than only that a never-named row is blank.
    ''' </summary>
    <Fact>
    Sub EmptyNameStoresUnusedBytes()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   Type(13, 4, "X")
                   Type(13, 4, "")
                   Assert.True(WDCheckFF(260, 0, 11))
                   Assert.Equal(0, CInt(CHacN(4)))
               End Sub)
    End Sub
End Class
