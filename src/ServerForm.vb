''' <summary>
''' SMS_Setting_Table's row 1: the SMS server's URL.
''' </summary>
Public Class ServerForm

    Private Sub ServerForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub ServerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("SMS_Setting_Table")
        ' Load returns Nothing only after it has shown a message itself.
        If row Is Nothing Then Return
        TextBox1.Text = row("Server_Url").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Save reports success, or that no row has ID 1, by its own message.
        SettingRow.Save("SMS_Setting_Table", {"Server_Url"}, {TextBox1.Text})
    End Sub
End Class
