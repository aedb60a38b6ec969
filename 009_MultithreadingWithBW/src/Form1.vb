''' <summary>
''' Form1 is the window for one employee lookup that runs through UIControl. Load creates the
''' controller with this form, attaches a handler to each of its eight events and only then calls
''' Start. UIControl reads FirstName and LastName when it starts its worker, and its events update
''' the buttons, progress bar, status label and results box. GettingEmployee disables Get and
''' enables Cancel, and each ending event (found, not found, cancelled, failed) goes through Done,
''' which puts them back. ClearingResults resets the output and leaves the buttons as they are.
''' </summary>
Public Class Form1

    Private controller As UIControl

    ''' <summary>
    ''' UIControl.GetEmployee reads this on the UI thread just before RunWorkerAsync, so the lookup
    ''' uses the text present when the lookup starts.
    ''' </summary>
    Public ReadOnly Property FirstName() As String
        Get
            Return txtFirstName.Text
        End Get
    End Property

    Public ReadOnly Property LastName() As String
        Get
            Return txtLastName.Text
        End Get
    End Property

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        controller = New UIControl(Me)
        AddHandler controller.GettingEmployee, AddressOf Form1_GettingEmployee
        AddHandler controller.CancellingGetEmployee, AddressOf Form1_CancellingGetEmployee
        AddHandler controller.ClearingResults, AddressOf Form1_ClearingResults
        AddHandler controller.GetEmployeeProgress, AddressOf Form1_GetEmployeeProgress
        AddHandler controller.EmployeeFound, AddressOf Form1_EmployeeFound
        AddHandler controller.EmployeeNotFound, AddressOf Form1_EmployeeNotFound
        AddHandler controller.GetEmployeeCancelled, AddressOf Form1_GetEmployeeCancelled
        AddHandler controller.GetEmployeeFailed, AddressOf Form1_GetEmployeeFailed
        controller.Start()
    End Sub

    Private Sub Form1_GettingEmployee()
        cmdGet.Enabled = False
        cmdCancel.Enabled = True
        ' Resets the bar so a new lookup does not start from the last run's 99 or 0.
        ProgressBar1.Value = 0
        lblStatus.Text = "Getting employee..."
    End Sub

    Private Sub Form1_CancellingGetEmployee()
        cmdCancel.Enabled = False
        lblStatus.Text = "Cancelling..."
    End Sub

    Private Sub Form1_ClearingResults()
        txtResults.Clear()
        ProgressBar1.Value = 0
        lblStatus.Text = ""
    End Sub

    ' 0 cancelled, 1 started, 99 succeeded (PerformCall)
    Private Sub Form1_GetEmployeeProgress(ByVal percent As Integer, ByVal firstname As String, ByVal lastname As String)
        ' Setting Value throws ArgumentOutOfRangeException if percent is outside the bar's Minimum
        ' to Maximum range, so a reported percent must stay inside it.
        ProgressBar1.Value = percent
        Select Case percent
            Case 0
                lblStatus.Text = "Cancelled: " & lastname & ", " & firstname
            Case 1
                lblStatus.Text = "Looking up " & lastname & ", " & firstname & "..."
            ' Case Else takes 99 and any other value that PerformCall reports.
            Case Else
                lblStatus.Text = "Looked up " & lastname & ", " & firstname
        End Select
    End Sub

    Private Sub Form1_EmployeeFound(ByVal emp As BusinessDataTiers.BusinessTier.Employee)
        ' Placeholder {8} is Environment.NewLine, so each field is on its own line, e.g. "Name:
        ' bag, jim" followed by "Email: ...".
        txtResults.Text = String.Format("ID: {0}{8}Name: {1}, {2}{8}Email: {3}{8}Cell: {4}{8}City: {5}{8}State: {6}{8}Salary: {7}", _
            emp.ID, emp.LastName, emp.FirstName, emp.Email, emp.CellPhone, emp.City, emp.State, emp.FormattedSalary, Environment.NewLine)
        Done("Employee found")
    End Sub

    Private Sub Form1_EmployeeNotFound(ByVal firstname As String, ByVal lastname As String)
        txtResults.Text = "Employee not found: " & lastname & ", " & firstname
        Done("Employee not found")
    End Sub

    ''' <summary>
    ''' A cancelled lookup leaves txtResults as it was, so after a fresh start it stays empty.
    ''' </summary>
    Private Sub Form1_GetEmployeeCancelled()
        Done("Cancelled")
    End Sub

    Private Sub Form1_GetEmployeeFailed(ByVal message As String)
        txtResults.Text = "Error: " & message
        Done("Error")
    End Sub

    ' the lookup is over: buttons back to the start
    Private Sub Done(ByVal status As String)
        lblStatus.Text = status
        cmdGet.Enabled = True
        cmdCancel.Enabled = False
    End Sub

End Class
