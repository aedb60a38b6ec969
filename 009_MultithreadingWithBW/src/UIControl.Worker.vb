Partial Public Class UIControl

   ' Events frmMain listens to while the worker runs
   Public Event GetEmployeeProgress(ByVal percent As Integer, ByVal firstname As String, ByVal lastname As String)
   Public Event EmployeeFound(ByVal emp As BusinessDataTiers.BusinessTier.Employee)
   Public Event EmployeeNotFound(ByVal firstname As String, ByVal lastname As String)
   Public Event GetEmployeeCancelled()
   Public Event GetEmployeeFailed(ByVal message As String)

   ' start a worker thread to get the employee
   Private Sub GetEmployee(ByVal sender As System.Object, ByVal e As System.EventArgs)
      worker = New System.ComponentModel.BackgroundWorker()
      ' PerformCall reports progress and checks for cancellation
      worker.WorkerReportsProgress = True
      worker.WorkerSupportsCancellation = True
      AddHandler worker.DoWork, AddressOf PerformCall
      AddHandler worker.ProgressChanged, AddressOf PerformCallProgress
      AddHandler worker.RunWorkerCompleted, AddressOf PerformCallCompleted

      ' the lookup parameters go to PerformCall as e.Argument
      worker.RunWorkerAsync(New String() {frmMain.FirstName, frmMain.LastName})
      ' raise event to let frmMain disable buttons, etc
      RaiseEvent GettingEmployee()
   End Sub

   ' runs on the UI thread; UserState holds the lookup parameters
   Private Sub PerformCallProgress(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
      Dim params() As String = e.UserState
      RaiseEvent GetEmployeeProgress(e.ProgressPercentage, params(0), params(1))
   End Sub

   ' runs on the UI thread once PerformCall is done
   Private Sub PerformCallCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
      ' Error and Cancelled come first: reading e.Result then throws.
      If e.Error IsNot Nothing Then
         RaiseEvent GetEmployeeFailed(e.Error.Message)
         Exit Sub
      End If

      If e.Cancelled Then
         RaiseEvent GetEmployeeCancelled()
         Exit Sub
      End If

      Dim results() As Object = e.Result
      Dim emp As BusinessDataTiers.BusinessTier.Employee = results(2)
      If emp Is Nothing Then
         RaiseEvent EmployeeNotFound(results(0), results(1))
      Else
         RaiseEvent EmployeeFound(emp)
      End If
   End Sub

End Class
