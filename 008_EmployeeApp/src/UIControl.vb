Imports System.Runtime.Remoting
Imports System.ComponentModel
Imports System.IO
Imports BusinessTierClient
Imports BusinessTierCommon

Public Class UIControl

    Public Sub New(ByVal frmMain As FormMain)
        Dim configFile As String = System.AppDomain.CurrentDomain.BaseDirectory
        configFile = Path.Combine(configFile, Settings.Default.ConfigFile)
        ' Remoting is configured from a file next to the executable before Employees is created
        ' and before any lookup, so any remoting the business client does uses that configuration.
        RemotingConfiguration.Configure(configFile, False)

        employees = New Employees

        Me.frmMain = frmMain
        frmEmployees = New ArrayList
        curListControl = Nothing
    End Sub

    Public Sub Start()

        AddHandler frmMain.txtFirstName.Validating, AddressOf NonEmpty_Validating
        AddHandler frmMain.txtLastName.Validating, AddressOf NonEmpty_Validating
        AddHandler frmMain.cmdLookup.Click, AddressOf Lookup
        AddHandler frmMain.ExitToolStripMenuItem.Click, AddressOf ExitApp

        ' The single salary menu item always has exactly one handler, the opposite of the current
        ' state, so each click toggles the view; ShowSalary and HideSalary swap the handler on
        ' every click.
        If Settings.Default.ViewSalaryInfo Then
            RaiseEvent ShowSalaryUI()
            AddHandler frmMain.ViewSalaryToolStripMenuItem.Click, AddressOf HideSalary
        Else
            RaiseEvent HideSalaryUI()
            AddHandler frmMain.ViewSalaryToolStripMenuItem.Click, AddressOf ShowSalary
        End If

        ' Create the list control through reflection on the Assembly class
        Dim thisAssembly As Reflection.Assembly
        Dim listControl As Object

        ' The assembly and type names both come from settings, and the instance must implement
        ' IEmployeeList or the CType cast throws.
        thisAssembly = Reflection.Assembly.Load(Settings.Default.EmployeesListControlAssembly)
        ' dynamically create the class
        listControl = thisAssembly.CreateInstance(Settings.Default.EmployeesListControl)
        curListControl = CType(listControl, IEmployeeList)

        AddHandler curListControl.ClickOnEmployee, AddressOf IEmployeeListClickHandler
        ' The menu item offers the control that is not in use. With MyListBox active it reads "Use
        ' Table" and is wired to switch to the table; with MyTableLayoutPanel active it is the
        ' reverse. Any other configured type stops startup with an exception.
        If Settings.Default.EmployeesListControl.EndsWith("MyListBox") Then
            RaiseEvent SwitchingListControl(curListControl, "Use Table")
            AddHandler frmMain.UseListBoxToolStripMenuItem.Click, AddressOf UseTableLayoutPanelForEmployees
        ElseIf Settings.Default.EmployeesListControl.EndsWith("MyTableLayoutPanel") Then
            RaiseEvent SwitchingListControl(curListControl, "Use ListBox")
            AddHandler frmMain.UseListBoxToolStripMenuItem.Click, AddressOf UseListBoxForEmployees
        Else
            Throw New ApplicationException("Unknown UI control for listing employees on main form?!")
        End If

        ' On a first run there is no saved list, so an empty one is created for LookupCompleted to
        ' append to, and nothing is reopened.
        If Settings.Default.EmployeesOpen Is Nothing Then
            Settings.Default.EmployeesOpen = New ArrayList()
            Exit Sub
        End If
        ' reopen employees from last time we ran the program
        Dim empsToReopen As ArrayList = Settings.Default.EmployeesOpen
        ' The saved list is swapped for an empty one before the lookups because each successful
        ' LookupCompleted adds its name back. Without the swap, every reopened employee would be
        ' stored twice.
        Settings.Default.EmployeesOpen = New ArrayList
        For Each savedName As String In empsToReopen
            ' Saved entries have the form "Last, First". For example, "Smith, John" splits on
            ' whitespace into "Smith," and "John", and the trailing comma is then cut from the
            ' first part to give "Smith".
            Dim nameParts() As String = savedName.Split()
            Dim lastname As String = nameParts(0).Substring(0, nameParts(0).Length - 1)
            Dim firstname As String = nameParts(1)
            Try
                Dim rwcec As RunWorkerCompletedEventHandler = _
                    New RunWorkerCompletedEventHandler(AddressOf LookupCompleted)
                employees.Lookup(firstname, lastname, rwcec)
            Catch
                ' Ignore any exceptions we encounter, best effort is tried
            End Try
        Next

    End Sub


    Private employees As Employees
    Private frmMain As FormMain
    Private frmEmployees As ArrayList
    Private curListControl As IEmployeeList

    Public Sub NonEmpty_Validating( _
        ByVal sender As Object, _
        ByVal e As System.ComponentModel.CancelEventArgs)


        Dim txt As TextBox = CType(sender, TextBox)

        ' Trim makes a whitespace-only entry count as empty.
        If txt.Text.Trim() = "" Then
            ' Empty Text Field!
            RaiseEvent EmptyTextField(txt)
        Else
            ' Valid text field
            RaiseEvent ValidTextField(txt)
        End If
    End Sub

    Public Sub ExitApp(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saving here keeps the salary view, the list control choice and the open-employee list
        ' for the next start.
        Settings.Default.Save()
        RaiseEvent ExitTheApp()
    End Sub

    Private Sub Lookup(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim firstname As String = frmMain.FirstName
        Dim lastname As String = frmMain.LastName
        ' If a form for this name is already open, it is brought forward and no new lookup is
        ' sent.
        If isEmployeeFormAlreadyOpen(firstname, lastname) Then
            Exit Sub
        End If
        Try
            Dim rwcec As RunWorkerCompletedEventHandler = _
            New RunWorkerCompletedEventHandler(AddressOf LookupCompleted)
            employees.Lookup(firstname, lastname, rwcec)
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Completion callback for every lookup, whether started from the Lookup button or from the
    ''' reopen loop in Start. The errors and cancellation are checked before e.Result is read.
    ''' </summary>
    Public Sub LookupCompleted( _
        ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        If e.Error IsNot Nothing Then
            Dim msg As String = String.Format( _
                "Error calling server: {0}. Did you forget to start the server?", _
                e.Error.Message)
            MessageBox.Show(msg)
            Exit Sub
        End If

        If e.Cancelled Then
            MessageBox.Show( _
                "Internal error, worker thread wasn't designed to cancel?!")
            Exit Sub
        End If

        ' no error, no cancellation, we must be inside looking at the
        ' result!
        Dim result() As Object = CType(e.Result, Object())

        Dim firstname As String = Convert.ToString(result(0))
        Dim lastname As String = Convert.ToString(result(1))
        Dim emp As Employee = CType(result(2), Employee)
        Dim info As String = Convert.ToString(result(3))

        ' A lookup that finds no one completes normally with a null employee; only exceptions
        ' arrive through e.Error.
        If emp Is Nothing Then
            ' Employee not found
            RaiseEvent EmployeeNotFound(firstname, lastname)
        Else
            ' We've found the employee

            RaiseEvent EmployeeOpened(emp.FirstName, emp.LastName)

            Dim f As FormEmployeeInfo = New FormEmployeeInfo _
            (emp, info, Me, Settings.Default.ViewSalaryInfo)
            frmEmployees.Add(f)
            ' The "Last, First" format must match the parsing in Start, the matching in
            ' IEmployeeListClickHandler and the removal in FormEmployeeInfo_Closed.
            Settings.Default.EmployeesOpen.Add(emp.LastName & ", " & emp.FirstName)

            ' The Closed handler removes the form from both tracking lists, so they stay in step
            ' with the forms actually on screen.
            AddHandler f.FormClosed, AddressOf FormEmployeeInfo_Closed

            f.Show()
        End If

    End Sub

    ''' <summary>
    ''' Names are compared without regard to case, so "smith" finds an open "Smith" form. The first
    ''' match is activated.
    ''' </summary>
    Private Function isEmployeeFormAlreadyOpen(ByVal firstname As String, ByVal lastname As String) As Boolean
        ' Loop through the list of open employee forms
        For Each f As FormEmployeeInfo In frmEmployees
            ' Match open employee forms on first and lastnames
            If String.Compare(firstname, f.FirstName, True) = 0 AndAlso _
                String.Compare(lastname, f.LastName, True) = 0 Then
                ' That form is already open, activate it and cancel out of this lookup
                f.Activate()
                Return True
            End If
        Next
        Return False
    End Function

    Public Event ShowSalaryUI()

    Public Event HideSalaryUI()

    Private Sub ShowSalary(ByVal sender As Object, ByVal e As System.EventArgs)
        Settings.Default.ViewSalaryInfo = True
        RaiseEvent ShowSalaryUI()
        RemoveHandler frmMain.ViewSalaryToolStripMenuItem.Click, AddressOf ShowSalary
        AddHandler frmMain.ViewSalaryToolStripMenuItem.Click, AddressOf HideSalary
    End Sub

    Private Sub HideSalary(ByVal sender As Object, ByVal e As System.EventArgs)
        Settings.Default.ViewSalaryInfo = False
        RaiseEvent HideSalaryUI()
        RemoveHandler frmMain.ViewSalaryToolStripMenuItem.Click, AddressOf HideSalary
        AddHandler frmMain.ViewSalaryToolStripMenuItem.Click, AddressOf ShowSalary
    End Sub

    Private Sub UseListBoxForEmployees( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs)

        ' Update the settings for the "next time"
        Settings.Default.EmployeesListControl = "EmployeeApp.MyListBox"
        Settings.Default.EmployeesListControlAssembly = "EmployeeApp"

        SetupNewListControl("Use Table")

        RemoveHandler frmMain.UseListBoxToolStripMenuItem.Click, _
            AddressOf UseListBoxForEmployees
        AddHandler frmMain.UseListBoxToolStripMenuItem.Click, _
            AddressOf UseTableLayoutPanelForEmployees

    End Sub

    ''' <summary>
    ''' The click handler is taken off the old control first so that it no longer calls into this
    ''' class. The new control is built from the settings the caller just changed. Then an
    ''' EmployeeOpened event is raised again for every open form so the new control can show the
    ''' same names.
    ''' </summary>
    Private Sub SetupNewListControl(ByVal newMenuText As String)

        ' We must first remove the click handler from the current
        ' list control - we always do this...
        RemoveHandler curListControl.ClickOnEmployee, _
            AddressOf IEmployeeListClickHandler

        ' second, we create the new list control...
        Dim thisAssembly As Reflection.Assembly
        Dim listControl As Object
        ' simply re-creating the list control through reflection
        thisAssembly = Reflection.Assembly.Load(Settings.Default.EmployeesListControlAssembly)
        ' dynamically create the class
        listControl = thisAssembly.CreateInstance(Settings.Default.EmployeesListControl)
        curListControl = CType(listControl, IEmployeeList)

        AddHandler curListControl.ClickOnEmployee, AddressOf IEmployeeListClickHandler

        ' Listeners receive the new control together with the menu text naming the control to
        ' switch back to.
        RaiseEvent SwitchingListControl(curListControl, newMenuText)

        ' next, add all the employees to the list again
        Dim f As FormEmployeeInfo
        For Each f In frmEmployees
            RaiseEvent EmployeeOpened(f.FirstName, f.LastName)
        Next

    End Sub

    Private Sub UseTableLayoutPanelForEmployees( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs)

        ' Update the settings for next time...
        Settings.Default.EmployeesListControl = _
            "EmployeeApp.MyTableLayoutPanel"
        Settings.Default.EmployeesListControlAssembly = "EmployeeApp"

        SetupNewListControl("Use ListBox")

        ' The handler swap mirrors UseListBoxForEmployees, so the same menu item alternates
        ' between the two controls.
        RemoveHandler frmMain.UseListBoxToolStripMenuItem.Click, _
            AddressOf UseTableLayoutPanelForEmployees
        AddHandler frmMain.UseListBoxToolStripMenuItem.Click, _
            AddressOf UseListBoxForEmployees

    End Sub

    ''' <summary>
    ''' The name from the list control is matched case-sensitively against "Last, First". If no open
    ''' form matches, nothing happens.
    ''' </summary>
    Private Sub IEmployeeListClickHandler(ByVal name As String)
        ' Figure out which form just got clicked
        Dim thisform As FormEmployeeInfo
        For Each thisform In frmEmployees
            If name.Equals( _
                thisform.LastName & ", " & thisform.FirstName) Then
                ' found it, activate, and we're done here

                thisform.Activate()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub FormEmployeeInfo_Closed( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.FormClosedEventArgs)

        Dim frm As FormEmployeeInfo = CType(sender, FormEmployeeInfo)

        ' The event is raised before the form leaves the tracking lists, while its names are still
        ' on the closing form.
        RaiseEvent EmployeeClosed(frm.FirstName, frm.LastName)

        frmEmployees.Remove(frm)
        ' ArrayList.Remove removes only the first equal string, and nothing happens if the name is
        ' absent.
        Settings.Default.EmployeesOpen.Remove(frm.LastName & ", " & frm.FirstName)
    End Sub


    ''' <summary>
    ''' These events are this class's only output to the UI. Handlers subscribe to them to update
    ''' controls, show messages and close the app.
    ''' </summary>
    Public Event SwitchingListControl(ByVal listControl As IEmployeeList, ByVal menuText As String)
    Public Event EmptyTextField(ByVal txt As TextBox)
    Public Event ValidTextField(ByVal txt As TextBox)
    Public Event EmployeeNotFound(ByVal firstname As String, ByVal lastname As String)
    Public Event EmployeeOpened(ByVal firstname As String, ByVal lastname As String)
    Public Event EmployeeClosed(ByVal firstname As String, ByVal lastname As String)
    Public Event ExitTheApp()

End Class
