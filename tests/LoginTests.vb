''' <summary>
''' Checks the login form against the seeded operator table. A matching user and password open the
''' menu with the operator's name in its label and show no message. A wrong password shows exactly
''' one error message, keeps the login form up and opens no menu.
''' </summary>
Public Class LoginTests
    <Fact>
    Public Sub RightPasswordOpensTheMenuForThatOperator()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "admin")
                Assert.True(Ui.Forms.MenuForm.Visible)
                Assert.False(Ui.Forms.LoginForm.Visible)
                Assert.Equal("admin", Ui.Forms.MenuForm.Label1.Text)
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Ui.Run(
            Sub()
                Ui.LogIn("admin", "wrong")
                Assert.Equal({"ইউজার নাম অথবা পাসওয়ার্ড ভুল।"}, Ui.Messages)
                Assert.True(Ui.Forms.LoginForm.Visible)
                Assert.False(Application.OpenForms.OfType(Of Weight_Manege.MenuForm)().Any())
            End Sub)
    End Sub
End Class
