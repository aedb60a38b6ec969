' Holds one priority entry: a number, a description and a change stamp. The three-argument
' constructor stores them as given. The IssuePriorityID setter converts the number to text and
' back. After the empty constructor, the number is 0 and the description and stamp are Nothing.
Imports System
<Serializable()> _
Public Class IssuePriorityInfo
  Inherits MarshalByRefObject
  Private _issuePriorityiD As Integer
  Private _description As String
  Private _changeStamp As Object

  Public Sub New()
  End Sub

  Public Sub New(ByVal IssuePriorityID As Integer, ByVal Description As String, ByVal ChangeStamp As Object)
    Me._issuePriorityiD = IssuePriorityID
    Me._description = Description
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property IssuePriorityID() As Integer
    Get
      Return _issuePriorityiD
    End Get
    Set(ByVal Value As Integer)
      ' The round trip through text leaves the value unchanged; for example, 3 gives "3" and then
      ' 3.
      _issuePriorityiD = Integer.Parse(Value)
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
