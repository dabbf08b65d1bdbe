Imports System.Data.OleDb

''' <summary>
''' The work that MaterialForm does for its table, shared by the list editors after it (drivers,
''' senders, receivers, weight prices, operators): each call opens its own connection, binds its
''' values to the "?" markers in order, and shows MaterialForm's messages.
''' </summary>
Module ListEditor

    ''' <summary>The rows a query gives; after an error, which is shown, an empty table.</summary>
    Public Function Rows(query As String, ParamArray values() As Object) As DataTable
        Dim table As New DataTable()
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Dim adapter As New OleDbDataAdapter(query, connection)
                For Each value As Object In values
                    adapter.SelectCommand.Parameters.AddWithValue("?", value)
                Next
                adapter.Fill(table)
            Catch ex As Exception
                MessageBox.Show("ডাটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
        Return table
    End Function

    ''' <summary>Lists the first column of a query's rows in a combo.</summary>
    Public Sub LoadIDs(combo As ComboBox, query As String, ParamArray values() As Object)
        Dim table As DataTable = Rows(query, values)
        combo.Items.Clear()
        For Each row As DataRow In table.Rows
            combo.Items.Add(row(0).ToString())
        Next
    End Sub

    ''' <summary>
    ''' Shows the row of a picked code in the boxes, one column each; MaterialForm's message when
    ''' no row has that code.
    ''' </summary>
    Public Sub Find(query As String, code As String, ParamArray boxes() As TextBox)
        Dim table As DataTable = Rows(query, code)
        If table.Rows.Count = 0 Then
            MessageBox.Show("এই আইডির কোন তথ্য পাওয়া যায়নি।", "Search Result")
            Return
        End If
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = table.Rows(0)(i).ToString()
        Next
    End Sub

    ''' <summary>One more than the top code that the query gives; "1" for an empty table.</summary>
    Public Function NextId(query As String) As String
        Dim table As DataTable = Rows(query)
        If table.Rows.Count > 0 AndAlso IsNumeric(table.Rows(0)(0).ToString()) Then
            Return (Integer.Parse(table.Rows(0)(0).ToString()) + 1).ToString()
        End If
        Return "1"
    End Function

    ''' <summary>Adds a row; the first value is its new code.</summary>
    Public Sub Insert(query As String, ParamArray values() As Object)
        Execute(query, values, "সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: " & values(0), "ডাটা সংযুক্ত হয়নি। আবার চেষ্টা করুন।")
    End Sub

    ''' <summary>Changes a row; the last value is the code in the WHERE.</summary>
    Public Sub Update(query As String, ParamArray values() As Object)
        Execute(query, values, "ডেটা সফলভাবে সেভ হয়েছে।", "আপডেট করা যায়নি, কারণ ID মিলেনি।")
    End Sub

    Public Sub Delete(query As String, code As String)
        If String.IsNullOrWhiteSpace(code) Then
            MessageBox.Show("অনুগ্রহ করে একটি আইডি দিন।")
            Return
        End If
        Execute(query, {code}, "সফলভাবে ডাটা মুছে ফেলা হয়েছে।", "ডাটা মুছে ফেলা হয়নি, আবার চেষ্টা করুন।")
    End Sub

    Private Sub Execute(query As String, values() As Object, done As String, notDone As String)
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    For Each value As Object In values
                        command.Parameters.AddWithValue("?", value)
                    Next
                    MessageBox.Show(If(command.ExecuteNonQuery() > 0, done, notDone))
                End Using
            Catch ex As Exception
                MessageBox.Show("একটি সমস্যা ঘটেছে: " & ex.Message)
            End Try
        End Using
    End Sub
End Module
