Imports TorneNix

Public Class RulesTests
    <Fact>
    Public Sub RulesCarryTheirTabsAndContinueOpensSignUpThenClosingEndsTheProgram()
        RunUi(Sub()
                  Dim launcher = Global.TorneNix.My.MyProject.Forms.Login_Form
                  launcher.Show()
                  Dim rules As New Rules()
                  rules.Show()
                  ' The first control on each tab holds that tab's rules text.
                  Assert.Contains("real first and last name", rules.TabPage1.Controls(0).Text)
                  Assert.Contains("team balance", rules.TabPage2.Controls(0).Text)
                  Assert.Contains("no cheating", rules.TabPage3.Controls(0).Text)
                  ' Button1 continues: the click must hide the rules and show a sign-up form.
                  rules.Button1.PerformClick()
                  Assert.False(rules.Visible)
                  Dim signUp = Application.OpenForms.OfType(Of RegisterForm)().Single()
                  Assert.True(signUp.Visible)
                  rules.Close()
                  ' DoEvents lets the close finish; with no form left open, closing the rules has
                  ' also ended the launcher.
                  Application.DoEvents()
                  Assert.Empty(Application.OpenForms)
              End Sub)
    End Sub
End Class
