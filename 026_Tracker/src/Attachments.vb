' A dialog that copies a user-chosen file into the attachment folder named by App.FileAttachPath
' and saves an attachment record for the current issue. BrowseBtn_Click fills the path box from
' the open-file dialog. In the toolbar handler, "Save and Close" checks the description and path
' boxes, asks before overwriting an existing copy, copies the file, saves the record and closes
' with DialogResult.OK. "Close" closes with DialogResult.Cancel.
Namespace Tracker
Public Class Attachments
    Inherits baseForm

    ''' <summary>
    ''' Set by BrowseBtn_Click and taken from the path box on Save and Close.
    ''' </summary>
    Private _fileAttach As String
    Private _issueID As Integer

    Public Property IssueID() As Int32
        Get
            Return Me._issueID
        End Get
        Set(ByVal Value As Int32)
            Me._issueID = Value
        End Set
    End Property

    Private Sub BrowseBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseBtn.Click
        Me.ofd.ShowDialog()
        ' Only a non-empty selection replaces the path box, so cancelling with nothing chosen
        ' keeps any typed path.
        If Me.ofd.FileName <> "" Then
            _fileAttach = Me.ofd.FileName
            FilePath.Text = _fileAttach
        End If

    End Sub

    Protected Overrides Sub ToolbarMain_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Save and Close"
                ' The description is checked before the path, so if both are empty only the
                ' description prompt appears.
                If Me.FileName.Text.Trim = "" Then
                    MessageBox.Show("Please enter a Description", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf Me.FilePath.Text.Trim = "" Then
                    MessageBox.Show("Please enter a FilePath", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If
                Me.Cursor = Cursors.WaitCursor
                Try
                    _fileAttach = Me.FilePath.Text
                    If _fileAttach.Trim <> "" Then
                        ' If the path yields an empty file name, nothing is copied or saved and
                        ' the form stays open.
                        Dim attachName As String = App.GetFileName(_fileAttach.Trim)
                        If attachName <> "" Then
                            Dim path As String = String.Format("{0}\{1}", App.FileAttachPath, attachName)
                            ' For example, choosing D:\docs\spec.doc targets
                            ' App.FileAttachPath\spec.doc. The default button is No, so pressing
                            ' Enter cancels.
                            If System.IO.File.Exists(path) Then
                                Dim result As Windows.Forms.DialogResult = MessageBox.Show("This file exists already, click Yes to overwrite or No to Cancel", App.MessageCaption, _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                                If result = DialogResult.No Then
                                    Me.Cursor = Cursors.Default
                                    Exit Sub
                                End If
                            End If
                            ' Overwrite is allowed because the user has already agreed to it. The
                            ' copy runs before the save, so a failed copy stores no record;
                            ' App.ShowError reports it and the form stays open.
                            System.IO.File.Copy(_fileAttach.Trim, App.FileAttachPath & "\" & attachName, True)
                            Dim bIssueAttachments As New BusinessLogic.IssueAttachments
                            ' The record takes App.CurrentIssueID, not the IssueID property, and
                            ' stores the source path rather than the copied path.
                            Dim infoAttachments As New Info.IssueAttachmentsInfo(0, App.CurrentIssueID, Me.FileName.Text, _fileAttach.Trim, DateTime.Now, App.UserID, "")
                            bIssueAttachments.Save(infoAttachments)

                            MessageBox.Show("The file was copied to your C:\ drive, which is the default setting in the Config table", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Me.Cursor = Cursors.Default
                            Me.DialogResult = DialogResult.OK
                            ' Disposing after setting DialogResult closes the dialog and passes OK
                            ' back to the caller.
                            Me.Dispose()
                        End If
                    End If
                    Me.Cursor = Cursors.Default

                Catch ex As Exception
                    App.ShowError(ex)
                Finally
                    ' This runs on every exit from the Try, including errors, so the wait cursor
                    ' never stays.
                    Me.Cursor = Cursors.Default
                End Try
            Case "Delete"
                MessageBox.Show("No delete", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case "Close"
                Me.DialogResult = DialogResult.Cancel
                Me.Dispose()

            Case "Cut", "Copy", "Paste"
                ' Nothing can happen here
                MessageBox.Show("Cut, Copy or Paste Clicked - nothing is supposed to happen except this message", App.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' This key is matched but does nothing.
            Case "About this page"

            Case "About Tracker ..."
                Dim dlg As New About
                dlg.ShowDialog()
        End Select
    End Sub
End Class
End Namespace
