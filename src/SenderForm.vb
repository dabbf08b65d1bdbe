''' <summary>
''' Sender_Table editor, as DriverForm.
''' </summary>
Public Class SenderForm

    ''' <summary>
    ''' The grid is loaded first, then the id list, each straight from Sender_Table.
    ''' </summary>
    Private Sub SenderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadData()
        ListEditor.LoadIDs(ComboBox1, "SELECT id FROM Sender_Table")
    End Sub

    Private Sub SenderForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub LoadData()
        DataGridView1.DataSource = ListEditor.Rows("SELECT * FROM Sender_Table")
    End Sub

    ''' <summary>
    ''' The ids are requeried on each click, since Button2 and Button3 reload only the grid after
    ''' writing.
    ''' </summary>
    Private Sub ComboBox1_Click(sender As Object, e As EventArgs) Handles ComboBox1.Click
        ListEditor.LoadIDs(ComboBox1, "SELECT id FROM Sender_Table")
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The four columns name, address, mobile and email map to TextBox1 to TextBox4 in the
        ' order passed; Button2's UPDATE and INSERT keep that same pairing.
        ListEditor.Find("SELECT Sender_name, Sender_Address, Sender_Mobile, Sender_Email FROM Sender_Table WHERE id = ?", ComboBox1.Text, TextBox1, TextBox2, TextBox3, TextBox4)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Clearing the id turns the next Button2 click into an insert rather than an update.
        ComboBox1.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' With an id, the row is updated even if the name is blank; without one, a name is
        ' required and the new id comes from NextId over the highest id in Sender_Table.
        If Not String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            ListEditor.Update("UPDATE Sender_Table SET Sender_name = ?, Sender_Address = ?, Sender_Mobile = ?, Sender_Email = ? WHERE id = ?", TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, ComboBox1.Text)
        ElseIf String.IsNullOrWhiteSpace(TextBox1.Text) Then
            MessageBox.Show("অনুগ্রহ করে প্রেরকের নাম দিন।")
        Else
            ListEditor.Insert("INSERT INTO Sender_Table (id, Sender_name, Sender_Address, Sender_Mobile, Sender_Email) VALUES (?, ?, ?, ?, ?)", ListEditor.NextId("SELECT TOP 1 id FROM Sender_Table ORDER BY id DESC"), TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text)
        End If
        ' Runs after whichever branch was taken, the message branch included.
        LoadData()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ListEditor.Delete("DELETE FROM Sender_Table WHERE id = ?", ComboBox1.Text)
        LoadData()
    End Sub
End Class
