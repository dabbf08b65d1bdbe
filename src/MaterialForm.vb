' Keeps the rows of Material_Table in step with the form. It shows the whole table in a grid and
' lists the item codes in a combo box. Picking a code fills the three text boxes. Button2 adds a
' row when the combo text is blank and otherwise updates the row with that code. Button3 deletes
' the row with that code. Each database step opens and disposes its own connection from
' DBconnection.ConnectionString, and each successful change reloads the grid.
Imports System.Data.OleDb
Public Class MaterialForm
    ''' <summary>
    ''' The grid is filled first and the code list second; each call runs its own query.
    ''' </summary>
    Private Sub MaterialForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadMaterialData()
        LoadMaterialIDs()
    End Sub

    ''' <summary>
    ''' Closing this form enables MenuForm again.
    ''' </summary>
    Private Sub MaterialForm_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        MenuForm.Enabled = True
    End Sub
    ''' <summary>
    ''' Reloading on each click brings in codes added since the form opened.
    ''' </summary>
    Private Sub ComboBox1_Click(sender As Object, e As EventArgs) Handles ComboBox1.Click
        ' クリック時のイベント処理（必要に応じて）
        LoadMaterialIDs()
    End Sub
    ''' <summary>
    ''' A blank name in TextBox1 ends the insert with a message before the connection opens.
    ''' </summary>
    Private Sub InsertData()
        Dim nextId As String = GetNextMaterialId() ' 次の ID を取得
        ' Without a next code nothing is added.
        If nextId Is Nothing Then Return
        ' OLE DB binds parameters by position, not by name, so the AddWithValue calls below must
        ' stay in this column order.
        Dim query As String = "INSERT INTO Material_Table (Item_Id, Item_Name, Item_price, Item_price_Type) VALUES (@Item_Id, @Item_Name, @Item_price, @Item_price_Type)"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                ' The Return sits inside the Using, so the connection is still disposed even
                ' though it was never opened.
                If String.IsNullOrWhiteSpace(TextBox1.Text) Then
                    MessageBox.Show("অনুগ্রহ করে ড্রাইভারের নাম দিন।")
                    Return
                End If

                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    command.Parameters.AddWithValue("@Item_Id", nextId) ' 自動生成 ID を挿入
                    command.Parameters.AddWithValue("@Item_Name", TextBox1.Text)
                    ' Price and price type are sent as the raw text from the boxes. If the
                    ' database rejects that text, the error reaches the Catch and is shown as a
                    ' message.
                    command.Parameters.AddWithValue("@Item_price", TextBox2.Text)
                    command.Parameters.AddWithValue("@Item_price_Type", TextBox3.Text)

                    ' ExecuteNonQuery returns the number of rows affected, and a successful insert
                    ' gives 1.
                    Dim rowsInserted As Integer = command.ExecuteNonQuery()
                    If rowsInserted > 0 Then
                        MessageBox.Show("সফলভাবে সংযুক্ত হয়েছে! নতুন আইডি: " & nextId)
                        ' Only the grid is reloaded. The combo list picks up the new code when
                        ' LoadMaterialIDs runs again, on load or on a combo click.
                        LoadMaterialData() ' DataGridViewを更新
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
    ''' Each call fills a new DataTable and rebinds it. Because the query is SELECT *, the grid's
    ''' columns follow the table's columns.
    ''' </summary>
    Private Sub LoadMaterialData()
        Dim query As String = "SELECT * FROM Material_Table"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Dim adapter As New OleDbDataAdapter(query, connection)
                Dim table As New DataTable()
                adapter.Fill(table)

                ' DataGridViewに表示
                DataGridView1.DataSource = table

            Catch ex As Exception
                MessageBox.Show("ডাটা লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The combo text decides the action: blank means a new row, and any other text is treated as
    ''' an existing code. Button1 clears the combo, so the next save is an insert.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If String.IsNullOrWhiteSpace(ComboBox1.Text) Then
            ' 新規追加
            InsertData()
        Else
            ' 更新
            UpdateData()
        End If
    End Sub

    ''' <summary>
    ''' On a miss the text boxes keep their old contents and only the message appears.
    ''' </summary>
    Private Sub SearchMaterialData(materialId As String)
        Dim query As String = "SELECT * FROM Material_Table WHERE Item_Id = ?"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()

                Using command As New OleDbCommand(query, connection)
                    ' With positional "?" placeholders, the name passed here has no effect.
                    command.Parameters.AddWithValue("?", materialId) ' パラメータを追加

                    Using reader As OleDbDataReader = command.ExecuteReader()
                        If reader.Read() Then
                            ' データが見つかった場合、TextBoxに表示
                            TextBox1.Text = reader("Item_Name").ToString()
                            TextBox2.Text = reader("Item_price").ToString()
                            TextBox3.Text = reader("Item_price_Type").ToString()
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

    ' ComboBoxのSelectedIndexChangedイベントで検索処理を追加
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' After a selection, the combo's Text is the chosen code, so it serves as the search key.
        SearchMaterialData(ComboBox1.Text) ' 選択されたIDを基に検索
    End Sub
    ''' <summary>
    ''' Rebuilds the combo's item list from every Item_Id in the order the query returns them.
    ''' </summary>
    Private Sub LoadMaterialIDs()
        Dim query As String = "SELECT Item_Id FROM Material_Table"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    Using reader As OleDbDataReader = command.ExecuteReader()
                        ' Clearing first stops repeated calls, on load and on each click, from
                        ' listing codes twice.
                        ComboBox1.Items.Clear() ' ComboBoxのアイテムをクリア
                        While reader.Read()
                            ComboBox1.Items.Add(reader("Item_Id").ToString()) ' IDをComboBoxに追加
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show("ড্রাইভার আইডি লোড করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The next code is the top Item_Id plus one. For example, a top value of "41" gives "42". An
    ''' empty table gives no result, so "1" is used. A top value that is not numeric also leaves
    ''' "1".
    ''' </summary>
    Private Function GetNextMaterialId() As String
        Dim nextId As String = "1" ' デフォルトのID
        Dim query As String = "SELECT TOP 1 Item_Id FROM Material_Table ORDER BY Item_Id DESC"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    Dim result As Object = command.ExecuteScalar() ' 結果を取得
                    ' ExecuteScalar returns Nothing when there are no rows. A DBNull value becomes
                    ' "", which IsNumeric rejects.
                    If result IsNot Nothing AndAlso IsNumeric(result.ToString()) Then
                        Dim lastId As Integer = Integer.Parse(result.ToString())
                        nextId = (lastId + 1).ToString() ' 次のIDを計算
                    End If
                End Using
            Catch ex As Exception
                ' A failed query returns no code, so InsertData adds nothing rather than a second
                ' "1".
                MessageBox.Show("আইডি তৈরি করতে সমস্যা হয়েছে: " & ex.Message)
                nextId = Nothing
            End Try
        End Using

        Return nextId
    End Function

    ''' <summary>
    ''' Deletes the row whose code is in the combo text. Only the grid is reloaded, so the deleted
    ''' code stays in the combo list until LoadMaterialIDs runs again.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim query As String = "DELETE FROM Material_Table WHERE Item_Id = @Item_Id"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                If String.IsNullOrWhiteSpace(ComboBox1.Text) Then
                    MessageBox.Show("অনুগ্রহ করে একটি আইডি দিন।")
                    Return
                End If

                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    command.Parameters.AddWithValue("@Item_Id", ComboBox1.Text)

                    ' A count of zero means no row had that code.
                    Dim rowsDeleted As Integer = command.ExecuteNonQuery()
                    If rowsDeleted > 0 Then
                        MessageBox.Show("সফলভাবে ডাটা মুছে ফেলা হয়েছে।")
                        LoadMaterialData() ' DataGridViewを更新
                    Else
                        MessageBox.Show("ডাটা মুছে ফেলা হয়নি, আবার চেষ্টা করুন।")
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("একটি সমস্যা ঘটেছে, যোগাযোগ করুন করিম এর সাথে ০১৫০০০০০০০০ : " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Overwrites the name, price and price type of the row whose Item_Id equals the combo text.
    ''' Unlike the other data methods, it is Public.
    ''' </summary>
    Public Sub UpdateData()
        Dim query As String = "UPDATE Material_Table SET Item_Name = ?, Item_price = ?, Item_price_Type = ? WHERE Item_Id = ?"

        Using connection As New OleDbConnection(DBconnection.ConnectionString)
            Try
                connection.Open()
                Using command As New OleDbCommand(query, connection)
                    ' These four values fill the "?" marks in order: the three SET values first,
                    ' then the WHERE code last.
                    command.Parameters.AddWithValue("?", TextBox1.Text) ' Item_Name
                    command.Parameters.AddWithValue("?", TextBox2.Text) ' Item_price
                    command.Parameters.AddWithValue("?", TextBox3.Text) ' Item_price_Type
                    command.Parameters.AddWithValue("?", ComboBox1.Text) ' Item_Id

                    Dim rowsUpdated As Integer = command.ExecuteNonQuery()
                    ' Zero rows updated means the combo text matched no Item_Id.
                    If rowsUpdated > 0 Then
                        MessageBox.Show("ডেটা সফলভাবে  সেভ হয়েছে।")
                        LoadMaterialData() ' DataGridViewを更新
                    Else
                        MessageBox.Show("আপডেট করা যায়নি, কারণ ID মিলেনি।")
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show("ডেটা আপডেট করতে সমস্যা হয়েছে: " & ex.Message)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Clearing the combo text makes the next Button2 click insert a new row instead of updating
    ''' one.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' 各コントロールをクリアします
        ComboBox1.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
    End Sub
End Class
