Imports System.Data.OleDb
''' <summary>
''' Reads and saves the single row (ID = 1) of a settings table for the settings forms.
''' </summary>
Public Module SettingRow
    ''' <summary>Row 1 of the table, or Nothing after a message when it cannot be read.</summary>
    Public Function Load(table As String) As DataRow
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Dim rows As New DataTable()
                Dim adapter As New OleDbDataAdapter("SELECT * FROM " & table & " WHERE ID = 1", connection)
                adapter.Fill(rows)
                If rows.Rows.Count > 0 Then Return rows.Rows(0)
                MessageBox.Show("এই আইডির কোন তথ্য পাওয়া যায়নি।")
            Catch ex As Exception
                MessageBox.Show("ডেটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets each field of row 1 to the value at the same place: the values are bound by position.
    ''' </summary>
    Public Sub Save(table As String, fields As IEnumerable(Of String), values As IEnumerable(Of String))
        Dim query As String = "UPDATE " & table & " SET " & String.Join(" = ?, ", fields) & " = ? WHERE ID = 1"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    For Each value As String In values
                        command.Parameters.AddWithValue("?", value)
                    Next
                    If command.ExecuteNonQuery() > 0 Then
                        MessageBox.Show("ডেটা সফলভাবে  সেভ হয়েছে।")
                    Else
                        MessageBox.Show("আপডেট করা যায়নি, কারণ ID মিলেনি।")
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub
End Module
