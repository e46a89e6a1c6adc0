' Reads the settings file into global variables and writes parts of it back. SettingINI_set loads
' the lines into SetLang through DAT_Load, splits each one at its first "=", and matches the
' trimmed key case-insensitively; unknown keys and lines without "=" are skipped. Frequency keys
' go through SetRXFQ_Get, which pulls a minimum and a maximum out of a bracketed range.
' Setting_Resave rebuilds the leading lines in DAT1 from the current language, port and timing
' values and overwrites the file. RWTime_Resave writes the collected DAT3 lines to a separate file
' and restarts their count.
Imports System.IO

Module C_setting
    Public DatFirstName As String = "H777D-PMR"
    Public DatFirstName1 As String
    Public SaveComport As String
    Public PathLong As Short

    Public DAT1(500) As String '(0)语系(1)回存值(COM1~3),档案前二行 
    Public DAT2(500) As String '路径
    Public DAT3(500) As String
    Public SetLang(1000) As String
    Public FileLong As Integer
    Public SetLangn As Integer

    Public INILen As Integer
    Public SetL0ng(100) As String
    Public FREQSELECT(100) As String
    Public SetRXFQMax(100) As Integer
    Public SetRXFQMin(100) As Integer

    Public AllKey As String
    Public HANDSRT As String

    Public ReadOrWrite As String

    Public Com1Max As Integer
    Public LangFlag As Boolean
    Public LangStr(2000) As String '这个用的很随意,双语时,在DAT_Load用到
    Public CHMAX As Integer

    Sub SettingINI_set()
        Dim S As String
        Dim ValueStr As String
        Dim LenVB As Integer
        Dim EQnow As Integer
        Dim EQ2now As Integer

        Try
            ' A load failure is ignored, and parsing goes on with whatever SetLang and FileLong
            ' hold.
            DAT_Load(SettingPath, SetLang, FileLong, True, False)
        Catch ex As Exception
        End Try

        ' Inclusive upper bound, so SetLang(FileLong) is also examined.
        For i As Integer = 0 To FileLong
            S = SetLang(i)
            EQnow = InStr(S, "=")
            If EQnow > 0 Then
                ' Only the first "=" splits, so "Path = C:\a=b" gives key "path" and value
                ' "C:\a=b".
                ValueStr = Trim(Mid(S, EQnow + 1, (S.Length - EQnow)))
                Dim KeyStr As String = Trim(Mid(S, 1, EQnow - 1))
                Select Case KeyStr.ToLower
                    Case "path"
                        PathLoad = Trim(ValueStr)
                    Case "language"
                        ' Any value other than "chinese", in any letter case, selects English.
                        If ValueStr.ToLower = "chinese" Then
                            LangFlag = True '语系档与Setting.ini 之中文是否选择
                            LSp = 1
                        Else
                            LangFlag = False
                            LSp = 0
                        End If
                        ' Setting it True and then False leaves Forminit False.
                        Forminit = True
                        Forminit = False '载入语系时,再执一逼

                    Case "comport"
                        Try
                            ValueStr = Trim(ValueStr)
                            If ValueStr <> "" Then
                                ' "3" gives COM3. "COM3", 0 or a negative value leave SaveComport
                                ' at 0 and the port unchanged.
                                SaveComport = CStr(Val(ValueStr))
                                If CDbl(SaveComport) > 0 Then
                                    A.TSS3.Text = "COM" & ValueStr.ToUpper '只有这时才立即设定port,设定v=0 时已设定
                                    A.SerialPort1.PortName = "COM" & ValueStr.ToUpper '起始载入时
                                Else
                                    SaveComport = 0
                                    A.TSS3.Text = "   "
                                End If
                            Else
                                SaveComport = 0
                            End If

                        Catch ex As Exception
                        End Try


                    Case "radioname" '设定大小写,以及设值DatFirstname
                        ' Both brackets are required; "[h777]" gives DatFirstName "H777" and
                        ' DatFirstName1 "[H777]".
                        LenVB = InStr(ValueStr, "[")
                        EQ2now = InStr(ValueStr, "]")

                        If LenVB > 0 And EQ2now > 0 Then
                            DatFirstName = Mid(ValueStr, LenVB + 1, EQ2now - 1 - LenVB).ToUpper
                            DatFirstName1 = "[" & DatFirstName & "]"
                            Forminit = True
                            Forminit = False
                        End If

                    Case "masterkey"
                        AllKey = ValueStr
                    Case "communication"
                        HANDSRT = ValueStr
                    Case "channel"
                        Try
                            ' Val reads leading digits only, so "16ch" gives 16 and "abc" gives 0.
                            CHMAX = CInt(Val(ValueStr))
                        Catch ex As Exception

                        End Try

                    Case ("saveencrypt")

                    Case "fqvalue0"
                        FREQSELECT(0) = ValueStr
                        SetRXFQ_Get(ValueStr, 0)
                    Case "fqvalue1"
                        FREQSELECT(1) = ValueStr
                        SetRXFQ_Get(ValueStr, 1)
                    Case "fqvalue2"
                        FREQSELECT(2) = ValueStr
                        SetRXFQ_Get(ValueStr, 2)

                    Case "datamin0"
                    Case "datamax0"
                    Case "readwritelatency"
                        ' Unlike comport and channel, these two conversions are outside a Try, so
                        ' a non-numeric value raises an exception to the caller.
                        RwLatency = ValueStr
                    Case "rwtsave"
                        RWTSave = CInt(ValueStr)
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' 解读频率范围字符串进SetRXFQMin ,SetRXFQMax
    ''' </summary>
    ''' <param name="s"></param>
    ''' <param name="Z"></param>
    ''' <remarks></remarks>
    Sub SetRXFQ_Get(ByVal s As String, ByVal Z As Integer)
        ' Example "[400-470MHz]": "[" is at 1, "-" at 5 and "M" at 9, so rx is "400" and rx1 is
        ' "470".
        s = s.ToUpper
        Dim n1 As Integer = InStr(s, "[")
        Dim n2 As Integer = InStr(s, "M")
        Dim n3 As Integer = InStr(s, "-")
        Dim rx As String = Mid(s, n1 + 1, n3 - n1 - 1)
        Dim rx1 As String = Mid(s, n3 + 1, n2 - n3 - 1)
        ' Replaces the caller's stored copy with the upper-cased text.
        FREQSELECT(Z) = s '还是保留本来的
        Try
            ' If either conversion fails, the pair keeps its earlier values; when only the second
            ' fails, the minimum is already updated.
            SetRXFQMin(Z) = CInt(rx)
            SetRXFQMax(Z) = CInt(rx1)
        Catch ex As Exception
        End Try

    End Sub

    Sub Setting_Resave()
        ' Opens the file for overwrite, so the old contents are replaced.
        Dim sw As New StreamWriter(SettingPath)

        Select Case LSp
            Case 0
                DAT1(0) = "Language = English"
            Case 1
                DAT1(0) = "Language = Chinese"
        End Select
        ' SaveComport holds only the port number, so "Comport = 3" is parsed back as COM3 on the
        ' next start.
        DAT1(1) = "Comport = " & SaveComport
        DAT1(2) = "ReadWriteLatency = " & RwLatency
        DAT1(3) = "RWTSave = " & RWTSave

        SetLang(13) = "Path = " & PathLoad

        ' Writes DAT1(0) through DAT1(FileLong - 1), with FileLong taken from the last DAT_Load,
        ' flushing after each line.
        For i As Integer = 0 To FileLong - 1
            sw.WriteLine(DAT1(i))
            sw.Flush()
        Next i
        sw.Close()
    End Sub

    Public Sub RWTime_Resave()
        Dim fRead As String = Application.StartupPath & "\" & "RWTime.txt"
        ' Overwrites RWTime.txt in the program folder with the first RWCount entries of DAT3.
        Dim sw As New StreamWriter(fRead)

        For i As Integer = 0 To RWCount - 1
            sw.WriteLine(DAT3(i))
            sw.Flush()
        Next i

        ' Reset so that the next batch of DAT3 lines starts again at index 0.
        RWCount = 0
        sw.Close()
    End Sub

End Module
