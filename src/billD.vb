Imports System.Data.OleDb

''' <summary>
''' Bill_Design_Table row 1: which slip Form1 shows when FristWeight prints, bill1
''' (WeightReport.rpt) or bill2 (WeightReport1.rpt).
''' </summary>
Public Class billD
    Private Sub billD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand("SELECT Bill FROM Bill_Design_Table WHERE ID = 1", connection)
                    ComboBox1.Text = command.ExecuteScalar().ToString()
                End Using
            Catch ex As Exception
                MessageBox.Show("ডাটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand("UPDATE Bill_Design_Table SET Bill = ? WHERE ID = 1", connection)
                    command.Parameters.AddWithValue("?", ComboBox1.Text)
                    command.ExecuteNonQuery()
                    MessageBox.Show("ডেটা সফলভাবে  সেভ হয়েছে।")
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub billD_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub
End Class
