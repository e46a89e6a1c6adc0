''' <summary>
''' Reads the chosen language's .dat file line by line, parses each "number = text" entry, and
''' stores the text for keys 1001 to 1999 in both G_LangLoad.LS and C_setting.LangStr.
''' </summary>
Module G_Lang语言
    Public Function SelectIni() As Boolean

        Dim a1 As Integer '值A
        Dim p() As String
        Dim ctrl As String
        Dim value As String
        Dim n As Integer
        ReDim p(1000)
        Dim Xi As Integer
        Dim DATFiles As String
        ' LangFlag picks both the data file and the column of LS that gets filled; LSp keeps that
        ' column (0 English, 1 Chinese) for OBJ_init.
        If C_setting.LangFlag = True Then
            '加载中文
            DATFiles = Application.StartupPath & "\Chinese.dat"
            Xi = 1
            G_LangLoad.LSp = 1
        Else
            '加载英文
            DATFiles = Application.StartupPath & "\English.dat"
            Xi = 0
            G_LangLoad.LSp = 0
        End If
        ' The Boolean from DAT_Load is not checked; the loop reads DAT up to DATn whatever it
        ' returned.
        If Module1_ZFile.DAT_Load(DATFiles, Module1_ZFile.DAT, Module1_ZFile.DATn, True, A_dim.DebugFilesave) Then
        End If
        For i As Integer = 0 To Module1_ZFile.DATn - 1
            Try
                Dim bs As String = Module1_ZFile.DAT(i)
                ' Only the first "=" splits the line, so "1005 = Save=As" gives key 1005 and value
                ' "Save=As".
                a1 = InStr(1, bs, "=")
                If a1 <> 0 Then

                    ctrl = Trim(Mid(bs, 1, a1 - 1))
                    ' A key CInt cannot convert throws, and the empty Catch skips that line.
                    n = CInt(ctrl)
                    value = Trim(Mid(bs, a1 + 1, bs.Length - a1))
                    '存入数组
                    If n > 1000 And n < 2000 Then
                        G_LangLoad.LS(n, Xi) = value
                        C_setting.LangStr(n) = value
                    End If
                End If

            Catch ex As Exception

            End Try
        Next
        Return True
    End Function
End Module
