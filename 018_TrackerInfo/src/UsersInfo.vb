' Holds one user record: user and company numbers, first and last name, email, a password string,
' date added, a role number, an Integer hot-contact value, a change stamp and an attachment path.
' Fields start at 0 or empty text, and the date added starts at today's date. Values pass through
' unchanged, except that numbers and dates set through properties go to text and back first.
Imports System
<Serializable()> _
Public Class UsersInfo
  Inherits MarshalByRefObject
  Private _userID As Integer = 0
  Private _companyID As Integer = 0
  Private _firstName As String = ""
  Private _lastName As String = ""
  Private _email As String = ""
  Private _password As String = ""
  ''' <summary>
  ''' Today's date is formatted as short date text and converted back to a DateTime, which drops the
  ''' time of day. For example, an object created at 15:45 starts with that day at 00:00. This
  ''' differs from the classes whose default keeps the full clock reading.
  ''' </summary>
  Private _dateAdded As DateTime = System.DateTime.Now.ToShortDateString
  Private _roleID As Integer = 0
  ''' <summary>
  ''' HotContact is an Integer rather than a Boolean, so it can hold values other than 0 and 1, and
  ''' this class gives none of them a meaning.
  ''' </summary>
  Private _hotContact As Integer = 0
  Private _changeStamp As Object = ""
  Private _attachPath As String = ""

  Public Sub New()
  End Sub

  ''' <summary>
  ''' Stores all eleven arguments directly, so a DateAdded passed here keeps its time of day, unlike
  ''' the default above.
  ''' </summary>
  Public Sub New(ByVal UserID As Integer, ByVal CompanyID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal Email As String, ByVal Password As String, ByVal DateAdded As DateTime, ByVal RoleID As Integer, ByVal HotContact As Integer, ByVal ChangeStamp As Object, ByVal AttachPath As String)
    Me._userID = UserID
    Me._companyID = CompanyID
    Me._firstName = FirstName
    Me._lastName = LastName
    Me._email = Email
    Me._password = Password
    Me._dateAdded = DateAdded
    Me._roleID = RoleID
    Me._hotContact = HotContact
    Me._changeStamp = ChangeStamp
    Me._attachPath = AttachPath
  End Sub

  Public Property UserID() As Integer
    Get
      Return _userID
    End Get
    Set(ByVal Value As Integer)
      _userID = Integer.Parse(Value)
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

  Public Property Password() As String
    Get
      Return _password
    End Get
    Set(ByVal Value As String)
      _password = Value
    End Set
  End Property

  Public Property DateAdded() As DateTime
    Get
      Return _dateAdded
    End Get
    Set(ByVal Value As DateTime)
      ' A date set here is not cut back to midnight the way the default is. It passes through text
      ' and DateTime.Parse, then is stored.
      _dateAdded = DateTime.Parse(Value)
    End Set
  End Property

  Public Property RoleID() As Integer
    Get
      Return _roleID
    End Get
    Set(ByVal Value As Integer)
      _roleID = Integer.Parse(Value)
    End Set
  End Property

  Public Property HotContact() As Integer
    Get
      Return _hotContact
    End Get
    Set(ByVal Value As Integer)
      _hotContact = Integer.Parse(Value)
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

  Public Property AttachPath() As String
    Get
      Return _attachPath
    End Get
    Set(ByVal Value As String)
      _attachPath = Value
    End Set
  End Property
End Class
