' The form shows an employee lookup screen whose behaviour is driven by a UIControl built around
' it. On load it fills in process, thread, machine and channel-security fields, subscribes to the
' controller's events, then calls Start. Each event becomes a visible change: error marks on text
' boxes, a not-found message, menu captions, or adding and removing "Family, Given" entries in the
' current list control. EmployeeOpened and EmployeeClosed call the list control directly, so
' SwitchingListControl must have supplied one first.
Imports System.Windows.Forms
Imports Myvbcode
Imports System.Runtime.Remoting.Channels
Imports System.Runtime.Remoting.Channels.Tcp

Public Class FormMain

#Region "Declarations"

    Private controller As UIControl
    Private listControl As IEmployeeList

#End Region


#Region "Form"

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

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Register this object proxy.
        controller = New UIControl(Me)

        ' Complete set up and begin processing.

        listControl = Nothing
        txtPID.Text = Process.GetCurrentProcess().Id.ToString()
        txtTID.Text = Threading.Thread.CurrentThread.ManagedThreadId.ToString()
        txtMachine.Text = Environment.MachineName
        ' Assumes at least one channel is registered and that the first one is a TcpChannel.
        Dim chan As TcpChannel = ChannelServices.RegisteredChannels(0)
        ' Reflection reads IsSecured only if the channel type has it; otherwise the
        ' null-conditional gives Nothing and the fallback shows False.
        txtIsSecure.Text = If(chan.GetType().GetProperty("IsSecured")?.GetValue(chan), False).ToString()
        ' Handlers are attached before Start so that events raised while starting reach the form.
        AddHandler controller.ExitTheApp, AddressOf FormMain_Exit
        AddHandler controller.EmptyTextField, AddressOf FormMain_EmptyTextField
        AddHandler controller.ValidTextField, AddressOf FormMain_ValidTextField
        AddHandler controller.EmployeeNotFound, AddressOf FormMain_EmployeeNotFound
        AddHandler controller.EmployeeOpened, AddressOf FormMain_EmployeeOpened
        AddHandler controller.EmployeeClosed, AddressOf FormMain_EmployeeClosed
        AddHandler controller.ShowSalaryUI, AddressOf FormMain_ShowSalaryUI
        AddHandler controller.HideSalaryUI, AddressOf FormMain_HideSalaryUI
        AddHandler controller.SwitchingListControl, AddressOf FormMain_SwitchingListControl
        controller.Start()
    End Sub

#End Region

#Region "UIControl"

    Private Sub FormMain_Exit()
        Me.Close()
    End Sub

    Private Sub FormMain_EmptyTextField(ByVal txt As System.Windows.Forms.TextBox)
        ErrorProviderTextBoxes.SetError(txt, "Please enter a value...")
    End Sub

    Private Sub FormMain_ValidTextField(ByVal txt As System.Windows.Forms.TextBox)
        ErrorProviderTextBoxes.SetError(txt, "")
    End Sub

    Private Sub FormMain_EmployeeNotFound(ByVal givenName As String, ByVal familyName As String)
        MessageBox.Show("Employee not found: " & familyName & ", " & givenName, "Employee Application", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        txtFirstName.SelectAll()
        txtFirstName.Focus()
    End Sub

    Private Sub FormMain_EmployeeOpened(ByVal givenName As String, ByVal familyName As String)
        ' Remove below builds the same "Family, Given" text, so a closed employee matches its
        ' added entry.
        listControl.Add(familyName & ", " & givenName)
    End Sub

    Private Sub FormMain_EmployeeClosed(ByVal givenName As String, ByVal familyName As String)
        listControl.Remove(familyName & ", " & givenName)
    End Sub

    Private Sub FormMain_ShowSalaryUI()
        ViewSalaryToolStripMenuItem.Text = "Hide Salary"
    End Sub

    Private Sub FormMain_HideSalaryUI()
        ViewSalaryToolStripMenuItem.Text = "View Salary"
    End Sub

    ''' <summary>
    ''' The parameter hides the field, so Me.listControl is the control being replaced.
    ''' </summary>
    Public Sub FormMain_SwitchingListControl(ByVal listControl As IEmployeeList, ByVal menuText As String)
        UseListBoxToolStripMenuItem.Text = menuText

        ' Remove previous control from screen.
        If Me.listControl IsNot Nothing Then
            Me.Controls.Remove(Me.listControl)
        End If

        Me.listControl = listControl

        ' Easier to follow when we work incrementally.
        Dim ctl As Control = listControl

        ctl.Font = cmdLookup.Font
        ' The list sits 20 pixels below the lookup button, with the same width. Its height fills
        ' the form to 60 pixels above the bottom: a button at Y 100 with height 30 gives Y 150,
        ' and a form 400 high gives height 190.
        ctl.Location = New Point(cmdLookup.Location.X, cmdLookup.Location.Y + cmdLookup.Size.Height + 20)
        ctl.Size = New Size(cmdLookup.Size.Width, Me.Size.Height - ctl.Location.Y - 60)
        ctl.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
        ctl.CausesValidation = False    ' Do not validate whole list (as opposed to listbox item).
        Me.Controls.Add(ctl)
    End Sub

    ''' <summary>
    ''' Selecting all on entry lets new typing replace the whole name.
    ''' </summary>
    Private Sub FocusEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.Enter, txtFirstName.Enter
        Dim txt As TextBox = sender
        txt.SelectAll()
    End Sub

#End Region

End Class
