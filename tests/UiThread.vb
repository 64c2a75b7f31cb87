Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

' WinForms under Mono wants every form on one thread: each test's body runs on this one.
Module UiThread
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(
            Sub()
                For Each item In work.GetConsumingEnumerable()
                    item()
                Next
            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ' Runs body on the one thread, then closes whatever it left open, and rethrows its failure.
    Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
                done.Set()
            End Sub)
        If Not done.Wait(60000) Then Throw New TimeoutException("the test's forms did not finish within a minute")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Answers the next modal window (a message box, the folder dialog) from inside its own loop.
    Sub WhenModalOpens(answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim modal = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                If modal Is Nothing Then Return
                timer.Dispose()
                answer(modal)
            End Sub
        timer.Start()
    End Sub
End Module
