' Sets up the Tracker SQL Server database as an installer custom action, driven by the SERVER, UID
' and PWD parameters. Install stores them in fields and calls DoMain. DoMain reads the master
' device's folder into mPath and runs the drop-and-create script from CreateDBString there. It
' then writes and starts a batch that loads tablesdata.sql with isql, and UpdateConfig points the
' web.config cn setting at the new database. The fields must be filled before DoMain, ExecuteSQL
' or CreateDBString run, since each builds its connection string or paths from them.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Configuration.Install
Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Resources
Imports System.IO
Imports System.Xml


<RunInstaller(True)> Public Class DatabaseInstaller
    Inherits System.Configuration.Install.Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer
    Private Servername As String
    Private uid As String
    Private pwd As String
    ''' <summary>
    ''' Folder of the master database's physical file, which CreateDBString uses to place
    ''' Tracker.mdf and Tracker.ldf.
    ''' </summary>
    Private mPath As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Installer overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)
        ' A missing parameter comes back as Nothing, which VB's = treats as equal to "", so an
        ' absent SERVER also skips setup while the base install still completes.
        Servername = Context.Parameters("SERVER")
        uid = Context.Parameters("UID")
        pwd = Context.Parameters("PWD")

        If Servername = "" Then Exit Sub
        ' A failed setup fails the install, so it is rolled back.
        Try
            DoMain()
        Catch ex As Exception
            Throw New InstallException(ex.Message, ex)
        End Try
    End Sub

    Sub DoMain()

        Dim cmd As SqlCommand
        Dim con As SqlConnection = New SqlConnection("uid=" & uid & ";pwd=" & pwd & ";database=master;server=" & Servername)

        Try
            con.Open()

            cmd = New SqlCommand("Select * from sysdevices where name='master'", con)
            Dim dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                ' phyname holds the full path of the master data file, and only its folder is
                ' kept, so C:\Data\master.mdf gives C:\Data and Tracker's files are created beside
                ' it.
                mPath = IO.Path.GetDirectoryName(CStr(dr("phyname")))
            End If
            con.Dispose()
            ' The first connection, still tied to the open reader, is disposed, and a new one is
            ' opened for the create script.
            con = New SqlConnection("uid=" & uid & ";pwd=" & pwd & ";database=master;server=" & Servername)
            con.Open()

            cmd.CommandText = CreateDBString()
            cmd.Connection = con

            cmd.ExecuteNonQuery()

            cmd = Nothing

            con.Close()
            con.Dispose()

        Catch e As Exception
            ' A failure is shown and passed on, so the data batch and config update do not run.
            MsgBox(e.Message)
            Throw
        Finally
            If Not con Is Nothing Then
                con.Dispose()
            End If
        End Try

        Dim strpath As String = String.Format("{0}\{1}", System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location), "tablesdata.sql")
        Dim strAppPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Changing the current directory makes the relative makedata.bat and tablesdata.sql names
        ' resolve to the assembly's folder.
        System.IO.Directory.SetCurrentDirectory(strAppPath)
        Dim oWrite As New System.IO.StreamWriter("makedata.bat")
        oWrite.Write("isql -S " & Servername & " -d tracker  -U " & uid & " -P " & pwd & " -i tablesdata.sql")

        oWrite.Close()
        Dim proc As Process


        ' The process is started without waiting, so UpdateConfig runs while the data load may
        ' still be going.
        proc = System.Diagnostics.Process.Start("sh", "makedata.bat")

        UpdateConfig(Servername)
    End Sub

    ''' <summary>
    ''' Runs one batch against master with the installer's credentials, and shows any error before
    ''' rethrowing it to the caller.
    ''' </summary>
    Public Sub ExecuteSQL(ByVal sql As String)
        Dim cmd As SqlCommand
        Dim con As SqlConnection = New SqlConnection("uid=" & uid & ";pwd=" & pwd & ";database=master;server=" & Servername)

        Try
            con.Open()

            cmd = New SqlCommand(sql, con)
            cmd.ExecuteNonQuery()

            con.Close()
            con.Dispose()
        Catch e As Exception
            MsgBox(e.Message)
            Throw
        Finally
            con.Dispose()
        End Try
    End Sub


    Private Function GetSql(ByVal Name As String) As String
        Try
            Dim mine As Assembly = Assembly.GetExecutingAssembly()
            ' Resources are looked up as the assembly name, a dot, then Name. An unknown name
            ' gives no stream, so the reader constructor fails and the error is shown and
            ' rethrown.
            Dim S As System.IO.Stream = mine.GetManifestResourceStream(mine.GetName().Name & "." & Name)
            Dim SR As StreamReader = New StreamReader(S)
            GetSql = SR.ReadToEnd()
            SR.Close()
        Catch ex As Exception
            MsgBox("In GetSQL: " & ex.Message)
            Throw ex
        End Try
    End Function
    Public Function CreateDBString() As String
        ' Single quotes are doubled for the SQL string literals, so C:\O'Data becomes C:\O''Data.
        Dim safePath As String = Replace(mPath, "'", "''")
        CreateDBString = ""
        ' Any existing Tracker database is dropped first, so rerunning the install replaces it and
        ' its data.
        CreateDBString += "IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = N'" & _
        "Tracker" & "')" & vbCrLf
        CreateDBString += "DROP DATABASE [" & "Tracker" & "]" & vbCrLf
        CreateDBString += " CREATE DATABASE [" & "Tracker" & _
        "]  ON (NAME = N'Tracker_Data', FILENAME = '" & safePath & "\Tracker.mdf', SIZE = 1, FILEGROWTH = 10%) " & _
        "LOG ON (NAME = N'Tracker_Log', FILENAME = N'" & safePath & _
        "\Tracker.ldf', SIZE = 1, FILEGROWTH = 10%)" & vbCrLf
    End Function
    ''' <summary>
    ''' Builds a script that gives the trackeradmin login access and db_owner rights in Tracker, the
    ''' same login UpdateConfig writes into the connection string.
    ''' </summary>
    Public Function CreatePermissionString() As String
        CreatePermissionString = ""
        CreatePermissionString += "use Tracker " & vbCrLf
        CreatePermissionString += "EXEC sp_grantdbaccess N'trackeradmin', N'trackeradmin'" & vbCrLf
        CreatePermissionString += "exec sp_addrolemember N'db_owner', N'trackeradmin'" & vbCrLf
    End Function
    Public Function UpdateConfig(ByVal servername As String) As Boolean

        Dim filepath As String = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Drops the last four characters of the assembly folder to reach its parent, so
        ' C:\Site\bin becomes C:\Site, and then appends \web.config.
        Dim configfile As String = Mid(filepath, 1, Len(filepath) - 4) & "\web.config"
        Dim cn As String = "uid=trackeradmin;pwd=trackeradmin;database=Tracker;server=" & servername

        Dim configDoc As XmlDocument = New XmlDocument
        configDoc.Load(configfile)

        Dim keyNode As XmlNode
        Dim blnFound As Boolean = False


        ' Every add element whose key is cn gets the new connection string, and other settings are
        ' left as they are.
        For Each keyNode In configDoc("configuration")("appSettings")
            ' Get Key and Value
            If keyNode.Name = "add" Then
                If keyNode.Attributes.GetNamedItem("key").Value = "cn" Then
                    keyNode.Attributes.GetNamedItem("value").Value = cn
                    blnFound = True
                End If
            End If
        Next

        ' Throwing before Save leaves the file on disk untouched when no cn entry exists.
        If Not blnFound Then Throw New ApplicationException( _
                            "Config file did not contain a ServerName section")

        configDoc.Save(configfile)

    End Function
End Class
