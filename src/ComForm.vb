Imports System.Data.OleDb
Imports System.IO.Ports

''' <summary>
''' Com_Port_Table row 1: the scale's serial port, typed or picked from the ports found, and its
''' baud rate. FristWeight opens the port with these when it loads.
''' </summary>
Public Class ComForm
    Private Sub ComForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.AddRange(SerialPort.GetPortNames())
        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand("SELECT Port_Name, Baud_Rate FROM Com_Port_Table WHERE ID = 1", connection)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        If reader.Read() Then
                            ComboBox1.Text = reader("Port_Name").ToString()
                            ComboBox2.Text = reader("Baud_Rate").ToString()
                        End If
                    End Using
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
                Using command As New OleDbCommand("UPDATE Com_Port_Table SET Port_Name = ?, Baud_Rate = ? WHERE ID = 1", connection)
                    command.Parameters.AddWithValue("?", ComboBox1.Text)
                    command.Parameters.AddWithValue("?", ComboBox2.Text)
                    command.ExecuteNonQuery()
                    MessageBox.Show("ডেটা সফলভাবে  সেভ হয়েছে।")
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Sub ComForm_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        MenuForm.Enabled = True
    End Sub
End Class
