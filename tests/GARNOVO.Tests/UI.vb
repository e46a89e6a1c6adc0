Imports System.Threading

''' <summary>
''' The program runs on a thread of its own as My.Application runs it (Application.Run with its main
''' form A), and every test runs its steps on that thread. A modal dialog that a step opens is
''' answered by a timer on the same thread.
''' </summary>
Module UI
    ''' <summary>The program's default form instances (My.Forms).</summary>
    ReadOnly Property F As GARNOVO.My.MyProject.MyForms
        Get
            Return GARNOVO.My.MyProject.Forms
        End Get
    End Property

    Private Main As Form
    Private ReadOnly Started As New ManualResetEventSlim()

    Sub Run(Job As Action)
        SyncLock Started
            If Main Is Nothing Then
                Dim Worker As New Thread(Sub()
                                             Main = F.A
                                             AddHandler Application.Idle, Sub() Started.Set()
                                             Application.Run(Main)
                                         End Sub) With {.IsBackground = True}
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
                If Not Started.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("the program did not start")
            End If
        End SyncLock
        Dim Failure As Exception = Nothing
        Main.Invoke(New MethodInvoker(Sub()
                                          Try
                                              Job()
                                              Pump()
                                          Catch ex As Exception
                                              Failure = ex
                                          End Try
                                      End Sub))
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Lets the program paint what a step showed, as it does before a user's next click; Mono
    ''' fails on a form closed with a paint still pending.
    ''' </summary>
    Sub Pump()
        For I As Integer = 1 To 5
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>A dialog that a step is expected to open, and how a user answers it.</summary>
    Class Reply
        Public Found As Func(Of Form, Boolean)
        Public Answer As Action(Of Form)
    End Class

    Function Dialog(Of T As Form)(Answer As Action(Of T)) As Reply
        Return New Reply With {.Found = Function(D) TypeOf D Is T, .Answer = Sub(D) Answer(CType(D, T))}
    End Function

    ''' <summary>Mono's file dialog: the path typed as the file name, then its OK button.</summary>
    Function FileDialog(Path As String) As Reply
        Return New Reply With {
            .Found = Function(D) D.GetType().Name = "DialogForm",
            .Answer = Sub(D)
                          For Each C As Control In D.Controls
                              If C.GetType() Is GetType(ComboBox) AndAlso CType(C, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then C.Text = Path
                          Next
                          D.AcceptButton.PerformClick()
                      End Sub}
    End Function

    ''' <summary>Mono's message box: its text handed to Seen, then closed.</summary>
    Function MessageBox(Seen As Action(Of String)) As Reply
        Return New Reply With {
            .Found = Function(D) D.GetType().Name = "MessageBoxForm",
            .Answer = Sub(D)
                          Seen(D.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(D))
                          D.Close()
                      End Sub}
    End Function

    ''' <summary>
    ''' Runs Act, which opens modal dialogs; they are answered in the given order as they show, each
    ''' by a timer of its own, since Mono does not fire a timer again while its last tick runs and
    ''' a dialog can open inside the answer to the one before.
    ''' </summary>
    Sub Answering(Act As Action, ParamArray Replies() As Reply)
        Dim Answered As Integer
        Dim Timers As New List(Of System.Windows.Forms.Timer)
        For I As Integer = 0 To Replies.Length - 1
            Dim Mine As Integer = I
            Dim T As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler T.Tick, Sub()
                                   If Answered <> Mine Then Exit Sub
                                   For Each D As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If D.Visible AndAlso Replies(Mine).Found(D) Then
                                           Answered += 1
                                           T.Stop()
                                           Replies(Mine).Answer(D)
                                           Exit For
                                       End If
                                   Next
                               End Sub
            Timers.Add(T)
            T.Start()
        Next
        Try
            Act()
        Finally
            For Each T In Timers
                T.Stop()
                T.Dispose()
            Next
        End Try
        Assert.True(Answered = Replies.Length, "dialog " & (Answered + 1) & " did not show")
    End Sub

    ''' <summary>WD rows 0 to 480, the image File > Save writes.</summary>
    Function Image() As Byte(,)
        Dim I(15, 480) As Byte
        For R As Integer = 0 To 480
            For P As Integer = 0 To 15
                I(P, R) = WD(P, R)
            Next
        Next
        Return I
    End Function

    ''' <summary>Calls a control's protected On... event raiser, as Windows does for a key or a focus change.</summary>
    Sub Raise(C As Control, Name As String, E As EventArgs)
        GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, {E})
    End Sub

    ''' <summary>The language table of a resource as the program loads it, key to text.</summary>
    Function Texts(Resource As String) As Dictionary(Of Integer, String)
        Dim D As New Dictionary(Of Integer, String)
        For Each L In Resource.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim K = L.IndexOf("="c)
            If K > 0 Then D(CInt(L.Substring(0, K))) = L.Substring(K + 1).Trim()
        Next
        Return D
    End Function
End Module
