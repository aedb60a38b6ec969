Partial Public Class UIControl

   ' Events
   Public Event ExitingTheApp()
   Public Event GettingEmployee()
   Public Event CancellingGetEmployee()
   Public Event ClearingResults()

   ' object vars
   Private BT As New BusinessDataTiers.BusinessTier.Employees
   Private frmMain As Form1
   Private worker As System.ComponentModel.BackgroundWorker

   Public Sub New(ByVal frmMain As Form1)
      Me.frmMain = frmMain
   End Sub

   ''' <summary>
   ''' Calling this twice attaches every handler twice, so each click raises its event twice.
   ''' </summary>
   Public Sub Start()
      ' hook up events
      AddHandler frmMain.cmdGet.Click, AddressOf GetEmployee
      AddHandler frmMain.cmdCancel.Click, AddressOf CancelGetEmployee
      AddHandler frmMain.cmdClear.Click, AddressOf ClearResults
      AddHandler frmMain.FormClosed, AddressOf ExitApp
   End Sub


   Public Sub ExitApp(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
      RaiseEvent ExitingTheApp()
   End Sub

   Private Sub CancelGetEmployee(ByVal sender As System.Object, ByVal e As System.EventArgs)
      If Not worker Is Nothing Then
         ' stop worker thread
         worker.CancelAsync()
         ' raise event to let frmMain disable buttons, etc
         RaiseEvent CancellingGetEmployee()
      End If
   End Sub

   Private Sub ClearResults(ByVal sender As System.Object, ByVal e As System.EventArgs)
      RaiseEvent ClearingResults()
   End Sub

   ' do the actual call to the server
   Public Sub PerformCall(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
      Dim emp As BusinessDataTiers.BusinessTier.Employee = Nothing
      ' Argument must be a String array of at least two items.
      Dim params() As String = e.Argument
      Dim worker As System.ComponentModel.BackgroundWorker = sender

      ' make sender thread isn't already cancelled
      '      I don't think we'll ever get here, unless 
      '      the cancel button gets pressed right before a
      '      call is made to DoWork to start checking to 
      '      get an employee number
      If worker.CancellationPending Then
         ' Progress 0 means cancelled, 1 started and 99 succeeded. ReportProgress throws unless
         ' WorkerReportsProgress is True.
         worker.ReportProgress(0, params)
         ' With Cancel set, RunWorkerCompleted sees Cancelled as True, and reading e.Result there
         ' throws.
         e.Cancel = True
      Else
         ' otherwise, report we've started
         '   parameters holds the paramters (in this case data to lookup an employee)
         worker.ReportProgress(1, params)

         ' do call to get employee (or not if we're cancelled)
         Try
            ' Cancellation is checked only before and after this call, so a cancel during the
            ' lookup still waits for it to return.
            emp = BT.Lookup(params(0), params(1))
         Catch ex As Exception
            ' The exception reaches RunWorkerCompleted as e.Error.
            Throw
         End Try

         ' make sure we haven't been cancelled
         If worker.CancellationPending Then
            worker.ReportProgress(0, params)
            e.Cancel = True
         Else
            ' Fire any progress event for things successful
            worker.ReportProgress(99, params)

            ' give emp object as a result 
            '     which is in the worker compleded event as e.Result
            ' The completed handler reads items 0 and 1 as the lookup parameters and item 2 as the
            ' employee.
            e.Result = New Object() {params(0), params(1), emp}
         End If

      End If

   End Sub

End Class
