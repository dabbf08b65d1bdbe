''' <summary>
''' Receiver_Table editor, as DriverForm.
''' </summary>
Public Class ReceiverForm

    ''' <summary>
    ''' The grid is filled before the id list; both read Receiver_Table afresh each time the form
    ''' opens.
    ''' </summary>
    Private Sub ReceiverForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        ListEditor.LoadIDs(ComboBox1, "SELECT id FROM Receiver_Table")
    End Sub

    Private Sub ReceiverForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub LoadData()
        DataGridView1.DataSource = ListEditor.Rows("SELECT * FROM Receiver_Table")
    End Sub

    ''' <summary>
    ''' The id list is queried again on every click, because Button2 and Button3 refresh only the
    ''' grid after they write.
    ''' </summary>
    Private Sub ComboBox1_Click(sender As Object, e As EventArgs) Handles ComboBox1.Click
        ListEditor.LoadIDs(ComboBox1, "SELECT id FROM Receiver_Table")
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The selected name, address, mobile and email columns line up with TextBox1 to TextBox4
        ' as passed, the same pairing the UPDATE and INSERT in Button2 use.
        ListEditor.Find("SELECT Receiver_name, Receiver_Address, Receiver_Mobile, Receiver_Email FROM Receiver_Table WHERE id = ?", ComboBox1.Text, TextBox1, TextBox2, TextBox3, TextBox4)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty ComboBox1 is what makes the next Button2 click insert a new row instead of
        ' updating the shown one.
        ComboBox1.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' A non-blank id updates that row even with a blank name; only a new row needs a name.
        ' Example: no id and name "Rahim" give an INSERT whose id NextId derives from the query
        ' for the highest existing id.
        If Not String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            ListEditor.Update("UPDATE Receiver_Table SET Receiver_name = ?, Receiver_Address = ?, Receiver_Mobile = ?, Receiver_Email = ? WHERE id = ?", TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, ComboBox1.Text)
        ElseIf String.IsNullOrWhiteSpace(TextBox1.Text) Then
            MessageBox.Show("অনুগ্রহ করে প্রাপকের নাম দিন।")
        Else
            ListEditor.Insert("INSERT INTO Receiver_Table (id, Receiver_name, Receiver_Address, Receiver_Mobile, Receiver_Email) VALUES (?, ?, ?, ?, ?)", ListEditor.NextId("SELECT TOP 1 id FROM Receiver_Table ORDER BY id DESC"), TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text)
        End If
        ' The grid is reloaded in every branch, the name message included.
        LoadData()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ListEditor.Delete("DELETE FROM Receiver_Table WHERE id = ?", ComboBox1.Text)
        LoadData()
    End Sub
End Class
