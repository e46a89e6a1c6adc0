' Runs the start-up sequence once. It names the day's run log, loads any non-empty language
' resources and clears the data and write buffers. It then reads the settings file, initialises
' commands, tones and objects, applies the chosen language, loads data and finally clears
' Forminit.
Imports System.Convert
Imports System.Math
Imports System.Timers

Module B_FormLoad
    Public Sub FormLoad() '是顺序加载.如果改变加载顺序导致程式无法运行!
        Dim today As DateTime = Now
        ' Year plus two-digit month and day, so month 3, day 7 ends in 0307.txt, giving one run
        ' log per day.
        Dim Tfileday1 As String = today.Year & Format(today.Month, "00") & Format(today.Day, "00") & ".txt"
        RunMessFilename = "\RunMess" & Tfileday1

        If My.Resources.LS1 <> "" Then
            Lang_Load(My.Resources.LS1)
        End If

        If My.Resources.LS2 <> "" Then
            Lang_Load(My.Resources.LS2)
        End If

        ' Reset after the language tables load; SettingINI_set below may set it to 1 when the file
        ' names Chinese.
        LSp = 0

        If Debug = True Then
            AFdebug.Show()
        End If

        For i As Integer = 0 To 2000
            DAT(i) = ""
        Next

        For i As Integer = 0 To 500
            For j As Integer = 0 To 15
                WriteBuf(i, j) = &H0
            Next
        Next

        ' Must run before the Select on LSp, since the language key in the settings file decides
        ' LSp; an LSp other than 0 or 1 skips both menu calls.
        SettingINI_set()
        LangFlag = True
        CommandLoad()
        CTCSS_INIT2()
        OBJ_init()

        '画语系,LSp值
        Select Case LSp
            Case 0
                LangMenuItemClick(0, False)
            Case 1
                LangMenuItemClick(1, True)
        End Select

        DataLoad_Load()
        ReadToLoad()

        Forminit = False

    End Sub

End Module
