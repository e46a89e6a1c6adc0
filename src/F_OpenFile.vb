''' <summary>
''' Parses a text file of space-separated byte values into WD, putting each file line's values in
''' WD(0..16, line), then runs ReadToLoad. File_Opena picks the file through A.OFD and passes its
''' name to File_Open1. File_Open1 reads the lines into DAT and DATn through DAT_Load, parses them
''' and returns the shared Runcode.
''' </summary>
Module F_OpenFile
    Public WD(16, 1000) As Byte

    Public Sub File_Opena()
        With A.OFD
            .FileName = ""
            .InitialDirectory = "C:\"
            If PathLoad <> "" Then .InitialDirectory = PathLoad
            .Filter = "All File(*.*)|*.*|(*.dat)|*.dat"
            .FilterIndex = 2
            .Title = "Open"
            If .ShowDialog() = DialogResult.OK Then
            Else
                Exit Sub
            End If
            File_Open1(.FileName)
        End With
    End Sub

    Public Function File_Open1(ByVal FileName As String) As Boolean
        Dim ALLDATA As String
        Dim STR1 As String
        Dim Wi As Integer '從1開始
        Dim Num As Integer '辨識數字  
        Dim BB As Byte
        Dim Jj As Integer
        Dim DATi As Integer
        Dim FF As Integer = 0
        Try
            If DAT_Load(FileName, DAT, DATn, False, DebugFilesave) Then ' NO DISP
            End If
            For DATi = 0 To 15
                WD(DATi, 0) = 255 '第一笔为标题RR或WW
            Next
            For Jj = 0 To DATn - 1 '列數
                Num = 0
                ALLDATA = Trim(DAT(Jj)) '第 Jj 行 字串
                '去除回車跟空格,數值從0開始
                Do
                    ' Trim runs on both the line and the remainder, so a run of spaces counts as
                    ' one separator. For example "12  34 x" gives WD(0)=12, WD(1)=34 and
                    ' WD(2)=255.
                    Wi = InStr(ALLDATA, " ") '空格在第幾格
                    If Wi > 0 Then
                        STR1 = Mid(ALLDATA, 1, Wi - 1) '取第一个空格前內容
                        ALLDATA = Trim(Mid(ALLDATA, Wi + 1, ALLDATA.Length - Wi)) '取第一个空格后內容
                    Else
                        STR1 = ALLDATA '最後一個數字
                    End If
                    '抓每行的數值-----------------------
                    Try
                        ' Text, an empty line, negative numbers and values over 255 all fail CByte
                        ' and become 255, and FF counts each of them.
                        BB = CByte(STR1)
                    Catch ex As Exception
                        BB = 255
                        FF = FF + 1
                    End Try
                    ' An 18th value, or a line past index 1000, falls outside WD and lands in the
                    ' outer Catch, so the load shows message 1220 and returns False.
                    WD(Num, Jj) = BB
                    Num = Num + 1
                Loop Until Wi = 0
            Next
            ReadToLoad()
            Runcode = True
        Catch
            Z_.MsgboxCH(LSS(1220), 16)
            Runcode = False
        End Try

        Return Runcode
    End Function


    Public Sub WD_NouseToFF()
        Dim iii As Integer
        For j0 As Integer = 0 To CHMAX - 1 '32
            iii = CH1p + j0
            ' When columns 4 to 7 of a row are all 255, columns 8 to 16 of that row are set to 255
            ' as well.
            If WD(4, iii) = 255 And WD(5, iii) = 255 And WD(6, iii) = 255 And WD(7, iii) = 255 Then
                WD_setvalue(iii, 8, 16, 255)
            End If
        Next
    End Sub


    Public Sub WD_setvalue(ByVal L As Integer, ByVal P1 As Integer, ByVal P2 As Integer, ByVal V As Byte)
        'L 列 from P1 to P2為V
        For j0 As Integer = P1 To P2
            WD(j0, L) = V
        Next
    End Sub
End Module
