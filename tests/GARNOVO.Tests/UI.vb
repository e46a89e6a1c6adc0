Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' The program's forms live on one thread of their own, as in the running program: the first job
''' starts the program as My.Application does (its main form A shown), and every test runs its
''' steps on that thread. A modal dialog that a step opens is answered by a timer on the same thread.
''' </summary>
Module UI
    ''' <summary>The program's default form instances (My.Forms).</summary>
    ReadOnly Property F As GARNOVO.My.MyProject.MyForms
        Get
            Return GARNOVO.My.MyProject.Forms
        End Get
    End Property

    Private ReadOnly Jobs As New BlockingCollection(Of Action)
    Private Worker As Thread

    Sub Run(Job As Action)
        SyncLock Jobs
            If Worker Is Nothing Then
                Worker = New Thread(AddressOf Work) With {.IsBackground = True}
                Worker.SetApartmentState(ApartmentState.STA)
                Worker.Start()
                Jobs.Add(Sub()
                             F.A.Show()
                             Application.DoEvents()
                         End Sub)
            End If
        End SyncLock
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEventSlim()
        Jobs.Add(Sub()
                     Try
                         Job()
                     Catch ex As Exception
                         Failure = ex
                     End Try
                     Done.Set()
                 End Sub)
        If Not Done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the program's thread did not finish the step")
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    Private Sub Work()
        For Each Job In Jobs.GetConsumingEnumerable()
            Try
                Job()
            Catch ex As Exception
                Console.Error.WriteLine(ex)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Runs Answer on the first open form that Found picks, once it shows; Act then opens it modally.
    ''' </summary>
    Sub WhenShown(Found As Func(Of Form, Boolean), Answer As Action(Of Form), Act As Action)
        Dim T As New System.Windows.Forms.Timer With {.Interval = 100}
        Dim Answered As Boolean
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If F.Visible AndAlso Found(F) Then
                                       T.Stop()
                                       Answered = True
                                       Answer(F)
                                       Exit For
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Act()
        Finally
            T.Stop()
            T.Dispose()
        End Try
        Assert.True(Answered, "the expected dialog did not show")
    End Sub

    ''' <summary>
    ''' The language table of a resource as the program loads it, key to text.
    ''' </summary>
    Function Texts(Resource As String) As Dictionary(Of Integer, String)
        Dim D As New Dictionary(Of Integer, String)
        For Each L In Resource.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim K = L.IndexOf("="c)
            If K > 0 Then D(CInt(L.Substring(0, K))) = L.Substring(K + 1).Trim()
        Next
        Return D
    End Function
End Module
