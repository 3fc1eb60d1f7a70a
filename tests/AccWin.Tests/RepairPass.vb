''' <summary>
''' The start's repair pass (FromMain.CorrectErrors), which Startup.LoadData queues on the thread
''' pool: a test lets it start and finish, so it neither meets the rows a test adds next nor is cut
''' off when the company is dropped (it would show its error from the pool thread).
''' </summary>
Public Module RepairPass
    ''' <summary>The pool threads at work; taken before Startup.LoadData, it is what WaitFor waits back to.</summary>
    Public Function BusyPoolThreads() As Integer
        Dim Max, Available, Io As Integer
        Threading.ThreadPool.GetMaxThreads(Max, Io)
        Threading.ThreadPool.GetAvailableThreads(Available, Io)
        Return Max - Available
    End Function

    ''' <summary>
    ''' Waits until the pass queued after Busy was counted has started and no more than Busy pool
    ''' threads are at work. A work item queued after the pass runs once the pass has started.
    ''' </summary>
    Public Sub WaitFor(ByVal Busy As Integer)
        Dim Started As New Threading.ManualResetEvent(False)
        Threading.ThreadPool.QueueUserWorkItem(Sub() Started.Set())
        Started.WaitOne(60000)
        Dim Deadline = Now.AddSeconds(60)
        While BusyPoolThreads() > Busy AndAlso Now < Deadline
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module
