''' <summary>
''' Writes WD back to a file the user chooses. SaveDatachang first turns WD rows into DAT strings,
''' and then those DAT lines are written out.
''' </summary>
Module F_SaveFile


    Public Function FileSave() As Boolean
        With A
            .SFD.InitialDirectory = "C:\"
            If PathLoad <> "" Then .SFD.InitialDirectory = PathLoad
            .SFD.Filter = "All File(*.*)|*.*|(*.dat)|*.dat"
            .SFD.FilterIndex = 2
            If .SFD.ShowDialog() = DialogResult.OK And .SFD.FileName <> "" And .SFD.FileName.Length > 0 Then
            Else
                ' Cancelling counts as success and writes nothing.
                Return True
            End If

            ' WD rows 0 to WriteBuffn-1 become the DAT lines that are written.
            SaveDatachang(F_OpenFile.WD, 0, SC.WriteBuffn - 1) '更新介面+++>DAT
            Try
                Using objReader1 As New System.IO.StreamWriter(.SFD.FileName)
                    For DATi As Integer = 0 To SC.WriteBuffn - 1
                        objReader1.WriteLine(DAT(DATi))
                        objReader1.Flush()
                    Next
                End Using
                ' The saved file's path becomes the starting point for both file dialogs next
                ' time.
                PathLoad = .SFD.FileName
                Runcode = True
            Catch
                Runcode = False
            End Try
        End With
        Return Runcode
    End Function


    Public Sub SaveDatachang(ByVal D(,) As Byte, ByVal Lstart As Integer, ByVal Lend As Integer)
        Dim All1 As String
        For JJ As Integer = Lstart To Lend
            All1 = ""
            For JK As Integer = 0 To 15
                ' Each value is padded with a space on both sides, so 12 and 34 give " 12  34
                ' ...". Only columns 0 to 15 are written, never column 16.
                All1 = All1 + " " + D(JK, JJ).ToString + " "
            Next
            DAT(JJ) = All1
        Next
    End Sub


End Module
