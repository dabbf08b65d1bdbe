''' <summary>
''' SMS_Setting_Table's row 1: the default number for SMS.
''' </summary>
Public Class FixSMS

    Private Sub FixSMS_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub FixSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("SMS_Setting_Table")
        If row Is Nothing Then Return
        TextBox1.Text = row("Default_Number").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SettingRow.Save("SMS_Setting_Table", {"Default_Number"}, {TextBox1.Text})
    End Sub
End Class
