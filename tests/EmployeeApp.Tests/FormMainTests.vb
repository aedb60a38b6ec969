Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualStudio.TestTools.UnitTesting

''' <summary>
''' The main form as the program starts it, with its UIControl. It runs in a domain of its own, as UIControl
''' configures remoting from EmployeeApp.exe.config, which a domain takes only once.
''' </summary>
<TestClass()> Public Class FormMainTests

    <TestMethod()> Public Sub EachLayoutSwitchBuildsOneListAndNamesTheOther()
        Dim domain As AppDomain = AppDomain.CreateDomain("FormMain", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            domain.DoCallBack(AddressOf SwitchTwice)
            Assert.AreEqual("EmployeeApp.MyTableLayoutPanel, 1 built, Use ListBox|EmployeeApp.MyListBox, 1 built, Use Table", domain.GetData("said"))
        Finally
            AppDomain.Unload(domain)
        End Try
    End Sub

    Private Shared Sub SwitchTwice()
        Dim f As New FormMain
        f.Show()
        Dim menu As ToolStripItem = CType(GetType(FormMain).GetProperty("UseListBoxToolStripMenuItem", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f, Nothing), ToolStripItem)
        Dim built As Integer
        AddHandler f.ControlAdded, Sub() built += 1
        Dim said As New List(Of String)
        For i As Integer = 1 To 2
            built = 0
            menu.PerformClick()
            said.Add(GetType(FormMain).GetField("listControl", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f).GetType().FullName & ", " & built & " built, " & menu.Text)
        Next
        f.Dispose()
        AppDomain.CurrentDomain.SetData("said", String.Join("|", said))
    End Sub

End Class
