' Bundles five lookup lists into one object: issue priorities, issue statuses, issue types,
' workspace modules and users. Each list is a plain array that is stored and returned by
' reference, with no copying or checks. Because the class derives from MarshalByRefObject, an
' instance passed across an application domain boundary is reached through a proxy rather than
' copied.
Imports System
<Serializable()> _
Public Class DropDownsInfo
  Inherits MarshalByRefObject
  ''' <summary>
  ''' Every array is Nothing until its setter runs, so a reader has to handle a missing list as well
  ''' as an empty one.
  ''' </summary>
  Private _issuePriorityInfo() As IssuePriorityInfo
  Private _issueStatusInfo() As IssueStatusInfo
  Private _issueTypeInfo() As IssueTypeInfo
  Private _workspaceModulesInfo() As WorkspaceModulesInfo
  Private _usersInfo() As UsersInfo

  Public Sub New()
  End Sub

  Public Property IssuePriorities() As IssuePriorityInfo()
    Get
      ' The caller gets the stored array itself, so changing its elements changes what every other
      ' holder of this object sees.
      Return _issuePriorityInfo
    End Get
    Set(ByVal Value As IssuePriorityInfo())
      _issuePriorityInfo = Value
    End Set
  End Property

  Public Property IssueStatus() As IssueStatusInfo()
    Get
      Return _issueStatusInfo
    End Get
    Set(ByVal Value As IssueStatusInfo())
      _issueStatusInfo = Value
    End Set
  End Property

  Public Property IssueTypes() As IssueTypeInfo()
    Get
      Return _issueTypeInfo
    End Get
    Set(ByVal Value As IssueTypeInfo())
      _issueTypeInfo = Value
    End Set
  End Property

  Public Property WorkspaceModules() As WorkspaceModulesInfo()
    Get
      Return _workspaceModulesInfo
    End Get
    Set(ByVal Value As WorkspaceModulesInfo())
      _workspaceModulesInfo = Value
    End Set
  End Property

  Public Property UsersInfo() As UsersInfo()
    Get
      Return _usersInfo
    End Get
    Set(ByVal Value As UsersInfo())
      _usersInfo = Value
    End Set
  End Property
End Class
