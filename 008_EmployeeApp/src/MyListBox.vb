''' <summary>
''' Lists the open employees as "Last, First" lines; clicking a line raises ClickOnEmployee with
''' its text. Created by reflection from the EmployeesListControl setting.
''' </summary>
Public Class MyListBox
    Inherits ListBox
    Implements IEmployeeList

    Public Event ClickOnEmployee As IEmployeeListClickHandler Implements IEmployeeList.ClickOnEmployee

    Public Sub Add(ByVal name As String) Implements IEmployeeList.Add
        Items.Add(name)
    End Sub

    Public Sub Remove(ByVal name As String) Implements IEmployeeList.Remove
        Items.Remove(name)
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        If SelectedItem IsNot Nothing Then
            RaiseEvent ClickOnEmployee(CStr(SelectedItem))
        End If
    End Sub
End Class
