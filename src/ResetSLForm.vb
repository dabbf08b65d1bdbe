' Lets the user view and change the stored last serial number and clear all weight records. On
' load, the serial from Weight_Serial_TBL is shown in TextBox1. Button1 sets the text to 0,
' Button2 writes the text back to the row with ID 1, and Button3 deletes every Weight_Table row
' after a Yes confirmation. Closing re-enables MenuForm.
Imports System.Data.OleDb

Public Class ResetSLForm
    Private Sub ResetSLForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the text box changes here; nothing reaches the database until Button2 runs
        ' UpdateSerial.
        TextBox1.Text = 0
    End Sub

    Private Sub ResetSLForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadLastSerial()
    End Sub

    Private Sub LoadLastSerial()
        Dim query As String = "SELECT * FROM Weight_Serial_TBL"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' If the table has several rows, the last row read wins; with no rows, the
                        ' text box keeps its previous text.
                        While reader.Read()
                            TextBox1.Text = reader("Last_Serial").ToString()
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("ড্রাইভার আইডি লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        UpdateSerial()
    End Sub

    Sub UpdateSerial()

        ' Only the row with ID 1 is updated, while LoadLastSerial shows whichever row comes last.
        Dim query As String = "UPDATE Weight_Serial_TBL SET Last_Serial = ? WHERE ID = 1"
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)

                    ' The raw text is sent, and text the provider cannot convert to the column's
                    ' type raises an error that is caught below.
                    command.Parameters.AddWithValue("?", TextBox1.Text)

                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    ' Zero affected rows means no row has ID 1; the update never inserts one.
                    If rowsAffected > 0 Then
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

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim result As DialogResult = MessageBox.Show("আপনি কি নিশ্চিত যে আপনি ওজন আইডি থেকে সমস্ত রেকর্ড মুছে ফেলতে চান??", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

        If result = DialogResult.Yes Then
            Using dlcon As New OleDbConnection(DBconnection.ConnectionString)
                Try
                    dlcon.Open()

                    ' There is no WHERE clause, so every weight record is removed and the count
                    ' shown is the number deleted, 0 on an empty table.
                    Dim query As String = "DELETE FROM Weight_Table"
                    Dim command As New OleDbCommand(query, dlcon)

                    Dim rowsAffected As Integer = command.ExecuteNonQuery()

                    MessageBox.Show(rowsAffected.ToString() & " record(s) deleted successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As Exception
                    MessageBox.Show("Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        Else
            Return
        End If
    End Sub

End Class
