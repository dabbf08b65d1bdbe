''' <summary>
''' SMS_Setting_Table's row 1: the name, mobile and email the SMS account is registered with.
''' </summary>
Public Class SMSRegi

    Private Sub SMSRegi_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub SMSRegi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("SMS_Setting_Table")
        ' On Nothing, Load has already shown its message and the three boxes stay as they are.
        If row Is Nothing Then Return
        TextBox1.Text = row("Reg_Name").ToString()
        TextBox2.Text = row("Reg_Mobile").ToString()
        TextBox3.Text = row("Reg_Email").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Row 1 is shared with the other SMS setting forms; this UPDATE touches only the three
        ' Reg_ columns, paired with the boxes by position.
        SettingRow.Save("SMS_Setting_Table", {"Reg_Name", "Reg_Mobile", "Reg_Email"}, {TextBox1.Text, TextBox2.Text, TextBox3.Text})
    End Sub
End Class
