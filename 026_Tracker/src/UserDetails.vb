' Edits one user record in a form whose controls are all data-bound to a single UsersInfo object.
' On load, the company and role lists are fetched first so the two combos have sources. The user
' is then read by ID, or a blank one is created, and every control is bound to that same _user
' instance. Saving checks the required fields, pushes pending edits into _user and hands it to the
' business layer. The caller reads DialogResult to learn whether a save happened.
Imports Tracker.Info


Namespace Tracker
Partial Public Class UserDetails
    Inherits baseForm

    Private _companies As Info.CompanyInfo()
    Private _company As info.companyInfo

    Private _roles As Info.RolesInfo()
    Private _role As info.rolesinfo


    Private _users As Info.UsersInfo()
    Private _user As info.usersInfo

    ''' <summary>
    ''' Set by the caller before the form loads; zero or less means a new user is being entered.
    ''' </summary>
    Private _userID As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Property UserID() As Integer
        Get
            Return _userID
        End Get
        Set(ByVal Value As Integer)
            _userID = Value
        End Set
    End Property

    Private Sub UserDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        LoadCompanyNameCombo()
        LoadRoleCombo()

        ' Starts from an empty UsersInfo so the bindings below always have a target, even when no
        ' ID is given or the lookup returns nothing; when several rows come back, only the first
        ' is used.
        _user = New Info.UsersInfo
        If UserID > 0 Then
            Dim buz As New BusinessLogic.Users
            _users = buz.GetUserByType(CStr(Info.UserTypeList.ID), UserID)
            If _users IsNot Nothing AndAlso _users.Length > 0 Then
                _user = _users.GetValue(0)
            End If
        End If


        ' Both combos bind Value to an ID property, so picking an entry writes the selected
        ' CompanyID or RoleID into _user, not the name that is displayed.
        With Me.CompanyNameCombo
            .DisplayMember = "CompanyName"
            .ValueMember = "CompanyID"
            .DataBindings.Add("Value", _user, "CompanyID")
            .DataSource = _companies
        End With

        With Me.RoleCombo
            .DataSource = _roles
            .DisplayMember = "RoleName"
            .ValueMember = "RoleID"
            .DataBindings.Add("Value", _user, "RoleID")
        End With

        Me.FirstName.DataBindings.Add("Text", _user, "FirstName")
        Me.LastName.DataBindings.Add("Text", _user, "LastName")
        Me.EmailAddress.DataBindings.Add("Text", _user, "Email")
        Me.Password.DataBindings.Add("Text", _user, "Password")

        Me.HotContact.DataBindings.Add("Checked", _user, "HotContact")
        Me.DateAdded.DataBindings.Add("Text", _user, "DateAdded")

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' If the fetch throws, the error is shown and _companies is left unassigned, so the combo has
    ''' no rows but the form still loads.
    ''' </summary>
    Sub LoadCompanyNameCombo()
        Dim buz As New BusinessLogic.Company
        Try
            Me._companies = buz.GetCompany()

        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the company list: a failure is reported and the role combo is left without
    ''' rows.
    ''' </summary>
    Sub LoadRoleCombo()
        Dim buz As New BusinessLogic.Roles
        Try
            Me._roles = buz.GetRoles()
        Catch ex As Exception
            App.ShowError(ex)
        End Try
    End Sub

    Protected Overrides Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Save and Close"


                ' Checks run in this order and stop at the first blank field, so each click shows
                ' one message; text is trimmed, so whitespace alone counts as empty.
                If Me.CompanyNameCombo.Text.Trim = "" Then
                    MessageBox.Show("Please select a Company", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Me.FirstName.Text.Trim = "" Then
                    MessageBox.Show("Please enter a FirstName", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Me.LastName.Text.Trim = "" Then
                    MessageBox.Show("Please enter a LastName", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Me.EmailAddress.Text.Trim = "" Then
                    MessageBox.Show("Please enter an EmailAddress", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Me.Password.Text.Trim = "" Then
                    MessageBox.Show("Please enter a Password", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Try


                    ' Moving focus off the control being edited makes WinForms validate it, which
                    ' writes any pending bound value into _user before it is saved.
                    Me.SelectNextControl(Me.CompanyNameCombo, True, True, False, False)

                    Dim buz As New BusinessLogic.Users
                    buz.Save(Me._user)
                    ' DialogResult is set before Dispose so the caller can tell a successful save
                    ' from a close.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Dispose()
                Catch ex As Exception

                    ' On failure the error is shown and the form stays open so the user can retry.
                    App.ShowError(ex)
                    DialogResult = Windows.Forms.DialogResult.None

                End Try


            Case "Delete"
                ' Delete only shows this message; no record is removed.
                MessageBox.Show("No delete, check the commented in this form to enable delete", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)


            Case "Close"


                ' Closing does not save _user, and Cancel tells the caller that nothing was
                ' stored.
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Dispose()


            Case "Cut", "Copy", "Paste"
                'just display a messagebox 
                MessageBox.Show("Cut, Copy or Paste Clicked - nothing is supposed to happen except this message", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case "About this page" 'nothing is going to happen


            Case "About Tracker ..."
                Dim about As New About

                about.ShowDialog()


        End Select

    End Sub

    Private Sub CompanyNameCombo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        ' Hides every column except CompanyName, so the drop-down lists names only while the
        ' hidden CompanyID still supplies the value.
        For Each col In Me.CompanyNameCombo.DisplayLayout.Bands(0).Columns
            If col.Key <> "CompanyName" Then
                col.Hidden = True
            End If
        Next col

        'also change the display layout of the drop down
        With e.Layout.Override
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            .BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        End With
        ' Makes the single visible column as wide as the combo itself.
        e.Layout.Bands(0).Columns("CompanyName").Width = Me.CompanyNameCombo.Width
    End Sub

End Class
End Namespace
