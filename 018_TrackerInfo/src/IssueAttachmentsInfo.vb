' Describes one file attached to an issue: its own number, the issue number, the file name and
' file path, when it was added, the user number of who added it, and a change stamp. The full
' constructor copies each argument straight into its field. The setters store text and the stamp
' as given, but send numbers and dates through text first. Nothing here checks that FileName and
' FilePath agree.
Imports System
<Serializable()> _
Public Class IssueAttachmentsInfo
  Inherits MarshalByRefObject
  Private _issueAttachmentiD As Integer
  Private _issueiD As Integer
  Private _fileName As String
  Private _filePath As String
  Private _dateAdded As DateTime
  Private _addedBy As Integer
  ''' <summary>
  ''' The stamp is an Object that is stored and returned untouched, so it keeps whatever kind of
  ''' value the caller supplied; it starts as Nothing.
  ''' </summary>
  Private _changeStamp As Object

  Public Sub New()
  End Sub

  Public Sub New(ByVal IssueAttachmentID As Integer, ByVal IssueID As Integer, ByVal FileName As String, ByVal FilePath As String, ByVal DateAdded As DateTime, ByVal AddedBy As Integer, ByVal ChangeStamp As Object)
    Me._issueAttachmentiD = IssueAttachmentID
    Me._issueiD = IssueID
    Me._fileName = FileName
    Me._filePath = FilePath
    Me._dateAdded = DateAdded
    Me._addedBy = AddedBy
    Me._changeStamp = ChangeStamp
  End Sub

  Public Property IssueAttachmentID() As Integer
    Get
      Return _issueAttachmentiD
    End Get
    Set(ByVal Value As Integer)
      ' The number passes through its text form and Integer.Parse, so the stored value equals the
      ' input; for example, 7 becomes "7" and then 7.
      _issueAttachmentiD = Integer.Parse(Value)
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

  Public Property FileName() As String
    Get
      Return _fileName
    End Get
    Set(ByVal Value As String)
      _fileName = Value
    End Set
  End Property

  Public Property FilePath() As String
    Get
      Return _filePath
    End Get
    Set(ByVal Value As String)
      _filePath = Value
    End Set
  End Property

  Public Property DateAdded() As DateTime
    Get
      Return _dateAdded
    End Get
    Set(ByVal Value As DateTime)
      ' The date is written out as text and read back with DateTime.Parse before being stored.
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

  Public Property ChangeStamp() As Object
    Get
      Return _changeStamp
    End Get
    Set(ByVal Value As Object)
      _changeStamp = Value
    End Set
  End Property
End Class
