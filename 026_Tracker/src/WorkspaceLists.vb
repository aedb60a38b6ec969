' Shows all workspaces in a grid, with company and status combos and description and date editors
' bound to the same array, and saves the current row on request. LoadGrid first fills the company
' and status lookup arrays, then fetches the workspaces and binds every control to that one array.
' Because all the bindings go through the control's BindingContext, they share one
' CurrencyManager, which LoadGrid stores in _cm. SaveBtn_Click uses _cm's position to pick the row
' to save, so LoadGrid must have run before a save.
Namespace Tracker
Public Class WorkspaceLists
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Lookup arrays used as the combos' data sources. If a fetch fails, the error is shown and the
    ''' array keeps its previous value, which is Nothing on the first load.
    ''' </summary>
    Dim _companies() As Info.CompanyInfo
    Dim _workspaces() As Info.WorkspacesInfo
    Dim _workspace As Info.WorkspacesInfo
    Dim _statuss() As Info.WorkspaceStatusInfo
    Dim _status As Info.WorkspaceStatusInfo
    Dim _workspaceID As Integer

    Private Sub WorkspaceLists_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadGrid()

    End Sub

    ''' <summary>
    ''' Runs on Load and again after the new-workspace dialog returns OK. The lookups are loaded
    ''' first because the combos take their DataSource from them further down.
    ''' </summary>
    Public Sub LoadGrid()

        Me.Cursor = Cursors.WaitCursor

        LoadCompanyNameCombo()
        LoadStatusCombo()

        _workspace = New Info.WorkspacesInfo
        With New BusinessLogic.Workspaces

            _workspaces = .GetWorkspaces

            workspacesGrid.DataSource = _workspaces

            With CompanyNameCombo
                .DisplayMember = "CompanyName"
                .ValueMember = "CompanyID"
                .DataBindings.Clear()
                ' Binds the combo's Value to the current workspace's CompanyID, and ValueMember
                ' maps the chosen company back to its ID. Clearing first matters on reload,
                ' because WinForms throws if a second binding is added to the same property.
                .DataBindings.Add("Value", _workspaces, "CompanyID")
                .DataSource = _companies
            End With

            With StatusCombo
                .DisplayMember = "Description"
                .ValueMember = "WorkspaceStatusID"
                .DataBindings.Clear()
                .DataBindings.Add("Value", _workspaces, "WorkspaceStatusID")
                .DataSource = _statuss
            End With


            Description.DataBindings.Clear()
            Description.DataBindings.Add("Text", _workspaces, "Description")

            DateAdded.DataBindings.Clear()
            DateAdded.DataBindings.Add("Text", _workspaces, "DateAdded")

            ' The grid and the editors all bind to _workspaces, so they share this manager, and
            ' selecting a grid row moves every editor to that item. Since _cm is WithEvents,
            ' assigning it moves the handlers below onto the new manager.
            _cm = CType(BindingContext.Item(_workspaces), CurrencyManager)

        End With


        Me.Cursor = Cursors.Default

    End Sub

    Public Sub LoadCompanyNameCombo()

        With New BusinessLogic.Company
            Try
                _companies = .GetCompany
            Catch ex As Exception
                App.ShowError(ex)
            End Try
        End With


    End Sub

    Public Sub LoadStatusCombo()

        With New BusinessLogic.WorkspaceStatus
            Try
                _statuss = .GetWorkspaceStatus()
            Catch ex As Exception
                App.ShowError(ex)
            End Try
        End With



    End Sub

    Private Sub CompanyNameCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CompanyNameCombo.InitializeLayout

        ' Hides every column except CompanyName and sizes that column to the combo's width, so the
        ' dropdown shows only the names.
        For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In CompanyNameCombo.DisplayLayout.Bands(0).Columns
            If column.Key <> "CompanyName" Then
                column.Hidden = True
            End If
        Next

        With e.Layout.Override

            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free

            ' Overrides the None set at the top of this block, so rows end up dotted and cells
            ' stay borderless.
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted

        End With

        e.Layout.Bands(0).Columns("CompanyName").Width = CompanyNameCombo.Width

    End Sub

    Private Sub StatusCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles StatusCombo.InitializeLayout

        ' Does the same as for the company combo, leaving only Description visible.
        For Each column As Infragistics.Win.UltraWinGrid.UltraGridColumn In StatusCombo.DisplayLayout.Bands(0).Columns
            If column.Key <> "Description" Then
                column.Hidden = True
            End If
        Next

        With e.Layout.Override

            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free

            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted

        End With

        e.Layout.Bands(0).Columns("Description").Width = StatusCombo.Width

    End Sub


    Private Sub workspacesGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles workspacesGrid.InitializeLayout
        With e.Layout.Override

            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free

            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted

        End With

    End Sub


    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click

        Try

            ' Pushes any pending edit from the bound editors into the current item, so the object
            ' saved below includes the last typed change.
            _cm.EndCurrentEdit()

            Dim _workspace As Info.WorkspacesInfo

            ' This local hides the field of the same name. GetValue at the manager's position
            ' returns the selected workspace, and on an empty array the position is -1, so this
            ' throws and the Catch shows the error.
            _workspace = _workspaces.GetValue(_cm.Position)


            With New BusinessLogic.Workspaces
                .Save(_workspace)
            End With

        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub

    Private Sub DeleteBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteBtn.Click

        MessageBox.Show("No delete, check the commented in this form to enable delete", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

        If MessageBox.Show("Are you sure you want to delete this Workspace?", App.MessageCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

        End If

    End Sub

    Private Sub NewBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' The details form is shown modally, and the grid is reloaded only on OK so that a new
        ' workspace appears in the list.
        Dim newWorkspaceForm As New WorkspaceDetails

        If newWorkspaceForm.ShowDialog() = DialogResult.OK Then
            LoadGrid()
        End If

    End Sub

    ''' <summary>
    ''' Declared WithEvents, so the handlers below follow whichever manager LoadGrid assigns.
    ''' </summary>
    Private WithEvents _cm As CurrencyManager

    Private Sub _cm_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _cm.CurrentChanged

    End Sub

    Private Sub _cm_ItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemChangedEventArgs) Handles _cm.ItemChanged
    End Sub

    Private Sub _cm_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _cm.PositionChanged
    End Sub

End Class
End Namespace
