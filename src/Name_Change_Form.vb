' Windows form that collects a username-change request and posts it to a web endpoint as
' URL-encoded form data. On load, the current name comes from the saved setting, or else from the
' first line of Credentials.txt beside the executable, and the name box is then locked. Sending
' checks all four fields, stores the name, posts the request, and treats only a "success" reply as
' accepted.
Option Compare Text

Imports System.Net
Imports System.Web
Imports System.IO

Public Class Name_Change_Form
    Private Sub Name_Change_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Homecoming_icon

        ' The saved setting wins over the file, so once a name is stored the file is no longer
        ' read.
        If Not String.IsNullOrEmpty(My.Settings.SavedUsername) Then
            NameTextBox.Text = My.Settings.SavedUsername
            NameTextBox.ReadOnly = True
        Else
            Dim localPath As String = Path.Combine(Application.StartupPath, "Credentials.txt")
            If File.Exists(localPath) Then
                Dim lines As String() = File.ReadAllLines(localPath)
                ' An empty file or a blank first line leaves the box editable; otherwise the trimmed
                ' first line is cached so later loads skip the file.
                If lines.Length > 0 AndAlso Not String.IsNullOrWhiteSpace(lines(0)) Then
                    Dim username As String = lines(0).Trim()
                    NameTextBox.Text = username
                    NameTextBox.ReadOnly = True

                    My.Settings.SavedUsername = username
                    My.Settings.Save()
                End If
            End If
        End If
    End Sub
    Private Async Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            ' Whitespace-only input counts as empty, so a partial request is never posted.
            If String.IsNullOrWhiteSpace(NameTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(ChangeNameTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(EmailTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(ReasonsTextBox.Text) Then

                MessageBox.Show("All fields are required!", "Error")
                Return
            End If

            If Not String.IsNullOrWhiteSpace(NameTextBox.Text) Then
                ' The name is stored and locked before the post, so it stays even if the request
                ' fails.
                My.Settings.SavedUsername = NameTextBox.Text
                My.Settings.Save()
                NameTextBox.ReadOnly = True
            End If

            Dim url As String = "https://launcher.example/send_name_change_mail.php"

            ' Each value is URL-encoded so an & or = typed by the user cannot split fields: "a&b"
            ' is sent as "a%26b".
            Dim postData As String = "name=" & HttpUtility.UrlEncode(NameTextBox.Text) & "&newname=" & HttpUtility.UrlEncode(ChangeNameTextBox.Text) & "&email=" & HttpUtility.UrlEncode(EmailTextBox.Text) & "&reason=" & HttpUtility.UrlEncode(ReasonsTextBox.Text)

            Using client As New WebClient()
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                Dim response As String = Await client.UploadStringTaskAsync(url, postData)

                ' Option Compare Text makes this match ignore case, so "SUCCESS" also passes; any
                ' other reply, even with extra whitespace, counts as failure.
                If response = "success" Then
                    MessageBox.Show("Request sent successfully! Please wait for admin response.", "Success")
                    ' Only the request fields are cleared; the locked name stays for the next
                    ' request.
                    EmailTextBox.Clear()
                    ChangeNameTextBox.Clear()
                    ReasonsTextBox.Clear()
                Else
                    MessageBox.Show("Failed to send request!", "Error")
                End If
            End Using

        Catch ex As Exception
            ' Network and server errors from the awaited upload end up here.
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub
End Class
