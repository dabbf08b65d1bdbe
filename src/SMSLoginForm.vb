''' <summary>
''' SMS_Setting_Table's row 1: the SMS account's user name and password.
''' </summary>
Public Class SMSLoginForm

    Private Sub SMSLoginForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub SMSLoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load has already shown a message when it returns Nothing.
        Dim row As DataRow = SettingRow.Load("SMS_Setting_Table")
        If row Is Nothing Then Return
        TextBox1.Text = row("User_Name").ToString()
        TextBox2.Text = row("Password").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only these two columns of the shared row 1 are written; the other SMS forms' columns are
        ' kept.
        SettingRow.Save("SMS_Setting_Table", {"User_Name", "Password"}, {TextBox1.Text, TextBox2.Text})
    End Sub
End Class
