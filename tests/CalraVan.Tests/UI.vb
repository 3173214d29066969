<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one thread, as the program runs on its UI thread: the forms' default
''' instances and timers belong to the thread that made them.
''' </summary>
Module UI
    ''' <summary>
    ''' Jobs from every Run call queue here and are run in order by the single Worker thread.
    ''' </summary>
    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' The thread is created on the first Run and kept for all later tests, so forms and timers
    ''' made in one test stay usable in the next.
    ''' </summary>
    Private Worker As Thread

    Sub Run(job As Action)
        If Worker Is Nothing Then
            Worker = New Thread(Sub()
                                    ' GetConsumingEnumerable blocks while the queue is empty and,
                                    ' with CompleteAdding never called, the loop runs for the life
                                    ' of the process.
                                    For Each item In Work.GetConsumingEnumerable()
                                        item()
                                    Next
                                End Sub)
            ' As a background thread it does not keep the test process alive after the run ends.
            Worker.IsBackground = True
            ' Windows Forms needs an STA thread, and the apartment can only be set before Start.
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         job()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        ' The message carries the worker's stack trace.
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Lets the forms' timers tick until the condition holds.</summary>
    Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("condition not met in " & seconds & " s")
            ' DoEvents pumps this thread's messages so the forms' timers can tick between checks.
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>Runs the job, closing each message box it shows; returns their texts.</summary>
    Function MessageBoxes(job As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        ' Only one box is closed per tick, and the loop exits
                                        ' because closing a form changes OpenForms while it is
                                        ' being enumerated.
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            texts.Add(CStr(field.GetValue(f)))
                                            f.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            job()
        Finally
            ' Disposing the timer stops it, so it cannot close boxes shown by later code.
            closer.Dispose()
        End Try
        Return texts
    End Function
End Module
