' A Windows Forms window that shows one employee's details and reports where it runs: machine
' name, process id and managed thread id. The contact and address text boxes are data-bound to the
' employee's properties. A salary tab is built in code and added or removed when the controller
' raises its show or hide events. Handlers attached in the constructor are detached when the form
' closes.
Imports BusinessTierCommon

Public Class FormEmployeeInfo
	Private controller As UIControl
	Private employee As Employee

	Public ReadOnly Property FirstName() As String
		Get
			Return employee.FirstName
		End Get
	End Property

	Public ReadOnly Property LastName() As String
		Get
			Return employee.LastName
		End Get
	End Property

	Public Sub New(ByVal e As Employee, ByVal info As String, ByVal controller As UIControl, ByVal showSalary As Boolean)
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.
		Me.employee = e
		Me.controller = controller
		txtBTServer.Text = info
		txtEmployeeCreated.Text = e.ToString()
		txtEmployeeNow.Text = String.Format("Employee now on {0}: pid={1}, tid={2}.", Environment.MachineName, Process.GetCurrentProcess().Id.ToString(), System.Threading.Thread.CurrentThread.ManagedThreadId.ToString())

		Me.Text = employee.LastName & ", " & employee.FirstName

		UpdateContactInfoTabPage()
		UpdateHomeAddrTabPage()

		If showSalary Then
			ShowSalaryUI()
		End If
		' Subscribed after the initial salary check, so these handlers react only to later toggles
		' from the controller.
		AddHandler controller.ShowSalaryUI, AddressOf ShowSalaryUI
		AddHandler controller.HideSalaryUI, AddressOf HideSalaryUI
	End Sub

	Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
		' Detaching here stops controller events from reaching this form after it has closed.
		RemoveHandler controller.ShowSalaryUI, AddressOf ShowSalaryUI
		RemoveHandler controller.HideSalaryUI, AddressOf HideSalaryUI
		MyBase.OnFormClosed(e)
	End Sub

	Private Sub ShowSalaryUI()
		' Add the Salary TabPage:
		Dim pg As New TabPage("Salary")
		pg.Name = "tabpgSalary"
		pg.ForeColor = Color.Red

		Dim lbl As New Label()
		lbl.Text = "Salary:"
		lbl.Location = New Point(30, 40)

		Dim t As New TextBox()
		t.Name = "txtSalary"
		t.Location = New Point(100, 37)
		t.ReadOnly = True
		t.Size = New Size(200, 26)

		pg.Controls.Add(t)
		pg.Controls.Add(lbl)
		' TabPages.Add appends, so the salary tab follows the designer's tabs and can later be
		' found by the name set above.
		tabctrlEmployeeInfo.TabPages.Add(pg) ' Add it to the TabControl

		UpdateSalaryTabPage()
	End Sub

	Private Sub HideSalaryUI()
		' Remove the salary tab:
		Dim pg As TabPage = tabctrlEmployeeInfo.TabPages("tabpgSalary")
		tabctrlEmployeeInfo.TabPages.Remove(pg)
	End Sub

	Private Sub UpdateContactInfoTabPage()
		' Clear any previous databindings (e.g., for txtEmail):
		txtEmail.DataBindings.Clear()
		txtCellPhone.DataBindings.Clear()

		txtEmail.DataBindings.Add("Text", employee, "Email")
		txtCellPhone.DataBindings.Add("Text", employee, "CellPhone")
	End Sub

	Private Sub UpdateHomeAddrTabPage()
		txtCity.DataBindings.Clear()
		txtState.DataBindings.Clear()

		txtCity.DataBindings.Add("Text", employee, "City")
		txtState.DataBindings.Add("Text", employee, "State")
	End Sub

	Private Sub UpdateSalaryTabPage()
		Dim pg As TabPage = tabctrlEmployeeInfo.TabPages("tabpgSalary")
		pg.Controls("txtSalary").DataBindings.Clear()
		' The text box is found by the name ShowSalaryUI gave it, and its text comes from the
		' employee's FormattedSalary property.
		pg.Controls("txtSalary").DataBindings.Add("Text", employee, "FormattedSalary")
	End Sub
End Class
