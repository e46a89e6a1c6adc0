''' <summary>
''' The DTMF screen (F7) stores its codes and ID where and how the readers find them; the function
''' screen (F9) shows what the image holds.
''' </summary>
Public Class DtmfAndFunctionTests
    ''' <summary>
    ''' Gives positions P1 to P2 of image row R, both included; for example, Row(179, 0, 4) gives
    ''' five bytes.
    ''' </summary>
    Private Function Row(R As Integer, P1 As Integer, P2 As Integer) As Byte()
        Return Enumerable.Range(P1, P2 - P1 + 1).Select(Function(P) WD(P, R)).ToArray()
    End Function

    ''' <summary>
    ''' File &gt; New comes first, so each test starts from the default image before the DTMF screen
    ''' is opened; Visible is asserted so that a screen that fails to open stops the test here.
    ''' </summary>
    Private Sub OpenDtmf()
        F.A.NewToolStripMenuItem.PerformClick()
        F.A.DTMFMenuItem.PerformClick()
        UI.Pump()
        Assert.True(F.AFDTMF.Visible)
    End Sub

    <Fact>
    Sub TypedCodeAndIdAreStoredAsDigitsAndShowAgain()
        UI.Run(Sub()
                   OpenDtmf()
                   With F.AFDTMF
                       .DGV.CurrentCell = .DGV(1, 3)
                       .TextBox1.Text = "1234"
                       ' Enter, character 13, in TextBox1 stores the code of the current grid row:
                       ' grid row 3 lands in image row 179 (176 + 3), one byte per digit, with 255
                       ' after the last digit.
                       UI.Raise(.TextBox1, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                       Assert.Equal(New Byte() {1, 2, 3, 4, 255}, Row(179, 0, 4))
                       .TextBoxID.Text = "123"
                       ' The ID is committed when the box loses focus, and it lands in row 203,
                       ' positions 10–14; digit places that are not used hold 255.
                       UI.Raise(.TextBoxID, "OnLostFocus", EventArgs.Empty)
                       Assert.Equal(New Byte() {1, 2, 3, 255, 255}, Row(203, 10, 14))
                       .PTToffSend.Checked = False
                       ReadToLoad()
                       Assert.Equal("1234", .DGV(1, 3).Value)
                       Assert.Equal("123", .TextBoxID.Text)
                       Assert.False(.PTToffSend.Checked)
                       UI.Pump()
                       .Close()
                   End With
               End Sub)
    End Sub

    ''' <summary>
    ''' Bytes in row 177, row 203 position 12 and row 204 position 3 are changed before Default, so
    ''' each assert below shows that Default wrote over them.
    ''' </summary>
    <Fact>
    Sub DefaultGivesTheDefaultCodesAndId()
        UI.Run(Sub()
                   OpenDtmf()
                   WD(0, 177) = 4
                   WD(12, 203) = 5
                   WD(3, 204) = 1
                   F.AFDTMF.BNDefault.PerformClick()
                   Assert.Equal(New Byte() {3, 3}, Row(204, 2, 3))
                   Assert.Equal(New Byte() {2, 0, 2, 0, 2}, Row(176, 0, 4))
                   Assert.Equal(New Byte() {255, 255, 255, 255, 255}, Row(177, 0, 4))
                   Assert.Equal(New Byte() {3, 0, 3, 0, 3}, Row(190, 0, 4))
                   ReadToLoad()
                   ' Codes are read from image rows 176 onward, one row per grid row: rows 176,
                   ' 177 and 190 show as "20202", "" and "30303" in grid rows 0, 1 and 14.
                   Assert.Equal("20202", F.AFDTMF.DGV(1, 0).Value)
                   Assert.Equal("", F.AFDTMF.DGV(1, 1).Value)
                   Assert.Equal("30303", F.AFDTMF.DGV(1, 14).Value)
                   ' Default also writes the ID: the box shows 80808, and row 203 positions 10–14
                   ' hold 8 0 8 0 8.
                   Assert.Equal("80808", F.AFDTMF.TextBoxID.Text)
                   Assert.Equal(3, F.AFDTMF.ComboBox2.SelectedIndex)
                   Assert.Equal(New Byte() {8, 0, 8, 0, 8}, Row(203, 10, 14))
                   UI.Pump()
                   F.AFDTMF.Close()
               End Sub)
    End Sub

    <Fact>
    Sub FunctionScreenShowsTheImageAndZeroesAByteOutOfRange()
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   ' The 3 and the 1 set here are expected back as ComboBox1 index 3 and a checked
                   ' CheckBox1; the 200 at row 42 position 6 must show as index 0 and also be
                   ' written back to the image as 0.
                   WD(5, 42) = 3
                   WD(6, 42) = 200
                   WD(7, 46) = 1
                   Dim Timer As Integer, Vox As Integer, VoxOn As Boolean
                   ' The menu click opens AFfunction as a dialog, so its state is read, and the
                   ' dialog closed, inside the handler given to UI.Answering; the asserts run once
                   ' the click returns.
                   UI.Answering(Sub() F.A.FunctionMenuItem.PerformClick(),
                                UI.Dialog(Of AFfunction)(Sub(D)
                                                             Timer = D.ComboBox1.SelectedIndex
                                                             Vox = D.ComboBox2.SelectedIndex
                                                             VoxOn = D.CheckBox1.Checked
                                                             D.Close()
                                                         End Sub))
                   Assert.Equal(3, Timer)
                   Assert.Equal(0, Vox)
                   Assert.True(VoxOn)
                   Assert.Equal(0, CInt(WD(6, 42)))
               End Sub)
    End Sub
End Class
