' Holds one role as a number, a name and a change stamp. The constructor stores all three as
' given. The RoleID setter sends its value through text, and the other two setters assign
' directly.
Imports System
<Serializable()> _
Public Class RolesInfo
  Inherits MarshalByRefObject
  Private _roleID As Integer
  Private _roleName As String
  Private _changeStamp As Object

  Public Sub New()
  End Sub

  Public Sub New(ByVal RoleID As Integer, ByVal RoleName As String, ByVal ChangeStamp As Object)
    Me._roleID = RoleID
    Me._roleName = RoleName
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property RoleID() As Integer
    Get
      Return _roleID
    End Get
    Set(ByVal Value As Integer)
      ' Setting 2 gives "2", which parses back to 2, so the value is unchanged.
      _roleID = Integer.Parse(Value)
    End Set
  End Property

  Public Property RoleName() As String
    Get
      Return _roleName
    End Get
    Set(ByVal Value As String)
      _roleName = Value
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
