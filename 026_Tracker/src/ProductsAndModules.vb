' Lets the user pick a workspace and then view and add the modules that belong to it. On load,
' LoadWorkspaces fills the dropdown combo with workspaces. Selecting a row stores that row's
' WorkspaceID in _workspaceID and calls LoadModules, which rebinds the modules grid. The add
' button also relies on _workspaceID, so a module can only be added after a workspace has been
' selected. Both InitializeLayout handlers hide every grid column except Description.
Imports Tracker.BusinessLogic
Imports Tracker.Info
Imports Infragistics.Win.UltraWinGrid
Namespace Tracker
Public Class ProductsAndModules

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    ''' <summary>
    ''' Holds the workspaces fetched at load and serves as the combo's data source.
    ''' </summary>
    Private _workspaces() As WorkspacesInfo
    ''' <summary>
    ''' Stays 0 until a combo row is selected; it decides which modules LoadModules shows and which
    ''' workspace new modules are saved under.
    ''' </summary>
    Private _workspaceID As Integer
    
    Private Sub ProductsAndModules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadWorkspaces()
    End Sub
    ''' <summary>
    ''' The combo displays each workspace's Description while its value is the WorkspaceID.
    ''' </summary>
    Public Sub LoadWorkspaces()
        Dim biz As New Workspaces()
        Me._workspaces = biz.GetWorkspaces

        With WorkspacesCombo
            .DisplayMember = "Description"
            .ValueMember = "WorkspaceID"
            .DataSource = _workspaces
        End With


    End Sub

    Private Sub WorkspacesCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles WorkspacesCombo.InitializeLayout
        'hide unwanted columns
        For Each col As UltraGridColumn In WorkspacesCombo.DisplayLayout.Bands(0).Columns
            ' Any column other than Description in the first band is hidden, including any columns
            ' added to the bound type later.
            If col.Key <> "Description" Then
                col.Hidden = True
            End If
        Next

        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = CellClickAction.RowSelect
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        End With

        'Set column width for Description column
        e.Layout.Bands(0).Columns("Description").Width = WorkspacesCombo.Width
    End Sub

    ''' <summary>
    ''' Selecting a row is what fills the modules grid. If the WorkspaceID text fails to convert to
    ''' Integer, the Catch block shows the error through App.ShowError.
    ''' </summary>
    Private Sub WorkspacesCombo_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles WorkspacesCombo.RowSelected
        Dim row As UltraGridRow = WorkspacesCombo.ActiveRow
        If row Is Nothing Then
        Else
            Try
                If row Is Nothing Then
                    row = WorkspacesCombo.GetRow(ChildRow.First) 'var isnt set yet so initialize it
                End If
                'Load selected workspace id
                Me._workspaceID = row.Cells("WorkspaceID").Text
                'call method to load modules into grid
                LoadModules()
            Catch ex As Exception
                App.ShowError(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid's contents with the modules of the current _workspaceID; it is called
    ''' after each selection and after each save.
    ''' </summary>
    Public Sub LoadModules()
        Try
            Dim oDB As New WorkspaceModules()
            Me.ModulesGrid.DataSource = oDB.GetworkspaceModules(_workspaceID)
        Catch ex As Exception
            App.ShowError(ex)
        End Try

    End Sub

    Private Sub AddNewBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewBtn.Click
        Dim moduleName As String
        ' If no workspace has been selected yet, there is nothing to attach a module to.
        If Me._workspaceID = 0 Then Exit Sub
        moduleName = InputBox("Enter name of module for this workspace")
        ' Input that is blank or only spaces saves nothing; otherwise the trimmed name is saved
        ' and the grid is reloaded so the new module appears.
        If moduleName.Trim <> "" Then
            Dim biz As New WorkspaceModules
            Dim aModule As New WorkspaceModulesInfo(0, Me._workspaceID, moduleName.Trim, "")
            biz.Save(aModule)
            LoadModules()
        End If
        
    End Sub

    Private Sub ModulesGrid_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ModulesGrid.InitializeLayout
        'hide unwanted columns
        For Each col As UltraGridColumn In Me.ModulesGrid.DisplayLayout.Bands(0).Columns
            If col.Key <> "Description" Then
                col.Hidden = True
            End If
        Next

        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = CellClickAction.RowSelect
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
            .ColumnAutoSizeMode = ColumnAutoSizeMode.VisibleRows
        End With
        ' Stretches the single visible Description column to fill the width of the grid.
        Me.ModulesGrid.DisplayLayout.AutoFitColumns = True

    End Sub
End Class
End Namespace
