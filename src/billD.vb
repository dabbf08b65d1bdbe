''' <summary>
''' Bill_Design_Table row 1: which slip Form1 shows when FristWeight prints, bill1
''' (WeightReport.rpt) or bill2 (WeightReport1.rpt).
''' </summary>
Public Class billD
    Private Sub billD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim row As DataRow = SettingRow.Load("Bill_Design_Table")
        If row IsNot Nothing Then ComboBox1.Text = row("Bill").ToString()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SettingRow.Save("Bill_Design_Table", {"Bill"}, {ComboBox1.Text})
    End Sub

    Private Sub billD_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub
End Class
