' Declares the data records exchanged with the tracker web service as plain classes of public
' fields, which XmlSerializer maps to and from XML elements in the namespace given by each XmlType
' attribute. IssuesInfo and CompanyInfo stand alone. Every other record derives from the empty
' abstract MarshalByRefObject declared here, and that base lists each of those subclasses in an
' XmlInclude so the serializer accepts them wherever the base type is expected. DropDownsInfo
' bundles arrays of several lookup records into one payload.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' One issue record. It holds the numeric keys for type, status, priority and module, and also
''' ready-made description, name and email text. XmlSerializer writes public fields as child
''' elements in declaration order, named after the fields, so renaming or reordering a field changes
''' the XML and can stop it from matching what the service sends or expects.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class IssuesInfo
    
    Public IssueID As Integer
    
    Public WorkspaceID As Integer
    
    Public TypeID As Integer
    
    Public StatusID As Integer
    
    Public PriorityID As Integer
    
    Public ProductModuleID As Integer
    
    Public AssignedTo As Integer
    
    Public AssignedBy As Integer
    
    Public Title As String
    
    ''' <summary>
    ''' Date is a value type, so a date element missing from the XML leaves the field at the default
    ''' Date value. Readers cannot tell an unset date from that default.
    ''' </summary>
    Public DateAssigned As Date
    
    Public DateDue As Date
    
    Public DateStarted As Date
    
    Public DateCompleted As Date
    
    Public DateAdded As Date
    
    ''' <summary>
    ''' Hours and progress are Integer, so fractional values cannot be carried.
    ''' </summary>
    Public EstimatedHours As Integer
    
    Public ActualHours As Integer
    
    Public Detail As String
    
    Public Resolution As String
    
    Public EstimatedProgress As Integer
    
    ''' <summary>
    ''' Declared as Object, so the serializer writes an xsi:type attribute, and on reading it builds
    ''' whatever type that attribute names. Code that uses it should not assume a particular .NET
    ''' type.
    ''' </summary>
    Public ChangeStamp As Object
    
    Public IssuePriorityDescription As String
    
    Public IssueStatusDescription As String
    
    Public IssueTypeDescription As String
    
    Public FirstName As String
    
    Public LastName As String
    
    Public Email As String
End Class

''' <summary>
''' The Inherits clauses in this file resolve to this class rather than System.MarshalByRefObject,
''' because types in the enclosing namespace take precedence over Imports. It has no members. It
''' exists to carry the XmlInclude list: a new subclass needs its own XmlInclude entry here, or
''' XmlSerializer will reject it when it appears through a base-typed reference.
''' </summary>
<System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueStatusInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(UsersInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(TimesheetInfo)),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(HistoryInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueAttachmentsInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(IssuePriorityInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(IssueTypeInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(RolesInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkspacesInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkspaceModulesInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(WorkspaceStatusInfo)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(DropDownsInfo))>  _
Public MustInherit Class MarshalByRefObject
End Class

''' <summary>
''' Groups the lookup lists into one object so they travel together.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class DropDownsInfo
    Inherits MarshalByRefObject
    
    ''' <summary>
    ''' Each array is written as a wrapper element with one child per item. An array left as Nothing
    ''' is omitted and reads back as Nothing, while an empty array reads back as empty, so consumers
    ''' need to handle both.
    ''' </summary>
    Public IssuePriorities() As IssuePriorityInfo
    
    Public IssueStatus() As IssueStatusInfo
    
    Public IssueTypes() As IssueTypeInfo
    
    Public WorkspaceModules() As WorkspaceModulesInfo
    
    ''' <summary>
    ''' The field shares its name with its element type, and that name also becomes the XML element
    ''' name.
    ''' </summary>
    Public UsersInfo() As UsersInfo
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class IssuePriorityInfo
    Inherits MarshalByRefObject
    
    Public IssuePriorityID As Integer
    
    Public Description As String
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class IssueStatusInfo
    Inherits MarshalByRefObject
    
    Public IssueStatusID As Integer
    
    Public Description As String
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class IssueTypeInfo
    Inherits MarshalByRefObject
    
    Public IssueTypeID As Integer
    
    Public Description As String
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class WorkspaceModulesInfo
    Inherits MarshalByRefObject
    
    Public WorkspaceModuleID As Integer
    
    Public WorkspaceID As Integer
    
    Public Description As String
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class UsersInfo
    Inherits MarshalByRefObject
    
    Public UserID As Integer
    
    Public CompanyID As Integer
    
    Public FirstName As String
    
    Public LastName As String
    
    Public Email As String
    
    ''' <summary>
    ''' Travels as a plain string element like every other field here.
    ''' </summary>
    Public Password As String
    
    Public DateAdded As Date
    
    Public RoleID As Integer
    
    Public HotContact As Integer
    
    Public ChangeStamp As Object
    
    Public AttachPath As String
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class WorkspaceStatusInfo
    Inherits MarshalByRefObject
    
    Public WorkspaceStatusID As Integer
    
    Public Description As String
    
    Public DateAdded As Date
    
    Public AddedBy As Integer
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class WorkspacesInfo
    Inherits MarshalByRefObject
    
    Public WorkspaceID As Integer
    
    Public Description As String
    
    Public CompanyID As Integer
    
    Public DateAdded As Date
    
    Public AddedBy As Integer
    
    Public WorkspaceStatusID As Integer
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class TimesheetInfo
    Inherits MarshalByRefObject
    
    Public TimesheetID As Integer
    
    Public UserID As Integer
    
    Public IssueID As Integer
    
    Public Notes As String
    
    ''' <summary>
    ''' Whole hours only, since the field is Integer.
    ''' </summary>
    Public Hours As Integer
    
    Public DateWorkedOn As Date
    
    Public DateAdded As Date
    
    Public AddedBy As Integer
    
    ''' <summary>
    ''' When the element is absent, the field reads back as False.
    ''' </summary>
    Public Approved As Boolean
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class RolesInfo
    Inherits MarshalByRefObject
    
    Public RoleID As Integer
    
    Public RoleName As String
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class IssueAttachmentsInfo
    Inherits MarshalByRefObject
    
    Public IssueAttachmentID As Integer
    
    Public IssueID As Integer
    
    Public FileName As String
    
    ''' <summary>
    ''' FileName and FilePath are separate strings, and nothing in this class joins or checks them.
    ''' </summary>
    Public FilePath As String
    
    Public DateAdded As Date
    
    Public AddedBy As Integer
    
    Public ChangeStamp As Object
End Class

<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class HistoryInfo
    Inherits MarshalByRefObject
    
    Public HistoryID As Integer
    
    Public IssueID As Integer
    
    Public Description As String
    
    Public DateAdded As Date
    
    Public UserID As Integer
    
    Public ChangeStamp As Object
End Class

''' <summary>
''' Unlike most records here, CompanyInfo does not derive from the base class and has no XmlInclude
''' entry. It serializes only where a member or parameter is declared as CompanyInfo itself.
''' </summary>
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tracker.example/Tracker/TrackerWS/DataServ")>  _
Public Class CompanyInfo
    
    Public CompanyID As Integer
    
    Public CompanyName As String
    
    Public Address As String
    
    Public City As String
    
    Public State As String
    
    Public ZipCode As String
    
    ''' <summary>
    ''' The BillTo fields form a second address block, kept apart from Address, City, State and
    ''' ZipCode.
    ''' </summary>
    Public BillToAddress As String
    
    Public BillToCity As String
    
    Public BillToState As String
    
    Public BillToZipCode As String
    
    Public DateAdded As Date
    
    Public AddedBy As Integer
    
    Public ChangeStamp As Object
End Class
