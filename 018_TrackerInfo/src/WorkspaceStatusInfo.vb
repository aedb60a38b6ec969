' Describes one workspace status: its number, a description, when it was added, the user number of
' who added it, and a change stamp. The fields have no initializers. After the empty constructor,
' the numbers are 0, the description and stamp are Nothing, and DateAdded is DateTime.MinValue
' until set.
Imports System
<Serializable()> _
Public Class WorkspaceStatusInfo
  Inherits MarshalByRefObject
  Private _workspaceStatusID As Integer
  Private _description As String
  Private _dateAdded As DateTime
  Private _addedBy As Integer
  Private _changeStamp As Object

  Public Sub New()
  End Sub

  Public Sub New(ByVal WorkspaceStatusID As Integer, ByVal Description As String, ByVal DateAdded As DateTime, ByVal AddedBy As Integer, ByVal ChangeStamp As Object)
    Me._workspaceStatusID = WorkspaceStatusID
    Me._description = Description
    Me._dateAdded = DateAdded
    Me._addedBy = AddedBy
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property WorkspaceStatusID() As Integer
    Get
      Return _workspaceStatusID
    End Get
    Set(ByVal Value As Integer)
      _workspaceStatusID = Integer.Parse(Value)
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

  Public Property DateAdded() As DateTime
    Get
      Return _dateAdded
    End Get
    Set(ByVal Value As DateTime)
      ' The date passes through text and DateTime.Parse before storing, while the constructor
      ' keeps its argument exactly as passed.
      _dateAdded = DateTime.Parse(Value)
    End Set
  End Property

  Public Property AddedBy() As Integer
    Get
      Return _addedBy
    End Get
    Set(ByVal Value As Integer)
      ' Storing 9 yields "9" and then 9, so the value is unchanged.
      _addedBy = Integer.Parse(Value)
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
