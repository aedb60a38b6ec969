' Edit form for a single company record. On load it either fetches the existing record by
' CompanyID or creates a new one stamped with the current user and date. It then binds the text
' boxes to that record's properties, so edits flow straight into the shared _company object. The
' toolbar's Save and Close action checks the bound text and hands that object to the business
' layer. Callers set CompanyID before the form loads and read DialogResult to learn whether a save
' happened.
Imports System.Windows.Forms

Namespace Tracker
Public Class CompanyDetails
    Inherits baseForm

#Region " Windows Form Designer generated code "

    'This call is required by the Windows Form Designer.
    Public Sub New()
        MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call

	End Sub
#End Region

    Private _companyID As Int32
	Public Property CompanyID() As Int32
		Get
			Return _companyID
		End Get
		Set(ByVal Value As Int32)
			_companyID = Value
		End Set
	End Property

    ''' <summary>
    ''' Holds the array returned by GetCompany; only its first element is used.
    ''' </summary>
    Private _companies() As Tracker.Info.CompanyInfo
    Private _company As Tracker.Info.CompanyInfo

	Private Sub CompanyDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Cursor = Cursors.WaitCursor

        _company = New Tracker.Info.CompanyInfo

		' A positive ID loads an existing company, and the code expects the lookup to return at
		' least one element; zero or a negative ID starts a new record.
		If (Me.CompanyID > 0) Then
            Dim c As New Tracker.BusinessLogic.Company
            _companies = c.GetCompany(Me.CompanyID)
            _company = CType(_companies.GetValue(0), Tracker.Info.CompanyInfo)
        Else
            _company.AddedBy = App.UserID
            ' DateAdded receives a short date string, so no time of day is kept.
            _company.DateAdded = Date.Now.ToShortDateString
        End If


        ' Bindings are added only after _company is settled, because each binding keeps the object
        ' it was given and would not follow a later replacement.
        Me.CompanyName1.DataBindings.Add("Text", _company, "CompanyName")
        Me.Address.DataBindings.Add("Text", _company, "Address")
        Me.City.DataBindings.Add("Text", _company, "City")
        Me.State.DataBindings.Add("Text", _company, "State")
        Me.ZipCode.DataBindings.Add("Text", _company, "ZipCode")

        Me.BillToAddress.DataBindings.Add("Text", _company, "BillToAddress")
        Me.BillToCity.DataBindings.Add("Text", _company, "BillToCity")
        Me.BillToState.DataBindings.Add("Text", _company, "BillToState")
        Me.BillToZipCode.DataBindings.Add("Text", _company, "BillToZipCode")
        Me.DateAdded.DataBindings.Add("Text", _company, "DateAdded")

        Me.Cursor = Cursors.Default

    End Sub

    Protected Overrides Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Save and Close"
                Try
                    'validate the inputs before saving
                    If (Me.CompanyName1.Text.Trim = "") Then
                        MessageBox.Show("Please enter a CompanyName", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    If (Me.Address.Text.Trim = "") Then
                        MessageBox.Show("Please enter a Address", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    If (Me.City.Text.Trim = "") Then
                        MessageBox.Show("Please enter a City", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    ' Moving focus off the current control lets its binding push any pending text
                    ' into _company before Save reads it.
                    Me.SelectNextControl(CompanyName1, True, True, False, False)

                    Dim c As New Tracker.BusinessLogic.Company
                    c.Save(_company)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Dispose()

                Catch ex As Exception
                    ' DialogResult stays None so the form remains open for correction and retry.
                    App.ShowError(ex)
                    Me.DialogResult = Windows.Forms.DialogResult.None
                End Try


            Case "Delete"
                MessageBox.Show("No delete, check the commented in this form to enable delete", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "Close"
                ' Edits already bound into _company are not saved.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Dispose()
            Case "Cut", "Copy", "Paste"
                MessageBox.Show("Cut, Copy or Paste Clicked - nothing is supposed to happen except this message", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "About this page"
                'no action needed
            Case "About Tracker ..."
                'app level - do not change
                Dim ab As New About
                ab.ShowDialog()
        End Select


    End Sub

End Class
End Namespace
