''' <summary>
''' Email_Setting_Table's row 1: the address and password Send Email mails from, and the SMTP
''' server it mails through.
''' </summary>
Public Class EmailForm

    Private Sub EmailForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub EmailForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("Email_Setting_Table")
        If row Is Nothing Then Return
        TextBox1.Text = row("Email").ToString()
        TextBox2.Text = row("Password").ToString()
        TextBox3.Text = row("Smtp_Host").ToString()
        TextBox4.Text = row("Smtp_Port").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SettingRow.Save("Email_Setting_Table", {"Email", "Password", "Smtp_Host", "Smtp_Port"}, {TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text})
    End Sub
End Class
