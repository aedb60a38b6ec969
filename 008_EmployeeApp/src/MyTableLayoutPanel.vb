''' <summary>
''' Lists the open employees as one "Last, First" label a row; clicking a label raises
''' ClickOnEmployee with its text. Created by reflection from the EmployeesListControl setting.
''' </summary>
Public Class MyTableLayoutPanel
    Inherits TableLayoutPanel
    Implements IEmployeeList

    Public Event ClickOnEmployee As IEmployeeListClickHandler Implements IEmployeeList.ClickOnEmployee

    Public Sub New()
        ColumnCount = 1
        AutoScroll = True
        CellBorderStyle = TableLayoutPanelCellBorderStyle.Single
    End Sub

    Public Sub Add(ByVal name As String) Implements IEmployeeList.Add
        Dim lbl As New Label()
        lbl.Text = name
        lbl.AutoSize = True
        AddHandler lbl.Click, AddressOf Label_Click
        Controls.Add(lbl)
    End Sub

    Public Sub Remove(ByVal name As String) Implements IEmployeeList.Remove
        For Each c As Control In Controls
            If c.Text = name Then
                Controls.Remove(c)
                c.Dispose()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Label_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent ClickOnEmployee(CType(sender, Control).Text)
    End Sub
End Class
