''' <summary>
''' SMS_Setting_Table's row 1: the amount and transaction id of the SMS recharge.
''' </summary>
Public Class SMSRechargeForm

    Private Sub SMSRechargeForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub SMSRechargeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("SMS_Setting_Table")
        If row Is Nothing Then Return
        ' ToString turns a null column (DBNull) into empty text.
        TextBox1.Text = row("Recharge_Amount").ToString()
        TextBox2.Text = row("Recharge_TrxID").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Names and values bind by position, so Recharge_Amount takes TextBox1 and Recharge_TrxID
        ' TextBox2; any other column of row 1 stays.
        SettingRow.Save("SMS_Setting_Table", {"Recharge_Amount", "Recharge_TrxID"}, {TextBox1.Text, TextBox2.Text})
    End Sub
End Class
