' A dialog for creating or editing one workspace record. On load it fetches the company and status
' lists, then either loads the workspace for WorkspaceID or starts a new one stamped with the
' current user, and binds the combos and text boxes to that object. The "Save and Close" tool
' checks that company, status and description are filled, commits pending edits into the bound
' object, hands it to the business layer and closes with DialogResult OK. WorkspaceID must be set
' before the form loads, and a value of zero or less means a new record. The two InitializeLayout
' handlers reduce each dropdown to its one display column.
Imports Tracker.Info
Imports Infragistics.Win.UltraWinGrid

Namespace Tracker
	Public Class WorkspaceDetails
		Inherits baseForm

		Public Sub New()
			MyBase.New()
			InitializeComponent()
		End Sub

#Region " Members "
		''' <summary>
		''' Filled by LoadCompanyNameCombo; if the fetch throws, it stays Nothing and the combo gets
		''' no rows.
		''' </summary>
		Dim _companies As CompanyInfo()
		Dim _workspaces As WorkspacesInfo()
		''' <summary>
		''' The single object every control binds to; Save receives this same instance with the
		''' edits written into it.
		''' </summary>
		Dim _workspace As WorkspacesInfo
		Dim _statuss As WorkspaceStatusInfo()
		Dim _status As WorkspaceStatusInfo
		Dim _workspaceID As Integer

#End Region

#Region " Properties "
		''' <summary>
		''' The default of zero makes the form create a new workspace instead of loading one.
		''' </summary>
		Public Property WorkspaceID() As Integer
			Get
				Return _workspaceID
			End Get
			Set(ByVal Value As Integer)
				_workspaceID = Value
			End Set
		End Property

#End Region

#Region " Default Methods "
		Private Sub WorkspaceDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
			Me.Cursor = Cursors.WaitCursor
			' The lists are fetched before the binding below so each DataSource assignment already
			' has rows.
			LoadCompanyNameCombo()
			LoadStatusCombo()

			'Load the Detail
			_workspace = New WorkspacesInfo()
			If WorkspaceID > 0 Then
				Dim blWorkspace As New BusinessLogic.Workspaces
				_workspaces = blWorkspace.GetWorkspaces(CStr(WorkspaceTypeList.ID), WorkspaceID)
				' Only the first returned element is used as the record being edited.
				_workspace = CType(_workspaces.GetValue(0), WorkspacesInfo)
			Else
				' A new record gets only AddedBy here; the other fields arrive through the
				' bindings.
				_workspace.AddedBy = App.UserID
			End If

			With CompanyNameCombo
				.DisplayMember = "CompanyName"
				.ValueMember = "CompanyID"
				' Because ValueMember is CompanyID, picking a company writes that row's CompanyID
				' into _workspace.CompanyID, and an existing record preselects its company.
				.DataBindings.Add("Value", _workspace, "CompanyID")
				.DataSource = _companies
			End With

			With StatusCombo
				.DisplayMember = "Description"
				.ValueMember = "WorkspaceStatusID"
				.DataBindings.Add("Value", _workspace, "WorkspaceStatusID")
				.DataSource = _statuss
			End With

			Description.DataBindings.Add("Text", _workspace, "Description")
			DateAdded.DataBindings.Add("Text", _workspace, "DateAdded")

			Me.Cursor = Cursors.Default
		End Sub
#End Region

#Region " Functions "
		Public Sub LoadCompanyNameCombo()
			Dim bl As BusinessLogic.Company = New BusinessLogic.Company
			Try
				_companies = bl.GetCompany
			Catch ex As Exception
				App.ShowError(ex)
			End Try
		End Sub

		Public Sub LoadStatusCombo()
			Dim bl As BusinessLogic.WorkspaceStatus = New BusinessLogic.WorkspaceStatus
			Try
				_statuss = bl.GetWorkspaceStatus()
			Catch ex As Exception
				App.ShowError(ex)
			End Try
		End Sub
#End Region

#Region " Overrided Methods "

		Protected Overrides Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
			Select Case e.Tool.Key
				Case "Save and Close"
					' The displayed text is checked rather than the bound value, so a blank or
					' whitespace entry stops the save.
					If CompanyNameCombo.Text.Trim = "" Then
						System.Windows.Forms.MessageBox.Show("Please select a Company", App.MessageCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
						Exit Sub
					End If

					If StatusCombo.Text.Trim = "" Then
						System.Windows.Forms.MessageBox.Show("Please select a Status", App.MessageCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
						Exit Sub
					End If

					If Description.Text.Trim = "" Then
						System.Windows.Forms.MessageBox.Show("Please enter a Description", App.MessageCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
						Exit Sub
					End If

					Try
						' Validating the active editor ends its edit, so the data binding
						' writes the typed value into _workspace before it is saved.
						Me.SelectNextControl(CompanyNameCombo, True, True, False, False)
						Me.Validate()

						Dim bl As BusinessLogic.Workspaces = New BusinessLogic.Workspaces
						bl.Save(_workspace)

						System.Windows.Forms.MessageBox.Show("Make sure to add Modules for this Workspace by going to Tools -> Options -> Products and Modules", App.MessageCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

						' DialogResult is set before Dispose so the caller can see that a save
						' happened.
						Me.DialogResult = System.Windows.Forms.DialogResult.OK
						Me.Dispose()
					Catch Ex As Exception
						App.ShowError(Ex)
						' None tells the caller that nothing was saved.
						Me.DialogResult = System.Windows.Forms.DialogResult.None
					End Try

					'NO DELETE IN THIS FORM
				Case "Delete"
					' This branch shows only a message and changes nothing.
					System.Windows.Forms.MessageBox.Show("No delete, check the commented in this form to enable delete", App.MessageCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

				Case "Close"
					Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
					Me.Dispose()

				Case "Cut", "Copy", "Paste"
					System.Windows.Forms.MessageBox.Show("Cut, Copy or Paste Clicked - nothing is supposed to happen except this message", App.MessageCaption, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

				Case "About this page"

				Case "About Tracker ..."
					Dim AboutForm As New Tracker.About
					AboutForm.ShowDialog()

			End Select
		End Sub
#End Region

		Private Sub CompanyNameCombo_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles CompanyNameCombo.InitializeLayout

			Dim col As UltraGridColumn
			' Every column except CompanyName is hidden; CompanyID stays in the data, so
			' ValueMember still resolves while only names show.
			For Each col In CompanyNameCombo.DisplayLayout.Bands(0).Columns
				If col.Key <> "CompanyName" Then
					col.Hidden = True
				End If
			Next

			With e.Layout.Override
				.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
				.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
				.CellClickAction = CellClickAction.RowSelect
				.RowSizing = RowSizing.Free
				' This later assignment replaces the None set above, so rows end up with dotted
				' borders.
				.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
			End With

			' The one visible column is made as wide as the combo so it fills the dropdown.
			e.Layout.Bands(0).Columns("CompanyName").Width = CompanyNameCombo.Width
		End Sub

		Private Sub StatusCombo_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles StatusCombo.InitializeLayout
			Dim col As UltraGridColumn
			' The same pattern as the company combo, leaving only Description visible while
			' WorkspaceStatusID still serves as the value.
			For Each col In StatusCombo.DisplayLayout.Bands(0).Columns
				If col.Key <> "Description" Then
					col.Hidden = True
				End If
			Next

			With e.Layout.Override
				.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
				.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
				.CellClickAction = CellClickAction.RowSelect
				.RowSizing = RowSizing.Free
				.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
			End With

			' The Description column is sized to the combo width so it fills the dropdown.
			e.Layout.Bands(0).Columns("Description").Width = StatusCombo.Width
		End Sub
	End Class
End Namespace
