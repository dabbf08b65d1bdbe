Imports System.Data.OleDb

''' <summary>
''' The operator now logged in (CRusar, read from Powre_User_Table.cr by CRu) and every operator's
''' user name (Alluser, filled from Operator_Table by Allopra), shared by every form.
''' </summary>
Module CRuserMOD
    Public CRusar As String
    Public Alluser As New List(Of String)

    Public Sub CRu()
        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand("SELECT cr FROM Powre_User_Table WHERE ID = 1", conn)
                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        If reader.Read() Then
                            CRusar = reader("cr").ToString()
                        End If
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("অপারেটর লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    Public Sub Allopra()
        Using conn As New OleDbConnection(DBconnection.ConnectionString)
            Try
                conn.Open()
                Using cmd As New OleDbCommand("SELECT User_Name FROM Operator_Table", conn)
                    Using reader As OleDbDataReader = cmd.ExecuteReader()
                        Alluser.Clear()
                        While reader.Read()
                            Alluser.Add(reader("User_Name").ToString())
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("অপারেটর লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub
End Module
