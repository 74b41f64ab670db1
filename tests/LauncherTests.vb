Imports TorneNix

Public Class LauncherTests
    <Fact>
    Public Sub EachButtonOpensItsWindowWithItsIcon()
        RunUi(Sub()
                  Dim launcher = Global.TorneNix.My.MyProject.Forms.Login_Form
                  launcher.Show()
                  ' Pairs each launcher button with the form type that its click should show.
                  Dim buttons As New Dictionary(Of Button, Type) From {
                      {launcher.SignUpButton, GetType(Rules)}, {launcher.ContactButton, GetType(ContactForm)},
                      {launcher.NameChangeButton, GetType(Name_Change_Form)}, {launcher.HostServerButton, GetType(Host_Your_Server)}}
                  For Each pair In buttons
                      pair.Key.PerformClick()
                      ' Single fails if the click opened no form of that type, or more than one.
                      Dim opened = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType() Is pair.Value)
                      Assert.True(opened.Visible)
                      Assert.NotNull(opened.Icon)
                      ' The form is closed before the next click, so each lookup sees only the
                      ' launcher and the newest form.
                      opened.Close()
                  Next
                  launcher.Close()
              End Sub)
    End Sub
End Class
