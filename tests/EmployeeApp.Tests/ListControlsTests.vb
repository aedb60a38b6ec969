Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualStudio.TestTools.UnitTesting

''' <summary>
''' The list controls as UIControl makes them: by name from the EmployeeApp assembly.
''' </summary>
<TestClass()> Public Class ListControlsTests

    Private clicked As String

    ''' <summary>
    ''' Loads the control by type name, as UIControl does, and records each click in clicked. It
    ''' adds "bag, jim" at index 0 and "lee, ann" at index 1.
    ''' </summary>
    Private Function Create(ByVal name As String) As IEmployeeList
        Dim list As IEmployeeList = CType(Assembly.Load("EmployeeApp").CreateInstance(name), IEmployeeList)
        AddHandler list.ClickOnEmployee, Sub(n) clicked = n
        list.Add("bag, jim")
        list.Add("lee, ann")
        Return list
    End Function

    Private Shared Sub Click(ByVal c As Control)
        ' PerformClick is not available on a ListBox or a Label. Invoking the protected OnClick
        ' runs the overrides and handlers that raise ClickOnEmployee.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    <TestMethod()> Public Sub MyListBoxListsRemovesAndReportsTheClickedEntry()
        Dim lb As MyListBox = CType(Create("EmployeeApp.MyListBox"), MyListBox)
        ' MyListBox raises the event only when SelectedItem is set, so an item is selected first.
        lb.SelectedIndex = 1
        Click(lb)
        Assert.AreEqual("lee, ann", clicked)
        lb.Remove("lee, ann")
        CollectionAssert.AreEqual(New Object() {"bag, jim"}, lb.Items.Cast(Of Object)().ToArray())
    End Sub

    <TestMethod()> Public Sub MyTableLayoutPanelListsRemovesAndReportsTheClickedEntry()
        Dim table As MyTableLayoutPanel = CType(Create("EmployeeApp.MyTableLayoutPanel"), MyTableLayoutPanel)
        Click(table.Controls(1))
        Assert.AreEqual("lee, ann", clicked)
        ' Removing the first label shifts the remaining label to index 0, and that label is then
        ' clicked.
        table.Remove("bag, jim")
        Assert.AreEqual(1, table.Controls.Count)
        Click(table.Controls(0))
        Assert.AreEqual("lee, ann", clicked)
    End Sub

End Class
