''' <summary>
''' Company_Name_Table's row 1: the company's name, address and mobile, which the weight slip shows.
''' </summary>
Public Class CompanyNameForm

    Private Sub CompanyNameForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub CompanyNameForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("Company_Name_Table")
        If row Is Nothing Then Return
        TextBox1.Text = row("Company_name").ToString()
        TextBox2.Text = row("Company_Address").ToString()
        TextBox3.Text = row("Company_Mobile").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SettingRow.Save("Company_Name_Table", {"Company_name", "Company_Address", "Company_Mobile"}, {TextBox1.Text, TextBox2.Text, TextBox3.Text})
    End Sub
End Class
