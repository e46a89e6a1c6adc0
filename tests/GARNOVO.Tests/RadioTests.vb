''' <summary>
''' Program > Read and Write over the serial line COM1 of the settings file, with the radio
''' stand-in (stubs/radio-line.sh) on the other end; and the port list.
''' </summary>
Public Class RadioTests
    Implements IDisposable

    Private ReadOnly Memory As String = IO.Path.Combine(IO.Path.GetTempPath(), "garnovo-radio-" & Guid.NewGuid().ToString("N") & ".dat")

    ''' <summary>Starts or stops the radio line on COM1 in the program's folder.</summary>
    Private Sub Line(ParamArray Words() As String)
        ' The loop climbs from the test binaries' folder until it finds one that holds
        ' stubs/radio-line.sh; exit code 0 is asserted so that a failed start or stop fails the
        ' test.
        Dim Root = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(Root, "stubs", "radio-line.sh"))
            Root = IO.Path.GetDirectoryName(Root.TrimEnd("/"c))
        Loop
        Dim P = Process.Start(New ProcessStartInfo("bash", """" & IO.Path.Combine(Root, "stubs", "radio-line.sh") & """ " & String.Join(" ", Words)) With {.UseShellExecute = False})
        P.WaitForExit()
        Assert.Equal(0, P.ExitCode)
    End Sub

    ''' <summary>
    ''' Dispose runs after every test, stopping the line whether or not that test started it, and
    ''' then removes the memory file.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Line("stop", Environment.CurrentDirectory)
        IO.File.Delete(Memory)
    End Sub

    ''' <summary>Program > Read or Write, its OK, and the result message's OK; gives the message.</summary>
    Private Function Transfer(Item As ToolStripMenuItem) As String
        Dim Shown As String = Nothing
        ' The AFRW handler clicks OK and, if the form is still shown after that, Cancel; the AFMsg
        ' handler keeps Label2's text and dismisses the message.
        UI.Answering(Sub() Item.PerformClick(),
                     UI.Dialog(Of AFRW)(Sub(D)
                                            D.BNok.PerformClick()
                                            If D.Visible Then D.BNcancel.PerformClick()
                                        End Sub),
                     UI.Dialog(Of AFMsg)(Sub(D)
                                             Shown = D.Label2.Text
                                             D.Button1.PerformClick()
                                         End Sub))
        Return Shown
    End Function

    <Fact>
    Sub WriteThenReadGivesTheSameImage()
        Line("start", Environment.CurrentDirectory, "1", Memory)
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   F.AFCH.DGV(13, 0).Value = "RADIO"
                   F.AFCH.DGV(12, 3).Value = "ON"
                   ' Changing a name, column 12 of row 3 and clearing row 15 makes the written
                   ' image differ from the default in both the channel rows and the name rows.
                   DGVclearline(15)
                   Dim Written = UI.Image()
                   Assert.Equal(LSS(1673), Transfer(F.A.WriteMenuItem))
                   Assert.False(F.AFRW.Visible)
                   Dim Radio = IO.File.ReadAllLines(Memory)
                   For Each R In {0, 3, 14, 128, 203, 241, 256}
                       Assert.Equal(String.Join(" ", Enumerable.Range(0, 16).Select(Function(P) Written(P, R))), Radio(R))
                   Next

                   ' After File > New, the read has to bring back the written values; rows 0–15
                   ' and 128–271 (144 rows from 128) are compared.
                   F.A.NewToolStripMenuItem.PerformClick()
                   Assert.Equal(LSS(1637), Transfer(F.A.ReadMenuItem))
                   Dim Read = UI.Image()
                   For Each R In Enumerable.Range(0, 16).Concat(Enumerable.Range(128, 144))
                       For P As Integer = 0 To 15
                           Assert.Equal(Written(P, R), Read(P, R))
                       Next
                   Next
                   Assert.Equal("RADIO", F.AFCH.DGV(13, 0).Value)
                   Assert.Equal("ON", F.AFCH.DGV(12, 3).Value)
                   Assert.Equal("", F.AFCH.DGV(2, 15).Value)
               End Sub)
    End Sub

    <Fact>
    Sub RefusedHandshakeEndsTheReadWithFailure()
        ' With start-mute the handshake is refused, so the read ends with message 1647 and status
        ' 1646, and the grid keeps its default frequency.
        Line("start-mute", Environment.CurrentDirectory, "1")
        UI.Run(Sub()
                   F.A.NewToolStripMenuItem.PerformClick()
                   Assert.Equal(LSS(1647), Transfer(F.A.ReadMenuItem))
                   Assert.Equal(LSS(1646), F.A.TSS2.Text)
                   Assert.Equal("446.00625", F.AFCH.DGV(2, 0).Value.ToString())
               End Sub)
    End Sub

    <Fact>
    Sub PortListLeavesOutNamesThatAreNotComN()
        UI.Run(Sub()
                   ' Only names of the form COM followed by digits may appear in the list box, and
                   ' the item count must equal ComListn as set by Get_PortName.
                   Get_PortName()
                   Assert.All(F.AFcom.ListBox1.Items.Cast(Of String), Sub(N) Assert.Matches("^COM[0-9]+$", N))
                   Assert.Equal(ComListn, F.AFcom.ListBox1.Items.Count)
               End Sub)
    End Sub
End Class
