Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the tests' work with the forms on one thread, as the program's own UI thread does: the
''' default form instances in My.Forms belong to the thread that made them.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly UiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each Job In Work.GetConsumingEnumerable()
                                    Job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal Job As Action)
        Dim Failure As Exception = Nothing
        Dim Done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         Job()
                     Catch ex As Exception
                         Failure = ex
                     End Try
                     Done.Set()
                 End Sub)
        Done.Wait()
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub
End Module
