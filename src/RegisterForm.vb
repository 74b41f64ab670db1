Option Compare Text

Imports System.Net
Imports System.Web

Public Class RegisterForm
    Private Sub RegisterForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Homecoming_icon
    End Sub

    ''' <summary>
    ''' This is an Async Sub, so the Catch below is what keeps a failed request from surfacing as an
    ''' unhandled exception on the UI thread.
    ''' </summary>
    Private Async Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            ' A field holding only spaces counts as empty, and when any field is blank nothing is
            ' saved or sent.
            If String.IsNullOrWhiteSpace(TextBoxFirstname.Text) OrElse
           String.IsNullOrWhiteSpace(TextBoxLastname.Text) OrElse
           String.IsNullOrWhiteSpace(NameTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(EmailTextBox.Text) Then

                MessageBox.Show("All fields are required!", "Error")
                Return
            End If

            ' The name is saved before sending, so it stays saved even when the sign-up is refused
            ' or the request throws.
            My.Settings.SavedUsername = NameTextBox.Text
            My.Settings.Save()

            Dim url As String = "https://launcher.example/send_register_mail.php"
            ' URL-encoding stops an & or = in any field from splitting the form data.
            Dim postData As String = "fname=" & HttpUtility.UrlEncode(TextBoxFirstname.Text) & "&lname=" & HttpUtility.UrlEncode(TextBoxLastname.Text) & "&name=" & HttpUtility.UrlEncode(NameTextBox.Text) & "&email=" & HttpUtility.UrlEncode(EmailTextBox.Text)

            Using client As New WebClient()
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                ' Awaiting keeps the window responsive, and network errors and HTTP error statuses
                ' arrive as exceptions in the Catch.
                Dim response As String = Await client.UploadStringTaskAsync(url, postData)

                ' Option Compare Text makes this comparison case-insensitive; any other reply,
                ' such as the refusal of a name already registered, shows only the generic
                ' failure.
                If response = "success" Then
                    MessageBox.Show("Sign up successful! A confirmation email has been sent to you, you can now log in.", "Success")
                Else
                    MessageBox.Show("Sign up failed!", "Error")
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try
    End Sub
End Class
