' Reads text files line by line into shared string arrays. DAT_Load fills DAT and its count DATn
' for the F_OpenFile parser, while File_Open and FormDataLoad1 decode lines of hex byte pairs into
' ReadData, and File_Open then calls ReadToLoad. LOADPATHL1 records PathLoad in a log file beside
' the program.
Imports System.IO
Module Module1_ZFile

    Public DAT(2000) As String
    Public StrRead(1000) As String
    Public StrWrite(1000) As String
    Public DATn As Integer
    Public PathLoad As String
    Public DATpath As String


    Public Sub File_Open(FileName As String)
        Dim AllW(1000) As String '讀取檔每一行
        Dim ALLDATA As String
        Dim DATi As Integer
        Try
            Using objReader1 As New System.IO.StreamReader(FileName)
                DATi = 0
                Do
                    AllW(DATi) = objReader1.ReadLine
                    DATi = DATi + 1
                Loop Until AllW(DATi - 1) Is Nothing
            End Using
            Dim n As Integer = DATi - 1
            ' The first line must match DatFirstName; otherwise message 1219 is shown and ReadData
            ' is left untouched.
            If AllW(0) <> DatFirstName Then
                Z_.MsgboxCH(LSS(1219), 16)
                Exit Sub
            End If
            For DATi = 1 To n - 1
                ALLDATA = Replace(AllW(DATi), " ", "")
                For JJ As Integer = 0 To 16
                    ReadData(4 + DATi, JJ) = Val("&H" + Mid(ALLDATA, 2 * JJ + 1, 2))
                Next
            Next
            ReadToLoad()
        Catch
            Z_.MsgboxCH(LSS(1220), 16)
        End Try
    End Sub

    Public Sub LOADPATHL1()
        Dim FileName As String
        FileName = Application.StartupPath + "\LRT.log"
        Dim fs As New StreamWriter(FileName)
        fs.WriteLine("Path = " + PathLoad)
        fs.Flush()
        fs.Close()
    End Sub

    Public Sub FormDataLoad1()
        Dim FileName As String
        Dim DATi As Integer
        FileName = Application.StartupPath + "\DataLoad01.dat"
        Dim n As Integer
        Dim B0 As String
        Try
            Using objReader1 As New System.IO.StreamReader(FileName)
                DATi = 0
                Do
                    StrRead(DATi) = objReader1.ReadLine
                    DATi = DATi + 1
                Loop Until StrRead(DATi - 1) Is Nothing
            End Using
            n = DATi - 1
        Catch
            ' A missing file leaves DATi at 0, so n is -1 and nothing is parsed.
            n = DATi - 1
        End Try
        For DATi = 1 To n - 1
            B0 = Replace(StrRead(DATi), " ", "")
            For JJ As Integer = 0 To 16
                Try
                    ' Errors are swallowed value by value, so lines from 497 on, whose rows would
                    ' pass ReadData's last row 500, are dropped without notice.
                    ReadData(4 + DATi, JJ) = Val("&H" + Mid(B0, 2 * JJ + 1, 2))
                Catch ex As Exception
                End Try
            Next
        Next
    End Sub

    Public Function DAT_Load(ByVal FileName As String, D() As String, ByRef N As Integer, ByVal Disp As Boolean, ByVal Savecode As Boolean) As Boolean
        'if pass return true ,Disp=true 上顯示
        Try
            ' Only a missing file returns False; read failures are swallowed and the function
            ' still returns True.
            If Dir(FileName) = Nothing Then Return False 'if file is no
            Using objReader1 As New System.IO.StreamReader(FileName)
                N = 0
                Do
                    Tnow9 = My.Computer.Clock.TickCount
                    D(N) = objReader1.ReadLine
                    Try
                        ' On a String, <> Nothing is also False for an empty line, so blank lines
                        ' are not displayed.
                        If Disp And D(N) <> Nothing Then
                            DSTFF(True, (D(N).ToString), 0, Savecode)  '顯示
                        End If
                    Catch ex As Exception
                    End Try
                    N = N + 1
                Loop Until D(N - 1) Is Nothing
            End Using
            ' After the loop, N also counts the final Nothing that was read, so one is taken off.
            N = N - 1
        Catch
        End Try
        If Disp Then DSTFF(True, FileName + " 笔数=" & N, 0, Savecode) '顯示

        Return True
    End Function

End Module
