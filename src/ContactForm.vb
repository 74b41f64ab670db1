' Fills a contact form's name field from saved settings or from a Credentials.txt file beside the
' executable, then posts every field to a web endpoint. On load the settings value wins; a name
' taken from the file is copied into settings so later loads skip the file, and either source
' makes the field read-only. Sending checks that every field is filled, stores the name back into
' settings and URL-encodes the fields into one form body. The server's reply text decides which
' message box is shown. Option Compare Text makes string comparisons such as the reply check
' case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Net
Imports System.Web

Public Class ContactForm
    Private Sub ContactForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Homecoming_icon

        ' A stored name made only of whitespace still counts as present here, unlike the file
        ' check below, which rejects whitespace.
        If Not String.IsNullOrEmpty(My.Settings.Setting) Then
            ' Use the stored name
            NameTextBox.Text = My.Settings.Setting
            NameTextBox.ReadOnly = True
        Else
            ' Not found in settings, check Credentials.txt
            Dim credentialsPath As String = Path.Combine(Application.StartupPath, "Credentials.txt")
            If File.Exists(credentialsPath) Then
                ' Only the first line is used, trimmed; an empty file or a blank first line leaves the name editable.
                Dim lines As String() = File.ReadAllLines(credentialsPath)
                If lines.Length > 0 AndAlso Not String.IsNullOrWhiteSpace(lines(0)) Then
                    Dim name As String = lines(0).Trim()
                    NameTextBox.Text = name
                    NameTextBox.ReadOnly = True
                    ' Save it to settings so it's used next time
                    My.Settings.Setting = name
                    My.Settings.Save()
                End If
            End If
        End If

    End Sub

    Private Async Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            ' Validate all fields are filled
            If String.IsNullOrWhiteSpace(TextBoxFirstname.Text) OrElse
           String.IsNullOrWhiteSpace(TextBoxLastname.Text) OrElse
           String.IsNullOrWhiteSpace(NameTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(EmailTextBox.Text) OrElse
           String.IsNullOrWhiteSpace(MessageTextBox.Text) Then

                MessageBox.Show("All fields are required!", "Error")
                Return
            End If

            ' Save the name to settings if it's provided
            If Not String.IsNullOrWhiteSpace(NameTextBox.Text) Then
                My.Settings.Setting = NameTextBox.Text
                My.Settings.Save()
            End If

            Dim url As String = "https://contact.example/send_contact_mail.php"
            ' Each value is encoded on its own so that an ampersand or equals sign typed by the
            ' user stays inside its field; for example, "a&b" becomes a%26b.
            Dim data As String = $"fname={HttpUtility.UrlEncode(TextBoxFirstname.Text)}&lname={HttpUtility.UrlEncode(TextBoxLastname.Text)}&name={HttpUtility.UrlEncode(NameTextBox.Text)}&email={HttpUtility.UrlEncode(EmailTextBox.Text)}&message={HttpUtility.UrlEncode(MessageTextBox.Text)}"

            Dim response As String
            Using client As New WebClient()
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                ' Awaiting keeps the form responsive during the upload, and network errors come
                ' out as exceptions that the Catch below reports.
                response = Await client.UploadStringTaskAsync(url, data)
            End Using

            ' Under Option Compare Text this also matches "Success" or "SUCCESS", but any other
            ' body, including "success" with a trailing newline, is treated as a failure.
            If response = "success" Then
                MessageBox.Show("Message sent successfully! Admin will contact you soon.", "Success")
                ' Clear the input fields
                TextBoxFirstname.Clear()
                TextBoxLastname.Clear()
                EmailTextBox.Clear()
                MessageTextBox.Clear()
            Else
                MessageBox.Show("Failed to send message!", "Error")
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message)
        End Try

    End Sub

End Class
