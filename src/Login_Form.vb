''' <summary>
''' Launcher start window: Load sets the icon and runs the update check, and each button shows the
''' default instance of another form, so repeated clicks reuse one window per form.
''' </summary>
Public Class Login_Form
    Private Sub Login_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Homecoming_icon
        ' Runs inside Load, before the window first appears.
        AutoUpdater.CheckForUpdates()
    End Sub

    Private Sub SignUpButton_Click(sender As Object, e As EventArgs) Handles SignUpButton.Click
        Rules.Show()
    End Sub

    Private Sub ContactButton_Click(sender As Object, e As EventArgs) Handles ContactButton.Click
        ContactForm.Show()
    End Sub

    Private Sub NameChangeButton_Click(sender As Object, e As EventArgs) Handles NameChangeButton.Click
        Name_Change_Form.Show()
    End Sub

    Private Sub HostServerButton_Click(sender As Object, e As EventArgs) Handles HostServerButton.Click
        Host_Your_Server.Show()
    End Sub
End Class
