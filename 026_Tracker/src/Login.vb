Imports Tracker.Info
Imports System.Web.Services
Imports System.Data.SqlClient

Namespace Tracker
''' <summary>
''' Login form that checks the user's credentials against either a web service or a SQL Server on
''' the LAN, copies the returned user details into Tracker.App, saves the entered settings and then
''' opens MainForm.
''' </summary>
Public Class Login
    Inherits System.Windows.Forms.Form
    Implements Infragistics.Win.IUIElementDrawFilter

    ''' <summary>
    ''' Standard Sub Main procedure entry point
    ''' </summary>
    <STAThread()> _
        Public Shared Sub Main()
            ' Login is the form passed to Application.Run, so the message loop and the application
            ' last only as long as this form stays open.
            Application.Run(New Login)
        End Sub

    ''' <summary>
    ''' Login button clicked
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        ' Starts as False and is set True only after a successful authenticate call, so any path
        ' that skips or fails those calls leaves it False.
        Dim TestSuccessful As Boolean
        Dim ui As UsersInfo
        Dim uia() As UsersInfo

        Try
            Dim DAAuth As BusinessLogic.Authenticate

            Try
                ' Both fields are trimmed before checking and before being sent, so a value of
                ' only spaces counts as empty, and leading or trailing spaces in the password are
                ' dropped.
                If Email.Text.Trim = "" Then
                    MessageBox.Show("Please enter your email address (which is your username)", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                If Password.Text.Trim = "" Then
                    MessageBox.Show("Please enter your password", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor

                DAAuth = New BusinessLogic.Authenticate

                ' The option set's value is compared with the strings "WS" and "LAN"; if nothing
                ' is selected, Case Else asks the user to pick a connection type.
                Select Case DataServiceOptionSet.Value
                    Case "WS"
                        If WSLocation.Text.Trim = "" Then
                            MessageBox.Show("Please enter then name of the web server for the web service", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        Try
                            ' For the web service, the server name entered in WSLocation is passed
                            ' as the last argument instead of a SQL Server name.
                            uia = DAAuth.AuthenticateUser("WS", Email.Text.Trim, Password.Text.Trim, WSLocation.Text.Trim)

                            ' If more than one record comes back, each one overwrites the
                            ' Tracker.App fields in turn, so the last record's values are the ones
                            ' kept.
                            For Each ui In uia
                                Tracker.App.UserID = ui.UserID
                                Tracker.App.Role = ui.RoleID
                                Tracker.App.FirstName = ui.FirstName
                                Tracker.App.LastName = ui.LastName
                                Tracker.App.EmailAddress = ui.Email
                                Tracker.App.CompanyID = ui.CompanyID
                                Tracker.App.FileAttachPath = ui.AttachPath
                            Next

                            TestSuccessful = True
                        Catch exc As Exception
                            Dim msg As String = "There was an error logging into the Web Service" & vbCrLf & vbCrLf

                            msg &= "Possible reasons could include: " & vbCrLf
                            msg &= "The connection string to the database in the web.config file on the server is incorrect" & vbCrLf & vbCrLf

                            msg &= "The Soap Exception is:" & vbCrLf & vbCrLf

                            MessageBox.Show(msg & exc.Message)
                            TestSuccessful = False
                        End Try
                    Case "LAN"
                        If LANLocation.Text.Trim = "" Then
                            MessageBox.Show("Please enter then name of the SQL Server for the LAN connection", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        Try
                            ' The config is updated with the new server name before the connection
                            ' is tested, so the stored location changes even when the test that
                            ' follows fails.
                            Tracker.App.UpdateConfig(LANLocation.Text.Trim)

                            ' The connection is tested first so that an unreachable server gives a
                            ' clear message instead of an exception from AuthenticateUser.
                            If DAAuth.TestSQLServerConnection(LANLocation.Text.Trim) Then
                                uia = DAAuth.AuthenticateUser("LAN", Email.Text.Trim, Password.Text.Trim, LANLocation.Text.Trim)

                                For Each ui In uia
                                    Tracker.App.UserID = ui.UserID
                                    Tracker.App.Role = ui.RoleID
                                    Tracker.App.FirstName = ui.FirstName
                                    Tracker.App.LastName = ui.LastName
                                    Tracker.App.EmailAddress = ui.Email
                                    Tracker.App.CompanyID = ui.CompanyID
                                    Tracker.App.FileAttachPath = ui.AttachPath
                                Next

                                TestSuccessful = True
                            Else
                                MessageBox.Show("Unable to connect to the SQL Server for the LAN connection", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                        Catch exc As Exception
                            App.ShowError(exc)
                            TestSuccessful = False
                            Exit Sub
                        End Try

                    Case Else
                        MessageBox.Show("Please select a connection type on the Data Service tab", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        TestSuccessful = False
                        Exit Sub

                End Select

                ' A Nothing or empty array is treated as bad credentials. After a web service
                ' error uia is still Nothing, so that case also reaches this message.
                If uia Is Nothing OrElse uia.Length = 0 Then
                    MessageBox.Show("Username and password not valid", Tracker.App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Cursor = Cursors.Default

                    Return
                End If

                If TestSuccessful Then
                    Dim al As New ArrayList
                    ' The settings object stores the name from the last user record, the trimmed
                    ' email and password, the chosen connection type and both server fields,
                    ' whichever one was used.
                    al.Add(New AppSettings(Tracker.App.FirstName, Tracker.App.LastName, Email.Text.Trim, CType(DataServiceOptionSet.Value, String), LANLocation.Text.Trim, WSLocation.Text.Trim, Password.Text.Trim))

                    ' AppConfig.dat is written in the same folder as the executable. It holds an
                    ' ArrayList with the one AppSettings entry.
                    Dim fn As String = String.Format("{0}\{1}", System.IO.Path.GetDirectoryName(Application.ExecutablePath), "AppConfig.dat")
                    Tracker.App.SaveBinaryData(fn, al)

                    ' The form is hidden, not closed, because closing the form given to
                    ' Application.Run would end the message loop and close MainForm too.
                    Me.Hide()

                    Dim MainFrm As New MainForm()
                    MainFrm.Show()
                Else
                    Return
                End If

            Catch exc As Exception
                MsgBox(exc.Message)
            End Try
        Finally
            ' This runs on every exit from the outer Try, including each Exit Sub above, so the
            ' wait cursor is always reset.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Click on the Cancel log in button
    ''' </summary>
    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' Application.Exit stops the message loop, which shuts down the whole program, not just
        ' this dialog.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The Data Service option set is clicked
    ''' </summary>
    ''' <remarks>
    ''' Used to turn the UltraTextEditors on and off for entry of the servers
    ''' </remarks>
    Private Sub DataServiceOptionSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataServiceOptionSet.ValueChanged
        ' Only the server field for the chosen connection type is enabled. Any other value leaves
        ' the controls as they are.
        Select Case DataServiceOptionSet.Value
            Case "WS"
                Me.WSLabel.Enabled = True
                Me.WSLocation.Enabled = True
                Me.LANLabel.Enabled = False
                Me.LANLocation.Enabled = False
            Case "LAN"
                Me.LANLabel.Enabled = True
                Me.LANLocation.Enabled = True
                Me.WSLabel.Enabled = False
                Me.WSLocation.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Show the login dialog form
    ''' </summary>
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.AppStarting

        ' When NewInit returns False, the form opens at full height so the connection settings are
        ' visible. Otherwise the saved connection type and its server name are loaded back into
        ' the form.
        If Tracker.App.NewInit() = False Then
            Me.Height = 296

            Me.MoreBtn.Text = "<< &Less"
        Else
            ' Any saved type other than "LAN" is treated as "WS".
            If Tracker.App.TypeOfConnection = "LAN" Then
                DataServiceOptionSet.Value = "LAN"
                LANLocation.Text = Tracker.App.LANLocation
            Else
                DataServiceOptionSet.Value = "WS"
                WSLocation.Text = Tracker.App.WSLocation
            End If
        End If

        ' Setting the form as DrawFilter sends the option set's element drawing through the two
        ' IUIElementDrawFilter functions at the end of this class.
        DataServiceOptionSet.DrawFilter = Me

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows or hides the "More" information
    ''' </summary>
    Private Sub MoreBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreBtn.Click
        ' The threshold of 150 lies between the collapsed height of 120 and the expanded height of
        ' 296. For example, at 120 the form grows to 296 and the button text changes to "<<
        ' &Less", and at 296 it shrinks back.
        If Me.Height < 150 Then
            Me.Height = 296

            Me.MoreBtn.Text = "<< &Less"
        Else
            Me.Height = 120

            Me.MoreBtn.Text = "&More >>"
        End If
    End Sub

#Region " IUIElementDrawFilter "

    ''' <summary>
    ''' Draws nothing itself and returns True for every phase it is called with.
    ''' </summary>
    Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement

        Return True

    End Function

    Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter

        ' Only the AfterDrawElement phase is asked for, so DrawElement is called only after each
        ' element has already been drawn.
        Return Infragistics.Win.DrawPhase.AfterDrawElement

    End Function

#End Region

End Class
End Namespace
