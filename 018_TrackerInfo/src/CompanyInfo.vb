Imports System

''' <summary>
''' Serializable, so every field must hold a serializable value, including whatever object is
''' put in ChangeStamp.
''' </summary>
<Serializable()> Public Class CompanyInfo


#Region "Private Vars"

    ''' <summary>
    ''' Stays 0 until a caller sets it.
    ''' </summary>
    Private _companyID As Integer = 0
    ''' <summary>
    ''' All text fields start as empty strings, so getters return Nothing only after a setter is
    ''' passed Nothing.
    ''' </summary>
    Private _companyName As String = ""
    Private _address As String = ""
    Private _city As String = ""
    Private _state As String = ""
    Private _zipCode As String = ""
    Private _billToAddress As String = ""
    Private _billToCity As String = ""
    Private _billToState As String = ""
    Private _billToZipCode As String = ""
    ''' <summary>
    ''' The short date string converts back to a DateTime with no time part, so an object built
    ''' at 15:42 gets today at 00:00.
    ''' </summary>
    Private _dateAdded As DateTime = System.DateTime.Now.ToShortDateString
    Private _addedBy As Integer = 0
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so reading it before a value is assigned
    ''' still returns an object.
    ''' </summary>
    Private _changeStamp As Object = ""

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Leaves every field at its declared default.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal CompanyID As Integer, ByVal CompanyName As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal ZipCode As String, ByVal BillToAddress As String, ByVal BillToCity As String, ByVal BillToState As String, ByVal BillToZipCode As String, ByVal DateAdded As Date, ByVal AddedBy As Integer, ByVal ChangeStamp As Object)

    End Sub

    ''' <summary>
    ''' Gets or Sets the company ID number
    ''' </summary>
    ''' <value>CompanyID</value>
    ''' <returns>CompanyID</returns>
    Public Property CompanyID() As Integer
        Get
            Return Me._companyID
        End Get
        Set(ByVal NewID As Integer)
            Me._companyID = Integer.Parse(NewID)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the company name of the company
    ''' </summary>
    ''' <value>CompanyName</value>
    ''' <returns>CompanyName</returns>
    Public Property CompanyName() As String
        Get
            Return Me._companyName
        End Get
        Set(ByVal NewName As String)
            Me._companyName = NewName
        End Set
    End Property

    ''' <summary>
    ''' Get or set the company street address
    ''' </summary>
    ''' <value>StreetAddress</value>
    ''' <returns>StreetAddress</returns>
    Public Property Address() As String
        Get
            Return Me._address
        End Get
        Set(ByVal NewAddress As String)
            Me._address = NewAddress
        End Set
    End Property


    ''' <summary>
    ''' Gets or sets the company city
    ''' </summary>
    ''' <value>City</value>
    ''' <returns>City</returns>
    Public Property City() As String
        Get
            Return Me._city
        End Get
        Set(ByVal NewCity As String)
            Me._city = NewCity
        End Set
    End Property


    ''' <summary>
    ''' Gets or sets the state that the company resides in
    ''' </summary>
    ''' <value>State</value>
    ''' <returns>State</returns>
    Public Property State() As String
        Get
            Return Me._state
        End Get
        Set(ByVal NewState As String)
            Me._state = NewState
        End Set
    End Property


    ''' <summary>
    ''' Get or set the company zip code
    ''' </summary>
    ''' <value>ZipCode</value>
    ''' <returns>ZipCode</returns>
    Public Property ZipCode() As String
        Get
            Return Me._zipCode
        End Get
        Set(ByVal NewZip As String)
            Me._zipCode = NewZip
        End Set
    End Property


    ''' <summary>
    ''' Get or set the company bill to address
    ''' </summary>
    ''' <value>BillToAddress</value>
    ''' <returns>BillToAddress</returns>
    Public Property BillToAddress() As String
        Get
            Return Me._billToAddress
        End Get
        Set(ByVal NewBillToAddress As String)
            Me._billToAddress = NewBillToAddress
        End Set
    End Property


    ''' <summary>
    ''' Get or set the company bill to city
    ''' </summary>
    ''' <value>BillToCity</value>
    ''' <returns>BillToCity</returns>
    Public Property BillToCity() As String
        Get
            Return Me._billToCity
        End Get
        Set(ByVal NewBillToCity As String)
            Me._billToCity = NewBillToCity
        End Set
    End Property

    ''' <summary>
    ''' Get or set the company bill to state
    ''' </summary>
    ''' <value>BillToState</value>
    ''' <returns>BillToState</returns>
    Public Property BillToState() As String
        Get
            Return Me._billToState
        End Get
        Set(ByVal NewBillToState As String)
            Me._billToState = NewBillToState
        End Set
    End Property

    ''' <summary>
    ''' Get or set the company bill to zip code
    ''' </summary>
    ''' <value>BillToZipCode</value>
    ''' <returns>BillToZipCode</returns>
    Public Property BillToZipCode() As String
        Get
            Return Me._billToZipCode
        End Get
        Set(ByVal NewBillToZipCode As String)
            Me._billToZipCode = NewBillToZipCode
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the date that the comapny was added
    ''' </summary>
    ''' <value>DateAdded</value>
    ''' <returns>DateAdded</returns>
    Public Property DateAdded() As DateTime
        Get
            Return Me._dateAdded
        End Get
        Set(ByVal NewDateAdded As DateTime)
            ' The value is passed through a culture-formatted string and parsed back, so
            ' fractions of a second are lost. For example, 10:15:30.250 comes back as
            ' 10:15:30.
            Me._dateAdded = DateTime.Parse(NewDateAdded)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the user that added the company
    ''' </summary>
    ''' <value>AddedBy</value>
    ''' <returns>AddedBy</returns>
    Public Property AddedBy() As Integer
        Get
            Return Me._addedBy
        End Get
        Set(ByVal NewAddedBy As Integer)
            Me._addedBy = Integer.Parse(NewAddedBy)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets change stamp for concurrency locking on company
    ''' </summary>
    ''' <value>ChangeStamp</value>
    ''' <returns>ChangeStamp</returns>
    Public Property ChangeStamp() As Object
        Get
            ' Returns the stored object itself, so callers must treat its type as whatever was
            ' last assigned.
            Return Me._changeStamp
        End Get
        Set(ByVal NewChangeStamp As Object)
            Me._changeStamp = NewChangeStamp
        End Set
    End Property

#End Region

End Class
