' Shows a chart form that fetches a named report through the business layer, binds the report's
' first table to the chart, and lets the user switch report and chart style from two combo boxes.
' On load the form reads the workspace ID from its Tag, fills the report list and draws the
' hours-by-user report straight away. Chart colours are reapplied before each bind and each
' chart-type change. Toolbar buttons open modal detail dialogs; for some of them an OK result asks
' the MDI parent form to reload the matching list.
Imports Tracker.BusinessLogic
Imports Infragistics.Win.UltraWinChart

Namespace Tracker
Public Class ReportsMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " PRIVATE VARIABLES "
    ''' <summary>
    ''' Taken from the first "~"-separated part of Tag at load, then handed to the task and
    ''' timesheet dialogs and to the timesheet reload.
    ''' </summary>
    Private _workspaceID As Integer
    ''' <summary>
    ''' Holds the dataset of the last report run; only its first table is charted.
    ''' </summary>
    Private _ds As DataSet
#End Region

#Region "Set Chart Styles"
    ''' <summary>
    ''' Builds seven two-colour horizontal gradients and installs them as the chart's custom skin,
    ''' replacing the skin set on any earlier call.
    ''' </summary>
    Sub SetChartStyles()
        Dim a As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(53, 255, 5), Color.WhiteSmoke, Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)
        Dim b As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(255, 255, 5), Color.FromArgb(255, 255, 150), Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)
        Dim c As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(214, 2, 129), Color.FromArgb(214, 200, 129), Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)
        Dim d As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(4, 148, 240), Color.FromArgb(4, 220, 240), Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)
        Dim e As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(245, 98, 51), Color.FromArgb(245, 255, 50), Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)
        Dim f As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(142, 5, 240), Color.FromArgb(142, 205, 240), Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)
        Dim g As New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.FromArgb(2, 219, 227), Color.FromArgb(202, 219, 227), Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal)

        With rptChart.ColorModel
            .ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
            .Skin.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement() {a, b, c, d, e, f, g}
            .Skin.ApplyRowWise = False
        End With
    End Sub
#End Region

#Region "Combobox Index Changed"
    Private Sub RptTypeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RptTypeCombo.SelectedIndexChanged
        Try
            SetChartStyles()
            ' Compares the selected item with fixed display strings; any other item leaves the
            ' current chart type unchanged.
            Select Case RptTypeCombo.SelectedItem
                Case "Bar Chart"
                    rptChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart
                Case "Pie Chart"
                    rptChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
                Case "Column Chart"
                    rptChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
                Case "Area Chart"
                    rptChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
                Case "Line Chart"
                    rptChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
            End Select
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub
#End Region

#Region "Form Load"
    Private Sub ReportsMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must be a "~"-separated string whose first part is an integer. For example, "12~x"
        ' gives workspace 12. CInt throws on an empty or non-numeric part, and this handler has no
        ' Try, so the error leaves the load handler.
        Dim a() As String = Split(Me.Tag, "~")
        _workspaceID = CInt(a(0))
        ReportsCombo.Items.Clear()
        With ReportsCombo
            .Items.Add("Hours by User")
            .Items.Add("Hours by Month")
            .Items.Add("Tasks by User")
            .Items.Add("Tasks by Type")
        End With
        ' The first report is drawn directly here rather than through the report combo's change
        ' handler.
        DoReport("Report_HoursByUser")
        ' Changing the index from none to 0 raises RptTypeCombo_SelectedIndexChanged, which
        ' applies the colours and the first listed chart type.
        RptTypeCombo.SelectedIndex = 0
        ReportsCombo.SelectedText = "Hours by User"
    End Sub
#End Region

#Region "Execute the report"
    Sub DoReport(ByVal reportName As String)
        Dim _r As New Tracker.BusinessLogic.Reports()
        ' The fetch sits outside the Try, so a failure here reaches the caller instead of
        ' App.ShowError. _ds is replaced before the chart is rebound.
        _ds = _r.GetReport(reportName)
        Try
            SetChartStyles()
            With rptChart
                ' The table itself is the source, so DataMember is left empty.
                .Data.DataSource = _ds.Tables(0)
                .Data.DataMember = String.Empty
                .Data.DataBind()
            End With
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub
#End Region

#Region "Toolbar Action"
    Private Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarMain.ToolClick

        ' Each dialog is disposed after it closes, whatever result it returned.
        Select Case e.Tool.Key
            Case "NewTask"
                Dim a As New TaskDetails
                a.WorkspaceID = _workspaceID
                ' An OK result from the task dialog triggers no reload.
                If a.ShowDialog() = DialogResult.OK Then
                End If
                a.Dispose()
            Case "Close"
                Me.Close()
            Case "NewAttach"
                Dim a As New Attachments
                If a.ShowDialog() = DialogResult.OK Then
                    ' The cast throws if this form's MdiParent is not a MainForm.
                    CType(MdiParent, MainForm).StartLoadingAttachments()
                End If
                a.Dispose()
            Case "NewTimesheet"
                Dim a As New TimesheetDetails
                a.WorkspaceID = _workspaceID
                If a.ShowDialog() = DialogResult.OK Then
                    ' The timesheet reload is keyed by the workspace ID passed as a string.
                    CType(MdiParent, MainForm).StartLoadingTimesheet(CStr(_workspaceID))
                End If
                a.Dispose()
            Case "NewUser"
                Dim a As New UserDetails
                If a.ShowDialog() = DialogResult.OK Then
                    CType(MdiParent, MainForm).StartLoadingContacts()
                End If
                a.Dispose()
            Case "About Tracker ..."
                Dim a As New About
                a.ShowDialog()
                a.Dispose()
        End Select

    End Sub
#End Region

#Region "Change Report"
    Private Sub ReportsCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsCombo.SelectedIndexChanged
        ' Matches on the combo's displayed text and maps each name to the stored report name given
        ' to DoReport. Text that matches no case leaves the chart unchanged.
        Select Case ReportsCombo.Text
            Case "Hours by User"
                DoReport("Report_HoursByUser")
            Case "Hours by Month"
                DoReport("Report_HoursByMonth")
            Case "Hours by Workspace"
                DoReport("Report_HoursByWorkspace")
            Case "Tasks by User"
                DoReport("Report_TasksByUser")
            Case "Tasks by Type"
                DoReport("Report_TypeOfTasks")
        End Select
    End Sub
#End Region

    Private Sub ReportsMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Passes the whole Tag string, not just the workspace ID, so the parent can activate the
        ' node tied to this form.
        CType(MdiParent, MainForm).ActivateNode(Me.Tag)
    End Sub
End Class
End Namespace
