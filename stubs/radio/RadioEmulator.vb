' STAND-IN / TEST DOUBLE: a radio emulator, not a real radio and not part of the program.
'
' Run as `mono RadioEmulator.exe <memory.dat>` with stdin/stdout joined to a serial line
' (see ../radio-line.sh). It holds 8 KB of memory (0000-1FFF, 255 at start), loaded from
' <memory.dat> in the program's .dat text form (line r = the 16 bytes at r*16, decimal,
' separated by spaces), and answers the program's frames:
'   50 BB FF 20 12 07 25   handshake       -> 06, session starts
'   50 + 6 other bytes     wrong handshake -> no answer
'   02                     identity        -> 8 bytes
'   06                     ack             -> 06
'   53 hi lo n             read            -> 58 hi lo n + n bytes from hi*256+lo
'   58 hi lo n + n bytes   write           -> 06, then memory.dat is rewritten (512 lines)
'   45                     end of session  -> no answer, back to waiting for a handshake
' Before a handshake only 50 frames are looked at; any other byte gets no answer, as does
' any unknown byte in a session. Diagnostics go to stderr; stdout carries only reply bytes.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Module Program
    Const MemSize As Integer = 8192
    ReadOnly Handshake() As Byte = {&H50, &HBB, &HFF, &H20, &H12, &H7, &H25}
    ' Fixed identity: "EMU-R", model type byte (index 5) = 1, then 0, 0.
    ReadOnly Identity() As Byte = {&H45, &H4D, &H55, &H2D, &H52, &H1, &H0, &H0}

    ReadOnly Mem(MemSize - 1) As Byte
    Dim MemFile As String
    Dim InSession As Boolean
    Dim Output As Stream

    Function Main(args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono RadioEmulator.exe <memory.dat>")
            Return 2
        End If
        MemFile = Path.GetFullPath(args(0))
        LoadMemory()
        Output = Console.OpenStandardOutput()
        Dim input As Stream = Console.OpenStandardInput()
        Dim pending As New List(Of Byte)
        Dim buf(4095) As Byte
        Log("ready, memory file " & MemFile)
        Do
            Dim n As Integer = input.Read(buf, 0, buf.Length)
            If n <= 0 Then Exit Do
            For i As Integer = 0 To n - 1
                pending.Add(buf(i))
            Next
            Do
                Dim used As Integer = HandleFrame(pending)
                If used = 0 Then Exit Do
                pending.RemoveRange(0, used)
            Loop While pending.Count > 0
        Loop
        Log("input closed, exiting")
        Return 0
    End Function

    ' Handles the frame at the start of p. Returns how many bytes it used, or 0 when the
    ' frame is not complete yet.
    Function HandleFrame(p As List(Of Byte)) As Integer
        Dim b As Byte = p(0)
        If b = &H50 Then
            If p.Count < Handshake.Length Then Return 0
            Dim match As Boolean = True
            For i As Integer = 1 To Handshake.Length - 1
                If p(i) <> Handshake(i) Then match = False
            Next
            If match Then
                InSession = True
                Reply(New Byte() {&H6}, "handshake")
            Else
                Log("wrong handshake " & HexText(p, 0, Handshake.Length) & ", no answer")
            End If
            Return Handshake.Length
        End If

        If Not InSession Then
            Log("no session, ignored " & b.ToString("X2"))
            Return 1
        End If

        Select Case b
            Case &H2
                Reply(Identity, "identity")
                Return 1
            Case &H6
                Reply(New Byte() {&H6}, "ack")
                Return 1
            Case &H45
                InSession = False
                Log("45: session ended")
                Return 1
            Case &H53
                If p.Count < 4 Then Return 0
                Dim addr As Integer = p(1) * 256 + p(2)
                Dim count As Integer = p(3)
                Dim r(3 + count) As Byte
                r(0) = &H58 : r(1) = p(1) : r(2) = p(2) : r(3) = p(3)
                For i As Integer = 0 To count - 1
                    r(4 + i) = Mem((addr + i) Mod MemSize)
                Next
                Reply(r, "read " & addr.ToString("X4") & " n=" & count)
                Return 4
            Case &H58
                If p.Count < 4 Then Return 0
                Dim count As Integer = p(3)
                If p.Count < 4 + count Then Return 0
                Dim addr As Integer = p(1) * 256 + p(2)
                For i As Integer = 0 To count - 1
                    Mem((addr + i) Mod MemSize) = p(4 + i)
                Next
                SaveMemory()
                Reply(New Byte() {&H6}, "write " & addr.ToString("X4") & " n=" & count)
                Return 4 + count
            Case Else
                Log("unknown byte " & b.ToString("X2") & ", no answer")
                Return 1
        End Select
    End Function

    Sub Reply(bytes() As Byte, what As String)
        Output.Write(bytes, 0, bytes.Length)
        Output.Flush()
        Log(what & " -> " & bytes.Length & " bytes")
    End Sub

    Sub LoadMemory()
        For i As Integer = 0 To MemSize - 1
            Mem(i) = 255
        Next
        If Not File.Exists(MemFile) Then
            Log("no file " & MemFile & ", memory all 255")
            Return
        End If
        Dim lines() As String = File.ReadAllLines(MemFile)
        For r As Integer = 0 To Math.Min(lines.Length, MemSize \ 16) - 1
            Dim tokens() As String = lines(r).Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
            For c As Integer = 0 To Math.Min(tokens.Length, 16) - 1
                Dim v As Byte
                If Not Byte.TryParse(tokens(c), v) Then v = 255
                Mem(r * 16 + c) = v
            Next
        Next
        Log("loaded " & lines.Length & " lines from " & MemFile)
    End Sub

    Sub SaveMemory()
        Dim sb As New StringBuilder()
        For r As Integer = 0 To MemSize \ 16 - 1
            For c As Integer = 0 To 15
                If c > 0 Then sb.Append(" "c)
                sb.Append(Mem(r * 16 + c).ToString())
            Next
            sb.Append(ControlChars.Lf)
        Next
        Try
            File.WriteAllText(MemFile, sb.ToString())
        Catch ex As Exception
            Log("cannot write " & MemFile & ": " & ex.Message)
        End Try
    End Sub

    Function HexText(p As List(Of Byte), start As Integer, count As Integer) As String
        Dim parts As New List(Of String)
        For i As Integer = start To start + count - 1
            parts.Add(p(i).ToString("X2"))
        Next
        Return String.Join(" ", parts)
    End Function

    Sub Log(s As String)
        Console.Error.WriteLine("RadioEmulator: " & s)
    End Sub
End Module
