' Records hours one user logged against one issue: notes, a whole-number hour count, the day
' worked, when the row was added and by whom, an approval flag and a change stamp. Every field has
' a starting value, so an empty object can be filled through the setters, which round-trip numbers
' and dates through text. The full constructor stores its arguments directly.
Imports System
<Serializable()> _
Public Class TimesheetInfo
  Inherits MarshalByRefObject
  Private _timesheetID As Integer = 0
  Private _userID As Integer = 0
  Private _issueiD As Integer = 0
  Private _notes As String = ""
  Private _hours As Integer = 0
  ''' <summary>
  ''' Both dates default to the full clock reading taken when the object is created, time included.
  ''' For example, an empty object built at 09:30 carries 09:30 in DateWorkedOn as well as in
  ''' DateAdded.
  ''' </summary>
  Private _dateWorkedOn As DateTime = DateTime.Now()
  Private _dateAdded As DateTime = DateTime.Now()
  Private _addedBy As Integer = 0
  ''' <summary>
  ''' Approval starts False, and its setter stores the Boolean directly, without the text round trip
  ''' used for numbers and dates.
  ''' </summary>
  Private _approved As Boolean = False
  ''' <summary>
  ''' The stamp starts as an empty string rather than Nothing.
  ''' </summary>
  Private _changeStamp As Object = ""

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Copies each argument into its field as given. The dates keep whatever time the caller
  ''' supplies, and nothing requires UserID and AddedBy to match.
  ''' </summary>
  Public Sub New(ByVal TimesheetID As Integer, ByVal UserID As Integer, ByVal IssueID As Integer, ByVal Notes As String, ByVal Hours As Integer, ByVal DateWorkedOn As DateTime, ByVal DateAdded As DateTime, ByVal AddedBy As Integer, ByVal Approved As Boolean, ByVal ChangeStamp As Object)
    Me._timesheetID = TimesheetID
    Me._userID = UserID
    Me._issueiD = IssueID
    Me._notes = Notes
    Me._hours = Hours
    Me._dateWorkedOn = DateWorkedOn
    Me._dateAdded = DateAdded
    Me._addedBy = AddedBy
    Me._approved = Approved
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property TimesheetID() As Integer
    Get
      Return _timesheetID
    End Get
    Set(ByVal Value As Integer)
      _timesheetID = Integer.Parse(Value)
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

  Public Property IssueID() As Integer
    Get
      Return _issueiD
    End Get
    Set(ByVal Value As Integer)
      _issueiD = Integer.Parse(Value)
    End Set
  End Property

  Public Property Notes() As String
    Get
      Return _notes
    End Get
    Set(ByVal Value As String)
      _notes = Value
    End Set
  End Property

  Public Property Hours() As Integer
    Get
      Return _hours
    End Get
    Set(ByVal Value As Integer)
      ' The hour count goes to text and back, so 8 is stored as 8; nothing limits its range.
      _hours = Integer.Parse(Value)
    End Set
  End Property

  Public Property DateWorkedOn() As DateTime
    Get
      Return _dateWorkedOn
    End Get
    Set(ByVal Value As DateTime)
      ' The day worked is converted to text and parsed back under the current culture before
      ' storing, as in the DateAdded setter.
      _dateWorkedOn = DateTime.Parse(Value)
    End Set
  End Property

  Public Property DateAdded() As DateTime
    Get
      Return _dateAdded
    End Get
    Set(ByVal Value As DateTime)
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

  Public Property Approved() As Boolean
    Get
      Return _approved
    End Get
    Set(ByVal Value As Boolean)
      _approved = Value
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
