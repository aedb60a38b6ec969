' Holds one workspace: its number, description, company number, when and by whom it was added, the
' number of its current status, and a change stamp. Fields start at 0, empty text or the current
' time. Values reach them either directly through the full constructor or through setters that
' send numbers and dates through text first.
Imports System
<Serializable()> _
Public Class WorkspacesInfo
  Inherits MarshalByRefObject
  Private _workspaceID As Integer = 0
  Private _description As String = ""
  Private _companyID As Integer = 0
  ''' <summary>
  ''' DateAdded defaults to the full clock reading at construction, time included, unlike UsersInfo,
  ''' which trims its default to midnight.
  ''' </summary>
  Private _dateAdded As DateTime = DateTime.Now()
  Private _addedBy As Integer = 0
  ''' <summary>
  ''' The status number starts at 0 and is not checked against any list of statuses.
  ''' </summary>
  Private _workspaceStatusID As Integer = 0
  Private _changeStamp As Object = ""

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Copies the seven arguments into the fields unchanged, so the caller's DateAdded replaces the
  ''' construction-time default.
  ''' </summary>
  Public Sub New(ByVal WorkspaceID As Integer, ByVal Description As String, ByVal CompanyID As Integer, ByVal DateAdded As DateTime, ByVal AddedBy As Integer, ByVal WorkspaceStatusID As Integer, ByVal ChangeStamp As Object)
    Me._workspaceID = WorkspaceID
    Me._description = Description
    Me._companyID = CompanyID
    Me._dateAdded = DateAdded
    Me._addedBy = AddedBy
    Me._workspaceStatusID = WorkspaceStatusID
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property WorkspaceID() As Integer
    Get
      Return _workspaceID
    End Get
    Set(ByVal Value As Integer)
      _workspaceID = Integer.Parse(Value)
    End Set
  End Property

  Public Property Description() As String
    Get
      Return _description
    End Get
    Set(ByVal Value As String)
      _description = Value
    End Set
  End Property

  Public Property CompanyID() As Integer
    Get
      Return _companyID
    End Get
    Set(ByVal Value As Integer)
      _companyID = Integer.Parse(Value)
    End Set
  End Property

  Public Property DateAdded() As DateTime
    Get
      Return _dateAdded
    End Get
    Set(ByVal Value As DateTime)
      ' The date goes to text and is parsed back under the current culture before being stored.
      _dateAdded = DateTime.Parse(Value)
    End Set
  End Property

  Public Property AddedBy() As Integer
    Get
      Return _addedBy
    End Get
    Set(ByVal Value As Integer)
      _addedBy = Integer.Parse(Value)
    End Set
  End Property

  Public Property WorkspaceStatusID() As Integer
    Get
      Return _workspaceStatusID
    End Get
    Set(ByVal Value As Integer)
      _workspaceStatusID = Integer.Parse(Value)
    End Set
  End Property

  Public Property ChangeStamp() As Object
    Get
      Return _changeStamp
    End Get
    Set(ByVal Value As Object)
      _changeStamp = Value
    End Set
  End Property
End Class
