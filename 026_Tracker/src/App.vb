Imports System.Configuration.Assemblies
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml

Namespace Tracker
''' <summary>
''' Holds the application's shared session state in module-level fields and loads connection
''' settings from a serialized file beside the executable.
''' </summary>
Module App
#Region "Constants"
   ''' <summary>
   ''' Caption for every message box that ShowError raises.
   ''' </summary>
   Public MessageCaption As String = "Tracker Task Management System"
#End Region

#Region "Initialize"
   ''' <summary>
   ''' Returns True only when GetConnectionString reads a settings file with a LAN or WS connection
   ''' type.
   ''' </summary>
   Public Function [NewInit]() As Boolean
      If [GetConnectionString]() = True Then
         Return True
      Else
         Return False ' VALIDATION FAILED, ABORT LOADING APPLICATION
      End If
   End Function

   ''' <summary>
   ''' Copies the first stored AppSettings into the module fields and builds _connectionString from
   ''' it.
   ''' </summary>
   Private Function [GetConnectionString]() As Boolean

      Dim objAppSettings As AppSettings = Nothing
      ' Build file path for app binary settings
      Dim filePath As String
      ' SaveAppSettings builds the same path, so the two must change together.
      filePath = String.Format("{0}\{1}", _
      Path.GetDirectoryName(Application.ExecutablePath), "AppConfig.dat")

      ' Check file path to see if file has been created
      If (File.Exists(filePath)) Then

         ' Load data into ArrayList form file path
         Dim arrSettingsData As ArrayList = CType(LoadBinaryData(filePath), ArrayList)
         ' LoadBinaryData returns Nothing when deserialization throws, so a corrupt file ends here
         ' with False; a stored object that is not an ArrayList would still throw at the CType.
         If arrSettingsData Is Nothing Then Return False

         ' Iterate through ArrayList for AppSettings object
         For Each objAppSettings In arrSettingsData

            ' Set Application class variables
            _firstName = objAppSettings.FirstName
            _lastName = objAppSettings.LastName
            _emailAddress = objAppSettings.EmailAddress
            ' These fields are set before the connection type is checked, so they keep the file's
            ' values even when the method then returns False.
            _typeOfConnection = objAppSettings.TypeOfConnection
            _LANLocation = objAppSettings.LANLocation
            ' For LAN the location is treated as a server name inside a fixed Tracker connection
            ' string; for WS the WSLocation text itself becomes the connection string.
            _WSLocation = objAppSettings.WSLocation

            ' Determine if user wants to connect based on LAN or WS
            If _typeOfConnection = "LAN" Then

               ' Build connection string for LAN connection
               _connectionString = "Data Source=" & _LANLocation & _
               ";Initial Catalog=Tracker;User ID=trackeradmin;Password=YOUR_PASSWORD"

            ElseIf _typeOfConnection = "WS" Then

               ' Build connection string for WS connection
               _connectionString = objAppSettings.WSLocation

            Else
               ' Any type other than "LAN" or "WS" rejects the settings, and _connectionString
               ' keeps whatever it held before.
               Return False
            End If

            ' Returns on the first element, so further entries in the list are ignored.
            Return True
         Next
      Else

         ' Return false when file cannot be found for settings
         Return False

      End If
      ' Reached only when the deserialized list is empty.
      Return False
   End Function
#End Region

    ''' <summary>
    ''' Publishes the exception through Exceptions.HandleError and shows its full text.
    ''' </summary>
    Public Function [ShowError](ByVal ex As Exception)
        MessageBox.Show(Exceptions.HandleError(ex), MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Function

    'Retrieve filename from full path
    Public Function [GetFileName](ByVal Filename As String) As String
        ' Takes the last piece after splitting on the platform separator, e.g. "C:\docs\a.txt"
        ' gives C:, docs, a.txt, upper bound 2, so "a.txt"; a trailing separator yields an empty
        ' string.
        Dim tmpFileName() As String = Split(Filename, IO.Path.DirectorySeparatorChar)
        Dim intLastIndex As Integer = tmpFileName.GetUpperBound(0)
        Return tmpFileName(intLastIndex)
    End Function

    'Update app.config file up when installation occurs
    Public Function [UpdateConfig](ByVal servername As String) As Boolean
        'determine path and name of config    
        Dim gAssembly As System.Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        ' The config file is the executing assembly's path plus ".config", e.g. Tracker.exe
        ' becomes Tracker.exe.config.
        Dim gConfigFile As New System.IO.FileInfo(gAssembly.Location + ".config")
        If gConfigFile.Exists = False Then
            Throw New ApplicationException("Cannot find config file")
        End If

        'load config file as xml    
        Dim cs As String = "uid=trackeradmin;pwd=YOUR_PASSWORD;database=Tracker;server=" + servername
        ' The server name is appended to a fixed login and database prefix to form the new cn
        ' value.
        Dim xd As New XmlDocument
        xd.Load(gConfigFile.FullName)

        'get reference to root node and to each section under app configuration node    
        Dim root As XmlNode = xd("configuration")
        ' Without an appSettings element this is Nothing and the loop below throws.
        Dim appSettingsNode As XmlNode = root("appSettings")
        Dim nod As XmlNode
        Dim cnKeyFound As Boolean = False

        'parse populates databind settings    
        For Each nod In appSettingsNode
            ' Only add elements are examined, so comments are skipped; every add whose key is cn
            ' is updated, not just the first.
            If nod.Name = "add" Then
                If nod.Attributes.GetNamedItem("key").Value = "cn" Then
                    nod.Attributes.GetNamedItem("value").Value = cs
                    cnKeyFound = True
                End If
            End If
        Next

        ' The file is saved only after a cn entry was found, so a failed lookup leaves it
        ' unchanged on disk.
        If cnKeyFound = False Then
            Throw New ApplicationException("Config file did not contain a ServerName section")
        End If
        xd.Save(gConfigFile.FullName)
        Return True
    End Function

#Region "Properties"
   ''' <summary>
   ''' The settings file supplies the six fields from _firstName to _WSLocation; the rest other than
   ''' _connectionString change only through their setters.
   ''' </summary>
   Private _firstName As String
    Private _lastName As String
    Private _emailAddress As String
    Private _typeOfConnection As String
    Private _LANLocation As String
    Private _WSLocation As String
    Private _connectionString As String
    Private _role As Integer
    Private _currentWorkspaceID As Integer
    Private _currentWorkspaceName As String
    Private _userID As Integer
    Private _companyID As Integer
    Private _issueID As Integer
    Private _fileAttachPath As String

   ''' <summary>
   ''' Set only by GetConnectionString, so it stays Nothing until NewInit succeeds.
   ''' </summary>
   Public ReadOnly Property [ConnectionString]() As String
      Get
         Return _connectionString
      End Get
   End Property
    Public Property [FirstName]() As String
        Get
            Return _firstName
        End Get
        Set(ByVal Value As String)
            _firstName = Value
        End Set
    End Property
    Public Property [LastName]() As String
        Get
            Return _lastName
        End Get
        Set(ByVal Value As String)
            _lastName = Value
        End Set
    End Property
    Public Property [EmailAddress]() As String
        Get
            Return _emailAddress
        End Get
        Set(ByVal Value As String)
            _emailAddress = Value
        End Set
    End Property
    Public Property CompanyID() As Integer
        Get
            Return _companyID
        End Get
        Set(ByVal Value As Integer)
            _companyID = Value
        End Set
    End Property
    Public Property [TypeOfConnection]() As String
        Get
            Return _typeOfConnection
        End Get
        Set(ByVal Value As String)
            _typeOfConnection = Value
        End Set
    End Property
    Public Property [LANLocation]() As String
        Get
            Return _LANLocation
        End Get
        Set(ByVal Value As String)
            _LANLocation = Value
        End Set
    End Property
    Public Property [WSLocation]() As String
        Get
            Return _WSLocation
        End Get
        Set(ByVal Value As String)
            _WSLocation = Value
        End Set
    End Property
    Public Property Role() As Integer
        Get
            Return _role
        End Get
        Set(ByVal Value As Integer)
            _role = Value
        End Set
    End Property
   Public Property CurrentWorkspaceID() As Integer
      Get
         Return _currentWorkspaceID
      End Get
      Set(ByVal Value As Integer)
         _currentWorkspaceID = Value
      End Set
   End Property
   Public Property CurrentWorkspaceName() As String
      Get
         Return _currentWorkspaceName
      End Get
      Set(ByVal Value As String)
         _currentWorkspaceName = Value
      End Set
   End Property

   Public Property UserID() As Integer
      Get
         Return _userID
      End Get
      Set(ByVal Value As Integer)
         _userID = Value
      End Set
   End Property
    Public Property CurrentIssueID() As Integer
        Get
            Return _issueID
        End Get
        Set(ByVal Value As Integer)
            _issueID = Value
        End Set
    End Property
    Public Property FileAttachPath() As String
        Get
            Return _fileAttachPath
        End Get
        Set(ByVal Value As String)
            _fileAttachPath = Value
        End Set
    End Property
#End Region

#Region "Serialization"
   ''' <summary>
   ''' FileMode.Create truncates any existing file, so each save replaces the whole previous
   ''' contents; errors are rethrown after the stream closes.
   ''' </summary>
   Public Sub [SaveBinaryData](ByVal path As String, ByVal o As Object)
      Dim fs As New System.IO.FileStream(path, System.IO.FileMode.Create)
      Try
         Dim formatter As New BinaryFormatter
         formatter.Serialize(fs, o)
         fs.Close()

      Catch Generalex As Exception
         Throw

      Finally

         ' Finally, free all resources.
         If Not (fs Is Nothing) Then
            fs.Close()
         End If

      End Try
   End Sub

   Public Function [LoadBinaryData](ByVal path As String) As Object
      ' The stream opens outside the Try, so a missing or locked file throws to the caller.
      Dim fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
      Try
         Dim formatter As New BinaryFormatter
         ' Any exception from Deserialize is discarded and the function returns Nothing.
         Return formatter.Deserialize(fs)

      Catch Generalex As Exception

      Finally
         ' Finally, free all resources.
         If Not (fs Is Nothing) Then
            fs.Close()
         End If
      End Try
   End Function

   ''' <summary>
   ''' Stores the settings as a one-element ArrayList of AppSettings, the shape GetConnectionString
   ''' reads; the password is saved too but is not read back there.
   ''' </summary>
   Public Sub [SaveAppSettings]( _
   ByVal FirstName As String, _
   ByVal LastName As String, _
   ByVal EmailAddress As String, _
   ByVal TypeOfConnection As String, _
   ByVal LANLocation As String, _
   ByVal WSLocation As String, _
   ByVal Password As String)

      ' Create ArrayList 
      Dim arrSettingsData As New ArrayList()

      ' Add object data to arraylist
      arrSettingsData.Add(New AppSettings(FirstName, LastName, _
      EmailAddress, TypeOfConnection, LANLocation, WSLocation, Password))

      ' Build file object in order to specify path and name of binary data file
      Dim filePath As String
      filePath = String.Format("{0}\{1}", _
      Path.GetDirectoryName(Application.ExecutablePath), "AppConfig.dat")

      ' Save data to binary form
      SaveBinaryData(filePath, arrSettingsData)
   End Sub
#End Region

End Module
End Namespace
