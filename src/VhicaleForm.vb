Imports System.Data.OleDb

''' <summary>
''' Form over Truck_Type_Table. The code box also sets the mode: when it is empty, Save adds a row,
''' and when it holds a value, Save changes that row.
''' </summary>
Public Class VhicaleForm

    Private Sub VhicaleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title is built from Label1's text with no space added, so "Truck No" becomes "Truck
        ' NoInformation".
        Me.Label7.Text = Me.Label1.Text + "Information"
        Me.Text = Me.Label1.Text + "Information"
        ' The grid is filled before the code list, so each load uses its own connection and a
        ' failure in one does not stop the other.
        LoadTruckData()
        LoadTruckIDs()

    End Sub

    Private Sub VhicaleForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Gives input back to the menu form once this form has closed.
        MenuForm.Enabled = True
    End Sub

    ''' <summary>
    ''' Refresh only clears the boxes. The grid and the code list are left as they are, and emptying
    ''' the code makes the next Save an insert.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ComboBox1.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
    End Sub
    Private Sub InsertData()
        ' The next id is read on its own connection before the truck number check, so it is
        ' fetched even when the insert is then refused.
        Dim newTruckId As String = GetNextTruckId()
        ' Without a next id nothing is added.
        If newTruckId Is Nothing Then Exit Sub

        Dim query As String = "INSERT INTO Truck_Type_Table (id, Truck_no, Wheel,Price) VALUES (@id, @Truck_no, @Wheel,Price)"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                ' Check if required fields are filled
                If String.IsNullOrWhiteSpace(TextBox1.Text) Then
                    MessageBox.Show("অনুগ্রহ করে ড্রাইভারের নাম দিন।")
                    ' Leaving here still disposes the connection through Using, and nothing has
                    ' been opened yet.
                    Exit Sub
                End If

                ' Open the connection
                connection.Open()

                ' Prepare and execute the command
                Using command As New OleDbCommand(query, connection)
                    command.Parameters.AddWithValue("@id", newTruckId)
                    command.Parameters.AddWithValue("@Truck_no", TextBox1.Text)
                    command.Parameters.AddWithValue("@Wheel", TextBox2.Text)
                    command.Parameters.AddWithValue("@Price", TextBox3.Text)

                    ' Execute the insertion
                    Dim result As Integer = command.ExecuteNonQuery()

                    ' Check if insertion was successful
                    If result > 0 Then
                        MessageBox.Show("সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: " & newTruckId)
                        ' Refresh data after insertion
                        LoadTruckData()
                    Else
                        MessageBox.Show("ডাটা সংযুক্ত হয়নি। আবার চেষ্টা করুন।")
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("একটি সমস্যা ঘটেছে: " & ex.Message)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Each call binds a fresh table to the grid, so the grid's columns follow whatever columns the
    ''' table has.
    ''' </summary>
    Private Sub LoadTruckData()
        Dim query As String = "SELECT * FROM Truck_Type_Table"

        ' Create a database connection
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                ' Open the connection
                connection.Open()

                ' Create a data adapter to fill the DataTable
                Dim adapter As New OleDbDataAdapter(query, connection)
                Dim dataTable As New DataTable()

                ' Fill the DataTable with data from the database
                adapter.Fill(dataTable)

                ' Bind the DataTable to the DataGridView
                DataGridView1.DataSource = dataTable
            Catch ex As Exception
                MessageBox.Show("ডাটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub


    ''' <summary>
    ''' Save inserts under the next number when the code is empty. Otherwise it updates the row
    ''' whose id equals the typed code, and a code with no row gives the not-found message instead
    ''' of an insert.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Check if ComboBox1.Text is empty or not

        If String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            InsertData()
            Exit Sub

        End If

        ' Update the data if ComboBox1.Text is not empty
        UpdateData()
    End Sub
    ''' <summary>
    ''' Only the first matching row is read. When nothing matches, the boxes keep whatever values
    ''' they held before.
    ''' </summary>
    Private Sub SearchTruckData(truckId As String)
        Dim query As String = "SELECT * FROM Truck_Type_Table WHERE id = ?"
        ' Create a database connection
        Using connection As New OleDbConnection(DBconnection.ConnectionString)

            Try
                ' Open the connection
                connection.Open()

                ' Prepare the command to search by truck id
                Using command As New OleDbCommand(query, connection)
                    ' OleDb binds parameters by their order against the "?" marks, not by name.
                    command.Parameters.AddWithValue("?", truckId) ' Pass the truck id as a parameter
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' Check if the reader has any data
                        If reader.Read() Then
                            ' Populate the text boxes with the search result
                            TextBox1.Text = reader("Truck_no").ToString()
                            TextBox2.Text = reader("Wheel").ToString()
                            TextBox3.Text = reader("Price").ToString()

                        Else
                            MessageBox.Show("এই আইডির কোন তথ্য পাওয়া যায়নি।", "Search Result")
                        End If
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("সার্চ করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using

    End Sub
    ''' <summary>
    ''' This runs when an item is picked from the list, so typing a code by hand does not load it.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Call the search function with the selected truck id from ComboBox1
        SearchTruckData(ComboBox1.Text)
    End Sub
    Private Sub LoadTruckIDs()
        Dim query As String = "SELECT id FROM Truck_Type_Table"
        ' Create a database connection
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                ' Open the connection
                connection.Open()

                ' Create a command to execute the SQL query
                Using command As New OleDbCommand(query, connection)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' The list is cleared only after the query has run, so a failed load
                        ' leaves the old list in place.
                        ComboBox1.Items.Clear()
                        ' Check if the reader has any data
                        While reader.Read()
                            ' Add each ID to the ComboBox
                            ComboBox1.Items.Add(reader("id").ToString())
                        End While

                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("ড্রাইভার আইডি লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Function GetNextTruckId() As String
        Dim nextId As String = "1" ' Default ID if no record exists
        ' For example, a highest id of 7 gives "8". An empty table, a null id or a non-numeric id
        ' gives "1", and after an error the message is shown and Nothing is returned.
        Dim query As String = "SELECT TOP 1 id FROM Truck_Type_Table ORDER BY id DESC"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    Dim result As Object = command.ExecuteScalar()

                    ' If an ID exists, increment it by 1
                    If result IsNot Nothing AndAlso IsNumeric(result.ToString()) Then
                        Dim currentId As Integer = Integer.Parse(result.ToString())
                        nextId = (currentId + 1).ToString()
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("আইডি তৈরি করতে সমস্যা হয়েছে: " & ex.Message)
                nextId = Nothing
            End Try
        End Using

        Return nextId
    End Function


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim query As String = "DELETE FROM Truck_Type_Table WHERE id = @id"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                ' Check if the ComboBox1 has an ID selected
                If String.IsNullOrWhiteSpace(ComboBox1.Text) Then
                    MessageBox.Show("অনুগ্রহ করে একটি আইডি দিন।")
                    Exit Sub
                End If

                ' Open the connection
                connection.Open()

                ' Prepare the delete command
                Using command As New OleDbCommand(query, connection)
                    ' After a delete, the text boxes still hold the deleted row's values, and the
                    ' code list keeps its id until the next click.
                    command.Parameters.AddWithValue("@id", ComboBox1.Text)

                    ' Execute the deletion
                    Dim result As Integer = command.ExecuteNonQuery()

                    ' Check if deletion was successful
                    If result > 0 Then
                        MessageBox.Show("সফলভাবে ডাটা মুছে ফেলা হয়েছে।")
                        ' Refresh data after deletion
                        LoadTruckData()
                    Else
                        MessageBox.Show("ডাটা মুছে ফেলা হয়নি, আবার চেষ্টা করুন।")
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("একটি সমস্যা ঘটেছে, যোগাযোগ করুন মোঃ রহিম এর সাথে ০১৭০০০০০০০০ : " & ex.Message)
            End Try
        End Using
    End Sub


    Private Sub ComboBox1_Click(sender As Object, e As EventArgs) Handles ComboBox1.Click
        ' The ids are reloaded on every click, so rows added or deleted since the last load
        ' appear.
        LoadTruckIDs()

    End Sub

    Sub UpdateData()
        Dim query As String = "UPDATE Truck_Type_Table SET Truck_no = ?, Wheel = ?, Price = ?  WHERE id = ?"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    command.Parameters.AddWithValue("?", TextBox1.Text)
                    command.Parameters.AddWithValue("?", TextBox2.Text)
                    command.Parameters.AddWithValue("?", TextBox3.Text)
                    ' The id goes last because the WHERE mark follows the three SET marks in the
                    ' query.
                    command.Parameters.AddWithValue("?", ComboBox1.Text)

                    Dim result As Integer = command.ExecuteNonQuery()
                    ' A count of 0 means no row has that id, and nothing is inserted in that case.
                    If result > 0 Then
                        MessageBox.Show("ডেটা সফলভাবে  সেভ হয়েছে।")
                        LoadTruckData() ' Refresh data in DataGridView
                    Else
                        MessageBox.Show("আপডেট করা যায়নি, কারণ ID মিলেনি।")
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub
End Class
