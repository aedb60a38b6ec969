' Loads connection settings from a binary settings file beside the executing assembly and exposes
' them to subclasses. Each subclass call uses these settings to pick either a direct database path
' or a web-service path. Reading GetConnectionString fills the private fields from the first
' AppSettings entry in the deserialized list and builds the connection string. It must therefore
' be read before TypeOfConnection, ConnectionString, EmailAddress or Password hold anything.
' GetProxy then uses ConnectionString as the service URL and attaches a hashed username token and
' a signature. Deserialization goes through a binder that admits only ArrayList and AppSettings.
Imports Tracker
Imports System.Reflection
Imports System.IO

Public MustInherit Class App
    ''' <summary>
    ''' These fields stay Nothing until GetConnectionString runs, since nothing else in this class
    ''' assigns them; each read of that property overwrites all of them.
    ''' </summary>
    Private _firstName As String
    Private _lastName As String
    Private _emailAddress As String
    Private _password As String
    Private _typeOfConnection As String
    Private _LANLocation As String
    Private _WSLocation As String
    Private _connectionString As String

    Friend ReadOnly Property FirstName() As String
        Get
            Return _firstName
        End Get
    End Property

    Friend ReadOnly Property LastName() As String
        Get
            Return _lastName
        End Get
    End Property

    Friend ReadOnly Property EmailAddress() As String
        Get
            Return _emailAddress
        End Get
    End Property

    Friend ReadOnly Property Password() As String
        Get
            Return _password
        End Get
    End Property

    Friend ReadOnly Property TypeOfConnection() As String
        Get
            Return _typeOfConnection
        End Get
    End Property

    Friend ReadOnly Property LANLocation() As String
        Get
            Return _LANLocation
        End Get
    End Property

    Friend ReadOnly Property WSLocation() As String
        Get
            Return _WSLocation
        End Get
    End Property

    Friend ReadOnly Property ConnectionString() As String
        Get
            Return _connectionString
        End Get
    End Property

    ''' <summary>
    ''' Declared As String but returns True or False, which become the strings "True" or "False";
    ''' callers test it in an If, which converts it back to Boolean. Only the first list entry is
    ''' used because the loop returns on its first pass, and an empty list leaves the loop without
    ''' returning.
    ''' </summary>
    Friend ReadOnly Property GetConnectionString() As String
        Get
            ' The path is built from the directory of the executing assembly, so the settings file
            ' must sit next to the compiled library rather than in the working directory.
            Dim filePath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location) & "\" & "AppConfig.dat"
            If File.Exists(filePath) Then
                Dim settingsList As ArrayList
                settingsList = CType(LoadBinaryData(filePath), ArrayList)
                For Each Setting As AppSettings In settingsList
                    _firstName = Setting.FirstName
                    _lastName = Setting.LastName
                    _emailAddress = Setting.EmailAddress
                    _typeOfConnection = Setting.TypeOfConnection
                    _password = Setting.Password
                    _LANLocation = Setting.LANLocation
                    _WSLocation = Setting.WSLocation
                    ' "LAN" builds a SQL Server connection string from LANLocation and "WS" stores
                    ' the service URL from WSLocation. Any other value returns False after the
                    ' fields have already been overwritten.
                    If _typeOfConnection = "LAN" Then
                        _connectionString = "Data Source=" & _LANLocation & ";Initial Catalog=Tracker;User ID=<db-user>;Password=<db-password>"
                    ElseIf _typeOfConnection = "WS" Then
                        _connectionString = Setting.WSLocation
                    Else
                        Return False
                    End If
                    Return True
                Next
            Else
                ' A missing file throws instead of returning False, so the callers' empty Else
                ' branches are not reached in this case.
                Throw New ApplicationException("AppConfig.Dat File Does Not Exist")

            End If
        End Get

    End Property


    ''' <summary>
    ''' Relies on GetConnectionString having been read in "WS" mode, where ConnectionString holds
    ''' WSLocation and so serves as the proxy URL. The token carries EmailAddress and Password with
    ''' the password sent hashed, and the signature is built from that same token.
    ''' </summary>
    Public Overloads Function GetProxy() As TrackerWS.DataServ1Wse
        Dim proxy As New TrackerWS.DataServ1Wse
        Dim context1 As Microsoft.Web.Services.SoapContext
        Dim token1 As Microsoft.Web.Services.Security.UsernameToken

        proxy.Url = ConnectionString
        context1 = proxy.RequestSoapContext
        ' configure the UsernameToken and add it to the SOAP request 
        token1 = New Microsoft.Web.Services.Security.UsernameToken(EmailAddress, Password, Microsoft.Web.Services.Security.PasswordOption.SendHashed)
        context1.Security.Tokens.Add(token1)
        context1.Security.Elements.Add(New Microsoft.Web.Services.Security.Signature(token1))
        Return proxy
    End Function


    ''' <summary>
    ''' Closes the stream in Finally so the file handle is released even when Deserialize throws;
    ''' the caller casts the result to ArrayList.
    ''' </summary>
    Private Function LoadBinaryData(ByVal path As String) As Object

        Dim file As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
        Dim f As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
        f.Binder = New AppConfigBinder()
        Try
            LoadBinaryData = f.Deserialize(file)
        Finally
            file.Close()
        End Try
    End Function

    Private Class AppConfigBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' Compares the full type name and the simple assembly name only, so assembly version and
        ''' key do not matter. Any type other than ArrayList or AppSettings throws
        ''' SerializationException, which aborts loading the settings.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim simpleName As String = New AssemblyName(assemblyName).Name
            For Each allowed As Type In New Type() {GetType(ArrayList), GetType(AppSettings)}
                If allowed.FullName = typeName AndAlso allowed.Assembly.GetName().Name = simpleName Then
                    Return allowed
                End If
            Next
            Throw New System.Runtime.Serialization.SerializationException("Unexpected type in AppConfig.dat: " & typeName)
        End Function
    End Class

End Class
