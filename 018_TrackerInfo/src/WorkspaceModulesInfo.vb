' Names one module inside a workspace: the module's own number, the number of the workspace it
' belongs to, a description and a change stamp. The full constructor copies values straight in.
' The setters round-trip the two numbers through text and store the description and stamp as
' given.
Imports System
<Serializable()> _
Public Class WorkspaceModulesInfo
  Inherits MarshalByRefObject
  Private _workspaceModuleID As Integer
  ''' <summary>
  ''' Nothing here checks that the workspace number refers to an existing workspace, and it is 0
  ''' after the empty constructor.
  ''' </summary>
  Private _workspaceID As Integer
  Private _description As String
  Private _changeStamp As Object

  Public Sub New()
  End Sub

  Public Sub New(ByVal WorkspaceModuleID As Integer, ByVal WorkspaceID As Integer, ByVal Description As String, ByVal ChangeStamp As Object)
    Me._workspaceModuleID = WorkspaceModuleID
    Me._workspaceID = WorkspaceID
    Me._description = Description
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property WorkspaceModuleID() As Integer
    Get
      Return _workspaceModuleID
    End Get
    Set(ByVal Value As Integer)
      _workspaceModuleID = Integer.Parse(Value)
    End Set
  End Property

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

  Public Property ChangeStamp() As Object
    Get
      Return _changeStamp
    End Get
    Set(ByVal Value As Object)
      _changeStamp = Value
    End Set
  End Property
End Class
