Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports Microsoft.Web.Services
Imports Microsoft.Web.Services.Security
Imports Tracker.DataAccess
Imports Tracker.Info

''' <summary>
''' Exposes the Tracker data-access classes as SOAP web methods. Every data method has the same
''' shape: it calls Authenticater and, only when that returns True, creates a new ...DB object,
''' passes its arguments on unchanged and returns that object's result. No state is kept between
''' calls, so the methods can be called in any order. When Authenticater returns False, the If body
''' is skipped and the method reaches its end, so the client gets the default value (Nothing, or
''' False for Boolean methods) rather than a fault.
''' </summary>
<WebService(Namespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ")> _
Public Class DataServ1
    Inherits System.Web.Services.WebService

    ''' <summary>
    ''' Holds designer components. Nothing in this class assigns it, so it stays Nothing unless
    ''' designer code adds components, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Web Services Designer Generated Code "

    ''' <summary>
    ''' Construction only runs the designer initialisation, which is empty, so an instance carries
    ''' no state of its own.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'This call is required by the Web Services Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposes the component container only during an explicit dispose (disposing True) and only
    ''' when it exists, then always lets the base WebService release its own resources.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: This procedure is required by the Web Services Designer
        'Do not modify it using the code editor.
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' Decides whether the current request carries an acceptable WS-Security username token. It
    ''' checks only that a UsernameToken is present and that its password was sent hashed, and
    ''' nothing about the user name or password value. A missing SOAP context throws a client fault,
    ''' and so does an unhashed password on the first UsernameToken found. If there is no
    ''' UsernameToken at all, the loop finishes without a Return and the function yields False, the
    ''' Boolean default.
    ''' </summary>
    Private Function Authenticater() As Boolean
        ' Get a SoapContext object from the request to proceed.
        Dim context As SoapContext = HttpSoapContext.RequestContext
        ' If the request does not contain a SoapContext object, throw a SoapException.
        If context Is Nothing Then
            ' ClientFaultCode marks the fault as caused by the caller's request. The exception
            ' ends the web method before any data access takes place.
            Throw New SoapException( _
              "Non-SOAP Message - Are you a hacker?", _
              SoapException.ClientFaultCode)
        End If
        ' Search the security tokens for UsernameTokens.
        Dim token As Object
        ' Tokens are checked in collection order, and the loop stops at the first UsernameToken,
        ' which either returns or throws. Example: with [other token, UsernameToken(plain text),
        ' UsernameToken(SendHashed)], the first is skipped, the second throws, and the hashed one
        ' is never reached.
        For Each token In context.Security.Tokens
            Dim usernameToken As UsernameToken
            ' Tokens that are not UsernameTokens are ignored and the loop goes on to the next one.
            If TypeOf token Is UsernameToken Then
                usernameToken = CType(token, UsernameToken)
                ' Check that password is hashed.
                If usernameToken.PasswordOption = PasswordOption.SendHashed Then
                    ' Returning here ends the search, so any later tokens in the collection are
                    ' never examined.
                    Return True
                Else
                    ' Any PasswordOption other than SendHashed lands here, including a plain-text
                    ' password or none. The request is rejected outright instead of returning
                    ' False, so the client sees a fault rather than an empty result.
                    Throw New SoapException( _
                      "Password must be hashed", _
                      SoapException.ClientFaultCode)
                End If
            End If
        Next token
    End Function

#Region "Ping"
    ''' <summary>
    ''' Ping ignores Authenticater's result and always returns Nothing when it returns at all. Its
    ''' only useful effect is to show whether Authenticater throws. A client gets a SOAP fault for a
    ''' non-SOAP request or an unhashed password, and Nothing otherwise, even when no username token
    ''' was sent.
    ''' </summary>
    <WebMethod()> _
        Public Function Ping()
        If Me.Authenticater = True Then
        End If

        Return Nothing
    End Function

#End Region

#Region "Company"
    ''' <summary>
    ''' Calls the parameterless GetCompany overload to fetch the full company list. It returns
    ''' Nothing when Authenticater returns False.
    ''' </summary>
    <WebMethod()> _
    Public Function GetCompanies() As CompanyInfo()
        If Me.Authenticater = True Then
            Dim objCompanies As CompanyDB = New CompanyDB()
            Return objCompanies.GetCompany()
        End If
    End Function

    ''' <summary>
    ''' Uses the ID overload of the same data-access method as GetCompanies. The result is still an
    ''' array, so a client reads the company from its contents.
    ''' </summary>
    <WebMethod()> _
    Public Function GetCompany(ByVal companyID As Integer) As CompanyInfo()
        If Me.Authenticater = True Then
            Dim objCompanies As CompanyDB = New CompanyDB()
            Return objCompanies.GetCompany(Integer.Parse(companyID))
        End If
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object. It has no Return statement, so callers
    ''' receive Nothing whatever Save does with the company.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveCompany(ByVal company As CompanyInfo)
        If Me.Authenticater = True Then
            Dim objCompany As CompanyDB = New CompanyDB()
            objCompany.Save(company)
        End If
    End Function

    ''' <summary>
    ''' The ID and changeStamp are handed to CompanyDB.Delete together, and the service does not
    ''' check changeStamp itself. Whatever Delete returns comes back as Object, because no return
    ''' type is declared.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String)
        If Me.Authenticater = True Then
            Dim objCompany As CompanyDB = New CompanyDB()
            Return objCompany.Delete(Integer.Parse(companyID), changeStamp)
        End If
    End Function
#End Region

#Region "History"
    ''' <summary>
    ''' Fetches by ID through the one-argument HistoryDB.GetHistory overload. The result is an array
    ''' even for a single record.
    ''' </summary>
    <WebMethod()> _
    Public Function GetHistory(ByVal historyID As Integer) As HistoryInfo()
        If Me.Authenticater = True Then
            Dim objHistory As HistoryDB = New HistoryDB()
            Return objHistory.GetHistory(historyID)
        End If
    End Function

    ''' <summary>
    ''' Uses the parameterless GetHistory overload to fetch the list without a filter.
    ''' </summary>
    <WebMethod()> _
    Public Function GetHistories() As HistoryInfo()
        If Me.Authenticater = True Then
            Dim objHistories As HistoryDB = New HistoryDB()
            Return objHistories.GetHistory()
        End If
    End Function

    ''' <summary>
    ''' Each of the three filtered history methods passes one integer key to its matching HistoryDB
    ''' method. The service adds no checks, so what an unknown or zero key returns is decided
    ''' entirely by HistoryDB.
    ''' </summary>
    <WebMethod()> _
    Public Function GetHistoryByIssue(ByVal issueID As Integer) As HistoryInfo()
        If Me.Authenticater = True Then
            Dim objHistory As HistoryDB = New HistoryDB()
            Return objHistory.GetHistoryByIssue(issueID)
        End If
    End Function

    <WebMethod()> _
    Public Function GetHistoryByUser(ByVal userID As Integer) As HistoryInfo()
        If Me.Authenticater = True Then
            Dim objHistory As HistoryDB = New HistoryDB()
            Return objHistory.GetHistoryByUser(userID)
        End If
    End Function

    <WebMethod()> _
    Public Function GetHistoryByWorkspace(ByVal workspaceID As Integer) As HistoryInfo()
        If Me.Authenticater = True Then
            Dim objHistory As HistoryDB = New HistoryDB()
            Return objHistory.GetHistoryByWorkspace(workspaceID)
        End If
    End Function

    ''' <summary>
    ''' Unlike SaveCompany, this returns Save's result, typed as Object because no return type is
    ''' declared.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveHistory(ByVal history As HistoryInfo)
        If Me.Authenticater = True Then
            Dim objHistory As HistoryDB = New HistoryDB()
            Return objHistory.Save(history)
        End If
    End Function

    ''' <summary>
    ''' Declared As Boolean. When Authenticater returns False, the function ends without a Return
    ''' and yields False. The client cannot tell this apart from a delete that HistoryDB reported as
    ''' failed.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objHistory As HistoryDB = New HistoryDB()
            Return objHistory.Delete(historyID, changeStamp)
        End If
    End Function
#End Region

#Region "IssueAttachment"
    ''' <summary>
    ''' Despite the singular name, it returns an array produced by the ID overload of
    ''' GetIssueAttachments.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueAttachment(ByVal issueattachmentID As Integer) As IssueAttachmentsInfo()
        If Me.Authenticater = True Then
            Dim objIssueAttachments As IssueAttachmentsDB = New IssueAttachmentsDB()
            Return objIssueAttachments.GetIssueAttachments(issueattachmentID)
        End If
    End Function
    ''' <summary>
    ''' Calls the parameterless overload, so it returns attachments without a filter.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueAttachments() As IssueAttachmentsInfo()
        If Me.Authenticater = True Then
            Dim objIssueAttachments As IssueAttachmentsDB = New IssueAttachmentsDB()
            Return objIssueAttachments.GetIssueAttachments
        End If
    End Function

    ''' <summary>
    ''' Filters through the workspace-specific data-access method, with the workspace ID passed on
    ''' as received.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer) As IssueAttachmentsInfo()
        If Me.Authenticater = True Then
            Dim objIssueAttachments As IssueAttachmentsDB = New IssueAttachmentsDB()
            Return objIssueAttachments.GetIssueAttachmentsByWorkspace(workspaceID)
        End If
    End Function

    ''' <summary>
    ''' Filters by issue through IssueAttachmentsDB.GetIssueAttachmentsByIssue. The IssueID
    ''' parameter is passed on unchanged.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueAttachmentsByIssue(ByVal IssueID As Integer) As IssueAttachmentsInfo()

        If Me.Authenticater = True Then
            Dim objIssueAttachments As IssueAttachmentsDB = New IssueAttachmentsDB()

            Return objIssueAttachments.GetIssueAttachmentsByIssue(IssueID)

        End If
    End Function


    ''' <summary>
    ''' Returns Save's result as Object. On failed authentication the client receives Nothing.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveIssueAttachment(ByVal issueattachments As IssueAttachmentsInfo)
        If Me.Authenticater = True Then
            Dim objIssueAttachments As IssueAttachmentsDB = New IssueAttachmentsDB()
            Return objIssueAttachments.Save(issueattachments)
        End If
    End Function

    ''' <summary>
    ''' Returns False both when authentication fails and when the data layer's Delete returns False.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objIssueAttachments As IssueAttachmentsDB = New IssueAttachmentsDB
            Return objIssueAttachments.Delete(issueAttachmentID, changeStamp)
        End If
    End Function
#End Region

#Region "IssuePriority"
    ''' <summary>
    ''' Single-priority lookup through the ID overload of GetIssuePriority. The result is still an
    ''' array.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As IssuePriorityInfo()
        If Me.Authenticater = True Then
            Dim objIssuePriority As IssuePriorityDB = New IssuePriorityDB()
            Return objIssuePriority.GetIssuePriority(issuepriorityID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetIssuePriority overload, so it returns every priority the data
    ''' layer supplies.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssuePriorities() As IssuePriorityInfo()
        If Me.Authenticater = True Then
            Dim objIssuePrioritys As IssuePriorityDB = New IssuePriorityDB()
            Return objIssuePrioritys.GetIssuePriority
        End If
    End Function


    ''' <summary>
    ''' Returns Save's result as Object, or Nothing when Authenticater returns False.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveIssuePriority(ByVal issuepriority As IssuePriorityInfo)
        If Me.Authenticater = True Then
            Dim objIssuePriority As IssuePriorityDB = New IssuePriorityDB()
            Return objIssuePriority.Save(issuepriority)
        End If
    End Function

    ''' <summary>
    ''' Passes the ID and changeStamp together to IssuePriorityDB.Delete. As Boolean, it yields
    ''' False on failed authentication.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objIssuePriority As IssuePriorityDB = New IssuePriorityDB()
            Return objIssuePriority.Delete(issuepriorityID, changeStamp)
        End If
    End Function
#End Region

#Region "Issue"

    ''' <summary>
    ''' Makes exactly the same IssuesDB.GetIssues(IssueType, ID) call as GetIssue, so both return
    ''' the same result for the same arguments. How IssueType is read is left to IssuesDB.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer) As IssuesInfo()
        If Me.Authenticater = True Then
            Dim objIssues As IssuesDB = New IssuesDB()
            Return objIssues.GetIssues(IssueType, ID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetIssues overload, the only issue query here that needs no selector
    ''' string.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssues() As IssuesInfo()
        If Me.Authenticater = True Then
            Dim objIssues As IssuesDB = New IssuesDB()
            Return objIssues.GetIssues()
        End If
    End Function

    ''' <summary>
    ''' Same call as GetIssueByIssueID. Both entry points reach the same data-access method.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssue(ByVal IssueType As String, ByVal ID As Integer) As IssuesInfo()
        If Me.Authenticater = True Then
            Dim objIssues As IssuesDB = New IssuesDB()
            Return objIssues.GetIssues(IssueType, ID)
        End If
    End Function

    ''' <summary>
    ''' Returns Save's result as Object. The IssuesInfo is passed on exactly as the client
    ''' serialised it.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveIssue(ByVal issues As IssuesInfo)
        If Me.Authenticater = True Then
            Dim objIssues As IssuesDB = New IssuesDB()
            Return objIssues.Save(issues)
        End If
    End Function

    ''' <summary>
    ''' Yields False both for failed authentication and for a failed delete reported by IssuesDB.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objIssues As IssuesDB = New IssuesDB()
            Return objIssues.Delete(issuesID, changeStamp)
        End If
    End Function
#End Region

#Region "IssueStatus"
    ''' <summary>
    ''' Looks up one status through the ID overload of GetIssueStatus and returns it as an array.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueStatus(ByVal issuestatusID As Integer) As IssueStatusInfo()
        If Me.Authenticater = True Then
            Dim objIssueStatus As IssueStatusDB = New IssueStatusDB()
            Return objIssueStatus.GetIssueStatus(issuestatusID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetIssueStatus overload to return the status list.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueStatuses() As IssueStatusInfo()
        If Me.Authenticater = True Then
            Dim objIssueStatuss As IssueStatusDB = New IssueStatusDB()
            Return objIssueStatuss.GetIssueStatus()
        End If
    End Function


    ''' <summary>
    ''' Returns Save's result as Object, or Nothing when Authenticater returns False.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveIssueStatus(ByVal issuestatus As IssueStatusInfo)
        If Me.Authenticater = True Then
            Dim objIssueStatus As IssueStatusDB = New IssueStatusDB()
            Return objIssueStatus.Save(issuestatus)
        End If
    End Function

    ''' <summary>
    ''' Boolean delete. False may mean a failed authentication or a failed delete.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objIssueStatus As IssueStatusDB = New IssueStatusDB()
            Return objIssueStatus.Delete(issuestatusID, changeStamp)
        End If
    End Function
#End Region

#Region "IssueType"
    ''' <summary>
    ''' Looks up one issue type through the ID overload of GetIssueType.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueType(ByVal issuetypeID As Integer) As IssueTypeInfo()
        If Me.Authenticater = True Then
            Dim objIssueType As IssueTypeDB = New IssueTypeDB()
            Return objIssueType.GetIssueType(issuetypeID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless overload to return the issue type list.
    ''' </summary>
    <WebMethod()> _
    Public Function GetIssueTypes() As IssueTypeInfo()
        If Me.Authenticater = True Then
            Dim objIssueTypes As IssueTypeDB = New IssueTypeDB()
            Return objIssueTypes.GetIssueType
        End If
    End Function


    ''' <summary>
    ''' Returns IssueTypeDB.Save's result as Object.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveIssueType(ByVal issuetype As IssueTypeInfo)
        If Me.Authenticater = True Then
            Dim objIssueType As IssueTypeDB = New IssueTypeDB()
            Return objIssueType.Save(issuetype)
        End If
    End Function

    ''' <summary>
    ''' Forwards the ID and changeStamp. False on failed authentication.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objIssueType As IssueTypeDB = New IssueTypeDB()
            Return objIssueType.Delete(issuetypeID, changeStamp)
        End If
    End Function
#End Region

#Region "Role"
    ''' <summary>
    ''' Fetches a role by ID through the one-argument RolesDB.GetRoles overload.
    ''' </summary>
    <WebMethod()> _
    Public Function GetRole(ByVal rolesID As Integer) As RolesInfo()
        If Me.Authenticater = True Then
            Dim objRoles As RolesDB = New RolesDB()
            Return objRoles.GetRoles(rolesID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetRoles overload for the role list.
    ''' </summary>
    <WebMethod()> _
    Public Function GetRoles() As RolesInfo()
        If Me.Authenticater = True Then
            Dim objRoless As RolesDB = New RolesDB()
            Return objRoless.GetRoles()
        End If
    End Function

    ''' <summary>
    ''' Returns RolesDB.Save's result as Object.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveRole(ByVal roles As RolesInfo)
        If Me.Authenticater = True Then
            Dim objRoles As RolesDB = New RolesDB()
            Return objRoles.Save(roles)
        End If
    End Function

    ''' <summary>
    ''' Boolean delete, with False also covering failed authentication.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objRoles As RolesDB = New RolesDB()
            Return objRoles.Delete(rolesID, changeStamp)
        End If
    End Function
#End Region

#Region "Timesheets"
    ''' <summary>
    ''' Timesheets are only queried through a selector string plus an ID, both passed unchanged to
    ''' TimesheetDB.GetTimesheet. This section has no parameterless list method.
    ''' </summary>
    <WebMethod()> _
    Public Function GetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer) As TimesheetInfo()


        If Me.Authenticater = True Then
            Dim objTimesheets As TimesheetDB = New TimesheetDB()
            Return objTimesheets.GetTimesheet(TimesheetType, ID)
        End If
    End Function

    ''' <summary>
    ''' Returns TimesheetDB.Save's result as Object.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveTimesheet(ByVal timesheet As TimesheetInfo)
        If Me.Authenticater = True Then
            Dim objTimesheet As TimesheetDB = New TimesheetDB()
            Return objTimesheet.Save(timesheet)
        End If
    End Function

    ''' <summary>
    ''' Yields False on failed authentication, the same as a failed delete.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objTimesheet As TimesheetDB = New TimesheetDB()
            Return objTimesheet.Delete(timesheetID, changeStamp)
        End If
    End Function
#End Region

#Region "User"
    ''' <summary>
    ''' Passes UserType and ID to UsersDB.GetUsers. How UserType selects users is decided there.
    ''' </summary>
    <WebMethod()> _
    Public Function GetUser(ByVal UserType As String, ByVal ID As Integer) As UsersInfo()
        If Me.Authenticater = True Then
            Dim objUsers As UsersDB = New UsersDB()
            Return objUsers.GetUsers(UserType, ID)
        End If
    End Function

    ''' <summary>
    ''' The caller must first pass Authenticater's SOAP username-token check. Only then are the
    ''' email and password from the message body passed, as received, to UsersDB.AuthenticateUsers,
    ''' which does any checking of them. The result is an array, so the caller has to read its
    ''' contents to learn the outcome.
    ''' </summary>
    <WebMethod()> _
    Public Function AuthenticateUser(ByVal email As String, ByVal password As String) As UsersInfo()
        If Me.Authenticater = True Then
            Dim objUsers As UsersDB = New UsersDB()
            Return objUsers.AuthenticateUsers(email, password)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetUsers overload to return the user list.
    ''' </summary>
    <WebMethod()> _
    Public Function GetUsers() As UsersInfo()
        If Me.Authenticater = True Then
            Dim objUserss As UsersDB = New UsersDB()
            Return objUserss.GetUsers()
        End If
    End Function


    ''' <summary>
    ''' Returns UsersDB.Save's result as Object, or Nothing when Authenticater returns False.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveUser(ByVal users As UsersInfo)
        If Me.Authenticater = True Then
            Dim objUsers As UsersDB = New UsersDB()
            Return objUsers.Save(users)
        End If
    End Function

    ''' <summary>
    ''' Boolean delete, with False also covering failed authentication.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objUsers As UsersDB = New UsersDB()
            Return objUsers.Delete(usersID, changeStamp)
        End If
    End Function
#End Region

#Region "Workspaces"
    ''' <summary>
    ''' Passes WorkspaceType and ID to WorkspacesDB.GetWorkspaces and returns its array.
    ''' </summary>
    <WebMethod()> _
    Public Function GetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer) As WorkspacesInfo()
        If Me.Authenticater = True Then
            Dim objWorkspaces As WorkspacesDB = New WorkspacesDB()
            Return objWorkspaces.GetWorkspaces(WorkspaceType, ID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetWorkspaces overload.
    ''' </summary>
    <WebMethod()> _
    Public Function GetWorkspaces() As WorkspacesInfo()
        If Me.Authenticater = True Then
            Dim objWorkspaces As WorkspacesDB = New WorkspacesDB()
            Return objWorkspaces.GetWorkspaces()
        End If
    End Function

    ''' <summary>
    ''' Returns WorkspacesDB.Save's result as Object.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveWorkspace(ByVal workspaces As WorkspacesInfo)
        If Me.Authenticater = True Then
            Dim objWorkspaces As WorkspacesDB = New WorkspacesDB()
            Return objWorkspaces.Save(workspaces)
        End If
    End Function

    ''' <summary>
    ''' Forwards the ID and changeStamp. False on failed authentication.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objWorkspaces As WorkspacesDB = New WorkspacesDB()
            Return objWorkspaces.Delete(workspacesID, changeStamp)
        End If
    End Function
#End Region

#Region "WorkspaceModules"
    ''' <summary>
    ''' Fetches one module by ID through the one-argument GetWorkspaceModules overload.
    ''' </summary>
    <WebMethod()> _
    Public Function GetWorkspaceModule(ByVal workspaceModulesID As Integer) As WorkspaceModulesInfo()
        If Me.Authenticater = True Then
            Dim objWorkspaceModules As WorkspaceModulesDB = New WorkspaceModulesDB()
            Return objWorkspaceModules.GetWorkspaceModules(workspaceModulesID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless overload for the module list.
    ''' </summary>
    <WebMethod()> _
    Public Function GetWorkspaceModules() As WorkspaceModulesInfo()
        If Me.Authenticater = True Then
            Dim objWorkspaceModuless As WorkspaceModulesDB = New WorkspaceModulesDB()
            Return objWorkspaceModuless.GetWorkspaceModules()
        End If
    End Function

    ''' <summary>
    ''' Returns WorkspaceModulesDB.Save's result as Object.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveWorkspaceModule(ByVal workspaceModule As WorkspaceModulesInfo)
        If Me.Authenticater = True Then
            Dim objWorkspaceModules As WorkspaceModulesDB = New WorkspaceModulesDB()
            Return objWorkspaceModules.Save(workspaceModule)
        End If
    End Function

    ''' <summary>
    ''' Boolean delete, with False also covering failed authentication.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objWorkspaceModules As WorkspaceModulesDB = New WorkspaceModulesDB()
            Return objWorkspaceModules.Delete(workspaceModulesID, changeStamp)
        End If
    End Function
#End Region

#Region "WorkspaceStatus"
    ''' <summary>
    ''' Fetches one workspace status by ID as an array.
    ''' </summary>
    <WebMethod()> _
    Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As WorkspaceStatusInfo()
        If Me.Authenticater = True Then
            Dim objWorkspaceStatus As WorkspaceStatusDB = New WorkspaceStatusDB()
            Return objWorkspaceStatus.GetWorkspaceStatus(workspacestatusID)
        End If
    End Function

    ''' <summary>
    ''' Calls the parameterless GetWorkspaceStatus overload for the full list.
    ''' </summary>
    <WebMethod()> _
    Public Function GetWorkspaceStatuses() As WorkspaceStatusInfo()
        If Me.Authenticater = True Then
            Dim objWorkspaceStatus As WorkspaceStatusDB = New WorkspaceStatusDB()
            Return objWorkspaceStatus.GetWorkspaceStatus()
        End If
    End Function

    ''' <summary>
    ''' Returns WorkspaceStatusDB.Save's result as Object.
    ''' </summary>
    <WebMethod()> _
    Public Function SaveWorkspaceStatus(ByVal workspacestatus As WorkspaceStatusInfo)
        If Me.Authenticater = True Then
            Dim objWorkspaceStatus As WorkspaceStatusDB = New WorkspaceStatusDB()
            Return objWorkspaceStatus.Save(workspacestatus)
        End If
    End Function

    ''' <summary>
    ''' Boolean delete. False may mean a failed authentication or a failed delete.
    ''' </summary>
    <WebMethod()> _
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        If Me.Authenticater = True Then
            Dim objWorkspaceStatus As WorkspaceStatusDB = New WorkspaceStatusDB()
            Return objWorkspaceStatus.Delete(workspacestatusID, changeStamp)
        End If
    End Function
#End Region

#Region "DropDowns"
    ''' <summary>
    ''' One call returns whatever drop-down data DropDownsDB builds for the given workspace ID.
    ''' </summary>
    <WebMethod()> _
    Public Function GetDropDowns(ByVal workSpaceID As Integer) As DropDownsInfo()
        If Me.Authenticater = True Then
            Dim objDropDowns As DropDownsDB = New DropDownsDB
            Return objDropDowns.GetDropDowns(workSpaceID)
        End If
    End Function
#End Region

#Region "Reports"
    ''' <summary>
    ''' The only method that returns a DataSet instead of an Info array. ReportName is passed
    ''' unchanged to ReportsDB.GetReport, so which reports exist is decided there.
    ''' </summary>
    <WebMethod()> _
    Public Function GetReport(ByVal ReportName As String) As Data.DataSet
        If Me.Authenticater = True Then
            Dim objReports As ReportsDB = New ReportsDB
            Return objReports.GetReport(ReportName)
        End If
    End Function
#End Region

End Class
