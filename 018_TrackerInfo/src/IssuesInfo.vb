' Carries one issue as a flat record. It holds the issue's own number; the numbers of its
' workspace, type, status, priority and module; and the user numbers for who it was assigned to
' and by. It also holds a title, five dates, estimated and actual hours, detail, resolution,
' progress and a change stamp. Alongside these it keeps the priority, status and type descriptions
' and a person's first name, last name and email. Every field has a starting value, so an object
' made with the empty constructor holds no Nothing until a caller stores one.
Imports System
''' <summary>
''' Being Serializable without deriving from MarshalByRefObject, an instance that crosses an
''' application domain boundary arrives as a copy. Changes made on the far side therefore do not
''' reach the sender.
''' </summary>
<Serializable()> _
Public Class IssuesInfo
  ''' <summary>
  ''' All number fields start at 0, so a 0 can mean either "never set" or a real 0 supplied by the
  ''' caller.
  ''' </summary>
  Private _issueID As Integer = 0
  Private _workspaceID As Integer = 0
  Private _typeID As Integer = 0
  Private _statusID As Integer = 0
  Private _priorityID As Integer = 0
  Private _productModuleID As Integer = 0
  Private _assignedTo As Integer = 0
  Private _assignedBy As Integer = 0
  Private _title As String = ""
  ''' <summary>
  ''' The text "1/1/1900" is converted to a DateTime when the object is built. Because day and month
  ''' are both 1, it reads as 1 January 1900 whether the culture puts the month or the day first.
  ''' All five dates share this default.
  ''' </summary>
  Private _dateAssigned As DateTime = "1/1/1900"
  Private _datedue As DateTime = "1/1/1900"
  Private _dateStarted As DateTime = "1/1/1900"
  Private _dateCompleted As DateTime = "1/1/1900"
  Private _dateAdded As DateTime = "1/1/1900"
  Private _estimatedHours As Integer = 0
  Private _actualHours As Integer = 0
  Private _detail As String = ""
  Private _resolution As String = ""
  Private _estimatedProgress As Integer = 0
  ''' <summary>
  ''' The stamp starts as an empty string rather than Nothing, unlike the classes whose stamp field
  ''' has no initializer.
  ''' </summary>
  Private _changeStamp As Object = ""
  ''' <summary>
  ''' These descriptions sit beside PriorityID, StatusID and TypeID with no link between them, so
  ''' changing an ID through its setter leaves the matching description as it was.
  ''' </summary>
  Private _issuePriorityDescription As String = ""
  Private _issueStatusDescription As String = ""
  Private _issueTypeDescription As String = ""
  ''' <summary>
  ''' These fields hold a person's details next to the issue, and no field here says whether they
  ''' belong to AssignedTo or AssignedBy.
  ''' </summary>
  Private _firstName As String = ""
  Private _lastName As String = ""
  Private _email As String = ""

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Copies all twenty-six arguments into the fields in parameter order, without the text round
  ''' trip the setters use. Because many parameters share the Integer type, swapping two such as
  ''' AssignedTo and AssignedBy still compiles and exchanges their values.
  ''' </summary>
  Public Sub New(ByVal IssueID As Integer, ByVal WorkspaceID As Integer, ByVal TypeID As Integer, ByVal StatusID As Integer, ByVal PriorityID As Integer, ByVal ProductModuleID As Integer, ByVal AssignedTo As Integer, ByVal AssignedBy As Integer, ByVal Title As String, ByVal DateAssigned As DateTime, ByVal DateDue As DateTime, ByVal DateStarted As DateTime, ByVal DateCompleted As DateTime, ByVal DateAdded As DateTime, ByVal EstimatedHours As Integer, ByVal ActualHours As Integer, ByVal Detail As String, ByVal Resolution As String, ByVal EstimatedProgress As Integer, ByVal ChangeStamp As Object, ByVal IssuePriorityDescription As String, ByVal IssueStatusDescription As String, ByVal IssueTypeDescription As String, ByVal FirstName As String, ByVal LastName As String, ByVal Email As String)
    Me._issueID = IssueID
    Me._workspaceID = WorkspaceID
    Me._typeID = TypeID
    Me._statusID = StatusID
    Me._priorityID = PriorityID
    Me._productModuleID = ProductModuleID
    Me._assignedTo = AssignedTo
    Me._assignedBy = AssignedBy
    Me._title = Title
    Me._dateAssigned = DateAssigned
    Me._datedue = DateDue
    Me._dateStarted = DateStarted
    Me._dateCompleted = DateCompleted
    Me._dateAdded = DateAdded
    Me._estimatedHours = EstimatedHours
    Me._actualHours = ActualHours
    Me._detail = Detail
    Me._resolution = Resolution
    Me._estimatedProgress = EstimatedProgress
    Me._changeStamp = ChangeStamp
    Me._issuePriorityDescription = IssuePriorityDescription
    Me._issueStatusDescription = IssueStatusDescription
    Me._issueTypeDescription = IssueTypeDescription
    Me._firstName = FirstName
    Me._lastName = LastName
    Me._email = Email
  End Sub

  Public Property IssueID() As Integer
    Get
      Return _issueID
    End Get
    Set(ByVal Value As Integer)
      ' The setter turns the Integer into text and parses it back, so the stored number equals the
      ' input; for example, 1234 becomes "1234" and then 1234.
      _issueID = Integer.Parse(Value)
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

  Public Property TypeID() As Integer
    Get
      Return _typeID
    End Get
    Set(ByVal Value As Integer)
      _typeID = Integer.Parse(Value)
    End Set
  End Property

  Public Property StatusID() As Integer
    Get
      Return _statusID
    End Get
    Set(ByVal Value As Integer)
      _statusID = Integer.Parse(Value)
    End Set
  End Property

  Public Property PriorityID() As Integer
    Get
      Return _priorityID
    End Get
    Set(ByVal Value As Integer)
      _priorityID = Integer.Parse(Value)
    End Set
  End Property

  Public Property ProductModuleID() As Integer
    Get
      Return _productModuleID
    End Get
    Set(ByVal Value As Integer)
      _productModuleID = Integer.Parse(Value)
    End Set
  End Property

  Public Property AssignedTo() As Integer
    Get
      Return _assignedTo
    End Get
    Set(ByVal Value As Integer)
      _assignedTo = Integer.Parse(Value)
    End Set
  End Property

  Public Property AssignedBy() As Integer
    Get
      Return _assignedBy
    End Get
    Set(ByVal Value As Integer)
      _assignedBy = Integer.Parse(Value)
    End Set
  End Property

  Public Property Title() As String
    Get
      Return _title
    End Get
    Set(ByVal Value As String)
      _title = Value
    End Set
  End Property

  Public Property DateAssigned() As DateTime
    Get
      Return _dateAssigned
    End Get
    Set(ByVal Value As DateTime)
      ' The date is written as text and read back with DateTime.Parse under the current culture
      ' before storing; all five date setters follow this path.
      _dateAssigned = DateTime.Parse(Value)
    End Set
  End Property

  Public Property DateDue() As DateTime
    Get
      Return _datedue
    End Get
    Set(ByVal Value As DateTime)
      _datedue = DateTime.Parse(Value)
    End Set
  End Property

  Public Property DateStarted() As DateTime
    Get
      Return _dateStarted
    End Get
    Set(ByVal Value As DateTime)
      _dateStarted = DateTime.Parse(Value)
    End Set
  End Property

  Public Property DateCompleted() As DateTime
    Get
      Return _dateCompleted
    End Get
    Set(ByVal Value As DateTime)
      _dateCompleted = DateTime.Parse(Value)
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

  Public Property EstimatedHours() As Integer
    Get
      Return _estimatedHours
    End Get
    Set(ByVal Value As Integer)
      ' Hours are whole numbers, and nothing here keeps them at zero or above or relates
      ' ActualHours to EstimatedHours.
      _estimatedHours = Integer.Parse(Value)
    End Set
  End Property

  Public Property ActualHours() As Integer
    Get
      Return _actualHours
    End Get
    Set(ByVal Value As Integer)
      _actualHours = Integer.Parse(Value)
    End Set
  End Property

  Public Property Detail() As String
    Get
      Return _detail
    End Get
    Set(ByVal Value As String)
      _detail = Value
    End Set
  End Property

  Public Property Resolution() As String
    Get
      Return _resolution
    End Get
    Set(ByVal Value As String)
      _resolution = Value
    End Set
  End Property

  Public Property EstimatedProgress() As Integer
    Get
      Return _estimatedProgress
    End Get
    Set(ByVal Value As Integer)
      ' Progress is kept with no range check, so 0, 150 or a negative value is stored unchanged.
      _estimatedProgress = Integer.Parse(Value)
    End Set
  End Property

  Public Property ChangeStamp() As Object
    Get
      Return _changeStamp
    End Get
    Set(ByVal Value As Object)
      ' The stamp is held without conversion, including Nothing if the caller passes it.
      _changeStamp = Value
    End Set
  End Property

  Public Property IssuePriorityDescription() As String
    Get
      Return _issuePriorityDescription
    End Get
    Set(ByVal Value As String)
      _issuePriorityDescription = Value
    End Set
  End Property

  Public Property IssueStatusDescription() As String
    Get
      Return _issueStatusDescription
    End Get
    Set(ByVal Value As String)
      _issueStatusDescription = Value
    End Set
  End Property

  Public Property IssueTypeDescription() As String
    Get
      Return _issueTypeDescription
    End Get
    Set(ByVal Value As String)
      _issueTypeDescription = Value
    End Set
  End Property

  Public Property FirstName() As String
    Get
      Return _firstName
    End Get
    Set(ByVal Value As String)
      _firstName = Value
    End Set
  End Property

  Public Property LastName() As String
    Get
      Return _lastName
    End Get
    Set(ByVal Value As String)
      _lastName = Value
    End Set
  End Property

  Public Property Email() As String
    Get
      Return _email
    End Get
    Set(ByVal Value As String)
      _email = Value
    End Set
  End Property
End Class
