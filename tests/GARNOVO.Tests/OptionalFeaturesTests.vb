''' <summary>
''' Edit > Optional Features (F6): the screen joined to its form events, and every setting it shows
''' stored the way ReadToLoad_Optional reads it.
''' </summary>
Public Class OptionalFeaturesTests
    <Fact>
    Sub OpeningTheScreenLeavesTheChannelsAsTheyWereAfterSave()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   Dim Before = UI.Image()
                   ' Opening the screen and leaving it with Button2 must leave the image
                   ' byte-for-byte as it was, with the grid still at 16 rows.
                   F.A.OFMenuItem.PerformClick()
                   UI.Pump()
                   Assert.True(F.AFoptional.Visible)
                   ' TextBox1 shows 16, matching the grid's row count.
                   Assert.Equal("16", F.AFoptional.TextBox1.Text)
                   UI.Pump()
                   F.AFoptional.Button2.PerformClick()
                   Assert.Equal(Before, UI.Image())
                   Assert.Equal(16, F.AFCH.DGV.RowCount)
                   Assert.Equal("446.00625", F.AFCH.DGV(2, 0).Value.ToString())

                   F.A.OFMenuItem.PerformClick()
                   UI.Pump()
                   ' Emptying TextBox1 while it has focus and then closing the form without
                   ' Button2 leaves the grid at 128 rows and the main window at 600 high; the
                   ' screen is then reopened and set back to 16 so that the default layout
                   ' returns.
                   F.AFoptional.TextBox1.Focus()
                   F.AFoptional.TextBox1.Text = ""
                   F.AFoptional.Close()
                   Assert.Equal(600, F.A.Height)
                   Assert.Equal(128, F.AFCH.DGV.RowCount)
                   F.A.OFMenuItem.PerformClick()
                   UI.Pump()
                   F.AFoptional.TextBox1.Text = "16"
                   F.AFoptional.Button2.PerformClick()
                   ' File > New at the end resets the image after the row-count changes.
                   F.A.NewToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub EachKindOfSettingStandsInTheImageAndComesBack()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   F.A.OFMenuItem.PerformClick()
                   UI.Pump()
                   With F.AFoptional
                       ' The controls cover check boxes, index choices and frequency boxes, and
                       ' the frequency boxes are committed on OnLeave; ComboBox26 index 2, for
                       ' example, is expected as 2 in row 228 position 4.
                       .CheckBox3.Checked = True
                       .CheckBox7.Checked = False
                       .ComboBox26.SelectedIndex = 2
                       .ComboBox15.SelectedIndex = 9
                       .ComboBox20.SelectedIndex = 25
                       .TextBox2.Text = "145.5"
                       UI.Raise(.TextBox2, "OnLeave", EventArgs.Empty)
                       ' SideKeys is captured between the two frequency entries, so the assert
                       ' after TextBox5's leave shows that that entry left row 242 positions 10,
                       ' 11, 14 and 15 unchanged.
                       Dim SideKeys = {WD(10, 242), WD(11, 242), WD(14, 242), WD(15, 242)}
                       .TextBox5.Text = "145.5"
                       UI.Raise(.TextBox5, "OnLeave", EventArgs.Empty)
                       Assert.Equal(SideKeys, {WD(10, 242), WD(11, 242), WD(14, 242), WD(15, 242)})
                       Assert.Equal(1, CInt(WD(13, 228)))
                       Assert.Equal(&H9, CInt(WD(10, 228)))
                       Assert.Equal(2, CInt(WD(4, 228)))
                       Assert.Equal({CTCD0(9), CTCD1(9)}, {WD(6, 241), WD(7, 241)})
                       Assert.Equal(New Byte() {0, 0, 1, 2, 5}, Enumerable.Range(1, 5).Select(Function(P) WD(P, 241)).ToArray())
                       ' Row 240 positions 8–15 hold 145.5 as 145.50000 without its point, one
                       ' digit per byte: 1 4 5 5 0 0 0 0.
                       Assert.Equal(New Byte() {1, 4, 5, 5, 0, 0, 0, 0}, Enumerable.Range(8, 8).Select(Function(P) WD(P, 240)).ToArray())

                       ' Forminit is set while the controls are scrambled, so the read-back below
                       ' can pass only if these changes did not reach the image;
                       ' ReadToLoad_Optional must then restore every control from the bytes
                       ' written above.
                       Forminit = True
                       .CheckBox3.Checked = False
                       .CheckBox7.Checked = True
                       .ComboBox26.SelectedIndex = 0
                       .ComboBox15.SelectedIndex = 0
                       .ComboBox20.SelectedIndex = 0
                       .TextBox2.Text = ""
                       Forminit = False
                       ReadToLoad_Optional()
                       Assert.True(.CheckBox3.Checked)
                       Assert.False(.CheckBox7.Checked)
                       Assert.Equal(2, .ComboBox26.SelectedIndex)
                       Assert.Equal(9, .ComboBox15.SelectedIndex)
                       Assert.Equal(25, .ComboBox20.SelectedIndex)
                       ' The frequency comes back with five decimals, so "145.5" reads back as
                       ' "145.50000".
                       Assert.Equal("145.50000", .TextBox2.Text)
                       UI.Pump()
                       .Button2.PerformClick()
                   End With
               End Sub)
    End Sub

    <Fact>
    Sub DefaultButtonSetsTheDefaultChoices()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   F.A.OFMenuItem.PerformClick()
                   UI.Pump()
                   With F.AFoptional
                       ' Non-default choices are set first, so each assert below shows that
                       ' Button1 changed them: ComboBox1 goes to 12, ComboBox26 to 5, RadioButton1
                       ' is checked and TextBox2 becomes 150.12500.
                       .ComboBox1.SelectedIndex = 0
                       .ComboBox26.SelectedIndex = 1
                       .RadioButton2.Checked = True
                       .Button1.PerformClick()
                       Assert.Equal(12, .ComboBox1.SelectedIndex)
                       Assert.Equal(5, .ComboBox26.SelectedIndex)
                       Assert.True(.RadioButton1.Checked)
                       Assert.Equal("150.12500", .TextBox2.Text)
                       ' The defaults reach the image too, not only the controls: 12 in row 226
                       ' position 9, 5 in row 228 position 4, and 0 in row 228 position 12.
                       Assert.Equal(12, CInt(WD(9, 226)))
                       Assert.Equal(5, CInt(WD(4, 228)))
                       Assert.Equal(0, CInt(WD(12, 228)))
                       UI.Pump()
                       .Button2.PerformClick()
                   End With
               End Sub)
    End Sub
End Class
