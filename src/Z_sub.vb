' Shared helpers for the main form A and its child forms. Z_disp writes timestamped status lines
' to the AFdebug list and can append them to a log file. Z_ centres message boxes on A through a
' per-thread CBT hook. Z_sub holds a message-pumping wait, number-base conversions, keypress
' filters, frequency band checks and the reset of the AFCH grid and WD table. U_uart configures
' SerialPort1 and builds the COM port list that SendHand scans and that COMopen and COMclose use.
Imports System.IO.Ports

Module Z_disp
    Public Snow As DateTime
    ''' <summary>
    ''' Stores the current millisecond tick count in T and returns the clock time as "hh:mm:ss ".
    ''' Passing that T later as the TT argument of DSTFF makes DSTFF print the elapsed milliseconds.
    ''' </summary>
    Public Function SDTime(ByRef T As Long) As String
        Dim stt As String
        Dim DTnow As DateTime = DateTime.Now
        T = My.Computer.Clock.TickCount
        stt = Format(DTnow, "hh:mm:ss ")
        Return stt
    End Function
    ''' <summary>
    ''' Builds a log line from the time with milliseconds, the ticks elapsed since TT, and st. For
    ''' example, a TT taken 250 ms earlier puts "00250 " before the text, while TT = 0 puts six
    ''' spaces there instead. B makes the status label blue when True and red when False.
    ''' </summary>
    Public Sub DSTFF(ByVal B As Boolean, ByVal st As String, ByVal TT As Long, ByVal Savecode As Boolean)
        Snow = DateTime.Now
        Dim S As String = Format(Snow, "hh:mm:ss") & "." & Format(Snow.Millisecond, "000 ")

        If TT = 0 Then
            S = S & "      "
        Else
            S = S & Format(My.Computer.Clock.TickCount - TT, "00000 ")

        End If
        S = S & st
        With AFdebug
            If B Then .Status.ForeColor = Color.Blue Else .Status.ForeColor = Color.Red
            .Status.Text = st
            .RunInformationLB.Items.Add(S)
            ' Selecting the last item keeps the newest line in view.
            .RunInformationLB.SelectedIndex = .RunInformationLB.Items.Count - 1
        End With
        If Savecode = True Then Call WriteDAT1(NowPath & RunMessFilename, S)
        ' DoEvents lets the form repaint, because the caller keeps running on the UI thread.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Appends s as one line to Fpath and creates the file if needed. Any I/O error is swallowed,
    ''' so logging never stops the caller.
    ''' </summary>
    Public Sub WriteDAT1(ByVal Fpath As String, ByVal s As String)
        Try
            Dim w As System.IO.StreamWriter
            w = New System.IO.StreamWriter(Fpath, True)
            w.Flush()      '清除此编写器的所有缓冲区，致使所有缓冲数据实际上被写入基础流
            w.WriteLine(s)    '把行符号中止符写入基础流
            w.Close()     '关闭当前编写器，并且释放所有与之联系在一起的资源
        Catch ex As Exception

        End Try
    End Sub
End Module

''' <summary>
''' Centres a message box over the main form A. MsgboxCH installs a CBT hook on the current thread
''' just before calling MsgBox, and WinProc2 moves the box when it is activated and then removes the
''' hook.
''' </summary>
Module Z_
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Public Declare Function UnhookWindowsHookEx Lib "user32" (ByVal hHook As Integer) As Integer
    Public Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Public Declare Function GetCurrentThreadId Lib "kernel32" Alias "GetCurrentThreadId" () As Integer
    Public Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure
    Public Const SWP_NOSIZE = &H1
    Public Const SWP_NOZORDER = &H4
    Public Const SWP_NOACTIVATE = &H10
    Public Const HCBT_ACTIVATE = 5
    Public Const WH_CBT = 5
    Public Const GWL_HINSTANCE = (-6)
    Public Delegate Function WinProc1(ByVal lMsg As Integer, ByVal wParam As _
                                        Integer, ByVal lParam As Integer) As Integer
    Public Declare Function SetWindowsHookEx Lib "user32" Alias "SetWindowsHookExA" (ByVal idHook As Integer, ByVal lpfn As WinProc1, ByVal hmod As Integer, ByVal dwThreadId As Integer) As Integer
    Public Declare Function SetWindowPos Lib "user32" Alias "SetWindowPos" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Public Declare Function GetWindowRect Lib "user32" Alias "GetWindowRect" (ByVal hwnd As Integer, ByRef lpRect As RECT) As Integer
    Public hHook As Integer
    ' The hook keeps a pointer to this delegate while the box is open, so it must stay referenced.
    Private ReadOnly HookProc As WinProc1 = AddressOf WinProc2
    ''' <summary>
    ''' Hook callback. lMsg is the hook code, and for HCBT_ACTIVATE, wParam is the handle of the
    ''' window being activated. Other codes are not handled and the callback returns 0.
    ''' </summary>
    Public Function WinProc2(ByVal lMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim R As RECT, ch As RECT, Hw As Integer, X As Integer, Y As Integer
        Hw = FindWindow(vbNullString, A.Text)
        If lMsg = HCBT_ACTIVATE Then
            '找到对话框的宽度与高度
            Call GetWindowRect(A.Handle, R)
            Call GetWindowRect(wParam, ch)
            ' The centre of A minus half the box size. For example, A running from Left 100 to
            ' Right 900 and a box 200 wide gives X = 100 + 400 - 100 = 400.
            X = R.Left + ((R.Right - R.Left) / 2) - ((ch.Right - ch.Left) / 2)
            Y = R.Top + ((R.Bottom - R.Top) / 2) - ((ch.Bottom - ch.Top) / 2)
            '中心坐标放到窗体
            Call SetWindowPos(wParam, 0, X, Y, 0, 0, SWP_NOSIZE Or SWP_NOZORDER Or SWP_NOACTIVATE)
            ' The hook is removed on the first activation, so only this one box is moved.
            Call UnhookWindowsHookEx(hHook)
        End If
        Return 0
    End Function
    Public Function MsgboxCH(ByVal sA As String, ByVal B As Integer) As Integer
        Dim TM As Integer
        Dim tr As Integer
        ' The hook is bound to this thread's ID, so it only sees windows created on the UI thread.
        tr = GetWindowLong(A.Handle, GWL_HINSTANCE)
        TM = GetCurrentThreadId()
        hHook = SetWindowsHookEx(WH_CBT, HookProc, tr, TM)
        ' MsgBox blocks until the box is closed, and WinProc2 centres the box during this call.
        MsgboxCH = MsgBox(sA, B)
        ' After the box closes, the main form caption is reset from the language table.
        A.Text = LS(1662, LSp)
    End Function
End Module
Module Z_sub
    ''' <summary>
    ''' Waits Interval milliseconds while pumping messages. A tick is 100 ns, so 1 ms is 10000
    ''' ticks; for example, 50 waits 500000 ticks. It loops instead of blocking the thread, and
    ''' values below 1 return at once.
    ''' </summary>
    Public Sub Sleep(ByVal Interval As Integer)
        Dim StartTime As System.DateTime
        Dim FinishTime As Long
        If Interval < 1 Then Return
        StartTime = Date.Now
        FinishTime = Interval * 10000 ' 数字表示毫秒数

        Do While Date.Now.Ticks - StartTime.Ticks < FinishTime
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Pads S with spaces to at least K characters, e.g. ("AB", 4) gives "AB  ". Longer strings are
    ''' returned unchanged.
    ''' </summary>
    Public Function Vss(ByVal S As String, ByVal K As Integer) As String
        If S.Length < K Then S = S & Space(K - S.Length)
        Return S
    End Function
    ''' <summary>
    ''' Reads A as octal digits, most significant first, e.g. "123" gives 1*64 + 2*8 + 3 = 83.
    ''' </summary>
    Public Function EightToTen(ByVal A As String)
        Dim Bs As Short
        Dim TempOne As Integer, Temp1 As Integer

        Bs = 0
        TempOne = Len(A)          'Judge the length of the need convert string.
        For Temp1 = 1 To TempOne
            Bs = Bs + Val(Mid$(A, Temp1, 1)) * (8 ^ (Len(A) - Temp1))
        Next
        Return (Bs)
    End Function

    ''' <summary>
    ''' Writes A as three octal digits. For example, 83 gives 83\64 = 1, then 19\8 = 2 and 19 Mod 8
    ''' = 3, so the result is "123". Str puts a leading space before each digit, and Replace removes
    ''' it.
    ''' </summary>
    Public Function TenToEight(ByVal A As Integer)
        Dim BO As Short
        Dim TQ As Short
        Dim Te As Short
        Dim Ts As Short

        Dim Tstring As String

        BO = A
        TQ = (BO \ (8 * 8))
        BO = (BO Mod (8 * 8))
        Te = (BO \ 8)
        Ts = (BO Mod 8)

        Tstring = Replace(Str(TQ) & Str(Te) & Str(Ts), " ", "")
        Return (Tstring)
    End Function
    ''' <summary>
    ''' Builds hex digits from the lowest up, e.g. 255 gives "FF" and 26 gives "1A". Zero or a
    ''' negative value returns an empty string.
    ''' </summary>
    Public Function DEC_to_HEX(ByVal Dec As Long) As String
        Dim H As String
        H = ""
        Do While Dec > 0
            Select Case Dec Mod 16
                Case 10
                    H = "A" & H
                Case 11
                    H = "B" & H
                Case 12
                    H = "C" & H
                Case 13
                    H = "D" & H
                Case 14
                    H = "E" & H
                Case 15
                    H = "F" & H
                Case Else
                    H = CStr(Dec Mod 16) & H
            End Select
            Dec = Dec \ 16
        Loop
        Return H
    End Function
    ''' <summary>
    ''' Gives two-digit hex for values from 0 to 255, e.g. 5 gives "05" and 200 gives "C8".
    ''' </summary>
    Public Function NUMtoHEX(ByVal v As Integer) As String
        If v < 16 Then Return "0" & Hex(v) Else Return Hex(v)
    End Function
    ''' <summary>
    ''' Keeps digits, Backspace and Enter and turns any other key into a null char, which the caller
    ''' can use to drop the keystroke.
    ''' </summary>
    Public Function KeyPressNumber(ByVal e As Char, ByVal S As String) As Char
        Select Case e
            Case Chr(Keys.D0) To Chr(Keys.D9)

            Case Chr(Keys.Back), Chr(Keys.Enter)
            Case Else
                e = vbNullChar
        End Select
        Return e
    End Function
    Public Function KeyPressMHz(ByVal e As Char, ByVal S As String) As Char
        Select Case e
            Case Chr(Keys.D0) To Chr(Keys.D9)

            Case "."c
                ' Allows only one decimal point: a "." is rejected when S already holds one.
                If InStr(S, ".") > 0 Then e = vbNullChar
            Case Chr(Keys.Back), Chr(Keys.Enter)
            Case Else
                e = vbNullChar
        End Select
        Return e
    End Function
    ''' <summary>
    ''' Converts s to a number in Freq. Empty text becomes 0, and text that cannot be converted also
    ''' gives 0. Returns True only when Freq lies within RXFQMin to RXFQMax inclusive.
    ''' </summary>
    Public Function FreqSStoCheck(ByVal s As String, ByRef Freq As Double) As Boolean
        If s = vbNullString Then s = "0"
        Try
            Freq = s
        Catch ex As Exception
            Freq = 0
        End Try
        FreqSStoCheck = False
        Select Case Freq
            Case Is > RXFQMax
            Case Is < RXFQMin
            Case Else
                Return True
        End Select
    End Function
    '====================================================
    Public Function FreqRangeCheck(ByRef Freq As Double, ByRef CHUV As Integer) As Boolean
        ' Maps Freq to a band in CHUV: 0 is VHF, and 1 and 2 are the two UHF ranges. Returns True,
        ' and sets Runcode, only inside a band. Below the VHF range, Freq is clamped to VHFmin1
        ' with CHUV 0. Above the top UHF range, it is clamped to UHFmax2 with CHUV 3. A value
        ' between bands leaves CHUV at -1. The first matching Case wins.
        Runcode = False
        CHUV = -1
        Select Case Freq
            Case VHFmin1 To VHFmax1  'VHF
                CHUV = 0
                Runcode = True
            Case UHFmin1 To UHFmax1 'UHF
                CHUV = 1
                Runcode = True
            Case UHFmin2 To UHFmax2 'UHF
                CHUV = 2
                Runcode = True
            Case Is < VHFmin1
                Freq = VHFmin1
                CHUV = 0
            Case Is > UHFmax2
                Freq = UHFmax2
                CHUV = 3
            Case Else
        End Select
        Return Runcode
    End Function

    '===================================================
    Public Sub DGV_cls()
        ' Empties rows 0 to CHnum-1 of the AFCH grid from column 1 on. Column 2 is cleared but
        ' stays editable, while columns 3 and up also become read-only and get the empty colour.
        ' Each grid row maps to WD rows Kp and Kp+1, with Kp = (row+1)*2+1: row 0 uses 3 and 4,
        ' and row 1 uses 5 and 6. Entries 4 to 16 of those rows are set to 255.
        With AFCH
            Dim Kp As Integer
            For cp = 0 To CHnum - 1
                .DGV.Item(1, cp).Value = ""
                Kp = cp + 1
                Kp = Kp * 2
                Kp = Kp + 1
                For kk = 2 To .DGV.Columns.Count - 1
                    .DGV.Item(kk, cp).Value = ""
                    If kk = 2 Then Continue For
                    .DGV.Item(kk, cp).ReadOnly = True
                    .DGV.Rows(cp).Cells(kk).Style.BackColor = AFCH_DataEmpty_backcolor
                Next kk
                For pp = 4 To 16
                    WD(pp, Kp) = 255
                    WD(pp, Kp + 1) = 255
                Next pp
            Next cp
        End With
    End Sub

    '===================================================
    Public Sub CTCtoWD(ByVal J As Integer, ByVal RI As Integer, ByVal K As Integer)
        ' Uses the same row mapping as DGV_cls, e.g. RI = 0 writes WD(J,3) and WD(J+1,3) from the
        ' two CTCD tables at index K.
        Dim Kp As Integer
        Kp = RI + 1
        Kp = Kp * 2
        Kp = Kp + 1
        WD(J, Kp) = CTCD0(K)
        WD(J + 1, Kp) = CTCD1(K)
    End Sub
    '===================================================
    Public Function FreqRangeCheck1(ByVal DS As String, ByRef CH As Double, ByRef CHUV As Integer) As Boolean
        ' Converts DS to CH and sets CHUV as FreqRangeCheck does, but never clamps. Any value
        ' outside the three bands, or text that cannot be converted, sets CH to 0 and returns
        ' False. An input of 0 also returns False.
        Try
            CHUV = -1
            CH = DS
            Select Case CH
                Case VHFmin1 To VHFmax1  'VHF
                    CHUV = 0
                Case UHFmin1 To UHFmax1 'UHF
                    CHUV = 1
                Case UHFmin2 To UHFmax2 'UHF
                    CHUV = 2
                Case Is < VHFmin1
                    CH = 0
                Case Is > UHFmax2
                    CH = 0
                Case Else
                    CH = 0
            End Select
        Catch
            CH = 0
        End Try
        If CH = 0 Then Return False Else Return True
    End Function

    ''' <summary>
    ''' Checks the VHF range only. Values below VHFmin1 are clamped to 136.025 and values above
    ''' VHFmax1 to 173.625; both still return True with CHUV 0. Text that cannot be converted
    ''' returns False, sets CH to 136.025 and leaves CHUV at -1.
    ''' </summary>
    Public Function FreqRangeCheckVHF(ByVal DS As String, ByRef CH As Double, ByRef CHUV As Integer) As Boolean
        Try
            CHUV = -1
            CH = DS
            Select Case CH
                Case VHFmin1 To VHFmax1  'VHF
                    CHUV = 0
                Case Is < VHFmin1
                    CH = 136.025
                    CHUV = 0
                Case Is > VHFmax1
                    CH = 173.625
                    CHUV = 0
                Case Else
                    CH = 0
            End Select
        Catch
            CH = 0
        End Try
        If CH = 0 Then
            CH = 136.025
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Uses the same scheme for the second UHF range. It clamps to 400.025 or 519.625 and reports
    ''' CHUV 1. Text that cannot be converted returns False and sets CH to 400.025.
    ''' </summary>
    Public Function FreqRangeCheckUHF(ByVal DS As String, ByRef CH As Double, ByRef CHUV As Integer) As Boolean
        Try
            CHUV = -1
            CH = DS
            Select Case CH
                Case UHFmin2 To UHFmax2 'UHF
                    CHUV = 1
                Case Is < UHFmin2
                    CH = 400.025
                    CHUV = 1
                Case Is > UHFmax2
                    CH = 519.625
                    CHUV = 1
                Case Else
                    CH = 0
            End Select
        Catch
            CH = 0
        End Try
        If CH = 0 Then
            CH = 400.025
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Gives two hex digits for a byte, e.g. 10 gives "0A".
    ''' </summary>
    Public Function HEXss(ByVal n As Byte) As String
        HEXss = Hex(n)
        If n < 16 Then HEXss = "0" & HEXss
    End Function
    Public Function MCodeREAD(ByVal n As Byte) As String
        ' The byte as two hex digits, e.g. 6 gives "06".
        Return HEXss(n)
    End Function
    ''' <summary>
    ''' Joins bytes A(p1) to A(p2) inclusive as space-separated hex, e.g. {&amp;H1, &amp;HAB,
    ''' &amp;H10} with 0 and 2 gives "01 AB 10". An index past the end of the array stops the loop
    ''' but keeps what was already built. If p1 &gt; p2, the result is an empty string.
    ''' </summary>
    Public Function Array_string(ByVal A As Byte(), ByVal p1 As Integer, ByVal p2 As Integer) As String
        Dim s As String = ""
        Try
            For i As Integer = p1 To p2
                s = s & " " & HEXss(A(i))
            Next i
        Catch ex As Exception
        End Try
        Return Trim(s)
    End Function
    ''' <summary>
    ''' Passes digits, Backspace and Enter and turns anything else into a null char.
    ''' </summary>
    Public Function KeypressNUM(ByVal K As Char) As Char
        Select Case K
            Case Chr(Keys.Back)
            Case Chr(Keys.D0) To Chr(Keys.D9)
            Case Chr(Keys.Enter)
            Case Else
                K = vbNullChar
        End Select
        Return K
    End Function
    ''' <summary>
    ''' Hex-digit filter. Digits, uppercase A to F and Backspace pass. Lowercase a to f (97 to 102)
    ''' are raised to uppercase by subtracting 32, e.g. "b" (98) becomes "B" (66). Enter is not
    ''' accepted here.
    ''' </summary>
    Public Function KeypressNUMAF(ByVal K1 As Char) As Char
        Dim K As Integer = Asc(K1)
        Select Case K
            Case Keys.Back
            Case Keys.D0 To Keys.D9
            Case Keys.A To Keys.F
            Case 97 To 102
                K1 = Chr(Asc(K1) - 32)
            Case Else
                K1 = vbNullChar
        End Select
        Return K1
    End Function
End Module
''' <summary>
''' Holds the serial state shared with SendHand. ComList(0 to ComListn-1) lists the available COM
''' names in ascending port number, ComListID holds their numbers, and ComListp is the index that
''' answered.
''' </summary>
Module U_uart
    Public TIMEREAD As Long
    Public MSCOMMFlag As Boolean
    Public APt As RadioButton
    Public ReceivedType As Integer

    Public Const ComMaxN As Integer = 50
    Public ComListn As Integer, ComListp As Integer
    Public ComListID(ComMaxN) As Integer
    Public ComList(ComMaxN) As String
    Public ComUse(ComMaxN) As String
    Public CList(ComMaxN) As String
    ''' <summary>
    ''' Sets SerialPort1 to 9600 baud, 8 data bits, no parity and one stop bit, with RTS and DTR
    ''' raised. It does not open the port.
    ''' </summary>
    Public Sub UART_Init()
        With A.SerialPort1
            .BaudRate = 9600
            .Parity = Parity.None
            .DataBits = 8
            .StopBits = StopBits.One
            .RtsEnable = True
            .DtrEnable = True
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the port list. CList is indexed by port number, so ports come out sorted by number
    ''' and a repeated name counts once. The non-empty entries 1 to ComMaxN are then packed into
    ''' ComList, ComListID and the AFcom list box, and ComListn holds their count. For example,
    ''' COM10 and COM3 give ComList(0) = "COM3", ComList(1) = "COM10" and ComListn = 2.
    ''' </summary>
    Public Sub Get_PortName()
        Dim CLi As String
        Dim CNum As Integer
        Dim Cr As Integer
        Dim ComStr As String
        Dim s1() As String
        For i As Integer = 0 To ComMaxN
            CList(i) = ""
        Next
        s1 = SerialPort.GetPortNames()
        Cr = UBound(s1)
        With AFcom.ListBox1
            .Items.Clear() ' 清除原来的端口号
            ' With no ports at all, the list box is left empty and the packing step is skipped.
            If Cr = -1 Then Exit Sub
            For i As Integer = 0 To Cr
                ComStr = s1(i).ToString
                If ComStr.Length > 3 Then
                    CLi = Mid(ComStr, 4, ComStr.Length - 3)
                    ' Names such as /dev/ttyS0 that are not COM and a number are left out.
                    If Left(ComStr, 3) <> "COM" OrElse Not IsNumeric(CLi) Then Continue For
                    CNum = CInt(CLi)
                    ' Port numbers of ComMaxN or more are dropped.
                    If CNum < ComMaxN Then CList(CNum) = CLi
                End If


            Next
            Cr = 0
            For i As Integer = 1 To ComMaxN
                If CList(i) = "" Then Continue For
                ComListID(Cr) = CInt(CList(i))
                ComList(Cr) = "COM" & CList(i)
                .Items.Add(ComList(Cr))
                Cr += 1
            Next
            ComListn = Cr
        End With
    End Sub
    ''' <summary>
    ''' Reopens SerialPort1 on the name shown in A.TSS3, which SendHand sets after a successful
    ''' handshake. Any exception during close or open, e.g. from an empty or busy port name, returns
    ''' False.
    ''' </summary>
    Public Function COMopen(ByVal disp As Boolean) As Boolean
        With A.SerialPort1
            Try
                If .IsOpen = True Then .Close()
                .PortName = A.TSS3.Text
                .Open()
            Catch ex As Exception
                GoTo ER
            End Try
        End With
        Return True
ER:
        Return False

    End Function
    ''' <summary>
    ''' Closes the port if it is open, and returns False only if Close throws.
    ''' </summary>
    Public Function COMclose() As Boolean
        With A.SerialPort1
            Try
                If .IsOpen = True Then .Close()
            Catch ex As Exception
                GoTo ER
            End Try
        End With
        Return True
ER:
        Return False

    End Function

End Module
