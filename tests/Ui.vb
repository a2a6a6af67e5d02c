<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
    ''' <summary>The program's default form instances for the current thread.</summary>
    Friend ReadOnly Property Forms As Global.ProjectForView.My.MyProject.MyForms
        Get
            Return Global.ProjectForView.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs a test on a thread of its own, so that the program's default form instances (one set
    ''' per thread) start fresh. An exception that a form's handler throws while messages are
    ''' pumped fails the test too. aPath, read from the test host's folder here, names the
    ''' program's folder.
    ''' </summary>
    Friend Sub OnNewThread(ByVal body As Action)
        aPath = IO.Path.GetDirectoryName(New Uri(GetType(Global.ProjectForView.Form1).Assembly.CodeBase).LocalPath)
        Dim failure As Exception = Nothing
        Dim record As Threading.ThreadExceptionEventHandler = Sub(sender, e) failure = If(failure, e.Exception)
        Dim worker As New Threading.Thread(CType(
            Sub()
                AddHandler Application.ThreadException, record
                Try
                    body()
                Catch ex As Exception
                    failure = If(failure, ex)
                Finally
                    RemoveHandler Application.ThreadException, record
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        form.Dispose()
                    Next
                End Try
            End Sub, Threading.ThreadStart))
        worker.SetApartmentState(Threading.ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Pumps messages until done() holds or the seconds run out.</summary>
    Friend Function PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim stopAt As Date = Date.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If done() Then Return True
            Threading.Thread.Sleep(5)
        Loop While Date.Now < stopAt
        Return False
    End Function
End Module
