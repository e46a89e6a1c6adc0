''' <summary>
''' Loads a data file whose path is the application startup folder joined with FFF, using
''' Module1_ZFile.DAT_Load, and echoes each loaded line to the debug display. Each line is then
''' split on spaces, and every token is stored as a byte in F_OpenFile.WD, indexed by token position
''' and then line number. A token that does not convert to a byte is stored as 255. The function
''' returns False when loading fails and otherwise returns A_dim.Runcode, which is set True here.
''' </summary>
Module B_FormDataLoad
    Public Function FormDataLoad(ByVal FFF As String) As Boolean

        Module1_ZFile.DATpath = Application.StartupPath + FFF
        If Module1_ZFile.DAT_Load(Module1_ZFile.DATpath, Module1_ZFile.DAT, Module1_ZFile.DATn, False, A_dim.DebugFilesave) = False Then
            Return False
        End If

        '显示字库数据到DEBUG对话
        For i As Integer = 0 To Module1_ZFile.DATn - 1
            Z_disp.DSTFF(True, Z_sub.Vss(i, 4) + " " + Module1_ZFile.DAT(i), 0, False)
        Next


        A_dim.Runcode = True
        For k = 0 To Module1_ZFile.DATn - 1
            Dim ssp As Integer = 0
            Dim rsdata As String
            rsdata = Trim(Module1_ZFile.DAT(k))
            Dim a1 As Integer = 0
            Dim sss As String
            Dim v As Byte
            Dim QQQ As Int32
            Do
                a1 = InStr(rsdata, " ")
                If a1 > 0 Then
                    sss = Mid(rsdata, 1, a1 - 1)
                    ' Trimming the remainder skips runs of spaces, so several spaces between
                    ' tokens still give one token. An empty line yields the token "", which fails
                    ' conversion and stores 255 at position 0.
                    rsdata = Trim(Mid(rsdata, a1 + 1, rsdata.Length - a1))
                Else
                    sss = rsdata
                End If
                Try '
                    v = CByte(sss)

                Catch ex As Exception
                    ' Text that is not a number, and numbers outside 0 to 255 such as "300" or
                    ' "-1", land here. Example: the line "12 34 x" gives WD(0,k)=12, WD(1,k)=34
                    ' and WD(2,k)=255.
                    v = 255
                    QQQ += 1
                End Try


                F_OpenFile.WD(ssp, k) = v
                ssp += 1
            Loop Until a1 = 0
        Next


        Return A_dim.Runcode
    End Function
End Module
