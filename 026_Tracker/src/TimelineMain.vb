Namespace Tracker
Public Class TimelineMain
    Inherits System.Windows.Forms.Form

    Private _issues() As Info.IssuesInfo
    Private _issueID As String

    Private _bLoaded As Boolean

    Private Sub TimelineMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must start with the workspace ID before any "~", as in "12~x", giving 12; the rest
        ' is ignored here and CInt throws if the first piece isn't numeric.
        Dim strKeys() As String = Split(Me.Tag, "~")
        _workspaceID = CInt(strKeys(0))
        LoadUsers()
        LoadData()
    End Sub


    Private _typeOfIssueToLoad As String = ""
    Private _id As String
    Private _workspaceID As Int32

    Public Sub LoadData()
        Dim bo As New BusinessLogic.Issues
        ' The field starts as "", so the first load and any type other than "getbyuser" (any case)
        ' take the workspace branch.
        If _typeOfIssueToLoad.ToLower = "getbyuser" Then
            ' _id holds the clicked item's Key, which LoadUsers sets to the user's UserID.
            _issues = bo.GetIssuesByType(Info.IssuesTypeList.User, CInt(_id))
        Else
            _issues = bo.GetIssuesByType(Info.IssuesTypeList.Workspace, App.CurrentWorkspaceID)
        End If

        ' Set the array as the data source using the AppointmentsDataBinding object
        With Me.CalendarInfo.DataBindingsForAppointments
            .BindingContextControl = Me
            .DataSource = _issues
            ' Set the appropriate properties on the DataBindingBase object to specify how to bind
            '  each piece of valued data on the array stored on the DataSource
            .StartDateTimeMember = "DateDue"
            .SubjectMember = "Detail"
            .Tag = ("IssueID")
            ' Set the DataKeyMember property to the property on each issue object that has
            '  a value that will be set as the DataKey property of each appointment
            .DataKeyMember = "IssueID"
        End With
    End Sub

    Public Sub LoadUsers()
        Dim bol As New BusinessLogic.Users
        Dim users As Info.UsersInfo() = bol.GetUserByType(Info.UserTypeList.Workspace, App.CurrentWorkspaceID)
        ' Reusing group 0 keeps repeated calls from adding a second Users group; every later line
        ' assumes group 0 is that group.
        If UsersExplorerBar.Groups.Count <> 0 Then
            UsersExplorerBar.Groups(0).Items.Clear()
        Else
            UsersExplorerBar.Groups.Add("Users", "Users")
        End If
        For Each user As Info.UsersInfo In users
            Dim userID As String = user.UserID.ToString
            If user.RoleID <> 2 And user.RoleID <> 4 Then
                Dim item As New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
                With item
                    .Text = user.FirstName & " " & user.LastName
                    .Key = user.UserID
                    ' This Tag routes clicks to the per-user branch; the click handler compares it
                    ' lowercased.
                    .Tag = "GetByUser"
                End With
                UsersExplorerBar.Groups(0).Items.Add(item)
            End If
        Next

        ' With no users added, the group is left collapsed and no item is made active.
        If UsersExplorerBar.Groups(0).Items.Count > 0 Then
            UsersExplorerBar.Groups(0).Expanded = True
            UsersExplorerBar.ActiveItem = UsersExplorerBar.Groups(0).Items(0)
        End If
    End Sub

    Private Sub UsersExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UsersExplorerBar.ItemClick
        Try
            If e.Item.Tag Is Nothing Then Exit Sub
            ' Saved first so the original cursor is restored once the reload finishes.
            Dim currentCursor As Cursor = Cursor.Current
            Me.Cursor = Cursors.WaitCursor
            ' Cleared before rebinding so the previous filter's appointments don't linger.
            Me.CalendarInfo.Appointments.Clear()
            Select Case e.Item.Tag.ToString.ToLower
                Case "workspace"
                    _typeOfIssueToLoad = "workspace"
                    _id = App.CurrentWorkspaceID
                    LoadData()
                Case "getbyuser"
                    _typeOfIssueToLoad = "getbyuser"
                    _id = e.Item.Key.ToString
                    LoadData()
            End Select
            Me.Cursor = currentCursor
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            App.ShowError(ex)
        End Try
    End Sub

    Private Sub CalendarInfo_CalendarInfoChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.CalendarInfoChangedEventArgs) Handles CalendarInfo.CalendarInfoChanged

        ' Check just in case we get an event before the data is actually loaded.
        '
        If Not _bLoaded Then
            Return
        End If

        Dim pci As Infragistics.Shared.PropChangeInfo

        pci = e.PropChangeInfo.FindPropId(CType(60, Infragistics.Win.UltraWinSchedule.PropertyIds))
        If pci Is Nothing Then
            Return
        End If

        If pci.Trigger Is Nothing Then
            Return
        End If

        Dim appt As Infragistics.Win.UltraWinSchedule.Appointment = CType(pci.Trigger.Source, Infragistics.Win.UltraWinSchedule.Appointment)

        Debug.WriteLine(appt.Tag & "-" & appt.Subject & appt.StartDateTime)
    End Sub

    Private Sub CalendarInfo_BeforeDisplayAppointmentDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs) Handles CalendarInfo.BeforeDisplayAppointmentDialog

        ' Cancelling suppresses the built-in appointment dialog; TaskDetails is shown in its
        ' place.
        e.Cancel = True
        Dim MyTaskDialog As New TaskDetails

        ' If the appointment isn't already stored in the appointments collection of the 
        '  UltraCalendarInfo object, set some values for the new appointment to display in the
        '  dialog being shown
        If Not e.IsExistingAppointment Then
            e.Appointment.Subject = "New task"
            e.Appointment.StartDateTime = Now
            e.Appointment.EndDateTime = Now.AddHours(1)
        End If

        ' A new appointment has no DataKey, and CInt(Nothing) is 0 in VB, so the dialog gets IssueID
        ' 0.
        MyTaskDialog.IssueID = CInt(e.Appointment.DataKey)
        MyTaskDialog.Tag = e.Appointment.DataKey
        MyTaskDialog.WorkspaceID = Me._workspaceID
        If MyTaskDialog.ShowDialog() = DialogResult.OK Then
            ' For example "TaskID: 17, Fix login" when the dialog Tag is 17.
            e.Appointment.Subject = "TaskID: " & MyTaskDialog.Tag & ", " & MyTaskDialog.Title.Text

            ' If the appointment WAS already existing, we don't need to requery the array to 
            '  refresh the data, since the appointment is already being stored in the calendar, and
            '  we have entered the values directly into the appointment object.
            ' However, if it was NOT an existing appointment, we need to add the new appointment
            '  object to the calendar appointments collection.
            If Not e.IsExistingAppointment Then
                CalendarInfo.Appointments.Add(e.Appointment)
            End If

        End If
    End Sub

    Private Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick
        ' Keys must match the designer tool keys exactly and case-sensitively, so "NewAttach"
        ' here, not "NewAttachment".
        Select Case e.Tool.Key
            Case "NewTask"
                'Load the Task Dialog
                Dim taskDialog As New TaskDetails
                taskDialog.WorkspaceID = Me._workspaceID
                If taskDialog.ShowDialog() = DialogResult.OK Then LoadData()
            Case "Close"
                Me.Close()
            Case "NewAttach"
                Dim dlg As New Attachments
                If dlg.ShowDialog() = DialogResult.OK Then
                    ' The casts in this handler require the form to be an MDI child of MainForm.
                    CType(Me.MdiParent, MainForm).StartLoadingAttachments()
                End If
            Case "NewTimesheet"
                Dim timesheetDialog As New TimesheetDetails
                timesheetDialog.WorkspaceID = App.CurrentWorkspaceID
                If timesheetDialog.ShowDialog() = DialogResult.OK Then
                    CType(Me.MdiParent, MainForm).StartLoadingTimesheet(_workspaceID)
                End If
            Case "NewUser"
                Dim userDialog As New UserDetails
                If userDialog.ShowDialog() = DialogResult.OK Then
                    LoadData()
                    CType(Me.MdiParent, MainForm).StartLoadingContacts()
                End If

            Case "About Tracker ..."
                Dim abt As New About
                abt.ShowDialog()

        End Select
    End Sub

    Private Sub TimelineMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The same Tag that Load parses is passed as the node key.
        CType(Me.MdiParent, MainForm).ActivateNode(Me.Tag)
    End Sub
End Class
End Namespace
