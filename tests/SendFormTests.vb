Imports TorneNix

''' <summary>The send forms (ContactForm, Name_Change_Form, Host_Your_Server and RegisterForm) as the launcher opens them, against the stand-in site.</summary>
Public Class SendFormTests
    Implements IDisposable

    ''' <summary>
    ''' Points at the stub site's outbox.txt, where each sent mail is appended; TORNENIX_STUB must
    ''' be set, or Path.Combine throws on Nothing.
    ''' </summary>
    Private ReadOnly outbox As String = Path.Combine(Environment.GetEnvironmentVariable("TORNENIX_STUB"), "outbox", "outbox.txt")
    ''' <summary>
    ''' The credentials file beside the program, which the forms fall back on for the name when the
    ''' name setting is blank.
    ''' </summary>
    Private ReadOnly credentials As String = Path.Combine(Application.StartupPath, "Credentials.txt")

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every test starts
    ''' with both name settings blank, no outbox file and no credentials file.
    ''' </summary>
    Public Sub New()
        Global.TorneNix.My.MySettings.Default.Setting = ""
        Global.TorneNix.My.MySettings.Default.SavedUsername = ""
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' FailedReplyKeepsTheFields leaves an empty folder where the outbox file goes, so a
        ' non-recursive delete is enough; File.Delete does nothing when the file is absent from an
        ' existing folder.
        If Directory.Exists(outbox) Then Directory.Delete(outbox)
        File.Delete(outbox)
        File.Delete(credentials)
    End Sub

    ''' <summary>Opens the launcher and clicks its button.</summary>
    Private Shared Function Open(button As String) As Form
        ' This is the default instance, so repeated calls reuse one launcher window.
        Dim launcher = Global.TorneNix.My.MyProject.Forms.Login_Form
        launcher.Show()
        CType(launcher.Controls.Find(button, True).Single(), Button).PerformClick()
        ' The click is expected to open one new form, which is listed after the forms opened
        ' before it.
        Return Application.OpenForms.Cast(Of Form)().Last()
    End Function

    ''' <summary>Fills every empty text box of the form with its own name.</summary>
    Private Shared Function Fill(form As Form) As Form
        For Each box In TextBoxes(form).Where(Function(b) b.Text = "")
            ' For example, EmailTextBox becomes "EmailTextBox a&b=c"; the & and = check that each
            ' value reaches the site whole, and a name box already filled is left alone.
            box.Text = box.Name & " a&b=c"
        Next
        Return form
    End Function

    Private Shared Function TextBoxes(form As Form) As IEnumerable(Of TextBox)
        ' Counts only text boxes placed directly in Panel2; Single throws unless exactly one
        ' control named Panel2 exists.
        Return form.Controls.Find("Panel2", True).Single().Controls.OfType(Of TextBox)()
    End Function

    ''' <summary>Clicks Send and returns the dialogs shown until the send is over.</summary>
    Private Shared Function Send(form As Form, dialogs As Integer) As List(Of String)
        ' The dialog answerer starts before the click, so every message box the send shows is
        ' recorded and closed with OK.
        Dim texts = AnswerDialogs()
        CType(form.Controls.Find("SendButton", True).Single(), Button).PerformClick()
        ' Pumps messages until the expected number of dialogs has been seen, failing after 20
        ' seconds.
        PumpUntil(Function() texts.Count >= dialogs)
        ' One more pump lets the handler finish its work after the last dialog, such as clearing
        ' the fields.
        Application.DoEvents()
        Return texts
    End Function

    Private Shared Sub CloseAll()
        ' ToList copies the list first, because closing a form removes it from
        ' Application.OpenForms during the loop.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Each row gives the button, the setting that must end up holding the sent name, the expected
    ''' dialogs joined by "|" and the boxes that a successful send must empty.
    ''' </summary>
    <Theory>
    <InlineData("ContactButton", "Setting", "Message sent successfully! Admin will contact you soon.|", "TextBoxFirstname TextBoxLastname EmailTextBox MessageTextBox")>
    <InlineData("NameChangeButton", "SavedUsername", "Request sent successfully! Please wait for admin response.|", "EmailTextBox ChangeNameTextBox ReasonsTextBox")>
    <InlineData("HostServerButton", "SavedUsername", "Email sent successfully! We will update your server details as soon as possible.|Host server at your own risk. Skyforge is not responsible for server issues.", "EmailTextBox ServerIPTextbox ServerPortTextBox ServerPasswordTextBox")>
    Public Sub SendMailsEveryFieldThenClearsAllButTheName(button As String, setting As String, dialogs As String, cleared As String)
        RunUi(Sub()
                  Dim form = Fill(Open(button))
                  Dim boxes = TextBoxes(form).ToList()
                  ' "…contact you soon.|" splits into the message and an empty piece, so it
                  ' expects one dialog; the host server row expects two.
                  Dim expected = dialogs.Split("|"c).Where(Function(d) d <> "").ToList()
                  Assert.Equal(expected, Send(form, expected.Count))
                  Dim mail = File.ReadAllText(outbox)
                  For Each box In boxes
                      ' The site writes each field as "field: value" plus a line feed, so an exact
                      ' match shows the value arrived decoded and unsplit.
                      Assert.Contains(": " & box.Name & " a&b=c" & vbLf, mail)
                      ' A box must be empty exactly when its name is in the cleared list, so
                      ' NameTextBox keeps its value.
                      Assert.Equal(cleared.Split(" "c).Contains(box.Name), box.Text = "")
                  Next
                  ' With the setting blank and no credentials, the name box was empty, so Fill
                  ' gave it its own name, and the send stored that name.
                  Assert.Equal("NameTextBox a&b=c", Global.TorneNix.My.MySettings.Default(setting))
                  CloseAll()
              End Sub)
    End Sub

    <Fact>
    Public Sub SignUpFromTheRulesIsConfirmedOnceForEachName()
        ' A fresh name for each run, so earlier runs' registrations at the stub site cannot
        ' already hold it.
        Dim name = "Ranger" & Guid.NewGuid().ToString("N")
        RunUi(Sub()
                  ' The same name is signed up twice: the first succeeds, and the site refuses the
                  ' second as already registered.
                  For Each reply In {"Sign up successful! A confirmation email has been sent to you, you can now log in.", "Sign up failed!"}
                      Open("SignUpButton")
                      ' Continue on the default Rules instance opens a RegisterForm.
                      Global.TorneNix.My.MyProject.Forms.Rules.Button1.PerformClick()
                      ' Takes the newest RegisterForm, since the one from the first round may
                      ' still be open.
                      Dim signUp = CType(Fill(Application.OpenForms.OfType(Of RegisterForm)().Last()), RegisterForm)
                      signUp.NameTextBox.Text = name
                      Assert.Equal({reply}, Send(signUp, 1))
                  Next
                  ' Exactly one mail line carries the name, so the refused second sign-up mailed
                  ' nothing.
                  Assert.Single(File.ReadAllLines(outbox), "name: " & name)
                  ' The name stays saved even though the last sign-up failed.
                  Assert.Equal(name, Global.TorneNix.My.MySettings.Default.SavedUsername)
                  CloseAll()
              End Sub)
    End Sub

    <Theory>
    <InlineData("ContactButton")>
    <InlineData("NameChangeButton")>
    <InlineData("HostServerButton")>
    Public Sub BlankFieldSendsNothing(button As String)
        RunUi(Sub()
                  Dim form = Fill(Open(button))
                  ' Two spaces count as blank, just like an empty field.
                  CType(form.Controls.Find("EmailTextBox", True).Single(), TextBox).Text = "  "
                  Assert.Equal({"All fields are required!"}, Send(form, 1))
                  ' No outbox file was created, so nothing was mailed.
                  Assert.False(File.Exists(outbox))
                  CloseAll()
              End Sub)
    End Sub

    <Theory>
    <InlineData("ContactButton", "Failed to send message!")>
    <InlineData("NameChangeButton", "Failed to send request!")>
    <InlineData("HostServerButton", "Failed to send email!")>
    Public Sub FailedReplyKeepsTheFields(button As String, failure As String)
        ' With a folder in the outbox file's place the site cannot send the mail and says so.
        Directory.CreateDirectory(outbox)
        ' The site replies with its error text, not "success", so each form shows its failure
        ' dialog.
        RunUi(Sub()
                  Dim form = Fill(Open(button))
                  Assert.Equal({failure}, Send(form, 1))
                  ' After a failed send every field keeps its text.
                  Assert.All(TextBoxes(form), Sub(box) Assert.NotEqual("", box.Text))
                  CloseAll()
              End Sub)
    End Sub

    <Theory>
    <InlineData("ContactButton", "Setting")>
    <InlineData("NameChangeButton", "SavedUsername")>
    <InlineData("HostServerButton", "SavedUsername")>
    Public Sub NameComesFromTheSettingElseCredentialsAndIsLocked(button As String, setting As String)
        ' The padded first line must come back trimmed as "Ranger"; the second line is the
        ' password.
        File.WriteAllLines(credentials, {"  Ranger  ", "password"})
        RunUi(Sub()
                  Dim name = CType(Fill(Open(button)).Controls.Find("NameTextBox", True).Single(), TextBox)
                  ' With the setting blank, the name comes from the credentials file and the box
                  ' is read-only.
                  Assert.Equal({"Ranger", "True"}, {name.Text, name.ReadOnly.ToString()})
                  ' The name read from the credentials file is also written to the form's setting.
                  Assert.Equal("Ranger", Global.TorneNix.My.MySettings.Default(setting))
                  CloseAll()
                  ' The credentials file is still present, yet the setting set here must take
                  ' precedence when the form opens again.
                  Global.TorneNix.My.MySettings.Default(setting) = "Saved"
                  name = CType(Fill(Open(button)).Controls.Find("NameTextBox", True).Single(), TextBox)
                  Assert.Equal({"Saved", "True"}, {name.Text, name.ReadOnly.ToString()})
                  CloseAll()
              End Sub)
    End Sub
End Class
