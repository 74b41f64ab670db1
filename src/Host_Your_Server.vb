' A Windows form collects a name, email, server address, port and password, and posts them as a
' URL-encoded form to a web endpoint. On load, it fills and locks the name field from the saved
' setting. Failing that, it uses the first line of a credentials text file beside the executable
' and saves it to settings. On send, it requires every field, saves the name, uploads
' asynchronously and clears the other fields when the reply is "success".
Option Compare Text

Imports System.IO
Imports System.Net
Imports System.Web

Public Class Host_Your_Server
    Private Sub Host_Your_Server_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Homecoming_icon

        ' The saved setting takes priority, so the credentials file is read only while the setting
        ' is empty.
        If Not String.IsNullOrEmpty(My.Settings.SavedUsername) Then
            NameTextBox.Text = My.Settings.SavedUsername
            NameTextBox.ReadOnly = True
        Else
            Dim CredentialsPath As String = Path.Combine(Application.StartupPath, "Credentials.txt")
            If File.Exists(CredentialsPath) Then
                Dim lines As String() = File.ReadAllLines(CredentialsPath)

                ' Only the first line is used; an empty file or a blank first line leaves the name
                ' editable and nothing saved.
                If lines.Length > 0 AndAlso Not String.IsNullOrWhiteSpace(lines(0)) Then
                    Dim Username As String = lines(0).Trim()
                    NameTextBox.Text = Username
                    NameTextBox.ReadOnly = True

                    My.Settings.SavedUsername = Username
                    My.Settings.Save()
                End If
            End If
        End If
    End Sub

    Private Async Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            If String.IsNullOrWhiteSpace(NameTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(EmailTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(ServerIPTextbox.Text) OrElse
           String.IsNullOrWhiteSpace(ServerPortTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(ServerPasswordTextBox.Text) Then
                MessageBox.Show("All fields are required!", "TorneNix Error")
                Exit Sub
            End If

            If Not String.IsNullOrWhiteSpace(NameTextBox.Text) Then
                ' Saving here makes the next load fill and lock the name from settings.
                My.Settings.SavedUsername = NameTextBox.Text
                My.Settings.Save()
                NameTextBox.ReadOnly = True
            End If

            Dim url As String = "https://servers.example/send_host_server.php"
            Dim postData As String = "name=" & HttpUtility.UrlEncode(NameTextBox.Text) &
                     "&email=" & HttpUtility.UrlEncode(EmailTextBox.Text) &
                     "&server_ip=" & HttpUtility.UrlEncode(ServerIPTextbox.Text) &
                     "&server_port=" & HttpUtility.UrlEncode(ServerPortTextBox.Text) &
                     "&server_password=" & HttpUtility.UrlEncode(ServerPasswordTextBox.Text)

            Using client As New WebClient()
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                ' Awaiting keeps the form responsive; network or server errors from the upload are
                ' caught by the Catch below.
                Dim response As String = Await client.UploadStringTaskAsync(url, postData)

                ' Under Option Compare Text this match ignores case, so "SUCCESS" also counts; any
                ' other body, including added whitespace, counts as failure.
                If response = "success" Then
                    MessageBox.Show("Email sent successfully! We will update your server details as soon as possible.", "Success")

                    MessageBox.Show("Host server at your own risk. Skyforge is not responsible for server issues.", "Server Host Rules")

                    ' The name field is left as is because it stays locked to the saved name.
                    EmailTextBox.Clear()
                    ServerIPTextbox.Clear()
                    ServerPortTextBox.Clear()
                    ServerPasswordTextBox.Clear()
                Else
                    MessageBox.Show("Failed to send email!", "Error")
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub
End Class
