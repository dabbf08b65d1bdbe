''' <summary>
''' Weight_Price_Table editor, as DriverForm.
''' </summary>
Public Class WeightPriceForm

    Private Sub WeightPriceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is filled before the id list, both from Weight_Price_Table.
        LoadData()
        ListEditor.LoadIDs(ComboBox1, "SELECT id FROM Weight_Price_Table")
    End Sub

    Private Sub WeightPriceForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub LoadData()
        DataGridView1.DataSource = ListEditor.Rows("SELECT * FROM Weight_Price_Table")
    End Sub

    ''' <summary>
    ''' The id list is requeried on each click because Button2 and Button3 refresh only the grid.
    ''' </summary>
    Private Sub ComboBox1_Click(sender As Object, e As EventArgs) Handles ComboBox1.Click
        ListEditor.LoadIDs(ComboBox1, "SELECT id FROM Weight_Price_Table")
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Only Price is read, into TextBox1; the UPDATE and INSERT in Button2 write that same
        ' column from it.
        ListEditor.Find("SELECT Price FROM Weight_Price_Table WHERE id = ?", ComboBox1.Text, TextBox1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty ComboBox1 makes the next Button2 click insert a row instead of updating one.
        ComboBox1.Text = ""
        TextBox1.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' A typed or chosen id updates Price for that id even if Price is blank; with no id a
        ' Price is required, and the new id comes from NextId over the highest id in the table.
        If Not String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            ListEditor.Update("UPDATE Weight_Price_Table SET Price = ? WHERE id = ?", TextBox1.Text, ComboBox1.Text)
        ElseIf String.IsNullOrWhiteSpace(TextBox1.Text) Then
            MessageBox.Show("অনুগ্রহ করে মূল্য দিন।")
        Else
            ListEditor.Insert("INSERT INTO Weight_Price_Table (id, Price) VALUES (?, ?)", ListEditor.NextId("SELECT TOP 1 id FROM Weight_Price_Table ORDER BY id DESC"), TextBox1.Text)
        End If
        ' The grid reloads whichever branch ran.
        LoadData()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ListEditor.Delete("DELETE FROM Weight_Price_Table WHERE id = ?", ComboBox1.Text)
        LoadData()
    End Sub
End Class
