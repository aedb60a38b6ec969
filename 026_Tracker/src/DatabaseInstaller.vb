' Installs a Tracker SQL Server database when the install host runs it with a SERVER parameter.
' Install reads the SERVER, UID and PWD parameters into fields shared by every method here. DoMain
' then queries master to find the folder of the master device file and drops and recreates Tracker
' there. Finally it launches isql to run tablesdata.sql from the assembly's folder. CreateDBString
' depends on mPath, which DoMain sets, so it must run after the sysdevices query.
Imports System.IO
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Configuration.Install


Namespace Tracker

    <RunInstallerAttribute(True)> Public Class DatabaseInstaller
        Inherits System.Configuration.Install.Installer

#Region "  Class Members  "
        ' Required by Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Set only in Install from the install parameters; every connection string and the isql
        ''' arguments are built from these three fields.
        ''' </summary>
        Private Servername As String
        Private uid As String
        Private pwd As String
        ''' <summary>
        ''' Folder of master's physical file, set by DoMain; stays Nothing when sysdevices returns
        ''' no row.
        ''' </summary>
        Private mPath As String

#End Region


#Region "  Constructors  "

        ' Class constructor
        Public Sub New()
            MyBase.New()

            'This call is required by the Designer.
            InitializeComponent()

        End Sub

#End Region

#Region " Component Designer generated code "

        ' Component overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then

                If Not (components Is Nothing) Then

                    components.Dispose()

                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

        ' Required by Designer - do not modify
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()

            ' Create new container
            components = New System.ComponentModel.Container

        End Sub
#End Region

#Region "  Custom Methods  "

        'Custom install method
        Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
            MyBase.Install(stateSaver)

            Servername = Context.Parameters("SERVER")
            uid = Context.Parameters("UID")
            pwd = Context.Parameters("PWD")

            ' A missing SERVER parameter gives Nothing, which VB compares equal to "", so all
            ' database work is skipped and the install continues without error.
            If Servername = "" Then
            Else
                Try
                    DoMain()

                Catch ex As Exception
                    MessageBox.Show("Error: " & ex.Message)
                    ' Wrapping the failure in InstallException makes the install host treat this
                    ' step as failed.
                    Throw New InstallException(ex.Message, ex)
                End Try

            End If

        End Sub


        Public Sub DoMain()

            Dim scmd As SqlCommand
            Dim sCon As SqlConnection
            Dim DefaultDir As String
            Dim FileName As String

            sCon = New SqlConnection("uid=" & uid & ";pwd=" & pwd & ";database=master;server=" & Servername)
            Try
                sCon.Open()
                scmd = New SqlCommand("Select * from sysdevices where name='master'", sCon)
                ' The reader is never closed, so it still holds the first connection; a new
                ' connection is opened below for the CREATE DATABASE batch.
                Dim rd As SqlDataReader = scmd.ExecuteReader(CommandBehavior.CloseConnection)

                If rd.Read() Then
                    ' For example, a phyname of C:\Data\master.mdf gives an mPath of C:\Data.
                    mPath = Path.GetDirectoryName(CStr(rd("phyname")))
                End If

                sCon.Dispose()
                sCon = New SqlConnection("uid=" & uid & ";pwd=" & pwd & ";database=master;server=" & Servername)
                sCon.Open()

                ' This call has to come after mPath is set, because the file paths in the batch
                ' are built from it.
                scmd.CommandText = CreateDBString()
                scmd.Connection = sCon
                scmd.ExecuteNonQuery()
                scmd = Nothing
                sCon.Close()
                sCon.Dispose()

            Catch ex As Exception
                MsgBox(ex.Message)
                Throw


            Finally
                If Not sCon Is Nothing Then
                    ' The connection may already be disposed on the success path; disposing a
                    ' SqlConnection twice is harmless.
                    sCon.Dispose()
                End If
            End Try

            FileName = String.Format("{0}\{1}", Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location), "tablesdata.sql")

            DefaultDir = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
            Directory.SetCurrentDirectory(DefaultDir)

            ' The process is started without waiting, so Install returns before the script
            ' finishes and never checks its exit code. The relative -i path resolves against the
            ' working directory, which is the assembly folder.
            Dim psi As New System.Diagnostics.ProcessStartInfo("isql")
            psi.Arguments = "-S " & QuoteArgument(Servername) & " -d tracker  -U " & QuoteArgument(uid) & " -P " & QuoteArgument(pwd) & " -i tablesdata.sql"
            psi.WorkingDirectory = DefaultDir
            psi.UseShellExecute = False

            Process.Start(psi)

        End Sub

        ''' <summary>
        ''' Wraps a value in double quotes using Windows command-line escaping. Backslashes before a
        ''' quote are doubled and one is added; trailing backslashes are doubled so the closing
        ''' quote stays unescaped. For example, a"b gives "a\"b", C:\d\ gives "C:\d\\", and Nothing
        ''' gives "".
        ''' </summary>
        Private Shared Function QuoteArgument(ByVal value As String) As String
            If value Is Nothing Then value = ""
            Dim sb As New System.Text.StringBuilder("""")
            Dim backslashes As Integer = 0
            For Each c As Char In value
                If c = "\"c Then
                    backslashes += 1
                ElseIf c = """"c Then
                    sb.Append("\"c, backslashes * 2 + 1)
                    sb.Append(c)
                    backslashes = 0
                Else
                    sb.Append("\"c, backslashes)
                    sb.Append(c)
                    backslashes = 0
                End If
            Next
            sb.Append("\"c, backslashes * 2)
            sb.Append(""""c)
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Runs any batch against master with the stored credentials; Install does not call it.
        ''' </summary>
        Public Sub ExecuteSQL(ByVal sql As String)

            Dim scmd As SqlCommand
            Dim sCon As SqlConnection

            sCon = New SqlConnection("uid=" & uid & ";pwd=" & pwd & ";database=master;server=" & Servername)
            Try
                sCon.Open()
                scmd = New SqlCommand(sql, sCon)
                scmd.ExecuteNonQuery()

                sCon.Close()
                sCon.Dispose()

            Catch ex As Exception
                MsgBox(ex.Message)
                Throw

            Finally
                If Not sCon Is Nothing Then
                    sCon.Dispose()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Reads the embedded resource named "&lt;assembly name&gt;.&lt;Name&gt;" as text. Closing
        ''' the reader also closes its stream, so the stream is closed directly only when the reader
        ''' was never created.
        ''' </summary>
        Private Function GetSql(ByVal Name As String) As String
            Dim cAssembly As System.Reflection.Assembly
            Dim n As String
            Dim stmStream As Stream
            Dim str As StreamReader

            Try
                cAssembly = System.Reflection.Assembly.GetExecutingAssembly
                n = cAssembly.GetName.Name
                stmStream = cAssembly.GetManifestResourceStream(n & "." & Name)
                str = New StreamReader(stmStream)

                Return str.ReadToEnd()
            Catch ex As Exception
                MsgBox("In GetSQL: " & ex.Message)
                Throw ex
            Finally
                If Not str Is Nothing Then
                    str.Close()
                ElseIf Not stmStream Is Nothing Then
                    stmStream.Close()
                End If
            End Try
        End Function
        ''' <summary>
        ''' Builds a batch that drops any existing Tracker database and then recreates it. Both
        ''' files are 1 MB and grow by 10%. For example, an mPath of C:\Data gives
        ''' C:\Data\Tracker.mdf. res starts as Nothing, which &amp; treats as an empty string.
        ''' </summary>
        Public Function CreateDBString() As String
            Dim res As String
            res = res & _
            "IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = N'Tracker')" & vbCrLf
            res = res & _
            "DROP DATABASE [Tracker]" & vbCrLf
            res = res & " CREATE DATABASE [Tracker] " & _
              " ON (NAME = N'Tracker_Data', FILENAME = '" & mPath & "\Tracker.mdf', SIZE = 1, FILEGROWTH = 10%)" & _
              " LOG ON (NAME = N'Tracker_Log', FILENAME = N'" & mPath & "\Tracker.ldf', SIZE = 1, FILEGROWTH = 10%)" + vbCrLf

            Return res
        End Function

        ''' <summary>
        ''' Switches to Tracker, grants the trackeradmin login access and adds it to db_owner;
        ''' Install does not call this.
        ''' </summary>
        Public Function CreatePermissionString() As String
            Dim res As String
            res = res & _
                  "use Tracker " & vbCrLf
            res = res & _
                  "EXEC sp_grantdbaccess N'trackeradmin', N'trackeradmin'" & vbCrLf
            res = res & _
                  "exec sp_addrolemember N'db_owner', N'trackeradmin'" & vbCrLf
            Return res
        End Function

#End Region

    End Class
End Namespace
