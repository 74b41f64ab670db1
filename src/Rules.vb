''' <summary>
''' Fills three tab pages with fixed rule text when the window loads, and sets the window icon. The
''' button leaves the rules for sign-up by hiding this window and opening a new registration window.
''' Any other way of closing this window ends the whole program: it closes the registration and
''' login windows through their default instances and then calls Application.Exit. The close that
''' Application.Exit causes for this window returns at once, so the shutdown work runs a single
''' time.
''' </summary>
Public Class Rules

    Private Sub Rules_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Each tab page gets a single label. Dock Fill stretches it over the whole page, so the
        ' text needs no size or position of its own.
        Me.TabPage1.Controls.Add(New Label() With {
                                .Text = "1. Use your real first and last name for future reference." & Environment.NewLine &
                              "2. Use your real email for changing your name, getting unbanned from the server, etc., for future reference." & Environment.NewLine &
                              "3. You can use any multiplayer name that is not in the Homecoming database. Choose a name with good manners that's witll Homecoming could approve." & Environment.NewLine &
                              "4. Only one (1) game name is allowed in the Homecoming Launcher. So, before entering a multiplayer name, think carefully (avoid spelling mistakes)." & Environment.NewLine &
                              "5. Once your multiplayer name is created in the Homecoming database, you can only change name after 1 month on request." & Environment.NewLine &
                               "6. After clicking the signup button, wait until you receive an email confirmation in the launcher dialog box, then proceed with the login." & Environment.NewLine &
                              "7. Homecoming Launcher will save your login credentials on your computer, so you don't need to input them every time you log in." & Environment.NewLine & Environment.NewLine &
                               "             Thank you for reading our rules.",
                                .Dock = DockStyle.Fill,
                                .Font = New Font("Asap", 10, FontStyle.Regular)})

        ' The leading NewLine and the eight-space indents move this text down and in from the tab
        ' edge, which the first tab's text does not do.
        Me.TabPage2.Controls.Add(New Label() With {
                                .Text = Environment.NewLine &
                              "        1.At first Homecoming always alive because of you guys that a team." & Environment.NewLine &
                              "        2.Always respect your senior or junior ." & Environment.NewLine &
                              "        3.Do not abuse to anyone. Excced limit can be ban you permanantly." & Environment.NewLine &
                               "        4.Always play in game with team balance." & Environment.NewLine &
                              "        ",
                                .Dock = DockStyle.Fill,
                                .Font = New Font("Asap", 10, FontStyle.Regular)})

        ' Uses the same layout as the second tab: a blank first line, then indented items.
        Me.TabPage3.Controls.Add(New Label() With {
                                .Text = Environment.NewLine &
                              "        1. Play in server with accept others rules." & Environment.NewLine &
                              "        2. Play in server fairly no cheating." & Environment.NewLine &
                              "        3. If you are try to harm any servers of Homecoming Launcher ,you can ban Permanantly." & Environment.NewLine &
                               "        4. Server crasher never can be unban from any servers so be carefull." & Environment.NewLine &
                               "        5. Homecoming Always watching your back.",
                                .Dock = DockStyle.Fill,
                                .Font = New Font("Asap", 10, FontStyle.Regular)})

        Me.Icon = My.Resources.Homecoming_icon

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hide keeps the form open. Calling Close here would run Rules_FormClosing, which would
        ' end the application instead of moving on to sign-up.
        Me.Hide()
        Dim newform As New RegisterForm
        newform.Show()

    End Sub

    Private Sub Rules_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Mono's Application.Exit raises this event again for this form: the first call does the work.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return
        RegisterForm.Close()
        Login_Form.Close()
        ' Application.Exit closes each form that is still open. That raises this handler again
        ' with ApplicationExitCall, and the check above then returns.
        Application.Exit()
    End Sub
End Class
