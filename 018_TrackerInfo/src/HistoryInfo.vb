' Holds one history entry for an issue: the entry number, the issue number, a text description,
' when it was added, a user number and a change stamp. It can be filled in two ways. The full
' constructor stores each argument as given. Alternatively, the empty constructor can be followed
' by the setters, which send numbers and dates through text before storing them.
Imports System
<Serializable()> _
Public Class HistoryInfo
  Inherits MarshalByRefObject
  Private _historyID As Integer
  Private _issueiD As Integer
  Private _description As String
  Private _dateAdded As DateTime
  Private _userID As Integer
  Private _changeStamp As Object

  Public Sub New()
  End Sub

  Public Sub New(ByVal HistoryID As Integer, ByVal IssueID As Integer, ByVal Description As String, ByVal DateAdded As DateTime, ByVal UserID As Integer, ByVal ChangeStamp As Object)
    Me._historyID = HistoryID
    Me._issueiD = IssueID
    Me._description = Description
    Me._dateAdded = DateAdded
    Me._userID = UserID
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property HistoryID() As Integer
    Get
      Return _historyID
    End Get
    Set(ByVal Value As Integer)
      ' The Integer is turned into text and parsed back, so the stored value equals the input; for
      ' example, 42 becomes "42" and then 42 again.
      _historyID = Integer.Parse(Value)
    End Set
  End Property

  Public Property IssueID() As Integer
    Get
      Return _issueiD
    End Get
    Set(ByVal Value As Integer)
      _issueiD = Integer.Parse(Value)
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
      ' The date goes to text and back through DateTime.Parse under the current culture, so only
      ' what that text form carries is kept. The constructor stores DateAdded without this step.
      _dateAdded = DateTime.Parse(Value)
    End Set
  End Property

  Public Property UserID() As Integer
    Get
      Return _userID
    End Get
    Set(ByVal Value As Integer)
      _userID = Integer.Parse(Value)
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
