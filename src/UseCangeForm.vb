''' <summary>
''' Sets the password of an operator picked from CRuserMOD.Alluser in Operator_Table.
''' </summary>
Public Class UseCangeForm

    Private Sub UseCangeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CRuserMOD.Allopra()
        ComboBox1.Items.Clear()
        For Each user As String In CRuserMOD.Alluser
            ComboBox1.Items.Add(user)
        Next
    End Sub

    Private Sub UseCangeForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' PASSWORD is a reserved word in Access SQL, hence the brackets; the row is matched on
        ' ComboBox1.Text, which can also be typed, so a name not in the list updates nothing.
        ListEditor.Update("UPDATE Operator_Table SET [Password] = ? WHERE User_Name = ?", TextBox1.Text, ComboBox1.Text)
    End Sub
End Class
