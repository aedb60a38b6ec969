' Shows a workspace's contacts as cards in an Infragistics grid, with the workspace's company
' details in three labels above it. On load the form reads the workspace and company IDs from its
' Tag and starts two background threads. One fetches users and the other fetches company records,
' and each hands its result to the UI thread through BeginInvoke with a cached MethodInvoker.
' Double-clicking a card opens the user editor and reloads the grid. Mouse-enter and mouse-leave
' handlers keep double-clicks on headers and scrollbars from opening it. The toolbar covers
' export, print preview and creating related items.
Imports Tracker.BusinessLogic
Imports Tracker.Info
Namespace Tracker
Public Class ContactsMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    '---------------------------------------------------------------------------------------------------

    Private _companyID As Integer
    Private _users As UsersInfo()
    Private _user As UsersInfo
    Private _companies As CompanyInfo()
    Private _company As CompanyInfo
    Private _userID As Integer
    Private _gridDoubleClickFlag As Boolean
    Private _bReloading As Boolean
    Private _workspaceID As Integer
    '---------------------------------------------------------------------------------------------------
    Private _updateThread As System.Threading.Thread
    Private _updateThreadStart As New System.Threading.ThreadStart(AddressOf LoadData)
    Private _callDataBindToDataGrid As New MethodInvoker(AddressOf DataBindToDataGrid)

    Private _updateCompanyThread As System.Threading.Thread
    Private _updateCompanyThreadStart As New System.Threading.ThreadStart(AddressOf LoadCompanyData)
    Private _callDataBindCompany As New MethodInvoker(AddressOf DataBindCompany)
    '---------------------------------------------------------------------------------------------------
    Public Property CompanyID() As Integer
        Get
            Return _companyID
        End Get
        Set(ByVal Value As Integer)
            _companyID = Value
        End Set
    End Property
    '---------------------------------------------------------------------------------------------------
    Private Sub ContactsMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must split on "~" into at least three parts. Part 0 is the workspace and part 2 the
        ' company, so "5~x~12" gives workspace 5 and company 12. Fewer parts, or non-numeric text,
        ' makes the indexing or the Integer conversion throw.
        Dim allParam As String() = Split(Tag.ToString, "~")
        _companyID = CType(allParam(2), Integer)
        _workspaceID = CType(allParam(0), Integer)
        ' Both loads run at the same time on separate threads and read _workspaceID and
        ' _companyID, so those fields must be set before either load starts.
        StartLoading()
        StartLoadingCompanies()
        Me.ContactsGrid.SupportThemes = True
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub EditCompanyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCompanyBtn.Click
        Dim companyFrm As New CompanyDetails
        companyFrm.CompanyID = CompanyID
        If companyFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Re-fetches the company so the labels show the edits just saved.
            Me.StartLoadingCompanies()
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ContactsMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Passes the Tag to the parent so it can select the matching navigation node. The CType
        ' throws if the MDI parent is not a MainForm.
        CType(MdiParent, MainForm).ActivateNode(CStr(Me.Tag))
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ContactsGrid_InitializeLayout_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ContactsGrid.InitializeLayout
        ' This event fires each time DataSource is set, so the band is reset and switched to card
        ' view again on every reload.
        e.Layout.Bands(0).ResetCardSettings()
        e.Layout.Bands(0).ResetCardView()
        e.Layout.Bands(0).Reset()
        e.Layout.Bands(0).CardView = True

        '----------------------------------------------------------------------------

        With ContactsGrid.DisplayLayout.Bands(0).Columns("HotContact")
            ' HotContact is shown as a left-aligned checkbox rather than as True/False text.
            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        End With

        With e.Layout.Override
            ' Clearing the override first means only the appearance settings below apply, whatever
            ' a previous bind left behind.
            .Reset()
            .CardSpacing = 3
            .CardCaptionAppearance.BackColor = Color.LightGray
            .CardCaptionAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .CardCaptionAppearance.ForeColor = Color.Black
            .SelectedCellAppearance.BackColor = Color.LemonChiffon
            .SelectedCardCaptionAppearance.BorderColor = Color.WhiteSmoke
            .SelectedCellAppearance.ForeColor = Color.DarkBlue
            ' AutoFree lets card rows size to their content.
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        End With
        '----------------------------------------------------------------------------
        e.Layout.Bands(0).Columns("UserID").Hidden = True
        ' These fields, and UserID above, are hidden from view but stay in the row data, so UserID
        ' can still be read from the cells.
        e.Layout.Bands(0).Columns("Password").Hidden = True
        e.Layout.Bands(0).Columns("ChangeStamp").Hidden = True
        e.Layout.Bands(0).Columns("RoleID").Hidden = True
        e.Layout.Bands(0).Columns("CompanyID").Hidden = True
        e.Layout.Bands(0).Columns("AttachPath").Hidden = True

        '----------------------------------------------------------------------------

        With Me.ContactsGrid.DisplayLayout.Bands(0)
            With .Override
            End With
            '------------------------------------------------------------------------------
            .CardSettings.Reset()
            ''style
            .CardSettings.Style = CType(3, Infragistics.Win.UltraWinGrid.CardStyle)
            ' Each card is 250 wide with 85 of that for field labels, and the card caption shows
            ' the contact's Email.
            .CardSettings.LabelWidth = 85
            .CardSettings.Width = 250
            .CardSettings.CaptionField = "Email"
            ''------------------------------------------------------------------------------
        End With
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ContactsGrid_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactsGrid.AfterRowActivate
        ' Records the active card's UserID, falling back to the first row if none is active. On an
        ' empty grid the row stays Nothing, the cell access throws, and the error is shown.
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ContactsGrid.ActiveRow
        Try
            If row Is Nothing Then
                row = Me.ContactsGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
            End If
            _userID = CType(row.Cells("UserID").Text, Integer)
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub
    '---------------------------------------------------------------------------------------------------
    Private Sub ContactsGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContactsGrid.DoubleClick

        ' The flag is true while the pointer is over a column header or scrollbar, so
        ' double-clicks there do not open the user editor.
        If _gridDoubleClickFlag = True Then
            Exit Sub
        End If

        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.ContactsGrid.ActiveRow
        If Not row Is Nothing Then
            Try
                If row Is Nothing Then
                    row = Me.ContactsGrid.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
                End If
                ' Reads UserID from the active row again rather than relying on the value
                ' AfterRowActivate stored.
                _userID = CType(row.Cells("UserID").Text, Integer)
                Dim UserFrm As New UserDetails
                UserFrm.UserID = _userID

                If UserFrm.ShowDialog = Windows.Forms.DialogResult.OK Then

                    _bReloading = True
                    Me.StartLoading()
                    _bReloading = False
                End If
            Catch ex As Exception
                App.ShowError(ex)
            End Try
        End If
    End Sub

    Private Sub ContactsGrid_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles ContactsGrid.MouseEnterElement
        ' Only header and scrollbar elements change the flag. Entering one sets it and the
        ' matching leave handler below clears it.
        If TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement Or _
            TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
            _gridDoubleClickFlag = True
        End If
    End Sub

    Private Sub ContactsGrid_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles ContactsGrid.MouseLeaveElement
        If TypeOf e.Element Is Infragistics.Win.UltraWinGrid.HeaderUIElement Or _
            TypeOf e.Element Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
            _gridDoubleClickFlag = False
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. After fetching the workspace's users it queues the grid bind with
    ''' BeginInvoke, because controls may only be touched on the thread that created them.
    ''' ObjectDisposedException and InvalidOperationException are swallowed because BeginInvoke
    ''' raises them when the form has been closed or has no handle yet.
    ''' </summary>
    Public Sub LoadData()
        Dim Users As New Tracker.BusinessLogic.Users
        Try
            _users = Users.GetUserByType(UserTypeList.Workspace, _workspaceID)
            Me.BeginInvoke(_callDataBindToDataGrid)
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub
    Public Sub StartLoading()
        Try

            ' Each call creates a new thread. IsBackground keeps a load still in progress from
            ' holding the process open at exit.
            _updateThread = New System.Threading.Thread(_updateThreadStart)
            With _updateThread
                .IsBackground = True
                .Name = "LoadContactsGridThread"
                .Start()

            End With
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub
    Public Sub DataBindToDataGrid()
        ' Assigning the array triggers InitializeLayout, which rebuilds the card layout.
        Me.ContactsGrid.DataSource = _users
    End Sub
    Public Sub LoadCompanyData()
        Dim company As New Tracker.BusinessLogic.Company
        Try
            ' Same pattern as LoadData, fetching the company records for _companyID.
            _companies = company.GetCompany(_companyID)
            Me.BeginInvoke(_callDataBindCompany)
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub


    Public Sub StartLoadingCompanies()
        Try

            ' This stores the thread in the _updateThread field, so after both loads start that
            ' field refers to the company thread.
            _updateThread = New System.Threading.Thread(_updateCompanyThreadStart)
            With _updateThread
                .IsBackground = True
                .Name = "LoadCompanyDetails"
                .Start()

            End With
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub
    Public Sub DataBindCompany()
        Dim cString As String

        ' The field _company serves as the loop variable. Each record overwrites all three labels,
        ' so with several records the last one is shown, and with none the labels keep their text.
        For Each _company In _companies
            With _company
                ' Produces two lines: the company name, then "Date added: " followed by DateAdded
                ' converted to text.
                cString = .CompanyName & vbCrLf & _
                    "Date added: " & CType(.DateAdded, String)
                top1.Text = cString

                cString = "Address: " & vbCrLf & _
                    .Address & vbCrLf & _
                    .City & "  " & .State & ", " & .ZipCode
                top2.Text = cString

                cString = "Billing Address: " & vbCrLf & _
                    .BillToAddress & vbCrLf & _
                    .BillToCity & "  " & .BillToState & ", " & .BillToZipCode
                top3.Text = cString
            End With
        Next
    End Sub

    Private Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick
        ' Dispatches on the tool's Key, so keys must match those defined on the toolbar, including
        ' the literal "About Tracker ...".
        Select Case e.Tool.Key
            Case "Export"
                With sfd
                    .Title = "Enter name of file to save"
                    .Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
                    ' Clearing FileName first means a cancelled dialog leaves it empty, which
                    ' skips the export. The ShowDialog result itself is not checked.
                    .FileName = ""
                    .ShowDialog()
                    If .FileName <> "" Then
                        ExportExcel.Export(ContactsGrid, .FileName)
                        MessageBox.Show("File exported to " + .FileName, App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End With
            Case "Preview"
                ' Shows the wait cursor while the preview window is built.
                Me.Cursor = Cursors.WaitCursor
                ContactsGrid.PrintPreview()
                Me.Cursor = Cursors.Default
            Case "Close"
                Me.Close()
            Case "NewTask"
                Dim taskDetailsFrm As New TaskDetails
                ' The task is created for this form's workspace. An OK result triggers no refresh
                ' here.
                taskDetailsFrm.WorkspaceID = _workspaceID
                If taskDetailsFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                End If

            Case "NewAttach"
                Dim AttachFrm As New Attachments
                If AttachFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Reloading the attachment list is left to the main form.
                    CType(MdiParent, MainForm).StartLoadingAttachments()
                End If

            Case "NewTimesheet"
                Dim TimesheetFrm As New TimesheetDetails
                ' The timesheet uses the application's current workspace, while the reload below
                ' passes this form's workspace ID as a string.
                TimesheetFrm.WorkspaceID = App.CurrentWorkspaceID

                If TimesheetFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CType(MdiParent, MainForm).StartLoadingTimesheet(CStr(_workspaceID))
                End If
            Case "NewUser"
                Dim UserFrm As New UserDetails
                If UserFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Refreshes this grid and also asks the main form to reload its contacts list.
                    StartLoading()
                    CType(MdiParent, MainForm).StartLoadingContacts()
                End If
            Case "About Tracker ..."
                Dim AboutFrm As New About
                AboutFrm.ShowDialog()
        End Select
    End Sub
End Class
End Namespace
