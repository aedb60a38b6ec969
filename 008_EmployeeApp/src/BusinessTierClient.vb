Imports System.ComponentModel
Imports System.Runtime.Remoting
Imports BusinessTierCommon

Namespace Global.BusinessTierClient

    ''' <summary>
    ''' Client side of BusinessTierServer.Employees. The server's URL is the well-known client entry
    ''' for IEmployeesServer in the remoting configuration, so RemotingConfiguration.Configure must
    ''' have run before this is created.
    ''' </summary>
    Public Class Employees
        Private server As IEmployeesServer

        Public Sub New()
            For Each entry As WellKnownClientTypeEntry In RemotingConfiguration.GetRegisteredWellKnownClientTypes()
                If entry.ObjectType Is GetType(IEmployeesServer) Then
                    server = CType(Activator.GetObject(GetType(IEmployeesServer), entry.ObjectUrl), IEmployeesServer)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Looks the employee up on a worker thread; completed runs on the caller's thread with
        ''' e.Result = {firstname, lastname, Employee or Nothing, the server's info}, or e.Error.
        ''' </summary>
        Public Sub Lookup(ByVal firstname As String, ByVal lastname As String, _
                          ByVal completed As RunWorkerCompletedEventHandler)
            Dim worker As New BackgroundWorker
            AddHandler worker.DoWork, AddressOf DoLookup
            AddHandler worker.RunWorkerCompleted, completed
            worker.RunWorkerAsync(New String() {firstname, lastname})
        End Sub

        Private Sub DoLookup(ByVal sender As Object, ByVal e As DoWorkEventArgs)
            Dim names() As String = CType(e.Argument, String())
            Dim info As String = Nothing
            Dim emp As Employee = server.Lookup(names(0), names(1), info)
            e.Result = New Object() {names(0), names(1), emp, info}
        End Sub
    End Class

End Namespace
