Imports System.Data.OleDb

''' <summary>
''' Checks a user name and password against Operator_Table, stores the name in
''' Powre_User_Table.cr as the operator now logged in and shows the menu.
''' </summary>
Public Class LoginForm

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim query As String = "SELECT COUNT(*) FROM Operator_Table WHERE User_Name = ? AND Password = ?"

        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand(query, conn)
                    cmd.Parameters.AddWithValue("?", TextBox1.Text)
                    cmd.Parameters.AddWithValue("?", TextBox2.Text)
                    If Convert.ToInt32(cmd.ExecuteScalar()) = 0 Then
                        MessageBox.Show("ইউজার নাম অথবা পাসওয়ার্ড ভুল।")
                        Return
                    End If
                End Using

                Using cmd As New OleDbCommand("UPDATE Powre_User_Table SET cr = ? WHERE ID = 1", conn)
                    cmd.Parameters.AddWithValue("?", TextBox1.Text)
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                MessageBox.Show("লগিন করতে সমস্যা হয়েছে: " & ex.Message)
                Return
            End Try
        End Using

        MenuForm.CruntOperator()
        If MenuForm.Visible Then
            ' Back from a Logout: the menu is already loaded, so only the operator and the
            ' privileged Settings item follow the new login. On the first login the menu's load
            ' reads the operator itself.
            MenuForm.ShowCurrentOperator()
            MenuForm.Enabled = True
        Else
            MenuForm.Show()
        End If
        TextBox2.Clear()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Application.Exit()
    End Sub
End Class
